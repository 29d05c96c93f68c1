<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FZ_mit_Tor
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ButtonMitTor = New System.Windows.Forms.Button()
        Me.ButtonOhneTor = New System.Windows.Forms.Button()
        Me.LabelFrage = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LabelFrage
        '
        Me.LabelFrage.AutoSize = True
        Me.LabelFrage.Location = New System.Drawing.Point(12, 15)
        Me.LabelFrage.Name = "LabelFrage"
        Me.LabelFrage.Size = New System.Drawing.Size(200, 13)
        Me.LabelFrage.TabIndex = 0
        Me.LabelFrage.Text = "Soll das neue Fahrzeug Tore bekommen?"
        '
        'ButtonMitTor
        '
        Me.ButtonMitTor.Location = New System.Drawing.Point(15, 45)
        Me.ButtonMitTor.Name = "ButtonMitTor"
        Me.ButtonMitTor.Size = New System.Drawing.Size(110, 24)
        Me.ButtonMitTor.TabIndex = 1
        Me.ButtonMitTor.Text = "FZ mit Tor"
        Me.ButtonMitTor.UseVisualStyleBackColor = True
        '
        'ButtonOhneTor
        '
        Me.ButtonOhneTor.Location = New System.Drawing.Point(140, 45)
        Me.ButtonOhneTor.Name = "ButtonOhneTor"
        Me.ButtonOhneTor.Size = New System.Drawing.Size(110, 24)
        Me.ButtonOhneTor.TabIndex = 2
        Me.ButtonOhneTor.Text = "FZ ohne Tor"
        Me.ButtonOhneTor.UseVisualStyleBackColor = True
        '
        'FZ_mit_Tor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(266, 84)
        Me.Controls.Add(Me.LabelFrage)
        Me.Controls.Add(Me.ButtonMitTor)
        Me.Controls.Add(Me.ButtonOhneTor)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FZ_mit_Tor"
        Me.Text = "Neues Fahrzeug"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ButtonMitTor As System.Windows.Forms.Button
    Friend WithEvents ButtonOhneTor As System.Windows.Forms.Button
    Friend WithEvents LabelFrage As System.Windows.Forms.Label
End Class
