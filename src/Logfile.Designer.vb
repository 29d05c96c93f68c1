<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Logfile
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ButtonNeu = New System.Windows.Forms.Button()
        Me.RadioButtonFehler = New System.Windows.Forms.RadioButton()
        Me.RadioButtonLog = New System.Windows.Forms.RadioButton()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LabelLogPfad = New System.Windows.Forms.Label()
        Me.LabelLogZeilen = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonNeu
        '
        Me.ButtonNeu.Location = New System.Drawing.Point(908, 79)
        Me.ButtonNeu.Name = "ButtonNeu"
        Me.ButtonNeu.Size = New System.Drawing.Size(88, 23)
        Me.ButtonNeu.TabIndex = 13
        Me.ButtonNeu.Text = "aktuallisieren"
        Me.ButtonNeu.UseVisualStyleBackColor = True
        '
        'RadioButtonFehler
        '
        Me.RadioButtonFehler.AutoSize = True
        Me.RadioButtonFehler.Location = New System.Drawing.Point(908, 56)
        Me.RadioButtonFehler.Name = "RadioButtonFehler"
        Me.RadioButtonFehler.Size = New System.Drawing.Size(88, 17)
        Me.RadioButtonFehler.TabIndex = 12
        Me.RadioButtonFehler.TabStop = True
        Me.RadioButtonFehler.Text = "Logfile Fehler"
        Me.RadioButtonFehler.UseVisualStyleBackColor = True
        '
        'RadioButtonLog
        '
        Me.RadioButtonLog.AutoSize = True
        Me.RadioButtonLog.Location = New System.Drawing.Point(908, 34)
        Me.RadioButtonLog.Name = "RadioButtonLog"
        Me.RadioButtonLog.Size = New System.Drawing.Size(93, 17)
        Me.RadioButtonLog.TabIndex = 11
        Me.RadioButtonLog.TabStop = True
        Me.RadioButtonLog.Text = "Logfile gesamt"
        Me.RadioButtonLog.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(12, 110)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(1026, 491)
        Me.ListView1.TabIndex = 10
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Fehler in Zeile"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Fehlermeldung"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 908
        '
        'LabelLogPfad
        '
        Me.LabelLogPfad.AutoSize = True
        Me.LabelLogPfad.Location = New System.Drawing.Point(12, 38)
        Me.LabelLogPfad.Name = "LabelLogPfad"
        Me.LabelLogPfad.Size = New System.Drawing.Size(29, 13)
        Me.LabelLogPfad.TabIndex = 9
        Me.LabelLogPfad.Text = "Pfad"
        '
        'LabelLogZeilen
        '
        Me.LabelLogZeilen.AutoSize = True
        Me.LabelLogZeilen.Location = New System.Drawing.Point(12, 60)
        Me.LabelLogZeilen.Name = "LabelLogZeilen"
        Me.LabelLogZeilen.Size = New System.Drawing.Size(36, 13)
        Me.LabelLogZeilen.TabIndex = 8
        Me.LabelLogZeilen.Text = "Zeilen"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1050, 24)
        Me.MenuStrip1.TabIndex = 14
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Size = New System.Drawing.Size(51, 20)
        Me.DateiToolStripMenuItem.Text = "Datei"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 614)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1050, 22)
        Me.StatusStrip1.TabIndex = 15
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Logfile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1050, 636)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ButtonNeu)
        Me.Controls.Add(Me.RadioButtonFehler)
        Me.Controls.Add(Me.RadioButtonLog)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.LabelLogPfad)
        Me.Controls.Add(Me.LabelLogZeilen)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Logfile"
        Me.Text = "Logfile"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonNeu As System.Windows.Forms.Button
    Friend WithEvents RadioButtonFehler As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonLog As System.Windows.Forms.RadioButton
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LabelLogPfad As System.Windows.Forms.Label
    Friend WithEvents LabelLogZeilen As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents DateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
End Class
