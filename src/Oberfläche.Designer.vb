<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Oberfläche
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageSpiel = New System.Windows.Forms.TabPage()
        Me.TabPageFreeplay = New System.Windows.Forms.TabPage()
        Me.TabPageMission = New System.Windows.Forms.TabPage()
        Me.TabPageFahrzeuge = New System.Windows.Forms.TabPage()
        Me.TabPageAAO = New System.Windows.Forms.TabPage()
        Me.TabPageMap = New System.Windows.Forms.TabPage()
        Me.Logbox = New System.Windows.Forms.ListBox()
        Me.ModPfadListe = New System.Windows.Forms.ListBox()
        Me.LabelMod = New System.Windows.Forms.Label()
        Me.ComboBoxModName = New System.Windows.Forms.ComboBox()
        Me.LabelModName = New System.Windows.Forms.Label()
        Me.LabelNameAnzeigen = New System.Windows.Forms.Label()
        Me.LabelModNummer = New System.Windows.Forms.Label()
        Me.LabelNummerAnzeige = New System.Windows.Forms.Label()
        Me.LabelModDatum = New System.Windows.Forms.Label()
        Me.LabelDatumAnzeige = New System.Windows.Forms.Label()
        Me.LabelDisponent = New System.Windows.Forms.Label()
        Me.LabelDisponentName = New System.Windows.Forms.Label()
        Me.LabelMPName = New System.Windows.Forms.Label()
        Me.TextBoxMPName = New System.Windows.Forms.TextBox()
        Me.LabelMusik = New System.Windows.Forms.Label()
        Me.ComboMusik = New System.Windows.Forms.ComboBox()
        Me.TrackBarMusik = New System.Windows.Forms.TrackBar()
        Me.LabelVideo = New System.Windows.Forms.Label()
        Me.ComboVideo = New System.Windows.Forms.ComboBox()
        Me.TrackBarVideo = New System.Windows.Forms.TrackBar()
        Me.LabelEffekte = New System.Windows.Forms.Label()
        Me.ComboEffekt = New System.Windows.Forms.ComboBox()
        Me.TrackBarEffekte = New System.Windows.Forms.TrackBar()
        Me.LabelGamma = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.trackBarGamma = New System.Windows.Forms.TrackBar()
        Me.LabelLevel = New System.Windows.Forms.Label()
        Me.ComboLevel = New System.Windows.Forms.ComboBox()
        Me.TrackBarSchwierigketsgrad = New System.Windows.Forms.TrackBar()
        Me.LabelAufloesung = New System.Windows.Forms.Label()
        Me.ComboBoxAufloesung = New System.Windows.Forms.ComboBox()
        Me.TextBoxAufloesungX = New System.Windows.Forms.TextBox()
        Me.TextBoxAufloesungY = New System.Windows.Forms.TextBox()
        Me.LabelFarbtiefe = New System.Windows.Forms.Label()
        Me.ComboBoxFarbtiefe = New System.Windows.Forms.ComboBox()
        Me.LabelDetails = New System.Windows.Forms.Label()
        Me.ComboBoxDetails = New System.Windows.Forms.ComboBox()
        Me.LabelPartikel = New System.Windows.Forms.Label()
        Me.ComboBoxPartikel = New System.Windows.Forms.ComboBox()
        Me.CheckBoxBodenschatten = New System.Windows.Forms.CheckBox()
        Me.CheckBoxObjektschatten = New System.Windows.Forms.CheckBox()
        Me.CheckBoxGrüneSchatten = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTooltips = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWarfog = New System.Windows.Forms.CheckBox()
        Me.ButtonCfgSpeichern = New System.Windows.Forms.Button()
        Me.LabelMap = New System.Windows.Forms.Label()
        Me.ComboBoxMAP = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.LabelDienst = New System.Windows.Forms.Label()
        Me.ComboDienst = New System.Windows.Forms.ComboBox()
        Me.LabelRating = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.ButtonRatingSpeichern = New System.Windows.Forms.Button()
        Me.ButtonRatingLaden = New System.Windows.Forms.Button()
        Me.LabelTrackFW = New System.Windows.Forms.Label()
        Me.ComboFW = New System.Windows.Forms.ComboBox()
        Me.LabelTrackRD = New System.Windows.Forms.Label()
        Me.ComboRD = New System.Windows.Forms.ComboBox()
        Me.LabelTrackPol = New System.Windows.Forms.Label()
        Me.ComboPOL = New System.Windows.Forms.ComboBox()
        Me.LabelTrackSonstige = New System.Windows.Forms.Label()
        Me.Combotec = New System.Windows.Forms.ComboBox()
        Me.GroupBoxFW = New System.Windows.Forms.GroupBox()
        Me.CheckBoxFW1 = New System.Windows.Forms.CheckBox()
        Me.TextBoxFW1 = New System.Windows.Forms.TextBox()
        Me.CheckBoxFW2 = New System.Windows.Forms.CheckBox()
        Me.TextBoxFW2 = New System.Windows.Forms.TextBox()
        Me.CheckBoxFW3 = New System.Windows.Forms.CheckBox()
        Me.TextBoxFW3 = New System.Windows.Forms.TextBox()
        Me.CheckBoxFW4 = New System.Windows.Forms.CheckBox()
        Me.TextBoxFW4 = New System.Windows.Forms.TextBox()
        Me.CheckBoxFW5 = New System.Windows.Forms.CheckBox()
        Me.TextBoxFW5 = New System.Windows.Forms.TextBox()
        Me.CheckBoxFW6 = New System.Windows.Forms.CheckBox()
        Me.TextBoxFW6 = New System.Windows.Forms.TextBox()
        Me.CheckBoxFW7 = New System.Windows.Forms.CheckBox()
        Me.TextBoxFW7 = New System.Windows.Forms.TextBox()
        Me.CheckBoxFW8 = New System.Windows.Forms.CheckBox()
        Me.TextBoxFW8 = New System.Windows.Forms.TextBox()
        Me.CheckBoxFW9 = New System.Windows.Forms.CheckBox()
        Me.TextBoxFW9 = New System.Windows.Forms.TextBox()
        Me.GroupBoxRD = New System.Windows.Forms.GroupBox()
        Me.CheckBoxRD1 = New System.Windows.Forms.CheckBox()
        Me.TextBoxRD1 = New System.Windows.Forms.TextBox()
        Me.CheckBoxRD2 = New System.Windows.Forms.CheckBox()
        Me.TextBoxRD2 = New System.Windows.Forms.TextBox()
        Me.CheckBoxRD3 = New System.Windows.Forms.CheckBox()
        Me.TextBoxRD3 = New System.Windows.Forms.TextBox()
        Me.CheckBoxRD4 = New System.Windows.Forms.CheckBox()
        Me.TextBoxRD4 = New System.Windows.Forms.TextBox()
        Me.CheckBoxRD5 = New System.Windows.Forms.CheckBox()
        Me.TextBoxRD5 = New System.Windows.Forms.TextBox()
        Me.CheckBoxRD6 = New System.Windows.Forms.CheckBox()
        Me.TextBoxRD6 = New System.Windows.Forms.TextBox()
        Me.GroupBoxSonstige = New System.Windows.Forms.GroupBox()
        Me.CheckBoxSonstige1 = New System.Windows.Forms.CheckBox()
        Me.TextBoxSonstige1 = New System.Windows.Forms.TextBox()
        Me.CheckBoxSonstige2 = New System.Windows.Forms.CheckBox()
        Me.TextBoxSonstige2 = New System.Windows.Forms.TextBox()
        Me.CheckBoxSonstige3 = New System.Windows.Forms.CheckBox()
        Me.TextBoxSonstige3 = New System.Windows.Forms.TextBox()
        Me.CheckBoxSonstige4 = New System.Windows.Forms.CheckBox()
        Me.TextBoxSonstige4 = New System.Windows.Forms.TextBox()
        Me.GroupBoxPOL = New System.Windows.Forms.GroupBox()
        Me.CheckBoxPOL1 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPOL1 = New System.Windows.Forms.TextBox()
        Me.CheckBoxPOL2 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPOL2 = New System.Windows.Forms.TextBox()
        Me.CheckBoxPOL3 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPOL3 = New System.Windows.Forms.TextBox()
        Me.CheckBoxPOL4 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPOL4 = New System.Windows.Forms.TextBox()
        Me.CheckBoxPOL5 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPOL5 = New System.Windows.Forms.TextBox()
        Me.CheckBoxPOL6 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPOL6 = New System.Windows.Forms.TextBox()
        Me.CheckBoxPOL7 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPOL7 = New System.Windows.Forms.TextBox()
        Me.CheckBoxPOL8 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPOL8 = New System.Windows.Forms.TextBox()
        Me.CheckBoxPOL9 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPOL9 = New System.Windows.Forms.TextBox()
        Me.CheckBoxPOL10 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPOL10 = New System.Windows.Forms.TextBox()
        Me.CheckBoxPOL11 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPOL11 = New System.Windows.Forms.TextBox()
        Me.CheckBoxPOL12 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPOL12 = New System.Windows.Forms.TextBox()
        Me.CheckBoxPOL13 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPOL13 = New System.Windows.Forms.TextBox()
        Me.CheckBoxPOL14 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPOL14 = New System.Windows.Forms.TextBox()
        Me.CheckBoxPOL15 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPOL15 = New System.Windows.Forms.TextBox()
        Me.CheckBoxPOL16 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPOL16 = New System.Windows.Forms.TextBox()
        Me.CheckBoxPOL17 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPOL17 = New System.Windows.Forms.TextBox()
        Me.CheckBoxPOL18 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPOL18 = New System.Windows.Forms.TextBox()
        Me.CheckBoxPOL19 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPOL19 = New System.Windows.Forms.TextBox()
        Me.CheckBoxPOL20 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPOL20 = New System.Windows.Forms.TextBox()
        Me.CheckBoxPOL21 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPOL21 = New System.Windows.Forms.TextBox()
        Me.CheckBoxPOL22 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPOL22 = New System.Windows.Forms.TextBox()
        Me.CheckBoxPOL23 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPOL23 = New System.Windows.Forms.TextBox()
        Me.CheckBoxPOL24 = New System.Windows.Forms.CheckBox()
        Me.TextBoxPOL24 = New System.Windows.Forms.TextBox()
        Me.ButtonIst = New System.Windows.Forms.Button()
        Me.ButtonSTD = New System.Windows.Forms.Button()
        Me.ButtonESTD = New System.Windows.Forms.Button()
        Me.ButtonParmSpeichern = New System.Windows.Forms.Button()
        Me.GroupBoxMission = New System.Windows.Forms.GroupBox()
        Me.CheckBox100 = New System.Windows.Forms.CheckBox()
        Me.TextBox100 = New System.Windows.Forms.TextBox()
        Me.CheckBox101 = New System.Windows.Forms.CheckBox()
        Me.TextBox101 = New System.Windows.Forms.TextBox()
        Me.CheckBox102 = New System.Windows.Forms.CheckBox()
        Me.TextBox102 = New System.Windows.Forms.TextBox()
        Me.CheckBox103 = New System.Windows.Forms.CheckBox()
        Me.TextBox103 = New System.Windows.Forms.TextBox()
        Me.CheckBox104 = New System.Windows.Forms.CheckBox()
        Me.TextBox104 = New System.Windows.Forms.TextBox()
        Me.CheckBox105 = New System.Windows.Forms.CheckBox()
        Me.TextBox105 = New System.Windows.Forms.TextBox()
        Me.CheckBox106 = New System.Windows.Forms.CheckBox()
        Me.TextBox106 = New System.Windows.Forms.TextBox()
        Me.CheckBox107 = New System.Windows.Forms.CheckBox()
        Me.TextBox107 = New System.Windows.Forms.TextBox()
        Me.CheckBox108 = New System.Windows.Forms.CheckBox()
        Me.TextBox108 = New System.Windows.Forms.TextBox()
        Me.CheckBox109 = New System.Windows.Forms.CheckBox()
        Me.TextBox109 = New System.Windows.Forms.TextBox()
        Me.CheckBox110 = New System.Windows.Forms.CheckBox()
        Me.TextBox110 = New System.Windows.Forms.TextBox()
        Me.CheckBox111 = New System.Windows.Forms.CheckBox()
        Me.TextBox111 = New System.Windows.Forms.TextBox()
        Me.CheckBox112 = New System.Windows.Forms.CheckBox()
        Me.TextBox112 = New System.Windows.Forms.TextBox()
        Me.Checkbox113 = New System.Windows.Forms.CheckBox()
        Me.TextBox113 = New System.Windows.Forms.TextBox()
        Me.Checkbox114 = New System.Windows.Forms.CheckBox()
        Me.TextBox114 = New System.Windows.Forms.TextBox()
        Me.CheckBoxFMS = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFAE = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCAM = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSNOW = New System.Windows.Forms.CheckBox()
        Me.LabelCounter = New System.Windows.Forms.Label()
        Me.ComboBoxCounter = New System.Windows.Forms.ComboBox()
        Me.LabelSpeed = New System.Windows.Forms.Label()
        Me.ComboBox8 = New Configurator_8.Auswahlliste()
        Me.LabelSpender = New System.Windows.Forms.Label()
        Me.ComboBoxSpender = New System.Windows.Forms.ComboBox()
        Me.LabelWibFZ = New System.Windows.Forms.Label()
        Me.ComboBoxWibFZ = New System.Windows.Forms.ComboBox()
        Me.ButtonNeu = New System.Windows.Forms.Button()
        Me.ButtonNeuesFZAbb = New System.Windows.Forms.Button()
        Me.ButtonFZSpeichern = New System.Windows.Forms.Button()
        Me.LabelFZName = New System.Windows.Forms.Label()
        Me.TextBoxFunkName = New System.Windows.Forms.TextBox()
        Me.LabelFZNummer = New System.Windows.Forms.Label()
        Me.TextBoxFZNummer = New System.Windows.Forms.TextBox()
        Me.LabelFZCode = New System.Windows.Forms.Label()
        Me.TextBoxFZCode1 = New System.Windows.Forms.TextBox()
        Me.TextBoxFZCode2 = New System.Windows.Forms.TextBox()
        Me.TextBoxFZCode3 = New System.Windows.Forms.TextBox()
        Me.TextBoxFZCode4 = New System.Windows.Forms.TextBox()
        Me.TextBoxFZCode5 = New System.Windows.Forms.TextBox()
        Me.TextBoxFZCode6 = New System.Windows.Forms.TextBox()
        Me.CheckBoxLeaderFZ = New System.Windows.Forms.CheckBox()
        Me.LabelKlasse = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LabelSoSi = New System.Windows.Forms.Label()
        Me.ComboBoxSoSi = New System.Windows.Forms.ComboBox()
        Me.LabelLadung = New System.Windows.Forms.Label()
        Me.TextBoxLZL1 = New System.Windows.Forms.TextBox()
        Me.TextBoxLZL2 = New System.Windows.Forms.TextBox()
        Me.TextBoxLZL3 = New System.Windows.Forms.TextBox()
        Me.TextBoxLZL4 = New System.Windows.Forms.TextBox()
        Me.TextBoxLZL5 = New System.Windows.Forms.TextBox()
        Me.TextBoxLZL6 = New System.Windows.Forms.TextBox()
        Me.TextBoxLZL7 = New System.Windows.Forms.TextBox()
        Me.TextBoxLZL8 = New System.Windows.Forms.TextBox()
        Me.TextBoxLZL9 = New System.Windows.Forms.TextBox()
        Me.TextBoxLZL10 = New System.Windows.Forms.TextBox()
        Me.TextBoxLZL11 = New System.Windows.Forms.TextBox()
        Me.TextBoxLZL12 = New System.Windows.Forms.TextBox()
        Me.TextBoxLZL13 = New System.Windows.Forms.TextBox()
        Me.TextBoxLZL14 = New System.Windows.Forms.TextBox()
        Me.TextBoxLZL15 = New System.Windows.Forms.TextBox()
        Me.TextBoxLZL16 = New System.Windows.Forms.TextBox()
        Me.TextBoxLZL17 = New System.Windows.Forms.TextBox()
        Me.TextBoxLZL18 = New System.Windows.Forms.TextBox()
        Me.TextBoxLZL19 = New System.Windows.Forms.TextBox()
        Me.TextBoxLZL20 = New System.Windows.Forms.TextBox()
        Me.TextBoxLZL21 = New System.Windows.Forms.TextBox()
        Me.TextBoxLZL22 = New System.Windows.Forms.TextBox()
        Me.TextBoxLZL23 = New System.Windows.Forms.TextBox()
        Me.TextBoxLZL24 = New System.Windows.Forms.TextBox()
        Me.TextBoxLZL25 = New System.Windows.Forms.TextBox()
        Me.LabelTank = New System.Windows.Forms.Label()
        Me.LabelTor = New System.Windows.Forms.Label()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.ComboBox19 = New System.Windows.Forms.ComboBox()
        Me.ComboBox20 = New System.Windows.Forms.ComboBox()
        Me.ComboBox21 = New System.Windows.Forms.ComboBox()
        Me.ComboBox22 = New System.Windows.Forms.ComboBox()
        Me.ComboBox23 = New System.Windows.Forms.ComboBox()
        Me.ComboBox24 = New System.Windows.Forms.ComboBox()
        Me.ComboBox25 = New System.Windows.Forms.ComboBox()
        Me.ComboBox26 = New System.Windows.Forms.ComboBox()
        Me.ComboBox27 = New System.Windows.Forms.ComboBox()
        Me.ComboBox28 = New System.Windows.Forms.ComboBox()
        Me.ComboBox29 = New System.Windows.Forms.ComboBox()
        Me.ComboBox30 = New System.Windows.Forms.ComboBox()
        Me.ComboBox31 = New System.Windows.Forms.ComboBox()
        Me.ComboBox32 = New System.Windows.Forms.ComboBox()
        Me.ComboBox33 = New System.Windows.Forms.ComboBox()
        Me.LabelProtVerzeichnis = New System.Windows.Forms.Label()
        Me.ComboBoxProtVerzeichnis = New System.Windows.Forms.ComboBox()
        Me.LabelFZPrototypen = New System.Windows.Forms.Label()
        Me.ComboBoxFZPrototypen = New System.Windows.Forms.ComboBox()
        Me.LabelNeuerProt = New System.Windows.Forms.Label()
        Me.ListBoxFZNummer = New System.Windows.Forms.ListBox()
        Me.ListBoxFZCode = New System.Windows.Forms.ListBox()
        Me.ListBoxFZPro = New System.Windows.Forms.ListBox()
        Me.ListBoxFZLadung = New System.Windows.Forms.ListBox()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.LabelAAO = New System.Windows.Forms.Label()
        Me.ComboBoxAAOEinheiten = New System.Windows.Forms.ComboBox()
        Me.LabelZUG = New System.Windows.Forms.Label()
        Me.LabelAnfahrt = New System.Windows.Forms.Label()
        Me.ComboBoxAnfahrt = New System.Windows.Forms.ComboBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.LabelAAOFW1 = New System.Windows.Forms.Label()
        Me.ComboBoxAAOFW1 = New System.Windows.Forms.ComboBox()
        Me.LabelAAOFW2 = New System.Windows.Forms.Label()
        Me.ComboBoxAAOFW2 = New System.Windows.Forms.ComboBox()
        Me.LabelAAORD = New System.Windows.Forms.Label()
        Me.ComboBoxAAORD = New System.Windows.Forms.ComboBox()
        Me.LabelAAOPol = New System.Windows.Forms.Label()
        Me.ComboBoxAAOPol = New System.Windows.Forms.ComboBox()
        Me.LabelAAOS = New System.Windows.Forms.Label()
        Me.ComboBoxAAOS = New System.Windows.Forms.ComboBox()
        Me.LabelAAOTeam = New System.Windows.Forms.Label()
        Me.ComboBoxAAOTeam = New System.Windows.Forms.ComboBox()
        Me.LabelMapin = New System.Windows.Forms.Label()
        Me.ComboBoxMapin = New System.Windows.Forms.ComboBox()
        Me.LabelVerzoegerung = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.LabelMapFZ = New System.Windows.Forms.Label()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.LabelFZListe = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox7 = New System.Windows.Forms.ListBox()
        Me.ListBox6 = New System.Windows.Forms.ListBox()
        Me.ColumnEinheit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnEinheit2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnNeuerZug = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnFreiesFZ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnNur1Alarm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnSirene = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.MenuTextBoxEvent = New System.Windows.Forms.ToolStripTextBox()
        Me.LogfileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MPAbgleichToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1.SuspendLayout()
        Me.TabPageSpiel.SuspendLayout()
        Me.TabPageFreeplay.SuspendLayout()
        Me.TabPageMission.SuspendLayout()
        Me.TabPageFahrzeuge.SuspendLayout()
        Me.TabPageAAO.SuspendLayout()
        Me.TabPageMap.SuspendLayout()
        Me.GroupBoxFW.SuspendLayout()
        Me.GroupBoxRD.SuspendLayout()
        Me.GroupBoxSonstige.SuspendLayout()
        Me.GroupBoxPOL.SuspendLayout()
        Me.GroupBoxMission.SuspendLayout()
        CType(Me.TrackBarMusik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarVideo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarEffekte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trackBarGamma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarSchwierigketsgrad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripComboBox1, Me.MenuTextBoxEvent, Me.LogfileToolStripMenuItem, Me.MPAbgleichToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(996, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(200, 23)
        '
        'MenuTextBoxEvent
        '
        Me.MenuTextBoxEvent.Name = "MenuTextBoxEvent"
        Me.MenuTextBoxEvent.Size = New System.Drawing.Size(100, 23)
        Me.MenuTextBoxEvent.ToolTipText = "WEMEVENT"
        '
        'LogfileToolStripMenuItem
        '
        Me.LogfileToolStripMenuItem.Name = "LogfileToolStripMenuItem"
        Me.LogfileToolStripMenuItem.Size = New System.Drawing.Size(90, 20)
        Me.LogfileToolStripMenuItem.Text = "Logfile"
        '
        'MPAbgleichToolStripMenuItem
        '
        Me.MPAbgleichToolStripMenuItem.Name = "MPAbgleichToolStripMenuItem"
        Me.MPAbgleichToolStripMenuItem.Size = New System.Drawing.Size(90, 20)
        Me.MPAbgleichToolStripMenuItem.Text = "MP Abgleich"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageSpiel)
        Me.TabControl1.Controls.Add(Me.TabPageFreeplay)
        Me.TabControl1.Controls.Add(Me.TabPageMission)
        Me.TabControl1.Controls.Add(Me.TabPageFahrzeuge)
        Me.TabControl1.Controls.Add(Me.TabPageAAO)
        Me.TabControl1.Controls.Add(Me.TabPageMap)
        Me.TabControl1.Location = New System.Drawing.Point(6, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(984, 560)
        Me.TabControl1.TabIndex = 1
        '
        'TabPageSpiel
        '
        Me.TabPageSpiel.Controls.Add(Me.LabelMod)
        Me.TabPageSpiel.Controls.Add(Me.ComboBoxModName)
        Me.TabPageSpiel.Controls.Add(Me.LabelModName)
        Me.TabPageSpiel.Controls.Add(Me.LabelNameAnzeigen)
        Me.TabPageSpiel.Controls.Add(Me.LabelModNummer)
        Me.TabPageSpiel.Controls.Add(Me.LabelNummerAnzeige)
        Me.TabPageSpiel.Controls.Add(Me.LabelModDatum)
        Me.TabPageSpiel.Controls.Add(Me.LabelDatumAnzeige)
        Me.TabPageSpiel.Controls.Add(Me.LabelDisponent)
        Me.TabPageSpiel.Controls.Add(Me.LabelDisponentName)
        Me.TabPageSpiel.Controls.Add(Me.LabelMPName)
        Me.TabPageSpiel.Controls.Add(Me.TextBoxMPName)
        Me.TabPageSpiel.Controls.Add(Me.LabelMusik)
        Me.TabPageSpiel.Controls.Add(Me.ComboMusik)
        Me.TabPageSpiel.Controls.Add(Me.TrackBarMusik)
        Me.TabPageSpiel.Controls.Add(Me.LabelVideo)
        Me.TabPageSpiel.Controls.Add(Me.ComboVideo)
        Me.TabPageSpiel.Controls.Add(Me.TrackBarVideo)
        Me.TabPageSpiel.Controls.Add(Me.LabelEffekte)
        Me.TabPageSpiel.Controls.Add(Me.ComboEffekt)
        Me.TabPageSpiel.Controls.Add(Me.TrackBarEffekte)
        Me.TabPageSpiel.Controls.Add(Me.LabelGamma)
        Me.TabPageSpiel.Controls.Add(Me.ComboBox5)
        Me.TabPageSpiel.Controls.Add(Me.trackBarGamma)
        Me.TabPageSpiel.Controls.Add(Me.LabelLevel)
        Me.TabPageSpiel.Controls.Add(Me.ComboLevel)
        Me.TabPageSpiel.Controls.Add(Me.TrackBarSchwierigketsgrad)
        Me.TabPageSpiel.Controls.Add(Me.LabelAufloesung)
        Me.TabPageSpiel.Controls.Add(Me.ComboBoxAufloesung)
        Me.TabPageSpiel.Controls.Add(Me.TextBoxAufloesungX)
        Me.TabPageSpiel.Controls.Add(Me.TextBoxAufloesungY)
        Me.TabPageSpiel.Controls.Add(Me.LabelFarbtiefe)
        Me.TabPageSpiel.Controls.Add(Me.ComboBoxFarbtiefe)
        Me.TabPageSpiel.Controls.Add(Me.LabelDetails)
        Me.TabPageSpiel.Controls.Add(Me.ComboBoxDetails)
        Me.TabPageSpiel.Controls.Add(Me.LabelPartikel)
        Me.TabPageSpiel.Controls.Add(Me.ComboBoxPartikel)
        Me.TabPageSpiel.Controls.Add(Me.CheckBoxBodenschatten)
        Me.TabPageSpiel.Controls.Add(Me.CheckBoxObjektschatten)
        Me.TabPageSpiel.Controls.Add(Me.CheckBoxGrüneSchatten)
        Me.TabPageSpiel.Controls.Add(Me.CheckBoxTooltips)
        Me.TabPageSpiel.Controls.Add(Me.CheckBoxWarfog)
        Me.TabPageSpiel.Controls.Add(Me.ButtonCfgSpeichern)
        Me.TabPageSpiel.UseVisualStyleBackColor = True
        Me.TabPageSpiel.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSpiel.Name = "TabPageSpiel"
        Me.TabPageSpiel.Size = New System.Drawing.Size(976, 534)
        Me.TabPageSpiel.TabIndex = 2
        Me.TabPageSpiel.Text = "Spieleinstellungen"
        '
        'TabPageFreeplay
        '
        Me.TabPageFreeplay.Controls.Add(Me.LabelMap)
        Me.TabPageFreeplay.Controls.Add(Me.ComboBoxMAP)
        Me.TabPageFreeplay.Controls.Add(Me.CheckBox1)
        Me.TabPageFreeplay.Controls.Add(Me.LabelDienst)
        Me.TabPageFreeplay.Controls.Add(Me.ComboDienst)
        Me.TabPageFreeplay.Controls.Add(Me.LabelRating)
        Me.TabPageFreeplay.Controls.Add(Me.TextBox7)
        Me.TabPageFreeplay.Controls.Add(Me.TextBox8)
        Me.TabPageFreeplay.Controls.Add(Me.TextBox9)
        Me.TabPageFreeplay.Controls.Add(Me.ButtonRatingSpeichern)
        Me.TabPageFreeplay.Controls.Add(Me.ButtonRatingLaden)
        Me.TabPageFreeplay.Controls.Add(Me.LabelTrackFW)
        Me.TabPageFreeplay.Controls.Add(Me.ComboFW)
        Me.TabPageFreeplay.Controls.Add(Me.LabelTrackRD)
        Me.TabPageFreeplay.Controls.Add(Me.ComboRD)
        Me.TabPageFreeplay.Controls.Add(Me.LabelTrackPol)
        Me.TabPageFreeplay.Controls.Add(Me.ComboPOL)
        Me.TabPageFreeplay.Controls.Add(Me.LabelTrackSonstige)
        Me.TabPageFreeplay.Controls.Add(Me.Combotec)
        Me.TabPageFreeplay.Controls.Add(Me.GroupBoxFW)
        Me.TabPageFreeplay.Controls.Add(Me.GroupBoxRD)
        Me.TabPageFreeplay.Controls.Add(Me.GroupBoxSonstige)
        Me.TabPageFreeplay.Controls.Add(Me.GroupBoxPOL)
        Me.TabPageFreeplay.Controls.Add(Me.ButtonIst)
        Me.TabPageFreeplay.Controls.Add(Me.ButtonSTD)
        Me.TabPageFreeplay.Controls.Add(Me.ButtonESTD)
        Me.TabPageFreeplay.Controls.Add(Me.ButtonParmSpeichern)
        Me.TabPageFreeplay.UseVisualStyleBackColor = True
        Me.TabPageFreeplay.Location = New System.Drawing.Point(4, 22)
        Me.TabPageFreeplay.Name = "TabPageFreeplay"
        Me.TabPageFreeplay.Size = New System.Drawing.Size(976, 534)
        Me.TabPageFreeplay.TabIndex = 3
        Me.TabPageFreeplay.Text = "Freeplay"
        '
        'TabPageMission
        '
        Me.TabPageMission.Controls.Add(Me.GroupBoxMission)
        Me.TabPageMission.UseVisualStyleBackColor = True
        Me.TabPageMission.Location = New System.Drawing.Point(4, 22)
        Me.TabPageMission.Name = "TabPageMission"
        Me.TabPageMission.Size = New System.Drawing.Size(976, 534)
        Me.TabPageMission.TabIndex = 4
        Me.TabPageMission.Text = "Missionen"
        '
        'TabPageFahrzeuge
        '
        Me.TabPageFahrzeuge.Controls.Add(Me.LabelWibFZ)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBoxWibFZ)
        Me.TabPageFahrzeuge.Controls.Add(Me.ButtonNeu)
        Me.TabPageFahrzeuge.Controls.Add(Me.ButtonNeuesFZAbb)
        Me.TabPageFahrzeuge.Controls.Add(Me.ButtonFZSpeichern)
        Me.TabPageFahrzeuge.Controls.Add(Me.LabelFZName)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxFunkName)
        Me.TabPageFahrzeuge.Controls.Add(Me.LabelFZNummer)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxFZNummer)
        Me.TabPageFahrzeuge.Controls.Add(Me.LabelFZCode)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxFZCode1)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxFZCode2)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxFZCode3)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxFZCode4)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxFZCode5)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxFZCode6)
        Me.TabPageFahrzeuge.Controls.Add(Me.CheckBoxLeaderFZ)
        Me.TabPageFahrzeuge.Controls.Add(Me.LabelKlasse)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBox6)
        Me.TabPageFahrzeuge.Controls.Add(Me.Label4)
        Me.TabPageFahrzeuge.Controls.Add(Me.LabelSoSi)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBoxSoSi)
        Me.TabPageFahrzeuge.Controls.Add(Me.LabelLadung)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxLZL1)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxLZL2)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxLZL3)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxLZL4)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxLZL5)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxLZL6)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxLZL7)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxLZL8)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxLZL9)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxLZL10)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxLZL11)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxLZL12)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxLZL13)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxLZL14)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxLZL15)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxLZL16)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxLZL17)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxLZL18)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxLZL19)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxLZL20)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxLZL21)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxLZL22)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxLZL23)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxLZL24)
        Me.TabPageFahrzeuge.Controls.Add(Me.TextBoxLZL25)
        Me.TabPageFahrzeuge.Controls.Add(Me.LabelTank)
        Me.TabPageFahrzeuge.Controls.Add(Me.LabelTor)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBox9)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBox10)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBox11)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBox12)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBox13)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBox14)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBox15)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBox16)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBox17)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBox18)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBox19)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBox20)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBox21)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBox22)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBox23)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBox24)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBox25)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBox26)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBox27)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBox28)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBox29)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBox30)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBox31)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBox32)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBox33)
        Me.TabPageFahrzeuge.Controls.Add(Me.LabelProtVerzeichnis)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBoxProtVerzeichnis)
        Me.TabPageFahrzeuge.Controls.Add(Me.LabelFZPrototypen)
        Me.TabPageFahrzeuge.Controls.Add(Me.ComboBoxFZPrototypen)
        Me.TabPageFahrzeuge.Controls.Add(Me.LabelNeuerProt)
        Me.TabPageFahrzeuge.Controls.Add(Me.ListBoxFZNummer)
        Me.TabPageFahrzeuge.Controls.Add(Me.ListBoxFZCode)
        Me.TabPageFahrzeuge.Controls.Add(Me.ListBoxFZPro)
        Me.TabPageFahrzeuge.Controls.Add(Me.ListBoxFZLadung)
        Me.TabPageFahrzeuge.Controls.Add(Me.ListBox4)
        Me.TabPageFahrzeuge.UseVisualStyleBackColor = True
        Me.TabPageFahrzeuge.Location = New System.Drawing.Point(4, 22)
        Me.TabPageFahrzeuge.Name = "TabPageFahrzeuge"
        Me.TabPageFahrzeuge.Size = New System.Drawing.Size(976, 534)
        Me.TabPageFahrzeuge.TabIndex = 5
        Me.TabPageFahrzeuge.Text = "Fahrzeuge"
        '
        'TabPageAAO
        '
        Me.TabPageAAO.Controls.Add(Me.LabelAAO)
        Me.TabPageAAO.Controls.Add(Me.ComboBoxAAOEinheiten)
        Me.TabPageAAO.Controls.Add(Me.LabelZUG)
        Me.TabPageAAO.Controls.Add(Me.LabelAnfahrt)
        Me.TabPageAAO.Controls.Add(Me.ComboBoxAnfahrt)
        Me.TabPageAAO.Controls.Add(Me.DataGridView1)
        Me.TabPageAAO.Controls.Add(Me.LabelAAOFW1)
        Me.TabPageAAO.Controls.Add(Me.ComboBoxAAOFW1)
        Me.TabPageAAO.Controls.Add(Me.LabelAAOFW2)
        Me.TabPageAAO.Controls.Add(Me.ComboBoxAAOFW2)
        Me.TabPageAAO.Controls.Add(Me.LabelAAORD)
        Me.TabPageAAO.Controls.Add(Me.ComboBoxAAORD)
        Me.TabPageAAO.Controls.Add(Me.LabelAAOPol)
        Me.TabPageAAO.Controls.Add(Me.ComboBoxAAOPol)
        Me.TabPageAAO.Controls.Add(Me.LabelAAOS)
        Me.TabPageAAO.Controls.Add(Me.ComboBoxAAOS)
        Me.TabPageAAO.Controls.Add(Me.LabelAAOTeam)
        Me.TabPageAAO.Controls.Add(Me.ComboBoxAAOTeam)
        Me.TabPageAAO.UseVisualStyleBackColor = True
        Me.TabPageAAO.Location = New System.Drawing.Point(4, 22)
        Me.TabPageAAO.Name = "TabPageAAO"
        Me.TabPageAAO.Size = New System.Drawing.Size(976, 534)
        Me.TabPageAAO.TabIndex = 6
        Me.TabPageAAO.Text = "AAO"
        '
        'TabPageMap
        '
        Me.TabPageMap.Controls.Add(Me.LabelMapin)
        Me.TabPageMap.Controls.Add(Me.ComboBoxMapin)
        Me.TabPageMap.Controls.Add(Me.LabelVerzoegerung)
        Me.TabPageMap.Controls.Add(Me.ComboBox3)
        Me.TabPageMap.Controls.Add(Me.TextBox4)
        Me.TabPageMap.Controls.Add(Me.LabelMapFZ)
        Me.TabPageMap.Controls.Add(Me.ComboBox7)
        Me.TabPageMap.Controls.Add(Me.LabelFZListe)
        Me.TabPageMap.Controls.Add(Me.ComboBox2)
        Me.TabPageMap.Controls.Add(Me.ListBox1)
        Me.TabPageMap.Controls.Add(Me.ListBox7)
        Me.TabPageMap.Controls.Add(Me.ListBox6)
        Me.TabPageMap.UseVisualStyleBackColor = True
        Me.TabPageMap.Location = New System.Drawing.Point(4, 22)
        Me.TabPageMap.Name = "TabPageMap"
        Me.TabPageMap.Size = New System.Drawing.Size(976, 534)
        Me.TabPageMap.TabIndex = 7
        Me.TabPageMap.Text = "Map"
        '
        'Logbox
        '
        Me.Logbox.HorizontalScrollbar = True
        Me.Logbox.Location = New System.Drawing.Point(6, 596)
        Me.Logbox.Name = "Logbox"
        Me.Logbox.Size = New System.Drawing.Size(984, 108)
        Me.Logbox.TabIndex = 8
        '
        'ModPfadListe
        '
        Me.ModPfadListe.Visible = False
        Me.ModPfadListe.Location = New System.Drawing.Point(6, 596)
        Me.ModPfadListe.Name = "ModPfadListe"
        Me.ModPfadListe.Size = New System.Drawing.Size(120, 30)
        Me.ModPfadListe.TabIndex = 9
        '
        'LabelMod
        '
        Me.LabelMod.Location = New System.Drawing.Point(16, 18)
        Me.LabelMod.Name = "LabelMod"
        Me.LabelMod.Size = New System.Drawing.Size(60, 13)
        Me.LabelMod.TabIndex = 10
        Me.LabelMod.Text = "Mod"
        '
        'ComboBoxModName
        '
        Me.ComboBoxModName.FormattingEnabled = True
        Me.ComboBoxModName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxModName.Location = New System.Drawing.Point(110, 15)
        Me.ComboBoxModName.Name = "ComboBoxModName"
        Me.ComboBoxModName.Size = New System.Drawing.Size(330, 21)
        Me.ComboBoxModName.TabIndex = 11
        '
        'LabelModName
        '
        Me.LabelModName.Location = New System.Drawing.Point(16, 50)
        Me.LabelModName.Name = "LabelModName"
        Me.LabelModName.Size = New System.Drawing.Size(80, 13)
        Me.LabelModName.TabIndex = 12
        Me.LabelModName.Text = "Name"
        '
        'LabelNameAnzeigen
        '
        Me.LabelNameAnzeigen.Location = New System.Drawing.Point(110, 50)
        Me.LabelNameAnzeigen.Name = "LabelNameAnzeigen"
        Me.LabelNameAnzeigen.Size = New System.Drawing.Size(330, 13)
        Me.LabelNameAnzeigen.TabIndex = 13
        Me.LabelNameAnzeigen.Text = "-"
        '
        'LabelModNummer
        '
        Me.LabelModNummer.Location = New System.Drawing.Point(16, 72)
        Me.LabelModNummer.Name = "LabelModNummer"
        Me.LabelModNummer.Size = New System.Drawing.Size(80, 13)
        Me.LabelModNummer.TabIndex = 14
        Me.LabelModNummer.Text = "Version"
        '
        'LabelNummerAnzeige
        '
        Me.LabelNummerAnzeige.Location = New System.Drawing.Point(110, 72)
        Me.LabelNummerAnzeige.Name = "LabelNummerAnzeige"
        Me.LabelNummerAnzeige.Size = New System.Drawing.Size(330, 13)
        Me.LabelNummerAnzeige.TabIndex = 15
        Me.LabelNummerAnzeige.Text = "-"
        '
        'LabelModDatum
        '
        Me.LabelModDatum.Location = New System.Drawing.Point(16, 94)
        Me.LabelModDatum.Name = "LabelModDatum"
        Me.LabelModDatum.Size = New System.Drawing.Size(80, 13)
        Me.LabelModDatum.TabIndex = 16
        Me.LabelModDatum.Text = "Datum"
        '
        'LabelDatumAnzeige
        '
        Me.LabelDatumAnzeige.Location = New System.Drawing.Point(110, 94)
        Me.LabelDatumAnzeige.Name = "LabelDatumAnzeige"
        Me.LabelDatumAnzeige.Size = New System.Drawing.Size(330, 13)
        Me.LabelDatumAnzeige.TabIndex = 17
        Me.LabelDatumAnzeige.Text = "-"
        '
        'LabelDisponent
        '
        Me.LabelDisponent.Location = New System.Drawing.Point(16, 116)
        Me.LabelDisponent.Name = "LabelDisponent"
        Me.LabelDisponent.Size = New System.Drawing.Size(80, 13)
        Me.LabelDisponent.TabIndex = 18
        Me.LabelDisponent.Text = "Disponent"
        '
        'LabelDisponentName
        '
        Me.LabelDisponentName.Location = New System.Drawing.Point(110, 116)
        Me.LabelDisponentName.Name = "LabelDisponentName"
        Me.LabelDisponentName.Size = New System.Drawing.Size(330, 13)
        Me.LabelDisponentName.TabIndex = 19
        Me.LabelDisponentName.Text = "-"
        '
        'LabelMPName
        '
        Me.LabelMPName.Location = New System.Drawing.Point(16, 142)
        Me.LabelMPName.Name = "LabelMPName"
        Me.LabelMPName.Size = New System.Drawing.Size(80, 13)
        Me.LabelMPName.TabIndex = 20
        Me.LabelMPName.Text = "Spielername"
        '
        'TextBoxMPName
        '
        Me.TextBoxMPName.Location = New System.Drawing.Point(110, 139)
        Me.TextBoxMPName.Name = "TextBoxMPName"
        Me.TextBoxMPName.Size = New System.Drawing.Size(200, 20)
        Me.TextBoxMPName.TabIndex = 21
        '
        'LabelMusik
        '
        Me.LabelMusik.Location = New System.Drawing.Point(16, 184)
        Me.LabelMusik.Name = "LabelMusik"
        Me.LabelMusik.Size = New System.Drawing.Size(80, 13)
        Me.LabelMusik.TabIndex = 22
        Me.LabelMusik.Text = "Musik"
        '
        'ComboMusik
        '
        Me.ComboMusik.FormattingEnabled = True
        Me.ComboMusik.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboMusik.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "100"})
        Me.ComboMusik.Location = New System.Drawing.Point(110, 180)
        Me.ComboMusik.Name = "ComboMusik"
        Me.ComboMusik.Size = New System.Drawing.Size(60, 21)
        Me.ComboMusik.TabIndex = 23
        '
        'TrackBarMusik
        '
        Me.TrackBarMusik.Maximum = 100
        Me.TrackBarMusik.TickFrequency = 10
        Me.TrackBarMusik.Location = New System.Drawing.Point(180, 180)
        Me.TrackBarMusik.Name = "TrackBarMusik"
        Me.TrackBarMusik.Size = New System.Drawing.Size(260, 45)
        Me.TrackBarMusik.TabIndex = 24
        '
        'LabelVideo
        '
        Me.LabelVideo.Location = New System.Drawing.Point(16, 234)
        Me.LabelVideo.Name = "LabelVideo"
        Me.LabelVideo.Size = New System.Drawing.Size(80, 13)
        Me.LabelVideo.TabIndex = 25
        Me.LabelVideo.Text = "Video"
        '
        'ComboVideo
        '
        Me.ComboVideo.FormattingEnabled = True
        Me.ComboVideo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboVideo.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "100"})
        Me.ComboVideo.Location = New System.Drawing.Point(110, 230)
        Me.ComboVideo.Name = "ComboVideo"
        Me.ComboVideo.Size = New System.Drawing.Size(60, 21)
        Me.ComboVideo.TabIndex = 26
        '
        'TrackBarVideo
        '
        Me.TrackBarVideo.Maximum = 100
        Me.TrackBarVideo.TickFrequency = 10
        Me.TrackBarVideo.Location = New System.Drawing.Point(180, 230)
        Me.TrackBarVideo.Name = "TrackBarVideo"
        Me.TrackBarVideo.Size = New System.Drawing.Size(260, 45)
        Me.TrackBarVideo.TabIndex = 27
        '
        'LabelEffekte
        '
        Me.LabelEffekte.Location = New System.Drawing.Point(16, 284)
        Me.LabelEffekte.Name = "LabelEffekte"
        Me.LabelEffekte.Size = New System.Drawing.Size(80, 13)
        Me.LabelEffekte.TabIndex = 28
        Me.LabelEffekte.Text = "Effekte"
        '
        'ComboEffekt
        '
        Me.ComboEffekt.FormattingEnabled = True
        Me.ComboEffekt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboEffekt.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "100"})
        Me.ComboEffekt.Location = New System.Drawing.Point(110, 280)
        Me.ComboEffekt.Name = "ComboEffekt"
        Me.ComboEffekt.Size = New System.Drawing.Size(60, 21)
        Me.ComboEffekt.TabIndex = 29
        '
        'TrackBarEffekte
        '
        Me.TrackBarEffekte.Maximum = 100
        Me.TrackBarEffekte.TickFrequency = 10
        Me.TrackBarEffekte.Location = New System.Drawing.Point(180, 280)
        Me.TrackBarEffekte.Name = "TrackBarEffekte"
        Me.TrackBarEffekte.Size = New System.Drawing.Size(260, 45)
        Me.TrackBarEffekte.TabIndex = 30
        '
        'LabelGamma
        '
        Me.LabelGamma.Location = New System.Drawing.Point(16, 334)
        Me.LabelGamma.Name = "LabelGamma"
        Me.LabelGamma.Size = New System.Drawing.Size(80, 13)
        Me.LabelGamma.TabIndex = 31
        Me.LabelGamma.Text = "Helligkeit"
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "100"})
        Me.ComboBox5.Location = New System.Drawing.Point(110, 330)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(60, 21)
        Me.ComboBox5.TabIndex = 32
        '
        'trackBarGamma
        '
        Me.trackBarGamma.Maximum = 100
        Me.trackBarGamma.TickFrequency = 10
        Me.trackBarGamma.Location = New System.Drawing.Point(180, 330)
        Me.trackBarGamma.Name = "trackBarGamma"
        Me.trackBarGamma.Size = New System.Drawing.Size(260, 45)
        Me.trackBarGamma.TabIndex = 33
        '
        'LabelLevel
        '
        Me.LabelLevel.Location = New System.Drawing.Point(16, 384)
        Me.LabelLevel.Name = "LabelLevel"
        Me.LabelLevel.Size = New System.Drawing.Size(80, 13)
        Me.LabelLevel.TabIndex = 34
        Me.LabelLevel.Text = "Schwierigkeit"
        '
        'ComboLevel
        '
        Me.ComboLevel.FormattingEnabled = True
        Me.ComboLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboLevel.Items.AddRange(New Object() {"leicht", "mittel", "schwer"})
        Me.ComboLevel.Location = New System.Drawing.Point(110, 380)
        Me.ComboLevel.Name = "ComboLevel"
        Me.ComboLevel.Size = New System.Drawing.Size(60, 21)
        Me.ComboLevel.TabIndex = 35
        '
        'TrackBarSchwierigketsgrad
        '
        Me.TrackBarSchwierigketsgrad.Maximum = 2
        Me.TrackBarSchwierigketsgrad.Location = New System.Drawing.Point(180, 380)
        Me.TrackBarSchwierigketsgrad.Name = "TrackBarSchwierigketsgrad"
        Me.TrackBarSchwierigketsgrad.Size = New System.Drawing.Size(100, 45)
        Me.TrackBarSchwierigketsgrad.TabIndex = 36
        '
        'LabelAufloesung
        '
        Me.LabelAufloesung.Location = New System.Drawing.Point(480, 18)
        Me.LabelAufloesung.Name = "LabelAufloesung"
        Me.LabelAufloesung.Size = New System.Drawing.Size(90, 13)
        Me.LabelAufloesung.TabIndex = 37
        Me.LabelAufloesung.Text = "Auflösung"
        '
        'ComboBoxAufloesung
        '
        Me.ComboBoxAufloesung.FormattingEnabled = True
        Me.ComboBoxAufloesung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAufloesung.Items.AddRange(New Object() {"800x600", "1024x768", "1280x1024", "1600x1200", "1920x1080", "user settings"})
        Me.ComboBoxAufloesung.Location = New System.Drawing.Point(580, 15)
        Me.ComboBoxAufloesung.Name = "ComboBoxAufloesung"
        Me.ComboBoxAufloesung.Size = New System.Drawing.Size(120, 21)
        Me.ComboBoxAufloesung.TabIndex = 38
        '
        'TextBoxAufloesungX
        '
        Me.TextBoxAufloesungX.Location = New System.Drawing.Point(710, 15)
        Me.TextBoxAufloesungX.Name = "TextBoxAufloesungX"
        Me.TextBoxAufloesungX.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxAufloesungX.TabIndex = 39
        '
        'TextBoxAufloesungY
        '
        Me.TextBoxAufloesungY.Location = New System.Drawing.Point(770, 15)
        Me.TextBoxAufloesungY.Name = "TextBoxAufloesungY"
        Me.TextBoxAufloesungY.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxAufloesungY.TabIndex = 40
        '
        'LabelFarbtiefe
        '
        Me.LabelFarbtiefe.Location = New System.Drawing.Point(480, 50)
        Me.LabelFarbtiefe.Name = "LabelFarbtiefe"
        Me.LabelFarbtiefe.Size = New System.Drawing.Size(90, 13)
        Me.LabelFarbtiefe.TabIndex = 41
        Me.LabelFarbtiefe.Text = "Farbtiefe"
        '
        'ComboBoxFarbtiefe
        '
        Me.ComboBoxFarbtiefe.FormattingEnabled = True
        Me.ComboBoxFarbtiefe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFarbtiefe.Items.AddRange(New Object() {"16 Bit", "32 Bit"})
        Me.ComboBoxFarbtiefe.Location = New System.Drawing.Point(580, 47)
        Me.ComboBoxFarbtiefe.Name = "ComboBoxFarbtiefe"
        Me.ComboBoxFarbtiefe.Size = New System.Drawing.Size(120, 21)
        Me.ComboBoxFarbtiefe.TabIndex = 42
        '
        'LabelDetails
        '
        Me.LabelDetails.Location = New System.Drawing.Point(480, 82)
        Me.LabelDetails.Name = "LabelDetails"
        Me.LabelDetails.Size = New System.Drawing.Size(90, 13)
        Me.LabelDetails.TabIndex = 43
        Me.LabelDetails.Text = "Detailstufe"
        '
        'ComboBoxDetails
        '
        Me.ComboBoxDetails.FormattingEnabled = True
        Me.ComboBoxDetails.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDetails.Items.AddRange(New Object() {"niedrig", "mittel", "hoch"})
        Me.ComboBoxDetails.Location = New System.Drawing.Point(580, 79)
        Me.ComboBoxDetails.Name = "ComboBoxDetails"
        Me.ComboBoxDetails.Size = New System.Drawing.Size(120, 21)
        Me.ComboBoxDetails.TabIndex = 44
        '
        'LabelPartikel
        '
        Me.LabelPartikel.Location = New System.Drawing.Point(480, 114)
        Me.LabelPartikel.Name = "LabelPartikel"
        Me.LabelPartikel.Size = New System.Drawing.Size(90, 13)
        Me.LabelPartikel.TabIndex = 45
        Me.LabelPartikel.Text = "Partikel"
        '
        'ComboBoxPartikel
        '
        Me.ComboBoxPartikel.FormattingEnabled = True
        Me.ComboBoxPartikel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPartikel.Items.AddRange(New Object() {"niedrig", "mittel", "hoch"})
        Me.ComboBoxPartikel.Location = New System.Drawing.Point(580, 111)
        Me.ComboBoxPartikel.Name = "ComboBoxPartikel"
        Me.ComboBoxPartikel.Size = New System.Drawing.Size(120, 21)
        Me.ComboBoxPartikel.TabIndex = 46
        '
        'CheckBoxBodenschatten
        '
        Me.CheckBoxBodenschatten.AutoSize = True
        Me.CheckBoxBodenschatten.Location = New System.Drawing.Point(480, 150)
        Me.CheckBoxBodenschatten.Name = "CheckBoxBodenschatten"
        Me.CheckBoxBodenschatten.Size = New System.Drawing.Size(250, 17)
        Me.CheckBoxBodenschatten.TabIndex = 47
        Me.CheckBoxBodenschatten.Text = "Bodenschatten"
        Me.CheckBoxBodenschatten.UseVisualStyleBackColor = True
        '
        'CheckBoxObjektschatten
        '
        Me.CheckBoxObjektschatten.AutoSize = True
        Me.CheckBoxObjektschatten.Location = New System.Drawing.Point(480, 176)
        Me.CheckBoxObjektschatten.Name = "CheckBoxObjektschatten"
        Me.CheckBoxObjektschatten.Size = New System.Drawing.Size(250, 17)
        Me.CheckBoxObjektschatten.TabIndex = 48
        Me.CheckBoxObjektschatten.Text = "Objektschatten"
        Me.CheckBoxObjektschatten.UseVisualStyleBackColor = True
        '
        'CheckBoxGrüneSchatten
        '
        Me.CheckBoxGrüneSchatten.AutoSize = True
        Me.CheckBoxGrüneSchatten.Location = New System.Drawing.Point(480, 202)
        Me.CheckBoxGrüneSchatten.Name = "CheckBoxGrüneSchatten"
        Me.CheckBoxGrüneSchatten.Size = New System.Drawing.Size(250, 17)
        Me.CheckBoxGrüneSchatten.TabIndex = 49
        Me.CheckBoxGrüneSchatten.Text = "Grüne Schatten"
        Me.CheckBoxGrüneSchatten.UseVisualStyleBackColor = True
        '
        'CheckBoxTooltips
        '
        Me.CheckBoxTooltips.AutoSize = True
        Me.CheckBoxTooltips.Location = New System.Drawing.Point(480, 228)
        Me.CheckBoxTooltips.Name = "CheckBoxTooltips"
        Me.CheckBoxTooltips.Size = New System.Drawing.Size(250, 17)
        Me.CheckBoxTooltips.TabIndex = 50
        Me.CheckBoxTooltips.Text = "Tooltips"
        Me.CheckBoxTooltips.UseVisualStyleBackColor = True
        '
        'CheckBoxWarfog
        '
        Me.CheckBoxWarfog.AutoSize = True
        Me.CheckBoxWarfog.Location = New System.Drawing.Point(480, 254)
        Me.CheckBoxWarfog.Name = "CheckBoxWarfog"
        Me.CheckBoxWarfog.Size = New System.Drawing.Size(250, 17)
        Me.CheckBoxWarfog.TabIndex = 51
        Me.CheckBoxWarfog.Text = "Warfog"
        Me.CheckBoxWarfog.UseVisualStyleBackColor = True
        '
        'ButtonCfgSpeichern
        '
        Me.ButtonCfgSpeichern.Location = New System.Drawing.Point(480, 290)
        Me.ButtonCfgSpeichern.Name = "ButtonCfgSpeichern"
        Me.ButtonCfgSpeichern.Size = New System.Drawing.Size(180, 24)
        Me.ButtonCfgSpeichern.TabIndex = 52
        Me.ButtonCfgSpeichern.Text = "Spieleinstellungen speichern"
        Me.ButtonCfgSpeichern.UseVisualStyleBackColor = True
        '
        'LabelMap
        '
        Me.LabelMap.Location = New System.Drawing.Point(10, 12)
        Me.LabelMap.Name = "LabelMap"
        Me.LabelMap.Size = New System.Drawing.Size(40, 13)
        Me.LabelMap.TabIndex = 53
        Me.LabelMap.Text = "Map"
        '
        'ComboBoxMAP
        '
        Me.ComboBoxMAP.FormattingEnabled = True
        Me.ComboBoxMAP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMAP.Location = New System.Drawing.Point(55, 9)
        Me.ComboBoxMAP.Name = "ComboBoxMAP"
        Me.ComboBoxMAP.Size = New System.Drawing.Size(150, 21)
        Me.ComboBoxMAP.TabIndex = 54
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(220, 11)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(170, 17)
        Me.CheckBox1.TabIndex = 55
        Me.CheckBox1.Text = "Melder anzeigen"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'LabelDienst
        '
        Me.LabelDienst.Location = New System.Drawing.Point(400, 12)
        Me.LabelDienst.Name = "LabelDienst"
        Me.LabelDienst.Size = New System.Drawing.Size(70, 13)
        Me.LabelDienst.TabIndex = 56
        Me.LabelDienst.Text = "Dienstbeginn"
        '
        'ComboDienst
        '
        Me.ComboDienst.FormattingEnabled = True
        Me.ComboDienst.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboDienst.Items.AddRange(New Object() {"0 Uhr", "1 Uhr", "2 Uhr", "3 Uhr", "4 Uhr", "5 Uhr", "6 Uhr", "7 Uhr", "8 Uhr", "9 Uhr", "10 Uhr", "11 Uhr", "12 Uhr", "13 Uhr", "14 Uhr", "15 Uhr", "16 Uhr", "17 Uhr", "18 Uhr", "19 Uhr", "20 Uhr", "21 Uhr", "22 Uhr", "23 Uhr"})
        Me.ComboDienst.Location = New System.Drawing.Point(475, 9)
        Me.ComboDienst.Name = "ComboDienst"
        Me.ComboDienst.Size = New System.Drawing.Size(70, 21)
        Me.ComboDienst.TabIndex = 57
        '
        'LabelRating
        '
        Me.LabelRating.Location = New System.Drawing.Point(560, 12)
        Me.LabelRating.Name = "LabelRating"
        Me.LabelRating.Size = New System.Drawing.Size(60, 13)
        Me.LabelRating.TabIndex = 58
        Me.LabelRating.Text = "Wertung"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(620, 9)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(40, 20)
        Me.TextBox7.TabIndex = 59
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(665, 9)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(40, 20)
        Me.TextBox8.TabIndex = 60
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(710, 9)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(40, 20)
        Me.TextBox9.TabIndex = 61
        '
        'ButtonRatingSpeichern
        '
        Me.ButtonRatingSpeichern.Location = New System.Drawing.Point(755, 8)
        Me.ButtonRatingSpeichern.Name = "ButtonRatingSpeichern"
        Me.ButtonRatingSpeichern.Size = New System.Drawing.Size(70, 22)
        Me.ButtonRatingSpeichern.TabIndex = 62
        Me.ButtonRatingSpeichern.Text = "speichern"
        Me.ButtonRatingSpeichern.UseVisualStyleBackColor = True
        '
        'ButtonRatingLaden
        '
        Me.ButtonRatingLaden.Location = New System.Drawing.Point(830, 8)
        Me.ButtonRatingLaden.Name = "ButtonRatingLaden"
        Me.ButtonRatingLaden.Size = New System.Drawing.Size(70, 22)
        Me.ButtonRatingLaden.TabIndex = 63
        Me.ButtonRatingLaden.Text = "laden"
        Me.ButtonRatingLaden.UseVisualStyleBackColor = True
        '
        'LabelTrackFW
        '
        Me.LabelTrackFW.Location = New System.Drawing.Point(10, 40)
        Me.LabelTrackFW.Name = "LabelTrackFW"
        Me.LabelTrackFW.Size = New System.Drawing.Size(170, 13)
        Me.LabelTrackFW.TabIndex = 64
        Me.LabelTrackFW.Text = "Einsätze Feuerwehr"
        '
        'ComboFW
        '
        Me.ComboFW.FormattingEnabled = True
        Me.ComboFW.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboFW.Items.AddRange(New Object() {"0", "10", "20", "30", "40", "50", "60", "70", "80", "90", "100"})
        Me.ComboFW.Location = New System.Drawing.Point(185, 37)
        Me.ComboFW.Name = "ComboFW"
        Me.ComboFW.Size = New System.Drawing.Size(50, 21)
        Me.ComboFW.TabIndex = 65
        Me.ComboFW.SelectedIndex = 10
        '
        'LabelTrackRD
        '
        Me.LabelTrackRD.Location = New System.Drawing.Point(250, 40)
        Me.LabelTrackRD.Name = "LabelTrackRD"
        Me.LabelTrackRD.Size = New System.Drawing.Size(170, 13)
        Me.LabelTrackRD.TabIndex = 66
        Me.LabelTrackRD.Text = "Einsätze Rettungsdienst"
        '
        'ComboRD
        '
        Me.ComboRD.FormattingEnabled = True
        Me.ComboRD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboRD.Items.AddRange(New Object() {"0", "10", "20", "30", "40", "50", "60", "70", "80", "90", "100"})
        Me.ComboRD.Location = New System.Drawing.Point(425, 37)
        Me.ComboRD.Name = "ComboRD"
        Me.ComboRD.Size = New System.Drawing.Size(50, 21)
        Me.ComboRD.TabIndex = 67
        Me.ComboRD.SelectedIndex = 10
        '
        'LabelTrackPol
        '
        Me.LabelTrackPol.Location = New System.Drawing.Point(490, 40)
        Me.LabelTrackPol.Name = "LabelTrackPol"
        Me.LabelTrackPol.Size = New System.Drawing.Size(170, 13)
        Me.LabelTrackPol.TabIndex = 68
        Me.LabelTrackPol.Text = "Einsätze Polizei"
        '
        'ComboPOL
        '
        Me.ComboPOL.FormattingEnabled = True
        Me.ComboPOL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboPOL.Items.AddRange(New Object() {"0", "10", "20", "30", "40", "50", "60", "70", "80", "90", "100"})
        Me.ComboPOL.Location = New System.Drawing.Point(665, 37)
        Me.ComboPOL.Name = "ComboPOL"
        Me.ComboPOL.Size = New System.Drawing.Size(50, 21)
        Me.ComboPOL.TabIndex = 69
        Me.ComboPOL.SelectedIndex = 10
        '
        'LabelTrackSonstige
        '
        Me.LabelTrackSonstige.Location = New System.Drawing.Point(730, 40)
        Me.LabelTrackSonstige.Name = "LabelTrackSonstige"
        Me.LabelTrackSonstige.Size = New System.Drawing.Size(170, 13)
        Me.LabelTrackSonstige.TabIndex = 70
        Me.LabelTrackSonstige.Text = "Einsätze Sonstige"
        '
        'Combotec
        '
        Me.Combotec.FormattingEnabled = True
        Me.Combotec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combotec.Items.AddRange(New Object() {"0", "10", "20", "30", "40", "50", "60", "70", "80", "90", "100"})
        Me.Combotec.Location = New System.Drawing.Point(905, 37)
        Me.Combotec.Name = "Combotec"
        Me.Combotec.Size = New System.Drawing.Size(50, 21)
        Me.Combotec.TabIndex = 71
        Me.Combotec.SelectedIndex = 10
        '
        'GroupBoxFW
        '
        Me.GroupBoxFW.Controls.Add(Me.CheckBoxFW1)
        Me.GroupBoxFW.Controls.Add(Me.TextBoxFW1)
        Me.GroupBoxFW.Controls.Add(Me.CheckBoxFW2)
        Me.GroupBoxFW.Controls.Add(Me.TextBoxFW2)
        Me.GroupBoxFW.Controls.Add(Me.CheckBoxFW3)
        Me.GroupBoxFW.Controls.Add(Me.TextBoxFW3)
        Me.GroupBoxFW.Controls.Add(Me.CheckBoxFW4)
        Me.GroupBoxFW.Controls.Add(Me.TextBoxFW4)
        Me.GroupBoxFW.Controls.Add(Me.CheckBoxFW5)
        Me.GroupBoxFW.Controls.Add(Me.TextBoxFW5)
        Me.GroupBoxFW.Controls.Add(Me.CheckBoxFW6)
        Me.GroupBoxFW.Controls.Add(Me.TextBoxFW6)
        Me.GroupBoxFW.Controls.Add(Me.CheckBoxFW7)
        Me.GroupBoxFW.Controls.Add(Me.TextBoxFW7)
        Me.GroupBoxFW.Controls.Add(Me.CheckBoxFW8)
        Me.GroupBoxFW.Controls.Add(Me.TextBoxFW8)
        Me.GroupBoxFW.Controls.Add(Me.CheckBoxFW9)
        Me.GroupBoxFW.Controls.Add(Me.TextBoxFW9)
        Me.GroupBoxFW.Location = New System.Drawing.Point(10, 65)
        Me.GroupBoxFW.Name = "GroupBoxFW"
        Me.GroupBoxFW.Size = New System.Drawing.Size(300, 270)
        Me.GroupBoxFW.TabIndex = 72
        Me.GroupBoxFW.Text = "Feuerwehr"
        '
        'CheckBoxFW1
        '
        Me.CheckBoxFW1.AutoSize = True
        Me.CheckBoxFW1.Location = New System.Drawing.Point(10, 20)
        Me.CheckBoxFW1.Name = "CheckBoxFW1"
        Me.CheckBoxFW1.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxFW1.TabIndex = 73
        Me.CheckBoxFW1.Text = "Feuer unklar"
        Me.CheckBoxFW1.UseVisualStyleBackColor = True
        '
        'TextBoxFW1
        '
        Me.TextBoxFW1.Location = New System.Drawing.Point(210, 18)
        Me.TextBoxFW1.Name = "TextBoxFW1"
        Me.TextBoxFW1.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxFW1.TabIndex = 74
        '
        'CheckBoxFW2
        '
        Me.CheckBoxFW2.AutoSize = True
        Me.CheckBoxFW2.Location = New System.Drawing.Point(10, 47)
        Me.CheckBoxFW2.Name = "CheckBoxFW2"
        Me.CheckBoxFW2.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxFW2.TabIndex = 75
        Me.CheckBoxFW2.Text = "Zigarette"
        Me.CheckBoxFW2.UseVisualStyleBackColor = True
        '
        'TextBoxFW2
        '
        Me.TextBoxFW2.Location = New System.Drawing.Point(210, 45)
        Me.TextBoxFW2.Name = "TextBoxFW2"
        Me.TextBoxFW2.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxFW2.TabIndex = 76
        '
        'CheckBoxFW3
        '
        Me.CheckBoxFW3.AutoSize = True
        Me.CheckBoxFW3.Location = New System.Drawing.Point(10, 74)
        Me.CheckBoxFW3.Name = "CheckBoxFW3"
        Me.CheckBoxFW3.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxFW3.TabIndex = 77
        Me.CheckBoxFW3.Text = "Brandstifter"
        Me.CheckBoxFW3.UseVisualStyleBackColor = True
        '
        'TextBoxFW3
        '
        Me.TextBoxFW3.Location = New System.Drawing.Point(210, 72)
        Me.TextBoxFW3.Name = "TextBoxFW3"
        Me.TextBoxFW3.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxFW3.TabIndex = 78
        '
        'CheckBoxFW4
        '
        Me.CheckBoxFW4.AutoSize = True
        Me.CheckBoxFW4.Location = New System.Drawing.Point(10, 101)
        Me.CheckBoxFW4.Name = "CheckBoxFW4"
        Me.CheckBoxFW4.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxFW4.TabIndex = 79
        Me.CheckBoxFW4.Text = "PKW defekt"
        Me.CheckBoxFW4.UseVisualStyleBackColor = True
        '
        'TextBoxFW4
        '
        Me.TextBoxFW4.Location = New System.Drawing.Point(210, 99)
        Me.TextBoxFW4.Name = "TextBoxFW4"
        Me.TextBoxFW4.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxFW4.TabIndex = 80
        '
        'CheckBoxFW5
        '
        Me.CheckBoxFW5.AutoSize = True
        Me.CheckBoxFW5.Location = New System.Drawing.Point(10, 128)
        Me.CheckBoxFW5.Name = "CheckBoxFW5"
        Me.CheckBoxFW5.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxFW5.TabIndex = 81
        Me.CheckBoxFW5.Text = "Gasexplosion"
        Me.CheckBoxFW5.UseVisualStyleBackColor = True
        '
        'TextBoxFW5
        '
        Me.TextBoxFW5.Location = New System.Drawing.Point(210, 126)
        Me.TextBoxFW5.Name = "TextBoxFW5"
        Me.TextBoxFW5.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxFW5.TabIndex = 82
        '
        'CheckBoxFW6
        '
        Me.CheckBoxFW6.AutoSize = True
        Me.CheckBoxFW6.Location = New System.Drawing.Point(10, 155)
        Me.CheckBoxFW6.Name = "CheckBoxFW6"
        Me.CheckBoxFW6.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxFW6.TabIndex = 83
        Me.CheckBoxFW6.Text = "Bombenexplosion"
        Me.CheckBoxFW6.UseVisualStyleBackColor = True
        '
        'TextBoxFW6
        '
        Me.TextBoxFW6.Location = New System.Drawing.Point(210, 153)
        Me.TextBoxFW6.Name = "TextBoxFW6"
        Me.TextBoxFW6.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxFW6.TabIndex = 84
        '
        'CheckBoxFW7
        '
        Me.CheckBoxFW7.AutoSize = True
        Me.CheckBoxFW7.Location = New System.Drawing.Point(10, 182)
        Me.CheckBoxFW7.Name = "CheckBoxFW7"
        Me.CheckBoxFW7.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxFW7.TabIndex = 85
        Me.CheckBoxFW7.Text = "Kurzschluss"
        Me.CheckBoxFW7.UseVisualStyleBackColor = True
        '
        'TextBoxFW7
        '
        Me.TextBoxFW7.Location = New System.Drawing.Point(210, 180)
        Me.TextBoxFW7.Name = "TextBoxFW7"
        Me.TextBoxFW7.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxFW7.TabIndex = 86
        '
        'CheckBoxFW8
        '
        Me.CheckBoxFW8.AutoSize = True
        Me.CheckBoxFW8.Location = New System.Drawing.Point(10, 209)
        Me.CheckBoxFW8.Name = "CheckBoxFW8"
        Me.CheckBoxFW8.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxFW8.TabIndex = 87
        Me.CheckBoxFW8.Text = "Waldbrand"
        Me.CheckBoxFW8.UseVisualStyleBackColor = True
        '
        'TextBoxFW8
        '
        Me.TextBoxFW8.Location = New System.Drawing.Point(210, 207)
        Me.TextBoxFW8.Name = "TextBoxFW8"
        Me.TextBoxFW8.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxFW8.TabIndex = 88
        '
        'CheckBoxFW9
        '
        Me.CheckBoxFW9.AutoSize = True
        Me.CheckBoxFW9.Location = New System.Drawing.Point(10, 236)
        Me.CheckBoxFW9.Name = "CheckBoxFW9"
        Me.CheckBoxFW9.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxFW9.TabIndex = 89
        Me.CheckBoxFW9.Text = "Verkehrsunfall"
        Me.CheckBoxFW9.UseVisualStyleBackColor = True
        '
        'TextBoxFW9
        '
        Me.TextBoxFW9.Location = New System.Drawing.Point(210, 234)
        Me.TextBoxFW9.Name = "TextBoxFW9"
        Me.TextBoxFW9.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxFW9.TabIndex = 90
        '
        'GroupBoxRD
        '
        Me.GroupBoxRD.Controls.Add(Me.CheckBoxRD1)
        Me.GroupBoxRD.Controls.Add(Me.TextBoxRD1)
        Me.GroupBoxRD.Controls.Add(Me.CheckBoxRD2)
        Me.GroupBoxRD.Controls.Add(Me.TextBoxRD2)
        Me.GroupBoxRD.Controls.Add(Me.CheckBoxRD3)
        Me.GroupBoxRD.Controls.Add(Me.TextBoxRD3)
        Me.GroupBoxRD.Controls.Add(Me.CheckBoxRD4)
        Me.GroupBoxRD.Controls.Add(Me.TextBoxRD4)
        Me.GroupBoxRD.Controls.Add(Me.CheckBoxRD5)
        Me.GroupBoxRD.Controls.Add(Me.TextBoxRD5)
        Me.GroupBoxRD.Controls.Add(Me.CheckBoxRD6)
        Me.GroupBoxRD.Controls.Add(Me.TextBoxRD6)
        Me.GroupBoxRD.Location = New System.Drawing.Point(10, 340)
        Me.GroupBoxRD.Name = "GroupBoxRD"
        Me.GroupBoxRD.Size = New System.Drawing.Size(300, 190)
        Me.GroupBoxRD.TabIndex = 91
        Me.GroupBoxRD.Text = "Rettungsdienst"
        '
        'CheckBoxRD1
        '
        Me.CheckBoxRD1.AutoSize = True
        Me.CheckBoxRD1.Location = New System.Drawing.Point(10, 20)
        Me.CheckBoxRD1.Name = "CheckBoxRD1"
        Me.CheckBoxRD1.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxRD1.TabIndex = 92
        Me.CheckBoxRD1.Text = "Sturz"
        Me.CheckBoxRD1.UseVisualStyleBackColor = True
        '
        'TextBoxRD1
        '
        Me.TextBoxRD1.Location = New System.Drawing.Point(210, 18)
        Me.TextBoxRD1.Name = "TextBoxRD1"
        Me.TextBoxRD1.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRD1.TabIndex = 93
        '
        'CheckBoxRD2
        '
        Me.CheckBoxRD2.AutoSize = True
        Me.CheckBoxRD2.Location = New System.Drawing.Point(10, 47)
        Me.CheckBoxRD2.Name = "CheckBoxRD2"
        Me.CheckBoxRD2.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxRD2.TabIndex = 94
        Me.CheckBoxRD2.Text = "Schock"
        Me.CheckBoxRD2.UseVisualStyleBackColor = True
        '
        'TextBoxRD2
        '
        Me.TextBoxRD2.Location = New System.Drawing.Point(210, 45)
        Me.TextBoxRD2.Name = "TextBoxRD2"
        Me.TextBoxRD2.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRD2.TabIndex = 95
        '
        'CheckBoxRD3
        '
        Me.CheckBoxRD3.AutoSize = True
        Me.CheckBoxRD3.Location = New System.Drawing.Point(10, 74)
        Me.CheckBoxRD3.Name = "CheckBoxRD3"
        Me.CheckBoxRD3.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxRD3.TabIndex = 96
        Me.CheckBoxRD3.Text = "Kreislaufkollaps"
        Me.CheckBoxRD3.UseVisualStyleBackColor = True
        '
        'TextBoxRD3
        '
        Me.TextBoxRD3.Location = New System.Drawing.Point(210, 72)
        Me.TextBoxRD3.Name = "TextBoxRD3"
        Me.TextBoxRD3.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRD3.TabIndex = 97
        '
        'CheckBoxRD4
        '
        Me.CheckBoxRD4.AutoSize = True
        Me.CheckBoxRD4.Location = New System.Drawing.Point(10, 101)
        Me.CheckBoxRD4.Name = "CheckBoxRD4"
        Me.CheckBoxRD4.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxRD4.TabIndex = 98
        Me.CheckBoxRD4.Text = "Lebensmittelvergiftung"
        Me.CheckBoxRD4.UseVisualStyleBackColor = True
        '
        'TextBoxRD4
        '
        Me.TextBoxRD4.Location = New System.Drawing.Point(210, 99)
        Me.TextBoxRD4.Name = "TextBoxRD4"
        Me.TextBoxRD4.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRD4.TabIndex = 99
        '
        'CheckBoxRD5
        '
        Me.CheckBoxRD5.AutoSize = True
        Me.CheckBoxRD5.Location = New System.Drawing.Point(10, 128)
        Me.CheckBoxRD5.Name = "CheckBoxRD5"
        Me.CheckBoxRD5.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxRD5.TabIndex = 100
        Me.CheckBoxRD5.Text = "Herzinfarkt"
        Me.CheckBoxRD5.UseVisualStyleBackColor = True
        '
        'TextBoxRD5
        '
        Me.TextBoxRD5.Location = New System.Drawing.Point(210, 126)
        Me.TextBoxRD5.Name = "TextBoxRD5"
        Me.TextBoxRD5.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRD5.TabIndex = 101
        '
        'CheckBoxRD6
        '
        Me.CheckBoxRD6.AutoSize = True
        Me.CheckBoxRD6.Location = New System.Drawing.Point(10, 155)
        Me.CheckBoxRD6.Name = "CheckBoxRD6"
        Me.CheckBoxRD6.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxRD6.TabIndex = 102
        Me.CheckBoxRD6.Text = "Schlaganfall"
        Me.CheckBoxRD6.UseVisualStyleBackColor = True
        '
        'TextBoxRD6
        '
        Me.TextBoxRD6.Location = New System.Drawing.Point(210, 153)
        Me.TextBoxRD6.Name = "TextBoxRD6"
        Me.TextBoxRD6.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRD6.TabIndex = 103
        '
        'GroupBoxSonstige
        '
        Me.GroupBoxSonstige.Controls.Add(Me.CheckBoxSonstige1)
        Me.GroupBoxSonstige.Controls.Add(Me.TextBoxSonstige1)
        Me.GroupBoxSonstige.Controls.Add(Me.CheckBoxSonstige2)
        Me.GroupBoxSonstige.Controls.Add(Me.TextBoxSonstige2)
        Me.GroupBoxSonstige.Controls.Add(Me.CheckBoxSonstige3)
        Me.GroupBoxSonstige.Controls.Add(Me.TextBoxSonstige3)
        Me.GroupBoxSonstige.Controls.Add(Me.CheckBoxSonstige4)
        Me.GroupBoxSonstige.Controls.Add(Me.TextBoxSonstige4)
        Me.GroupBoxSonstige.Location = New System.Drawing.Point(320, 405)
        Me.GroupBoxSonstige.Name = "GroupBoxSonstige"
        Me.GroupBoxSonstige.Size = New System.Drawing.Size(300, 125)
        Me.GroupBoxSonstige.TabIndex = 104
        Me.GroupBoxSonstige.Text = "Sonstige"
        '
        'CheckBoxSonstige1
        '
        Me.CheckBoxSonstige1.AutoSize = True
        Me.CheckBoxSonstige1.Location = New System.Drawing.Point(10, 20)
        Me.CheckBoxSonstige1.Name = "CheckBoxSonstige1"
        Me.CheckBoxSonstige1.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxSonstige1.TabIndex = 105
        Me.CheckBoxSonstige1.Text = "Vogelgrippe"
        Me.CheckBoxSonstige1.UseVisualStyleBackColor = True
        '
        'TextBoxSonstige1
        '
        Me.TextBoxSonstige1.Location = New System.Drawing.Point(210, 18)
        Me.TextBoxSonstige1.Name = "TextBoxSonstige1"
        Me.TextBoxSonstige1.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxSonstige1.TabIndex = 106
        '
        'CheckBoxSonstige2
        '
        Me.CheckBoxSonstige2.AutoSize = True
        Me.CheckBoxSonstige2.Location = New System.Drawing.Point(10, 47)
        Me.CheckBoxSonstige2.Name = "CheckBoxSonstige2"
        Me.CheckBoxSonstige2.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxSonstige2.TabIndex = 107
        Me.CheckBoxSonstige2.Text = "Hydrant"
        Me.CheckBoxSonstige2.UseVisualStyleBackColor = True
        '
        'TextBoxSonstige2
        '
        Me.TextBoxSonstige2.Location = New System.Drawing.Point(210, 45)
        Me.TextBoxSonstige2.Name = "TextBoxSonstige2"
        Me.TextBoxSonstige2.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxSonstige2.TabIndex = 108
        '
        'CheckBoxSonstige3
        '
        Me.CheckBoxSonstige3.AutoSize = True
        Me.CheckBoxSonstige3.Location = New System.Drawing.Point(10, 74)
        Me.CheckBoxSonstige3.Name = "CheckBoxSonstige3"
        Me.CheckBoxSonstige3.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxSonstige3.TabIndex = 109
        Me.CheckBoxSonstige3.Text = "Hagel"
        Me.CheckBoxSonstige3.UseVisualStyleBackColor = True
        '
        'TextBoxSonstige3
        '
        Me.TextBoxSonstige3.Location = New System.Drawing.Point(210, 72)
        Me.TextBoxSonstige3.Name = "TextBoxSonstige3"
        Me.TextBoxSonstige3.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxSonstige3.TabIndex = 110
        '
        'CheckBoxSonstige4
        '
        Me.CheckBoxSonstige4.AutoSize = True
        Me.CheckBoxSonstige4.Location = New System.Drawing.Point(10, 101)
        Me.CheckBoxSonstige4.Name = "CheckBoxSonstige4"
        Me.CheckBoxSonstige4.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxSonstige4.TabIndex = 111
        Me.CheckBoxSonstige4.Text = "Erdbeben"
        Me.CheckBoxSonstige4.UseVisualStyleBackColor = True
        '
        'TextBoxSonstige4
        '
        Me.TextBoxSonstige4.Location = New System.Drawing.Point(210, 99)
        Me.TextBoxSonstige4.Name = "TextBoxSonstige4"
        Me.TextBoxSonstige4.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxSonstige4.TabIndex = 112
        '
        'GroupBoxPOL
        '
        Me.GroupBoxPOL.Controls.Add(Me.CheckBoxPOL1)
        Me.GroupBoxPOL.Controls.Add(Me.TextBoxPOL1)
        Me.GroupBoxPOL.Controls.Add(Me.CheckBoxPOL2)
        Me.GroupBoxPOL.Controls.Add(Me.TextBoxPOL2)
        Me.GroupBoxPOL.Controls.Add(Me.CheckBoxPOL3)
        Me.GroupBoxPOL.Controls.Add(Me.TextBoxPOL3)
        Me.GroupBoxPOL.Controls.Add(Me.CheckBoxPOL4)
        Me.GroupBoxPOL.Controls.Add(Me.TextBoxPOL4)
        Me.GroupBoxPOL.Controls.Add(Me.CheckBoxPOL5)
        Me.GroupBoxPOL.Controls.Add(Me.TextBoxPOL5)
        Me.GroupBoxPOL.Controls.Add(Me.CheckBoxPOL6)
        Me.GroupBoxPOL.Controls.Add(Me.TextBoxPOL6)
        Me.GroupBoxPOL.Controls.Add(Me.CheckBoxPOL7)
        Me.GroupBoxPOL.Controls.Add(Me.TextBoxPOL7)
        Me.GroupBoxPOL.Controls.Add(Me.CheckBoxPOL8)
        Me.GroupBoxPOL.Controls.Add(Me.TextBoxPOL8)
        Me.GroupBoxPOL.Controls.Add(Me.CheckBoxPOL9)
        Me.GroupBoxPOL.Controls.Add(Me.TextBoxPOL9)
        Me.GroupBoxPOL.Controls.Add(Me.CheckBoxPOL10)
        Me.GroupBoxPOL.Controls.Add(Me.TextBoxPOL10)
        Me.GroupBoxPOL.Controls.Add(Me.CheckBoxPOL11)
        Me.GroupBoxPOL.Controls.Add(Me.TextBoxPOL11)
        Me.GroupBoxPOL.Controls.Add(Me.CheckBoxPOL12)
        Me.GroupBoxPOL.Controls.Add(Me.TextBoxPOL12)
        Me.GroupBoxPOL.Controls.Add(Me.CheckBoxPOL13)
        Me.GroupBoxPOL.Controls.Add(Me.TextBoxPOL13)
        Me.GroupBoxPOL.Controls.Add(Me.CheckBoxPOL14)
        Me.GroupBoxPOL.Controls.Add(Me.TextBoxPOL14)
        Me.GroupBoxPOL.Controls.Add(Me.CheckBoxPOL15)
        Me.GroupBoxPOL.Controls.Add(Me.TextBoxPOL15)
        Me.GroupBoxPOL.Controls.Add(Me.CheckBoxPOL16)
        Me.GroupBoxPOL.Controls.Add(Me.TextBoxPOL16)
        Me.GroupBoxPOL.Controls.Add(Me.CheckBoxPOL17)
        Me.GroupBoxPOL.Controls.Add(Me.TextBoxPOL17)
        Me.GroupBoxPOL.Controls.Add(Me.CheckBoxPOL18)
        Me.GroupBoxPOL.Controls.Add(Me.TextBoxPOL18)
        Me.GroupBoxPOL.Controls.Add(Me.CheckBoxPOL19)
        Me.GroupBoxPOL.Controls.Add(Me.TextBoxPOL19)
        Me.GroupBoxPOL.Controls.Add(Me.CheckBoxPOL20)
        Me.GroupBoxPOL.Controls.Add(Me.TextBoxPOL20)
        Me.GroupBoxPOL.Controls.Add(Me.CheckBoxPOL21)
        Me.GroupBoxPOL.Controls.Add(Me.TextBoxPOL21)
        Me.GroupBoxPOL.Controls.Add(Me.CheckBoxPOL22)
        Me.GroupBoxPOL.Controls.Add(Me.TextBoxPOL22)
        Me.GroupBoxPOL.Controls.Add(Me.CheckBoxPOL23)
        Me.GroupBoxPOL.Controls.Add(Me.TextBoxPOL23)
        Me.GroupBoxPOL.Controls.Add(Me.CheckBoxPOL24)
        Me.GroupBoxPOL.Controls.Add(Me.TextBoxPOL24)
        Me.GroupBoxPOL.Location = New System.Drawing.Point(320, 65)
        Me.GroupBoxPOL.Name = "GroupBoxPOL"
        Me.GroupBoxPOL.Size = New System.Drawing.Size(640, 335)
        Me.GroupBoxPOL.TabIndex = 113
        Me.GroupBoxPOL.Text = "Polizei"
        '
        'CheckBoxPOL1
        '
        Me.CheckBoxPOL1.AutoSize = True
        Me.CheckBoxPOL1.Location = New System.Drawing.Point(10, 20)
        Me.CheckBoxPOL1.Name = "CheckBoxPOL1"
        Me.CheckBoxPOL1.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxPOL1.TabIndex = 114
        Me.CheckBoxPOL1.Text = "Ladendieb"
        Me.CheckBoxPOL1.UseVisualStyleBackColor = True
        '
        'TextBoxPOL1
        '
        Me.TextBoxPOL1.Location = New System.Drawing.Point(210, 18)
        Me.TextBoxPOL1.Name = "TextBoxPOL1"
        Me.TextBoxPOL1.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxPOL1.TabIndex = 115
        '
        'CheckBoxPOL2
        '
        Me.CheckBoxPOL2.AutoSize = True
        Me.CheckBoxPOL2.Location = New System.Drawing.Point(10, 46)
        Me.CheckBoxPOL2.Name = "CheckBoxPOL2"
        Me.CheckBoxPOL2.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxPOL2.TabIndex = 116
        Me.CheckBoxPOL2.Text = "Autodieb"
        Me.CheckBoxPOL2.UseVisualStyleBackColor = True
        '
        'TextBoxPOL2
        '
        Me.TextBoxPOL2.Location = New System.Drawing.Point(210, 44)
        Me.TextBoxPOL2.Name = "TextBoxPOL2"
        Me.TextBoxPOL2.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxPOL2.TabIndex = 117
        '
        'CheckBoxPOL3
        '
        Me.CheckBoxPOL3.AutoSize = True
        Me.CheckBoxPOL3.Location = New System.Drawing.Point(10, 72)
        Me.CheckBoxPOL3.Name = "CheckBoxPOL3"
        Me.CheckBoxPOL3.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxPOL3.TabIndex = 118
        Me.CheckBoxPOL3.Text = "Tollwütiger Hund"
        Me.CheckBoxPOL3.UseVisualStyleBackColor = True
        '
        'TextBoxPOL3
        '
        Me.TextBoxPOL3.Location = New System.Drawing.Point(210, 70)
        Me.TextBoxPOL3.Name = "TextBoxPOL3"
        Me.TextBoxPOL3.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxPOL3.TabIndex = 119
        '
        'CheckBoxPOL4
        '
        Me.CheckBoxPOL4.AutoSize = True
        Me.CheckBoxPOL4.Location = New System.Drawing.Point(10, 98)
        Me.CheckBoxPOL4.Name = "CheckBoxPOL4"
        Me.CheckBoxPOL4.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxPOL4.TabIndex = 120
        Me.CheckBoxPOL4.Text = "Randalierer"
        Me.CheckBoxPOL4.UseVisualStyleBackColor = True
        '
        'TextBoxPOL4
        '
        Me.TextBoxPOL4.Location = New System.Drawing.Point(210, 96)
        Me.TextBoxPOL4.Name = "TextBoxPOL4"
        Me.TextBoxPOL4.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxPOL4.TabIndex = 121
        '
        'CheckBoxPOL5
        '
        Me.CheckBoxPOL5.AutoSize = True
        Me.CheckBoxPOL5.Location = New System.Drawing.Point(10, 124)
        Me.CheckBoxPOL5.Name = "CheckBoxPOL5"
        Me.CheckBoxPOL5.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxPOL5.TabIndex = 122
        Me.CheckBoxPOL5.Text = "Bombenleger"
        Me.CheckBoxPOL5.UseVisualStyleBackColor = True
        '
        'TextBoxPOL5
        '
        Me.TextBoxPOL5.Location = New System.Drawing.Point(210, 122)
        Me.TextBoxPOL5.Name = "TextBoxPOL5"
        Me.TextBoxPOL5.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxPOL5.TabIndex = 123
        '
        'CheckBoxPOL6
        '
        Me.CheckBoxPOL6.AutoSize = True
        Me.CheckBoxPOL6.Location = New System.Drawing.Point(10, 150)
        Me.CheckBoxPOL6.Name = "CheckBoxPOL6"
        Me.CheckBoxPOL6.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxPOL6.TabIndex = 124
        Me.CheckBoxPOL6.Text = "Amokfahrer"
        Me.CheckBoxPOL6.UseVisualStyleBackColor = True
        '
        'TextBoxPOL6
        '
        Me.TextBoxPOL6.Location = New System.Drawing.Point(210, 148)
        Me.TextBoxPOL6.Name = "TextBoxPOL6"
        Me.TextBoxPOL6.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxPOL6.TabIndex = 125
        '
        'CheckBoxPOL7
        '
        Me.CheckBoxPOL7.AutoSize = True
        Me.CheckBoxPOL7.Location = New System.Drawing.Point(10, 176)
        Me.CheckBoxPOL7.Name = "CheckBoxPOL7"
        Me.CheckBoxPOL7.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxPOL7.TabIndex = 126
        Me.CheckBoxPOL7.Text = "Geiselnahme"
        Me.CheckBoxPOL7.UseVisualStyleBackColor = True
        '
        'TextBoxPOL7
        '
        Me.TextBoxPOL7.Location = New System.Drawing.Point(210, 174)
        Me.TextBoxPOL7.Name = "TextBoxPOL7"
        Me.TextBoxPOL7.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxPOL7.TabIndex = 127
        '
        'CheckBoxPOL8
        '
        Me.CheckBoxPOL8.AutoSize = True
        Me.CheckBoxPOL8.Location = New System.Drawing.Point(10, 202)
        Me.CheckBoxPOL8.Name = "CheckBoxPOL8"
        Me.CheckBoxPOL8.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxPOL8.TabIndex = 128
        Me.CheckBoxPOL8.Text = "Demonstration"
        Me.CheckBoxPOL8.UseVisualStyleBackColor = True
        '
        'TextBoxPOL8
        '
        Me.TextBoxPOL8.Location = New System.Drawing.Point(210, 200)
        Me.TextBoxPOL8.Name = "TextBoxPOL8"
        Me.TextBoxPOL8.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxPOL8.TabIndex = 129
        '
        'CheckBoxPOL9
        '
        Me.CheckBoxPOL9.AutoSize = True
        Me.CheckBoxPOL9.Location = New System.Drawing.Point(10, 228)
        Me.CheckBoxPOL9.Name = "CheckBoxPOL9"
        Me.CheckBoxPOL9.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxPOL9.TabIndex = 130
        Me.CheckBoxPOL9.Text = "Bankraub"
        Me.CheckBoxPOL9.UseVisualStyleBackColor = True
        '
        'TextBoxPOL9
        '
        Me.TextBoxPOL9.Location = New System.Drawing.Point(210, 226)
        Me.TextBoxPOL9.Name = "TextBoxPOL9"
        Me.TextBoxPOL9.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxPOL9.TabIndex = 131
        '
        'CheckBoxPOL10
        '
        Me.CheckBoxPOL10.AutoSize = True
        Me.CheckBoxPOL10.Location = New System.Drawing.Point(10, 254)
        Me.CheckBoxPOL10.Name = "CheckBoxPOL10"
        Me.CheckBoxPOL10.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxPOL10.TabIndex = 132
        Me.CheckBoxPOL10.Text = "Stromschlag"
        Me.CheckBoxPOL10.UseVisualStyleBackColor = True
        '
        'TextBoxPOL10
        '
        Me.TextBoxPOL10.Location = New System.Drawing.Point(210, 252)
        Me.TextBoxPOL10.Name = "TextBoxPOL10"
        Me.TextBoxPOL10.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxPOL10.TabIndex = 133
        '
        'CheckBoxPOL11
        '
        Me.CheckBoxPOL11.AutoSize = True
        Me.CheckBoxPOL11.Location = New System.Drawing.Point(10, 280)
        Me.CheckBoxPOL11.Name = "CheckBoxPOL11"
        Me.CheckBoxPOL11.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxPOL11.TabIndex = 134
        Me.CheckBoxPOL11.Text = "Ertrinken"
        Me.CheckBoxPOL11.UseVisualStyleBackColor = True
        '
        'TextBoxPOL11
        '
        Me.TextBoxPOL11.Location = New System.Drawing.Point(210, 278)
        Me.TextBoxPOL11.Name = "TextBoxPOL11"
        Me.TextBoxPOL11.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxPOL11.TabIndex = 135
        '
        'CheckBoxPOL12
        '
        Me.CheckBoxPOL12.AutoSize = True
        Me.CheckBoxPOL12.Location = New System.Drawing.Point(10, 306)
        Me.CheckBoxPOL12.Name = "CheckBoxPOL12"
        Me.CheckBoxPOL12.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxPOL12.TabIndex = 136
        Me.CheckBoxPOL12.Text = "Vermisste Person"
        Me.CheckBoxPOL12.UseVisualStyleBackColor = True
        '
        'TextBoxPOL12
        '
        Me.TextBoxPOL12.Location = New System.Drawing.Point(210, 304)
        Me.TextBoxPOL12.Name = "TextBoxPOL12"
        Me.TextBoxPOL12.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxPOL12.TabIndex = 137
        '
        'CheckBoxPOL13
        '
        Me.CheckBoxPOL13.AutoSize = True
        Me.CheckBoxPOL13.Location = New System.Drawing.Point(325, 20)
        Me.CheckBoxPOL13.Name = "CheckBoxPOL13"
        Me.CheckBoxPOL13.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxPOL13.TabIndex = 138
        Me.CheckBoxPOL13.Text = "Taschendieb"
        Me.CheckBoxPOL13.UseVisualStyleBackColor = True
        '
        'TextBoxPOL13
        '
        Me.TextBoxPOL13.Location = New System.Drawing.Point(525, 18)
        Me.TextBoxPOL13.Name = "TextBoxPOL13"
        Me.TextBoxPOL13.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxPOL13.TabIndex = 139
        '
        'CheckBoxPOL14
        '
        Me.CheckBoxPOL14.AutoSize = True
        Me.CheckBoxPOL14.Location = New System.Drawing.Point(325, 46)
        Me.CheckBoxPOL14.Name = "CheckBoxPOL14"
        Me.CheckBoxPOL14.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxPOL14.TabIndex = 140
        Me.CheckBoxPOL14.Text = "Person auf Gleisen"
        Me.CheckBoxPOL14.UseVisualStyleBackColor = True
        '
        'TextBoxPOL14
        '
        Me.TextBoxPOL14.Location = New System.Drawing.Point(525, 44)
        Me.TextBoxPOL14.Name = "TextBoxPOL14"
        Me.TextBoxPOL14.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxPOL14.TabIndex = 141
        '
        'CheckBoxPOL15
        '
        Me.CheckBoxPOL15.AutoSize = True
        Me.CheckBoxPOL15.Location = New System.Drawing.Point(325, 72)
        Me.CheckBoxPOL15.Name = "CheckBoxPOL15"
        Me.CheckBoxPOL15.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxPOL15.TabIndex = 142
        Me.CheckBoxPOL15.Text = "Person am Fenster"
        Me.CheckBoxPOL15.UseVisualStyleBackColor = True
        '
        'TextBoxPOL15
        '
        Me.TextBoxPOL15.Location = New System.Drawing.Point(525, 70)
        Me.TextBoxPOL15.Name = "TextBoxPOL15"
        Me.TextBoxPOL15.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxPOL15.TabIndex = 143
        '
        'CheckBoxPOL16
        '
        Me.CheckBoxPOL16.AutoSize = True
        Me.CheckBoxPOL16.Location = New System.Drawing.Point(325, 98)
        Me.CheckBoxPOL16.Name = "CheckBoxPOL16"
        Me.CheckBoxPOL16.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxPOL16.TabIndex = 144
        Me.CheckBoxPOL16.Text = "Amoklauf"
        Me.CheckBoxPOL16.UseVisualStyleBackColor = True
        '
        'TextBoxPOL16
        '
        Me.TextBoxPOL16.Location = New System.Drawing.Point(525, 96)
        Me.TextBoxPOL16.Name = "TextBoxPOL16"
        Me.TextBoxPOL16.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxPOL16.TabIndex = 145
        '
        'CheckBoxPOL17
        '
        Me.CheckBoxPOL17.AutoSize = True
        Me.CheckBoxPOL17.Location = New System.Drawing.Point(325, 124)
        Me.CheckBoxPOL17.Name = "CheckBoxPOL17"
        Me.CheckBoxPOL17.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxPOL17.TabIndex = 146
        Me.CheckBoxPOL17.Text = "Mörder"
        Me.CheckBoxPOL17.UseVisualStyleBackColor = True
        '
        'TextBoxPOL17
        '
        Me.TextBoxPOL17.Location = New System.Drawing.Point(525, 122)
        Me.TextBoxPOL17.Name = "TextBoxPOL17"
        Me.TextBoxPOL17.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxPOL17.TabIndex = 147
        '
        'CheckBoxPOL18
        '
        Me.CheckBoxPOL18.AutoSize = True
        Me.CheckBoxPOL18.Location = New System.Drawing.Point(325, 150)
        Me.CheckBoxPOL18.Name = "CheckBoxPOL18"
        Me.CheckBoxPOL18.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxPOL18.TabIndex = 148
        Me.CheckBoxPOL18.Text = "Tötungsdelikt"
        Me.CheckBoxPOL18.UseVisualStyleBackColor = True
        '
        'TextBoxPOL18
        '
        Me.TextBoxPOL18.Location = New System.Drawing.Point(525, 148)
        Me.TextBoxPOL18.Name = "TextBoxPOL18"
        Me.TextBoxPOL18.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxPOL18.TabIndex = 149
        '
        'CheckBoxPOL19
        '
        Me.CheckBoxPOL19.AutoSize = True
        Me.CheckBoxPOL19.Location = New System.Drawing.Point(325, 176)
        Me.CheckBoxPOL19.Name = "CheckBoxPOL19"
        Me.CheckBoxPOL19.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxPOL19.TabIndex = 150
        Me.CheckBoxPOL19.Text = "Mob"
        Me.CheckBoxPOL19.UseVisualStyleBackColor = True
        '
        'TextBoxPOL19
        '
        Me.TextBoxPOL19.Location = New System.Drawing.Point(525, 174)
        Me.TextBoxPOL19.Name = "TextBoxPOL19"
        Me.TextBoxPOL19.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxPOL19.TabIndex = 151
        '
        'CheckBoxPOL20
        '
        Me.CheckBoxPOL20.AutoSize = True
        Me.CheckBoxPOL20.Location = New System.Drawing.Point(325, 202)
        Me.CheckBoxPOL20.Name = "CheckBoxPOL20"
        Me.CheckBoxPOL20.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxPOL20.TabIndex = 152
        Me.CheckBoxPOL20.Text = "Heckenschütze"
        Me.CheckBoxPOL20.UseVisualStyleBackColor = True
        '
        'TextBoxPOL20
        '
        Me.TextBoxPOL20.Location = New System.Drawing.Point(525, 200)
        Me.TextBoxPOL20.Name = "TextBoxPOL20"
        Me.TextBoxPOL20.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxPOL20.TabIndex = 153
        '
        'CheckBoxPOL21
        '
        Me.CheckBoxPOL21.AutoSize = True
        Me.CheckBoxPOL21.Location = New System.Drawing.Point(325, 228)
        Me.CheckBoxPOL21.Name = "CheckBoxPOL21"
        Me.CheckBoxPOL21.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxPOL21.TabIndex = 154
        Me.CheckBoxPOL21.Text = "Schlägerei"
        Me.CheckBoxPOL21.UseVisualStyleBackColor = True
        '
        'TextBoxPOL21
        '
        Me.TextBoxPOL21.Location = New System.Drawing.Point(525, 226)
        Me.TextBoxPOL21.Name = "TextBoxPOL21"
        Me.TextBoxPOL21.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxPOL21.TabIndex = 155
        '
        'CheckBoxPOL22
        '
        Me.CheckBoxPOL22.AutoSize = True
        Me.CheckBoxPOL22.Location = New System.Drawing.Point(325, 254)
        Me.CheckBoxPOL22.Name = "CheckBoxPOL22"
        Me.CheckBoxPOL22.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxPOL22.TabIndex = 156
        Me.CheckBoxPOL22.Text = "Ampelausfall"
        Me.CheckBoxPOL22.UseVisualStyleBackColor = True
        '
        'TextBoxPOL22
        '
        Me.TextBoxPOL22.Location = New System.Drawing.Point(525, 252)
        Me.TextBoxPOL22.Name = "TextBoxPOL22"
        Me.TextBoxPOL22.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxPOL22.TabIndex = 157
        '
        'CheckBoxPOL23
        '
        Me.CheckBoxPOL23.AutoSize = True
        Me.CheckBoxPOL23.Location = New System.Drawing.Point(325, 280)
        Me.CheckBoxPOL23.Name = "CheckBoxPOL23"
        Me.CheckBoxPOL23.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxPOL23.TabIndex = 158
        Me.CheckBoxPOL23.Text = "Stau"
        Me.CheckBoxPOL23.UseVisualStyleBackColor = True
        '
        'TextBoxPOL23
        '
        Me.TextBoxPOL23.Location = New System.Drawing.Point(525, 278)
        Me.TextBoxPOL23.Name = "TextBoxPOL23"
        Me.TextBoxPOL23.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxPOL23.TabIndex = 159
        '
        'CheckBoxPOL24
        '
        Me.CheckBoxPOL24.AutoSize = True
        Me.CheckBoxPOL24.Location = New System.Drawing.Point(325, 306)
        Me.CheckBoxPOL24.Name = "CheckBoxPOL24"
        Me.CheckBoxPOL24.Size = New System.Drawing.Size(190, 17)
        Me.CheckBoxPOL24.TabIndex = 160
        Me.CheckBoxPOL24.Text = "Bahnschranke"
        Me.CheckBoxPOL24.UseVisualStyleBackColor = True
        '
        'TextBoxPOL24
        '
        Me.TextBoxPOL24.Location = New System.Drawing.Point(525, 304)
        Me.TextBoxPOL24.Name = "TextBoxPOL24"
        Me.TextBoxPOL24.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxPOL24.TabIndex = 161
        '
        'ButtonIst
        '
        Me.ButtonIst.Location = New System.Drawing.Point(640, 410)
        Me.ButtonIst.Name = "ButtonIst"
        Me.ButtonIst.Size = New System.Drawing.Size(150, 24)
        Me.ButtonIst.TabIndex = 162
        Me.ButtonIst.Text = "Werte der Mod"
        Me.ButtonIst.UseVisualStyleBackColor = True
        '
        'ButtonSTD
        '
        Me.ButtonSTD.Location = New System.Drawing.Point(640, 440)
        Me.ButtonSTD.Name = "ButtonSTD"
        Me.ButtonSTD.Size = New System.Drawing.Size(150, 24)
        Me.ButtonSTD.TabIndex = 163
        Me.ButtonSTD.Text = "Standard"
        Me.ButtonSTD.UseVisualStyleBackColor = True
        '
        'ButtonESTD
        '
        Me.ButtonESTD.Location = New System.Drawing.Point(640, 470)
        Me.ButtonESTD.Name = "ButtonESTD"
        Me.ButtonESTD.Size = New System.Drawing.Size(150, 24)
        Me.ButtonESTD.TabIndex = 164
        Me.ButtonESTD.Text = "erweiterter Standard"
        Me.ButtonESTD.UseVisualStyleBackColor = True
        '
        'ButtonParmSpeichern
        '
        Me.ButtonParmSpeichern.Location = New System.Drawing.Point(800, 410)
        Me.ButtonParmSpeichern.Name = "ButtonParmSpeichern"
        Me.ButtonParmSpeichern.Size = New System.Drawing.Size(150, 24)
        Me.ButtonParmSpeichern.TabIndex = 165
        Me.ButtonParmSpeichern.Text = "Speichern"
        Me.ButtonParmSpeichern.UseVisualStyleBackColor = True
        '
        'GroupBoxMission
        '
        Me.GroupBoxMission.Controls.Add(Me.CheckBox100)
        Me.GroupBoxMission.Controls.Add(Me.TextBox100)
        Me.GroupBoxMission.Controls.Add(Me.CheckBox101)
        Me.GroupBoxMission.Controls.Add(Me.TextBox101)
        Me.GroupBoxMission.Controls.Add(Me.CheckBox102)
        Me.GroupBoxMission.Controls.Add(Me.TextBox102)
        Me.GroupBoxMission.Controls.Add(Me.CheckBox103)
        Me.GroupBoxMission.Controls.Add(Me.TextBox103)
        Me.GroupBoxMission.Controls.Add(Me.CheckBox104)
        Me.GroupBoxMission.Controls.Add(Me.TextBox104)
        Me.GroupBoxMission.Controls.Add(Me.CheckBox105)
        Me.GroupBoxMission.Controls.Add(Me.TextBox105)
        Me.GroupBoxMission.Controls.Add(Me.CheckBox106)
        Me.GroupBoxMission.Controls.Add(Me.TextBox106)
        Me.GroupBoxMission.Controls.Add(Me.CheckBox107)
        Me.GroupBoxMission.Controls.Add(Me.TextBox107)
        Me.GroupBoxMission.Controls.Add(Me.CheckBox108)
        Me.GroupBoxMission.Controls.Add(Me.TextBox108)
        Me.GroupBoxMission.Controls.Add(Me.CheckBox109)
        Me.GroupBoxMission.Controls.Add(Me.TextBox109)
        Me.GroupBoxMission.Controls.Add(Me.CheckBox110)
        Me.GroupBoxMission.Controls.Add(Me.TextBox110)
        Me.GroupBoxMission.Controls.Add(Me.CheckBox111)
        Me.GroupBoxMission.Controls.Add(Me.TextBox111)
        Me.GroupBoxMission.Controls.Add(Me.CheckBox112)
        Me.GroupBoxMission.Controls.Add(Me.TextBox112)
        Me.GroupBoxMission.Controls.Add(Me.Checkbox113)
        Me.GroupBoxMission.Controls.Add(Me.TextBox113)
        Me.GroupBoxMission.Controls.Add(Me.Checkbox114)
        Me.GroupBoxMission.Controls.Add(Me.TextBox114)
        Me.GroupBoxMission.Controls.Add(Me.CheckBoxFMS)
        Me.GroupBoxMission.Controls.Add(Me.CheckBoxFAE)
        Me.GroupBoxMission.Controls.Add(Me.CheckBoxCAM)
        Me.GroupBoxMission.Controls.Add(Me.CheckBoxSNOW)
        Me.GroupBoxMission.Controls.Add(Me.LabelCounter)
        Me.GroupBoxMission.Controls.Add(Me.ComboBoxCounter)
        Me.GroupBoxMission.Controls.Add(Me.LabelSpeed)
        Me.GroupBoxMission.Controls.Add(Me.ComboBox8)
        Me.GroupBoxMission.Controls.Add(Me.LabelSpender)
        Me.GroupBoxMission.Controls.Add(Me.ComboBoxSpender)
        Me.GroupBoxMission.Location = New System.Drawing.Point(10, 10)
        Me.GroupBoxMission.Name = "GroupBoxMission"
        Me.GroupBoxMission.Size = New System.Drawing.Size(950, 510)
        Me.GroupBoxMission.TabIndex = 166
        Me.GroupBoxMission.Text = "Missionen"
        '
        'CheckBox100
        '
        Me.CheckBox100.AutoSize = True
        Me.CheckBox100.Location = New System.Drawing.Point(15, 22)
        Me.CheckBox100.Name = "CheckBox100"
        Me.CheckBox100.Size = New System.Drawing.Size(150, 17)
        Me.CheckBox100.TabIndex = 167
        Me.CheckBox100.Text = "Mission 100"
        Me.CheckBox100.UseVisualStyleBackColor = True
        '
        'TextBox100
        '
        Me.TextBox100.Location = New System.Drawing.Point(170, 20)
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.Size = New System.Drawing.Size(70, 20)
        Me.TextBox100.TabIndex = 168
        '
        'CheckBox101
        '
        Me.CheckBox101.AutoSize = True
        Me.CheckBox101.Location = New System.Drawing.Point(15, 49)
        Me.CheckBox101.Name = "CheckBox101"
        Me.CheckBox101.Size = New System.Drawing.Size(150, 17)
        Me.CheckBox101.TabIndex = 169
        Me.CheckBox101.Text = "Mission 101"
        Me.CheckBox101.UseVisualStyleBackColor = True
        '
        'TextBox101
        '
        Me.TextBox101.Location = New System.Drawing.Point(170, 47)
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.Size = New System.Drawing.Size(70, 20)
        Me.TextBox101.TabIndex = 170
        '
        'CheckBox102
        '
        Me.CheckBox102.AutoSize = True
        Me.CheckBox102.Location = New System.Drawing.Point(15, 76)
        Me.CheckBox102.Name = "CheckBox102"
        Me.CheckBox102.Size = New System.Drawing.Size(150, 17)
        Me.CheckBox102.TabIndex = 171
        Me.CheckBox102.Text = "Mission 102"
        Me.CheckBox102.UseVisualStyleBackColor = True
        '
        'TextBox102
        '
        Me.TextBox102.Location = New System.Drawing.Point(170, 74)
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.Size = New System.Drawing.Size(70, 20)
        Me.TextBox102.TabIndex = 172
        '
        'CheckBox103
        '
        Me.CheckBox103.AutoSize = True
        Me.CheckBox103.Location = New System.Drawing.Point(15, 103)
        Me.CheckBox103.Name = "CheckBox103"
        Me.CheckBox103.Size = New System.Drawing.Size(150, 17)
        Me.CheckBox103.TabIndex = 173
        Me.CheckBox103.Text = "Mission 103"
        Me.CheckBox103.UseVisualStyleBackColor = True
        '
        'TextBox103
        '
        Me.TextBox103.Location = New System.Drawing.Point(170, 101)
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.Size = New System.Drawing.Size(70, 20)
        Me.TextBox103.TabIndex = 174
        '
        'CheckBox104
        '
        Me.CheckBox104.AutoSize = True
        Me.CheckBox104.Location = New System.Drawing.Point(15, 130)
        Me.CheckBox104.Name = "CheckBox104"
        Me.CheckBox104.Size = New System.Drawing.Size(150, 17)
        Me.CheckBox104.TabIndex = 175
        Me.CheckBox104.Text = "Mission 104"
        Me.CheckBox104.UseVisualStyleBackColor = True
        '
        'TextBox104
        '
        Me.TextBox104.Location = New System.Drawing.Point(170, 128)
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.Size = New System.Drawing.Size(70, 20)
        Me.TextBox104.TabIndex = 176
        '
        'CheckBox105
        '
        Me.CheckBox105.AutoSize = True
        Me.CheckBox105.Location = New System.Drawing.Point(15, 157)
        Me.CheckBox105.Name = "CheckBox105"
        Me.CheckBox105.Size = New System.Drawing.Size(150, 17)
        Me.CheckBox105.TabIndex = 177
        Me.CheckBox105.Text = "Mission 105"
        Me.CheckBox105.UseVisualStyleBackColor = True
        '
        'TextBox105
        '
        Me.TextBox105.Location = New System.Drawing.Point(170, 155)
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.Size = New System.Drawing.Size(70, 20)
        Me.TextBox105.TabIndex = 178
        '
        'CheckBox106
        '
        Me.CheckBox106.AutoSize = True
        Me.CheckBox106.Location = New System.Drawing.Point(15, 184)
        Me.CheckBox106.Name = "CheckBox106"
        Me.CheckBox106.Size = New System.Drawing.Size(150, 17)
        Me.CheckBox106.TabIndex = 179
        Me.CheckBox106.Text = "Mission 106"
        Me.CheckBox106.UseVisualStyleBackColor = True
        '
        'TextBox106
        '
        Me.TextBox106.Location = New System.Drawing.Point(170, 182)
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.Size = New System.Drawing.Size(70, 20)
        Me.TextBox106.TabIndex = 180
        '
        'CheckBox107
        '
        Me.CheckBox107.AutoSize = True
        Me.CheckBox107.Location = New System.Drawing.Point(15, 211)
        Me.CheckBox107.Name = "CheckBox107"
        Me.CheckBox107.Size = New System.Drawing.Size(150, 17)
        Me.CheckBox107.TabIndex = 181
        Me.CheckBox107.Text = "Mission 107"
        Me.CheckBox107.UseVisualStyleBackColor = True
        '
        'TextBox107
        '
        Me.TextBox107.Location = New System.Drawing.Point(170, 209)
        Me.TextBox107.Name = "TextBox107"
        Me.TextBox107.Size = New System.Drawing.Size(70, 20)
        Me.TextBox107.TabIndex = 182
        '
        'CheckBox108
        '
        Me.CheckBox108.AutoSize = True
        Me.CheckBox108.Location = New System.Drawing.Point(15, 238)
        Me.CheckBox108.Name = "CheckBox108"
        Me.CheckBox108.Size = New System.Drawing.Size(150, 17)
        Me.CheckBox108.TabIndex = 183
        Me.CheckBox108.Text = "Mission 108"
        Me.CheckBox108.UseVisualStyleBackColor = True
        '
        'TextBox108
        '
        Me.TextBox108.Location = New System.Drawing.Point(170, 236)
        Me.TextBox108.Name = "TextBox108"
        Me.TextBox108.Size = New System.Drawing.Size(70, 20)
        Me.TextBox108.TabIndex = 184
        '
        'CheckBox109
        '
        Me.CheckBox109.AutoSize = True
        Me.CheckBox109.Location = New System.Drawing.Point(15, 265)
        Me.CheckBox109.Name = "CheckBox109"
        Me.CheckBox109.Size = New System.Drawing.Size(150, 17)
        Me.CheckBox109.TabIndex = 185
        Me.CheckBox109.Text = "Mission 109"
        Me.CheckBox109.UseVisualStyleBackColor = True
        '
        'TextBox109
        '
        Me.TextBox109.Location = New System.Drawing.Point(170, 263)
        Me.TextBox109.Name = "TextBox109"
        Me.TextBox109.Size = New System.Drawing.Size(70, 20)
        Me.TextBox109.TabIndex = 186
        '
        'CheckBox110
        '
        Me.CheckBox110.AutoSize = True
        Me.CheckBox110.Location = New System.Drawing.Point(15, 292)
        Me.CheckBox110.Name = "CheckBox110"
        Me.CheckBox110.Size = New System.Drawing.Size(150, 17)
        Me.CheckBox110.TabIndex = 187
        Me.CheckBox110.Text = "Mission 110"
        Me.CheckBox110.UseVisualStyleBackColor = True
        '
        'TextBox110
        '
        Me.TextBox110.Location = New System.Drawing.Point(170, 290)
        Me.TextBox110.Name = "TextBox110"
        Me.TextBox110.Size = New System.Drawing.Size(70, 20)
        Me.TextBox110.TabIndex = 188
        '
        'CheckBox111
        '
        Me.CheckBox111.AutoSize = True
        Me.CheckBox111.Location = New System.Drawing.Point(15, 319)
        Me.CheckBox111.Name = "CheckBox111"
        Me.CheckBox111.Size = New System.Drawing.Size(150, 17)
        Me.CheckBox111.TabIndex = 189
        Me.CheckBox111.Text = "Mission 111"
        Me.CheckBox111.UseVisualStyleBackColor = True
        '
        'TextBox111
        '
        Me.TextBox111.Location = New System.Drawing.Point(170, 317)
        Me.TextBox111.Name = "TextBox111"
        Me.TextBox111.Size = New System.Drawing.Size(70, 20)
        Me.TextBox111.TabIndex = 190
        '
        'CheckBox112
        '
        Me.CheckBox112.AutoSize = True
        Me.CheckBox112.Location = New System.Drawing.Point(15, 346)
        Me.CheckBox112.Name = "CheckBox112"
        Me.CheckBox112.Size = New System.Drawing.Size(150, 17)
        Me.CheckBox112.TabIndex = 191
        Me.CheckBox112.Text = "Mission 112"
        Me.CheckBox112.UseVisualStyleBackColor = True
        '
        'TextBox112
        '
        Me.TextBox112.Location = New System.Drawing.Point(170, 344)
        Me.TextBox112.Name = "TextBox112"
        Me.TextBox112.Size = New System.Drawing.Size(70, 20)
        Me.TextBox112.TabIndex = 192
        '
        'Checkbox113
        '
        Me.Checkbox113.AutoSize = True
        Me.Checkbox113.Location = New System.Drawing.Point(15, 373)
        Me.Checkbox113.Name = "Checkbox113"
        Me.Checkbox113.Size = New System.Drawing.Size(150, 17)
        Me.Checkbox113.TabIndex = 193
        Me.Checkbox113.Text = "Mission 113"
        Me.Checkbox113.UseVisualStyleBackColor = True
        '
        'TextBox113
        '
        Me.TextBox113.Location = New System.Drawing.Point(170, 371)
        Me.TextBox113.Name = "TextBox113"
        Me.TextBox113.Size = New System.Drawing.Size(70, 20)
        Me.TextBox113.TabIndex = 194
        '
        'Checkbox114
        '
        Me.Checkbox114.AutoSize = True
        Me.Checkbox114.Location = New System.Drawing.Point(15, 400)
        Me.Checkbox114.Name = "Checkbox114"
        Me.Checkbox114.Size = New System.Drawing.Size(150, 17)
        Me.Checkbox114.TabIndex = 195
        Me.Checkbox114.Text = "Mission 114"
        Me.Checkbox114.UseVisualStyleBackColor = True
        '
        'TextBox114
        '
        Me.TextBox114.Location = New System.Drawing.Point(170, 398)
        Me.TextBox114.Name = "TextBox114"
        Me.TextBox114.Size = New System.Drawing.Size(70, 20)
        Me.TextBox114.TabIndex = 196
        '
        'CheckBoxFMS
        '
        Me.CheckBoxFMS.AutoSize = True
        Me.CheckBoxFMS.Location = New System.Drawing.Point(300, 22)
        Me.CheckBoxFMS.Name = "CheckBoxFMS"
        Me.CheckBoxFMS.Size = New System.Drawing.Size(200, 17)
        Me.CheckBoxFMS.TabIndex = 197
        Me.CheckBoxFMS.Text = "FMS"
        Me.CheckBoxFMS.UseVisualStyleBackColor = True
        '
        'CheckBoxFAE
        '
        Me.CheckBoxFAE.AutoSize = True
        Me.CheckBoxFAE.Location = New System.Drawing.Point(300, 49)
        Me.CheckBoxFAE.Name = "CheckBoxFAE"
        Me.CheckBoxFAE.Size = New System.Drawing.Size(200, 17)
        Me.CheckBoxFAE.TabIndex = 198
        Me.CheckBoxFAE.Text = "FAE"
        Me.CheckBoxFAE.UseVisualStyleBackColor = True
        '
        'CheckBoxCAM
        '
        Me.CheckBoxCAM.AutoSize = True
        Me.CheckBoxCAM.Location = New System.Drawing.Point(300, 76)
        Me.CheckBoxCAM.Name = "CheckBoxCAM"
        Me.CheckBoxCAM.Size = New System.Drawing.Size(200, 17)
        Me.CheckBoxCAM.TabIndex = 199
        Me.CheckBoxCAM.Text = "WIB-Kamera"
        Me.CheckBoxCAM.UseVisualStyleBackColor = True
        '
        'CheckBoxSNOW
        '
        Me.CheckBoxSNOW.AutoSize = True
        Me.CheckBoxSNOW.Location = New System.Drawing.Point(300, 103)
        Me.CheckBoxSNOW.Name = "CheckBoxSNOW"
        Me.CheckBoxSNOW.Size = New System.Drawing.Size(200, 17)
        Me.CheckBoxSNOW.TabIndex = 200
        Me.CheckBoxSNOW.Text = "Schnee"
        Me.CheckBoxSNOW.UseVisualStyleBackColor = True
        '
        'LabelCounter
        '
        Me.LabelCounter.Location = New System.Drawing.Point(300, 134)
        Me.LabelCounter.Name = "LabelCounter"
        Me.LabelCounter.Size = New System.Drawing.Size(80, 13)
        Me.LabelCounter.TabIndex = 201
        Me.LabelCounter.Text = "Zähler"
        '
        'ComboBoxCounter
        '
        Me.ComboBoxCounter.FormattingEnabled = True
        Me.ComboBoxCounter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCounter.Location = New System.Drawing.Point(400, 130)
        Me.ComboBoxCounter.Name = "ComboBoxCounter"
        Me.ComboBoxCounter.Size = New System.Drawing.Size(200, 21)
        Me.ComboBoxCounter.TabIndex = 202
        '
        'LabelSpeed
        '
        Me.LabelSpeed.Location = New System.Drawing.Point(300, 164)
        Me.LabelSpeed.Name = "LabelSpeed"
        Me.LabelSpeed.Size = New System.Drawing.Size(80, 13)
        Me.LabelSpeed.TabIndex = 203
        Me.LabelSpeed.Text = "FZ-Tempo"
        '
        'ComboBox8
        '
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.Items.AddRange(New Object() {50, 60, 70, 80, 90, 100, 110, 120, 130, 140, 150, 160, 170, 180, 190, 200})
        Me.ComboBox8.Location = New System.Drawing.Point(400, 160)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox8.TabIndex = 204
        '
        'LabelSpender
        '
        Me.LabelSpender.Location = New System.Drawing.Point(300, 194)
        Me.LabelSpender.Name = "LabelSpender"
        Me.LabelSpender.Size = New System.Drawing.Size(80, 13)
        Me.LabelSpender.TabIndex = 205
        Me.LabelSpender.Text = "Spender"
        '
        'ComboBoxSpender
        '
        Me.ComboBoxSpender.FormattingEnabled = True
        Me.ComboBoxSpender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSpender.Location = New System.Drawing.Point(400, 190)
        Me.ComboBoxSpender.Name = "ComboBoxSpender"
        Me.ComboBoxSpender.Size = New System.Drawing.Size(200, 21)
        Me.ComboBoxSpender.TabIndex = 206
        '
        'LabelWibFZ
        '
        Me.LabelWibFZ.Location = New System.Drawing.Point(10, 13)
        Me.LabelWibFZ.Name = "LabelWibFZ"
        Me.LabelWibFZ.Size = New System.Drawing.Size(70, 13)
        Me.LabelWibFZ.TabIndex = 207
        Me.LabelWibFZ.Text = "Fahrzeug"
        '
        'ComboBoxWibFZ
        '
        Me.ComboBoxWibFZ.FormattingEnabled = True
        Me.ComboBoxWibFZ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxWibFZ.Location = New System.Drawing.Point(90, 10)
        Me.ComboBoxWibFZ.Name = "ComboBoxWibFZ"
        Me.ComboBoxWibFZ.Size = New System.Drawing.Size(250, 21)
        Me.ComboBoxWibFZ.TabIndex = 208
        '
        'ButtonNeu
        '
        Me.ButtonNeu.Location = New System.Drawing.Point(350, 9)
        Me.ButtonNeu.Name = "ButtonNeu"
        Me.ButtonNeu.Size = New System.Drawing.Size(110, 23)
        Me.ButtonNeu.TabIndex = 209
        Me.ButtonNeu.Text = "Neues Fahrzeug"
        Me.ButtonNeu.UseVisualStyleBackColor = True
        '
        'ButtonNeuesFZAbb
        '
        Me.ButtonNeuesFZAbb.Visible = False
        Me.ButtonNeuesFZAbb.Location = New System.Drawing.Point(470, 9)
        Me.ButtonNeuesFZAbb.Name = "ButtonNeuesFZAbb"
        Me.ButtonNeuesFZAbb.Size = New System.Drawing.Size(110, 23)
        Me.ButtonNeuesFZAbb.TabIndex = 210
        Me.ButtonNeuesFZAbb.Text = "Abbrechen"
        Me.ButtonNeuesFZAbb.UseVisualStyleBackColor = True
        '
        'ButtonFZSpeichern
        '
        Me.ButtonFZSpeichern.Location = New System.Drawing.Point(590, 9)
        Me.ButtonFZSpeichern.Name = "ButtonFZSpeichern"
        Me.ButtonFZSpeichern.Size = New System.Drawing.Size(110, 23)
        Me.ButtonFZSpeichern.TabIndex = 211
        Me.ButtonFZSpeichern.Text = "FZ speichern"
        Me.ButtonFZSpeichern.UseVisualStyleBackColor = True
        '
        'LabelFZName
        '
        Me.LabelFZName.Location = New System.Drawing.Point(10, 45)
        Me.LabelFZName.Name = "LabelFZName"
        Me.LabelFZName.Size = New System.Drawing.Size(70, 13)
        Me.LabelFZName.TabIndex = 212
        Me.LabelFZName.Text = "Funkname"
        '
        'TextBoxFunkName
        '
        Me.TextBoxFunkName.Location = New System.Drawing.Point(90, 42)
        Me.TextBoxFunkName.Name = "TextBoxFunkName"
        Me.TextBoxFunkName.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxFunkName.TabIndex = 213
        '
        'LabelFZNummer
        '
        Me.LabelFZNummer.Location = New System.Drawing.Point(350, 45)
        Me.LabelFZNummer.Name = "LabelFZNummer"
        Me.LabelFZNummer.Size = New System.Drawing.Size(60, 13)
        Me.LabelFZNummer.TabIndex = 214
        Me.LabelFZNummer.Text = "Nummer"
        '
        'TextBoxFZNummer
        '
        Me.TextBoxFZNummer.ReadOnly = True
        Me.TextBoxFZNummer.Location = New System.Drawing.Point(415, 42)
        Me.TextBoxFZNummer.Name = "TextBoxFZNummer"
        Me.TextBoxFZNummer.Size = New System.Drawing.Size(60, 20)
        Me.TextBoxFZNummer.TabIndex = 215
        '
        'LabelFZCode
        '
        Me.LabelFZCode.Location = New System.Drawing.Point(10, 75)
        Me.LabelFZCode.Name = "LabelFZCode"
        Me.LabelFZCode.Size = New System.Drawing.Size(70, 13)
        Me.LabelFZCode.TabIndex = 216
        Me.LabelFZCode.Text = "Code"
        '
        'TextBoxFZCode1
        '
        Me.TextBoxFZCode1.Location = New System.Drawing.Point(90, 72)
        Me.TextBoxFZCode1.Name = "TextBoxFZCode1"
        Me.TextBoxFZCode1.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxFZCode1.TabIndex = 217
        '
        'TextBoxFZCode2
        '
        Me.TextBoxFZCode2.Location = New System.Drawing.Point(120, 72)
        Me.TextBoxFZCode2.Name = "TextBoxFZCode2"
        Me.TextBoxFZCode2.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxFZCode2.TabIndex = 218
        '
        'TextBoxFZCode3
        '
        Me.TextBoxFZCode3.Location = New System.Drawing.Point(150, 72)
        Me.TextBoxFZCode3.Name = "TextBoxFZCode3"
        Me.TextBoxFZCode3.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxFZCode3.TabIndex = 219
        '
        'TextBoxFZCode4
        '
        Me.TextBoxFZCode4.Location = New System.Drawing.Point(180, 72)
        Me.TextBoxFZCode4.Name = "TextBoxFZCode4"
        Me.TextBoxFZCode4.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxFZCode4.TabIndex = 220
        '
        'TextBoxFZCode5
        '
        Me.TextBoxFZCode5.Location = New System.Drawing.Point(210, 72)
        Me.TextBoxFZCode5.Name = "TextBoxFZCode5"
        Me.TextBoxFZCode5.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxFZCode5.TabIndex = 221
        '
        'TextBoxFZCode6
        '
        Me.TextBoxFZCode6.Location = New System.Drawing.Point(240, 72)
        Me.TextBoxFZCode6.Name = "TextBoxFZCode6"
        Me.TextBoxFZCode6.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxFZCode6.TabIndex = 222
        '
        'CheckBoxLeaderFZ
        '
        Me.CheckBoxLeaderFZ.AutoSize = True
        Me.CheckBoxLeaderFZ.Location = New System.Drawing.Point(290, 74)
        Me.CheckBoxLeaderFZ.Name = "CheckBoxLeaderFZ"
        Me.CheckBoxLeaderFZ.Size = New System.Drawing.Size(100, 17)
        Me.CheckBoxLeaderFZ.TabIndex = 223
        Me.CheckBoxLeaderFZ.Text = "Leader-FZ"
        Me.CheckBoxLeaderFZ.UseVisualStyleBackColor = True
        '
        'LabelKlasse
        '
        Me.LabelKlasse.Location = New System.Drawing.Point(400, 75)
        Me.LabelKlasse.Name = "LabelKlasse"
        Me.LabelKlasse.Size = New System.Drawing.Size(50, 13)
        Me.LabelKlasse.TabIndex = 224
        Me.LabelKlasse.Text = "Klasse"
        '
        'ComboBox6
        '
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26"})
        Me.ComboBox6.Location = New System.Drawing.Point(455, 72)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(60, 21)
        Me.ComboBox6.TabIndex = 225
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(530, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 13)
        Me.Label4.TabIndex = 226
        Me.Label4.Text = ""
        '
        'LabelSoSi
        '
        Me.LabelSoSi.Location = New System.Drawing.Point(10, 105)
        Me.LabelSoSi.Name = "LabelSoSi"
        Me.LabelSoSi.Size = New System.Drawing.Size(70, 13)
        Me.LabelSoSi.TabIndex = 227
        Me.LabelSoSi.Text = "Sondersignal"
        '
        'ComboBoxSoSi
        '
        Me.ComboBoxSoSi.FormattingEnabled = True
        Me.ComboBoxSoSi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSoSi.Location = New System.Drawing.Point(90, 102)
        Me.ComboBoxSoSi.Name = "ComboBoxSoSi"
        Me.ComboBoxSoSi.Size = New System.Drawing.Size(250, 21)
        Me.ComboBoxSoSi.TabIndex = 228
        '
        'LabelLadung
        '
        Me.LabelLadung.Location = New System.Drawing.Point(10, 135)
        Me.LabelLadung.Name = "LabelLadung"
        Me.LabelLadung.Size = New System.Drawing.Size(70, 13)
        Me.LabelLadung.TabIndex = 229
        Me.LabelLadung.Text = "Beladung"
        '
        'TextBoxLZL1
        '
        Me.TextBoxLZL1.Location = New System.Drawing.Point(90, 132)
        Me.TextBoxLZL1.Name = "TextBoxLZL1"
        Me.TextBoxLZL1.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxLZL1.TabIndex = 230
        '
        'TextBoxLZL2
        '
        Me.TextBoxLZL2.Location = New System.Drawing.Point(120, 132)
        Me.TextBoxLZL2.Name = "TextBoxLZL2"
        Me.TextBoxLZL2.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxLZL2.TabIndex = 231
        '
        'TextBoxLZL3
        '
        Me.TextBoxLZL3.Location = New System.Drawing.Point(150, 132)
        Me.TextBoxLZL3.Name = "TextBoxLZL3"
        Me.TextBoxLZL3.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxLZL3.TabIndex = 232
        '
        'TextBoxLZL4
        '
        Me.TextBoxLZL4.Location = New System.Drawing.Point(180, 132)
        Me.TextBoxLZL4.Name = "TextBoxLZL4"
        Me.TextBoxLZL4.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxLZL4.TabIndex = 233
        '
        'TextBoxLZL5
        '
        Me.TextBoxLZL5.Location = New System.Drawing.Point(210, 132)
        Me.TextBoxLZL5.Name = "TextBoxLZL5"
        Me.TextBoxLZL5.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxLZL5.TabIndex = 234
        '
        'TextBoxLZL6
        '
        Me.TextBoxLZL6.Location = New System.Drawing.Point(240, 132)
        Me.TextBoxLZL6.Name = "TextBoxLZL6"
        Me.TextBoxLZL6.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxLZL6.TabIndex = 235
        '
        'TextBoxLZL7
        '
        Me.TextBoxLZL7.Location = New System.Drawing.Point(270, 132)
        Me.TextBoxLZL7.Name = "TextBoxLZL7"
        Me.TextBoxLZL7.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxLZL7.TabIndex = 236
        '
        'TextBoxLZL8
        '
        Me.TextBoxLZL8.Location = New System.Drawing.Point(300, 132)
        Me.TextBoxLZL8.Name = "TextBoxLZL8"
        Me.TextBoxLZL8.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxLZL8.TabIndex = 237
        '
        'TextBoxLZL9
        '
        Me.TextBoxLZL9.Location = New System.Drawing.Point(330, 132)
        Me.TextBoxLZL9.Name = "TextBoxLZL9"
        Me.TextBoxLZL9.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxLZL9.TabIndex = 238
        '
        'TextBoxLZL10
        '
        Me.TextBoxLZL10.Location = New System.Drawing.Point(360, 132)
        Me.TextBoxLZL10.Name = "TextBoxLZL10"
        Me.TextBoxLZL10.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxLZL10.TabIndex = 239
        '
        'TextBoxLZL11
        '
        Me.TextBoxLZL11.Location = New System.Drawing.Point(390, 132)
        Me.TextBoxLZL11.Name = "TextBoxLZL11"
        Me.TextBoxLZL11.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxLZL11.TabIndex = 240
        '
        'TextBoxLZL12
        '
        Me.TextBoxLZL12.Location = New System.Drawing.Point(420, 132)
        Me.TextBoxLZL12.Name = "TextBoxLZL12"
        Me.TextBoxLZL12.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxLZL12.TabIndex = 241
        '
        'TextBoxLZL13
        '
        Me.TextBoxLZL13.Location = New System.Drawing.Point(450, 132)
        Me.TextBoxLZL13.Name = "TextBoxLZL13"
        Me.TextBoxLZL13.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxLZL13.TabIndex = 242
        '
        'TextBoxLZL14
        '
        Me.TextBoxLZL14.Location = New System.Drawing.Point(480, 132)
        Me.TextBoxLZL14.Name = "TextBoxLZL14"
        Me.TextBoxLZL14.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxLZL14.TabIndex = 243
        '
        'TextBoxLZL15
        '
        Me.TextBoxLZL15.Location = New System.Drawing.Point(510, 132)
        Me.TextBoxLZL15.Name = "TextBoxLZL15"
        Me.TextBoxLZL15.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxLZL15.TabIndex = 244
        '
        'TextBoxLZL16
        '
        Me.TextBoxLZL16.Location = New System.Drawing.Point(540, 132)
        Me.TextBoxLZL16.Name = "TextBoxLZL16"
        Me.TextBoxLZL16.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxLZL16.TabIndex = 245
        '
        'TextBoxLZL17
        '
        Me.TextBoxLZL17.Location = New System.Drawing.Point(570, 132)
        Me.TextBoxLZL17.Name = "TextBoxLZL17"
        Me.TextBoxLZL17.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxLZL17.TabIndex = 246
        '
        'TextBoxLZL18
        '
        Me.TextBoxLZL18.Location = New System.Drawing.Point(600, 132)
        Me.TextBoxLZL18.Name = "TextBoxLZL18"
        Me.TextBoxLZL18.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxLZL18.TabIndex = 247
        '
        'TextBoxLZL19
        '
        Me.TextBoxLZL19.Location = New System.Drawing.Point(630, 132)
        Me.TextBoxLZL19.Name = "TextBoxLZL19"
        Me.TextBoxLZL19.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxLZL19.TabIndex = 248
        '
        'TextBoxLZL20
        '
        Me.TextBoxLZL20.Location = New System.Drawing.Point(660, 132)
        Me.TextBoxLZL20.Name = "TextBoxLZL20"
        Me.TextBoxLZL20.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxLZL20.TabIndex = 249
        '
        'TextBoxLZL21
        '
        Me.TextBoxLZL21.Location = New System.Drawing.Point(690, 132)
        Me.TextBoxLZL21.Name = "TextBoxLZL21"
        Me.TextBoxLZL21.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxLZL21.TabIndex = 250
        '
        'TextBoxLZL22
        '
        Me.TextBoxLZL22.Location = New System.Drawing.Point(720, 132)
        Me.TextBoxLZL22.Name = "TextBoxLZL22"
        Me.TextBoxLZL22.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxLZL22.TabIndex = 251
        '
        'TextBoxLZL23
        '
        Me.TextBoxLZL23.Location = New System.Drawing.Point(750, 132)
        Me.TextBoxLZL23.Name = "TextBoxLZL23"
        Me.TextBoxLZL23.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxLZL23.TabIndex = 252
        '
        'TextBoxLZL24
        '
        Me.TextBoxLZL24.Location = New System.Drawing.Point(780, 132)
        Me.TextBoxLZL24.Name = "TextBoxLZL24"
        Me.TextBoxLZL24.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxLZL24.TabIndex = 253
        '
        'TextBoxLZL25
        '
        Me.TextBoxLZL25.Location = New System.Drawing.Point(810, 132)
        Me.TextBoxLZL25.Name = "TextBoxLZL25"
        Me.TextBoxLZL25.Size = New System.Drawing.Size(25, 20)
        Me.TextBoxLZL25.TabIndex = 254
        '
        'LabelTank
        '
        Me.LabelTank.Location = New System.Drawing.Point(90, 160)
        Me.LabelTank.Name = "LabelTank"
        Me.LabelTank.Size = New System.Drawing.Size(300, 13)
        Me.LabelTank.TabIndex = 255
        Me.LabelTank.Text = ""
        '
        'LabelTor
        '
        Me.LabelTor.Location = New System.Drawing.Point(10, 190)
        Me.LabelTor.Name = "LabelTor"
        Me.LabelTor.Size = New System.Drawing.Size(70, 13)
        Me.LabelTor.TabIndex = 256
        Me.LabelTor.Text = "Tore"
        '
        'ComboBox9
        '
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox9.Location = New System.Drawing.Point(90, 187)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox9.TabIndex = 257
        '
        'ComboBox10
        '
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox10.Location = New System.Drawing.Point(152, 187)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox10.TabIndex = 258
        '
        'ComboBox11
        '
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox11.Location = New System.Drawing.Point(214, 187)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox11.TabIndex = 259
        '
        'ComboBox12
        '
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox12.Location = New System.Drawing.Point(276, 187)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox12.TabIndex = 260
        '
        'ComboBox13
        '
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox13.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox13.Location = New System.Drawing.Point(338, 187)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox13.TabIndex = 261
        '
        'ComboBox14
        '
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox14.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox14.Location = New System.Drawing.Point(400, 187)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox14.TabIndex = 262
        '
        'ComboBox15
        '
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox15.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox15.Location = New System.Drawing.Point(462, 187)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox15.TabIndex = 263
        '
        'ComboBox16
        '
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox16.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox16.Location = New System.Drawing.Point(524, 187)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox16.TabIndex = 264
        '
        'ComboBox17
        '
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox17.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox17.Location = New System.Drawing.Point(586, 187)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox17.TabIndex = 265
        '
        'ComboBox18
        '
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox18.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox18.Location = New System.Drawing.Point(648, 187)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox18.TabIndex = 266
        '
        'ComboBox19
        '
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox19.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox19.Location = New System.Drawing.Point(710, 187)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox19.TabIndex = 267
        '
        'ComboBox20
        '
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox20.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox20.Location = New System.Drawing.Point(772, 187)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox20.TabIndex = 268
        '
        'ComboBox21
        '
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox21.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox21.Location = New System.Drawing.Point(834, 187)
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox21.TabIndex = 269
        '
        'ComboBox22
        '
        Me.ComboBox22.FormattingEnabled = True
        Me.ComboBox22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox22.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox22.Location = New System.Drawing.Point(90, 215)
        Me.ComboBox22.Name = "ComboBox22"
        Me.ComboBox22.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox22.TabIndex = 270
        '
        'ComboBox23
        '
        Me.ComboBox23.FormattingEnabled = True
        Me.ComboBox23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox23.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox23.Location = New System.Drawing.Point(152, 215)
        Me.ComboBox23.Name = "ComboBox23"
        Me.ComboBox23.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox23.TabIndex = 271
        '
        'ComboBox24
        '
        Me.ComboBox24.FormattingEnabled = True
        Me.ComboBox24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox24.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox24.Location = New System.Drawing.Point(214, 215)
        Me.ComboBox24.Name = "ComboBox24"
        Me.ComboBox24.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox24.TabIndex = 272
        '
        'ComboBox25
        '
        Me.ComboBox25.FormattingEnabled = True
        Me.ComboBox25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox25.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox25.Location = New System.Drawing.Point(276, 215)
        Me.ComboBox25.Name = "ComboBox25"
        Me.ComboBox25.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox25.TabIndex = 273
        '
        'ComboBox26
        '
        Me.ComboBox26.FormattingEnabled = True
        Me.ComboBox26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox26.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox26.Location = New System.Drawing.Point(338, 215)
        Me.ComboBox26.Name = "ComboBox26"
        Me.ComboBox26.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox26.TabIndex = 274
        '
        'ComboBox27
        '
        Me.ComboBox27.FormattingEnabled = True
        Me.ComboBox27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox27.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox27.Location = New System.Drawing.Point(400, 215)
        Me.ComboBox27.Name = "ComboBox27"
        Me.ComboBox27.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox27.TabIndex = 275
        '
        'ComboBox28
        '
        Me.ComboBox28.FormattingEnabled = True
        Me.ComboBox28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox28.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox28.Location = New System.Drawing.Point(462, 215)
        Me.ComboBox28.Name = "ComboBox28"
        Me.ComboBox28.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox28.TabIndex = 276
        '
        'ComboBox29
        '
        Me.ComboBox29.FormattingEnabled = True
        Me.ComboBox29.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox29.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox29.Location = New System.Drawing.Point(524, 215)
        Me.ComboBox29.Name = "ComboBox29"
        Me.ComboBox29.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox29.TabIndex = 277
        '
        'ComboBox30
        '
        Me.ComboBox30.FormattingEnabled = True
        Me.ComboBox30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox30.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox30.Location = New System.Drawing.Point(586, 215)
        Me.ComboBox30.Name = "ComboBox30"
        Me.ComboBox30.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox30.TabIndex = 278
        '
        'ComboBox31
        '
        Me.ComboBox31.FormattingEnabled = True
        Me.ComboBox31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox31.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox31.Location = New System.Drawing.Point(648, 215)
        Me.ComboBox31.Name = "ComboBox31"
        Me.ComboBox31.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox31.TabIndex = 279
        '
        'ComboBox32
        '
        Me.ComboBox32.FormattingEnabled = True
        Me.ComboBox32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox32.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox32.Location = New System.Drawing.Point(710, 215)
        Me.ComboBox32.Name = "ComboBox32"
        Me.ComboBox32.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox32.TabIndex = 280
        '
        'ComboBox33
        '
        Me.ComboBox33.FormattingEnabled = True
        Me.ComboBox33.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox33.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBox33.Location = New System.Drawing.Point(772, 215)
        Me.ComboBox33.Name = "ComboBox33"
        Me.ComboBox33.Size = New System.Drawing.Size(55, 21)
        Me.ComboBox33.TabIndex = 281
        '
        'LabelProtVerzeichnis
        '
        Me.LabelProtVerzeichnis.Location = New System.Drawing.Point(10, 255)
        Me.LabelProtVerzeichnis.Name = "LabelProtVerzeichnis"
        Me.LabelProtVerzeichnis.Size = New System.Drawing.Size(75, 13)
        Me.LabelProtVerzeichnis.TabIndex = 282
        Me.LabelProtVerzeichnis.Text = "Verzeichnis"
        '
        'ComboBoxProtVerzeichnis
        '
        Me.ComboBoxProtVerzeichnis.FormattingEnabled = True
        Me.ComboBoxProtVerzeichnis.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxProtVerzeichnis.Location = New System.Drawing.Point(90, 252)
        Me.ComboBoxProtVerzeichnis.Name = "ComboBoxProtVerzeichnis"
        Me.ComboBoxProtVerzeichnis.Size = New System.Drawing.Size(250, 21)
        Me.ComboBoxProtVerzeichnis.TabIndex = 283
        '
        'LabelFZPrototypen
        '
        Me.LabelFZPrototypen.Location = New System.Drawing.Point(350, 255)
        Me.LabelFZPrototypen.Name = "LabelFZPrototypen"
        Me.LabelFZPrototypen.Size = New System.Drawing.Size(40, 13)
        Me.LabelFZPrototypen.TabIndex = 284
        Me.LabelFZPrototypen.Text = "Datei"
        '
        'ComboBoxFZPrototypen
        '
        Me.ComboBoxFZPrototypen.FormattingEnabled = True
        Me.ComboBoxFZPrototypen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFZPrototypen.Location = New System.Drawing.Point(395, 252)
        Me.ComboBoxFZPrototypen.Name = "ComboBoxFZPrototypen"
        Me.ComboBoxFZPrototypen.Size = New System.Drawing.Size(250, 21)
        Me.ComboBoxFZPrototypen.TabIndex = 285
        '
        'LabelNeuerProt
        '
        Me.LabelNeuerProt.Location = New System.Drawing.Point(90, 282)
        Me.LabelNeuerProt.Name = "LabelNeuerProt"
        Me.LabelNeuerProt.Size = New System.Drawing.Size(600, 13)
        Me.LabelNeuerProt.TabIndex = 286
        Me.LabelNeuerProt.Text = ""
        '
        'ListBoxFZNummer
        '
        Me.ListBoxFZNummer.Visible = False
        Me.ListBoxFZNummer.Location = New System.Drawing.Point(10, 310)
        Me.ListBoxFZNummer.Name = "ListBoxFZNummer"
        Me.ListBoxFZNummer.Size = New System.Drawing.Size(100, 30)
        Me.ListBoxFZNummer.TabIndex = 287
        '
        'ListBoxFZCode
        '
        Me.ListBoxFZCode.Visible = False
        Me.ListBoxFZCode.Location = New System.Drawing.Point(10, 310)
        Me.ListBoxFZCode.Name = "ListBoxFZCode"
        Me.ListBoxFZCode.Size = New System.Drawing.Size(100, 30)
        Me.ListBoxFZCode.TabIndex = 288
        '
        'ListBoxFZPro
        '
        Me.ListBoxFZPro.Visible = False
        Me.ListBoxFZPro.Location = New System.Drawing.Point(10, 310)
        Me.ListBoxFZPro.Name = "ListBoxFZPro"
        Me.ListBoxFZPro.Size = New System.Drawing.Size(100, 30)
        Me.ListBoxFZPro.TabIndex = 289
        '
        'ListBoxFZLadung
        '
        Me.ListBoxFZLadung.Visible = False
        Me.ListBoxFZLadung.Location = New System.Drawing.Point(10, 310)
        Me.ListBoxFZLadung.Name = "ListBoxFZLadung"
        Me.ListBoxFZLadung.Size = New System.Drawing.Size(100, 30)
        Me.ListBoxFZLadung.TabIndex = 290
        '
        'ListBox4
        '
        Me.ListBox4.Visible = False
        Me.ListBox4.Location = New System.Drawing.Point(10, 310)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Size = New System.Drawing.Size(100, 30)
        Me.ListBox4.TabIndex = 291
        '
        'LabelAAO
        '
        Me.LabelAAO.Location = New System.Drawing.Point(10, 13)
        Me.LabelAAO.Name = "LabelAAO"
        Me.LabelAAO.Size = New System.Drawing.Size(70, 13)
        Me.LabelAAO.TabIndex = 292
        Me.LabelAAO.Text = "Zug"
        '
        'ComboBoxAAOEinheiten
        '
        Me.ComboBoxAAOEinheiten.FormattingEnabled = True
        Me.ComboBoxAAOEinheiten.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAAOEinheiten.Location = New System.Drawing.Point(90, 10)
        Me.ComboBoxAAOEinheiten.Name = "ComboBoxAAOEinheiten"
        Me.ComboBoxAAOEinheiten.Size = New System.Drawing.Size(250, 21)
        Me.ComboBoxAAOEinheiten.TabIndex = 293
        '
        'LabelZUG
        '
        Me.LabelZUG.Location = New System.Drawing.Point(350, 13)
        Me.LabelZUG.Name = "LabelZUG"
        Me.LabelZUG.Size = New System.Drawing.Size(300, 13)
        Me.LabelZUG.TabIndex = 294
        Me.LabelZUG.Text = ""
        '
        'LabelAnfahrt
        '
        Me.LabelAnfahrt.Location = New System.Drawing.Point(660, 13)
        Me.LabelAnfahrt.Name = "LabelAnfahrt"
        Me.LabelAnfahrt.Size = New System.Drawing.Size(60, 13)
        Me.LabelAnfahrt.TabIndex = 295
        Me.LabelAnfahrt.Text = "Anfahrt"
        '
        'ComboBoxAnfahrt
        '
        Me.ComboBoxAnfahrt.FormattingEnabled = True
        Me.ComboBoxAnfahrt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAnfahrt.Location = New System.Drawing.Point(725, 10)
        Me.ComboBoxAnfahrt.Name = "ComboBoxAnfahrt"
        Me.ComboBoxAnfahrt.Size = New System.Drawing.Size(150, 21)
        Me.ComboBoxAnfahrt.TabIndex = 296
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnEinheit, Me.ColumnEinheit2, Me.ColumnNeuerZug, Me.ColumnFreiesFZ, Me.ColumnNur1Alarm, Me.ColumnSirene, Me.ColumnCode})
        Me.DataGridView1.Location = New System.Drawing.Point(10, 40)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(950, 330)
        Me.DataGridView1.TabIndex = 297
        '
        'LabelAAOFW1
        '
        Me.LabelAAOFW1.Location = New System.Drawing.Point(10, 385)
        Me.LabelAAOFW1.Name = "LabelAAOFW1"
        Me.LabelAAOFW1.Size = New System.Drawing.Size(150, 13)
        Me.LabelAAOFW1.TabIndex = 298
        Me.LabelAAOFW1.Text = "FW 1"
        '
        'ComboBoxAAOFW1
        '
        Me.ComboBoxAAOFW1.FormattingEnabled = True
        Me.ComboBoxAAOFW1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAAOFW1.Location = New System.Drawing.Point(10, 402)
        Me.ComboBoxAAOFW1.Name = "ComboBoxAAOFW1"
        Me.ComboBoxAAOFW1.Size = New System.Drawing.Size(150, 21)
        Me.ComboBoxAAOFW1.TabIndex = 299
        '
        'LabelAAOFW2
        '
        Me.LabelAAOFW2.Location = New System.Drawing.Point(168, 385)
        Me.LabelAAOFW2.Name = "LabelAAOFW2"
        Me.LabelAAOFW2.Size = New System.Drawing.Size(150, 13)
        Me.LabelAAOFW2.TabIndex = 300
        Me.LabelAAOFW2.Text = "FW 2"
        '
        'ComboBoxAAOFW2
        '
        Me.ComboBoxAAOFW2.FormattingEnabled = True
        Me.ComboBoxAAOFW2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAAOFW2.Location = New System.Drawing.Point(168, 402)
        Me.ComboBoxAAOFW2.Name = "ComboBoxAAOFW2"
        Me.ComboBoxAAOFW2.Size = New System.Drawing.Size(150, 21)
        Me.ComboBoxAAOFW2.TabIndex = 301
        '
        'LabelAAORD
        '
        Me.LabelAAORD.Location = New System.Drawing.Point(326, 385)
        Me.LabelAAORD.Name = "LabelAAORD"
        Me.LabelAAORD.Size = New System.Drawing.Size(150, 13)
        Me.LabelAAORD.TabIndex = 302
        Me.LabelAAORD.Text = "RD"
        '
        'ComboBoxAAORD
        '
        Me.ComboBoxAAORD.FormattingEnabled = True
        Me.ComboBoxAAORD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAAORD.Location = New System.Drawing.Point(326, 402)
        Me.ComboBoxAAORD.Name = "ComboBoxAAORD"
        Me.ComboBoxAAORD.Size = New System.Drawing.Size(150, 21)
        Me.ComboBoxAAORD.TabIndex = 303
        '
        'LabelAAOPol
        '
        Me.LabelAAOPol.Location = New System.Drawing.Point(484, 385)
        Me.LabelAAOPol.Name = "LabelAAOPol"
        Me.LabelAAOPol.Size = New System.Drawing.Size(150, 13)
        Me.LabelAAOPol.TabIndex = 304
        Me.LabelAAOPol.Text = "POL"
        '
        'ComboBoxAAOPol
        '
        Me.ComboBoxAAOPol.FormattingEnabled = True
        Me.ComboBoxAAOPol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAAOPol.Location = New System.Drawing.Point(484, 402)
        Me.ComboBoxAAOPol.Name = "ComboBoxAAOPol"
        Me.ComboBoxAAOPol.Size = New System.Drawing.Size(150, 21)
        Me.ComboBoxAAOPol.TabIndex = 305
        '
        'LabelAAOS
        '
        Me.LabelAAOS.Location = New System.Drawing.Point(642, 385)
        Me.LabelAAOS.Name = "LabelAAOS"
        Me.LabelAAOS.Size = New System.Drawing.Size(150, 13)
        Me.LabelAAOS.TabIndex = 306
        Me.LabelAAOS.Text = "Sonstige"
        '
        'ComboBoxAAOS
        '
        Me.ComboBoxAAOS.FormattingEnabled = True
        Me.ComboBoxAAOS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAAOS.Location = New System.Drawing.Point(642, 402)
        Me.ComboBoxAAOS.Name = "ComboBoxAAOS"
        Me.ComboBoxAAOS.Size = New System.Drawing.Size(150, 21)
        Me.ComboBoxAAOS.TabIndex = 307
        '
        'LabelAAOTeam
        '
        Me.LabelAAOTeam.Location = New System.Drawing.Point(800, 385)
        Me.LabelAAOTeam.Name = "LabelAAOTeam"
        Me.LabelAAOTeam.Size = New System.Drawing.Size(150, 13)
        Me.LabelAAOTeam.TabIndex = 308
        Me.LabelAAOTeam.Text = "Team"
        '
        'ComboBoxAAOTeam
        '
        Me.ComboBoxAAOTeam.FormattingEnabled = True
        Me.ComboBoxAAOTeam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAAOTeam.Location = New System.Drawing.Point(800, 402)
        Me.ComboBoxAAOTeam.Name = "ComboBoxAAOTeam"
        Me.ComboBoxAAOTeam.Size = New System.Drawing.Size(150, 21)
        Me.ComboBoxAAOTeam.TabIndex = 309
        '
        'LabelMapin
        '
        Me.LabelMapin.Location = New System.Drawing.Point(10, 13)
        Me.LabelMapin.Name = "LabelMapin"
        Me.LabelMapin.Size = New System.Drawing.Size(80, 13)
        Me.LabelMapin.TabIndex = 310
        Me.LabelMapin.Text = "Map-Einträge"
        '
        'ComboBoxMapin
        '
        Me.ComboBoxMapin.FormattingEnabled = True
        Me.ComboBoxMapin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMapin.Location = New System.Drawing.Point(100, 10)
        Me.ComboBoxMapin.Name = "ComboBoxMapin"
        Me.ComboBoxMapin.Size = New System.Drawing.Size(250, 21)
        Me.ComboBoxMapin.TabIndex = 311
        '
        'LabelVerzoegerung
        '
        Me.LabelVerzoegerung.Location = New System.Drawing.Point(10, 45)
        Me.LabelVerzoegerung.Name = "LabelVerzoegerung"
        Me.LabelVerzoegerung.Size = New System.Drawing.Size(80, 13)
        Me.LabelVerzoegerung.TabIndex = 312
        Me.LabelVerzoegerung.Text = "Verzögerung"
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Location = New System.Drawing.Point(100, 42)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(250, 21)
        Me.ComboBox3.TabIndex = 313
        '
        'TextBox4
        '
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Location = New System.Drawing.Point(360, 42)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox4.TabIndex = 314
        '
        'LabelMapFZ
        '
        Me.LabelMapFZ.Location = New System.Drawing.Point(10, 77)
        Me.LabelMapFZ.Name = "LabelMapFZ"
        Me.LabelMapFZ.Size = New System.Drawing.Size(80, 13)
        Me.LabelMapFZ.TabIndex = 315
        Me.LabelMapFZ.Text = "Map-Fahrzeuge"
        '
        'ComboBox7
        '
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.Location = New System.Drawing.Point(100, 74)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(250, 21)
        Me.ComboBox7.TabIndex = 316
        '
        'LabelFZListe
        '
        Me.LabelFZListe.Location = New System.Drawing.Point(10, 109)
        Me.LabelFZListe.Name = "LabelFZListe"
        Me.LabelFZListe.Size = New System.Drawing.Size(80, 13)
        Me.LabelFZListe.TabIndex = 317
        Me.LabelFZListe.Text = "Fahrzeuge"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Location = New System.Drawing.Point(100, 106)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(250, 21)
        Me.ComboBox2.TabIndex = 318
        '
        'ListBox1
        '
        Me.ListBox1.Visible = False
        Me.ListBox1.Location = New System.Drawing.Point(10, 140)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(100, 30)
        Me.ListBox1.TabIndex = 319
        '
        'ListBox7
        '
        Me.ListBox7.Visible = False
        Me.ListBox7.Location = New System.Drawing.Point(10, 140)
        Me.ListBox7.Name = "ListBox7"
        Me.ListBox7.Size = New System.Drawing.Size(100, 30)
        Me.ListBox7.TabIndex = 320
        '
        'ListBox6
        '
        Me.ListBox6.Visible = False
        Me.ListBox6.Location = New System.Drawing.Point(10, 140)
        Me.ListBox6.Name = "ListBox6"
        Me.ListBox6.Size = New System.Drawing.Size(100, 30)
        Me.ListBox6.TabIndex = 321
        '
        'ColumnEinheit
        '
        Me.ColumnEinheit.HeaderText = "Einheit"
        Me.ColumnEinheit.Name = "ColumnEinheit"
        '
        'ColumnEinheit2
        '
        Me.ColumnEinheit2.HeaderText = "2. Einheit"
        Me.ColumnEinheit2.Name = "ColumnEinheit2"
        '
        'ColumnNeuerZug
        '
        Me.ColumnNeuerZug.HeaderText = "neuer Zug"
        Me.ColumnNeuerZug.Name = "ColumnNeuerZug"
        '
        'ColumnFreiesFZ
        '
        Me.ColumnFreiesFZ.HeaderText = "freies FZ"
        Me.ColumnFreiesFZ.Name = "ColumnFreiesFZ"
        '
        'ColumnNur1Alarm
        '
        Me.ColumnNur1Alarm.HeaderText = "nur 1.Alarm"
        Me.ColumnNur1Alarm.Name = "ColumnNur1Alarm"
        '
        'ColumnSirene
        '
        Me.ColumnSirene.HeaderText = "Sirene"
        Me.ColumnSirene.Name = "ColumnSirene"
        '
        'ColumnCode
        '
        Me.ColumnCode.HeaderText = "Code"
        Me.ColumnCode.Name = "ColumnCode"
        '
        'Oberfläche
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(996, 710)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Logbox)
        Me.Controls.Add(Me.ModPfadListe)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = Global.Configurator_8.My.Resources.Resources.e4mod1
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Oberfläche"
        Me.Text = "Configurator 8"
        CType(Me.TrackBarMusik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarVideo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarEffekte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trackBarGamma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarSchwierigketsgrad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBoxMission.ResumeLayout(False)
        Me.GroupBoxMission.PerformLayout()
        Me.GroupBoxPOL.ResumeLayout(False)
        Me.GroupBoxPOL.PerformLayout()
        Me.GroupBoxSonstige.ResumeLayout(False)
        Me.GroupBoxSonstige.PerformLayout()
        Me.GroupBoxRD.ResumeLayout(False)
        Me.GroupBoxRD.PerformLayout()
        Me.GroupBoxFW.ResumeLayout(False)
        Me.GroupBoxFW.PerformLayout()
        Me.TabPageMap.ResumeLayout(False)
        Me.TabPageMap.PerformLayout()
        Me.TabPageAAO.ResumeLayout(False)
        Me.TabPageAAO.PerformLayout()
        Me.TabPageFahrzeuge.ResumeLayout(False)
        Me.TabPageFahrzeuge.PerformLayout()
        Me.TabPageMission.ResumeLayout(False)
        Me.TabPageMission.PerformLayout()
        Me.TabPageFreeplay.ResumeLayout(False)
        Me.TabPageFreeplay.PerformLayout()
        Me.TabPageSpiel.ResumeLayout(False)
        Me.TabPageSpiel.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageSpiel As System.Windows.Forms.TabPage
    Friend WithEvents TabPageFreeplay As System.Windows.Forms.TabPage
    Friend WithEvents TabPageMission As System.Windows.Forms.TabPage
    Friend WithEvents TabPageFahrzeuge As System.Windows.Forms.TabPage
    Friend WithEvents TabPageAAO As System.Windows.Forms.TabPage
    Friend WithEvents TabPageMap As System.Windows.Forms.TabPage
    Friend WithEvents Logbox As System.Windows.Forms.ListBox
    Friend WithEvents ModPfadListe As System.Windows.Forms.ListBox
    Friend WithEvents LabelMod As System.Windows.Forms.Label
    Friend WithEvents ComboBoxModName As System.Windows.Forms.ComboBox
    Friend WithEvents LabelModName As System.Windows.Forms.Label
    Friend WithEvents LabelNameAnzeigen As System.Windows.Forms.Label
    Friend WithEvents LabelModNummer As System.Windows.Forms.Label
    Friend WithEvents LabelNummerAnzeige As System.Windows.Forms.Label
    Friend WithEvents LabelModDatum As System.Windows.Forms.Label
    Friend WithEvents LabelDatumAnzeige As System.Windows.Forms.Label
    Friend WithEvents LabelDisponent As System.Windows.Forms.Label
    Friend WithEvents LabelDisponentName As System.Windows.Forms.Label
    Friend WithEvents LabelMPName As System.Windows.Forms.Label
    Friend WithEvents TextBoxMPName As System.Windows.Forms.TextBox
    Friend WithEvents LabelMusik As System.Windows.Forms.Label
    Friend WithEvents ComboMusik As System.Windows.Forms.ComboBox
    Friend WithEvents TrackBarMusik As System.Windows.Forms.TrackBar
    Friend WithEvents LabelVideo As System.Windows.Forms.Label
    Friend WithEvents ComboVideo As System.Windows.Forms.ComboBox
    Friend WithEvents TrackBarVideo As System.Windows.Forms.TrackBar
    Friend WithEvents LabelEffekte As System.Windows.Forms.Label
    Friend WithEvents ComboEffekt As System.Windows.Forms.ComboBox
    Friend WithEvents TrackBarEffekte As System.Windows.Forms.TrackBar
    Friend WithEvents LabelGamma As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents trackBarGamma As System.Windows.Forms.TrackBar
    Friend WithEvents LabelLevel As System.Windows.Forms.Label
    Friend WithEvents ComboLevel As System.Windows.Forms.ComboBox
    Friend WithEvents TrackBarSchwierigketsgrad As System.Windows.Forms.TrackBar
    Friend WithEvents LabelAufloesung As System.Windows.Forms.Label
    Friend WithEvents ComboBoxAufloesung As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxAufloesungX As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAufloesungY As System.Windows.Forms.TextBox
    Friend WithEvents LabelFarbtiefe As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFarbtiefe As System.Windows.Forms.ComboBox
    Friend WithEvents LabelDetails As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDetails As System.Windows.Forms.ComboBox
    Friend WithEvents LabelPartikel As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPartikel As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxBodenschatten As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxObjektschatten As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxGrüneSchatten As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTooltips As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWarfog As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonCfgSpeichern As System.Windows.Forms.Button
    Friend WithEvents LabelMap As System.Windows.Forms.Label
    Friend WithEvents ComboBoxMAP As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelDienst As System.Windows.Forms.Label
    Friend WithEvents ComboDienst As System.Windows.Forms.ComboBox
    Friend WithEvents LabelRating As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonRatingSpeichern As System.Windows.Forms.Button
    Friend WithEvents ButtonRatingLaden As System.Windows.Forms.Button
    Friend WithEvents LabelTrackFW As System.Windows.Forms.Label
    Friend WithEvents ComboFW As System.Windows.Forms.ComboBox
    Friend WithEvents LabelTrackRD As System.Windows.Forms.Label
    Friend WithEvents ComboRD As System.Windows.Forms.ComboBox
    Friend WithEvents LabelTrackPol As System.Windows.Forms.Label
    Friend WithEvents ComboPOL As System.Windows.Forms.ComboBox
    Friend WithEvents LabelTrackSonstige As System.Windows.Forms.Label
    Friend WithEvents Combotec As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxFW As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxFW1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxFW1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxFW2 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxFW2 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxFW3 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxFW3 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxFW4 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxFW4 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxFW5 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxFW5 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxFW6 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxFW6 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxFW7 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxFW7 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxFW8 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxFW8 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxFW9 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxFW9 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxRD As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxRD1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxRD1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxRD2 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxRD2 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxRD3 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxRD3 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxRD4 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxRD4 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxRD5 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxRD5 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxRD6 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxRD6 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxSonstige As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxSonstige1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxSonstige1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxSonstige2 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxSonstige2 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxSonstige3 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxSonstige3 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxSonstige4 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxSonstige4 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxPOL As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxPOL1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxPOL1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPOL2 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxPOL2 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPOL3 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxPOL3 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPOL4 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxPOL4 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPOL5 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxPOL5 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPOL6 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxPOL6 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPOL7 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxPOL7 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPOL8 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxPOL8 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPOL9 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxPOL9 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPOL10 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxPOL10 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPOL11 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxPOL11 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPOL12 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxPOL12 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPOL13 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxPOL13 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPOL14 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxPOL14 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPOL15 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxPOL15 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPOL16 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxPOL16 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPOL17 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxPOL17 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPOL18 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxPOL18 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPOL19 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxPOL19 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPOL20 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxPOL20 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPOL21 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxPOL21 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPOL22 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxPOL22 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPOL23 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxPOL23 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxPOL24 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxPOL24 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonIst As System.Windows.Forms.Button
    Friend WithEvents ButtonSTD As System.Windows.Forms.Button
    Friend WithEvents ButtonESTD As System.Windows.Forms.Button
    Friend WithEvents ButtonParmSpeichern As System.Windows.Forms.Button
    Friend WithEvents GroupBoxMission As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox100 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox100 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox101 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox101 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox102 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox102 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox103 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox103 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox104 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox104 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox105 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox105 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox106 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox106 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox107 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox107 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox108 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox108 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox109 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox109 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox110 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox110 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox111 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox111 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox112 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox112 As System.Windows.Forms.TextBox
    Friend WithEvents Checkbox113 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox113 As System.Windows.Forms.TextBox
    Friend WithEvents Checkbox114 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox114 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxFMS As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFAE As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCAM As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSNOW As System.Windows.Forms.CheckBox
    Friend WithEvents LabelCounter As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCounter As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSpeed As System.Windows.Forms.Label
    Friend WithEvents ComboBox8 As Configurator_8.Auswahlliste
    Friend WithEvents LabelSpender As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSpender As System.Windows.Forms.ComboBox
    Friend WithEvents LabelWibFZ As System.Windows.Forms.Label
    Friend WithEvents ComboBoxWibFZ As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonNeu As System.Windows.Forms.Button
    Friend WithEvents ButtonNeuesFZAbb As System.Windows.Forms.Button
    Friend WithEvents ButtonFZSpeichern As System.Windows.Forms.Button
    Friend WithEvents LabelFZName As System.Windows.Forms.Label
    Friend WithEvents TextBoxFunkName As System.Windows.Forms.TextBox
    Friend WithEvents LabelFZNummer As System.Windows.Forms.Label
    Friend WithEvents TextBoxFZNummer As System.Windows.Forms.TextBox
    Friend WithEvents LabelFZCode As System.Windows.Forms.Label
    Friend WithEvents TextBoxFZCode1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFZCode2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFZCode3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFZCode4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFZCode5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFZCode6 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxLeaderFZ As System.Windows.Forms.CheckBox
    Friend WithEvents LabelKlasse As System.Windows.Forms.Label
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LabelSoSi As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSoSi As System.Windows.Forms.ComboBox
    Friend WithEvents LabelLadung As System.Windows.Forms.Label
    Friend WithEvents TextBoxLZL1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLZL2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLZL3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLZL4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLZL5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLZL6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLZL7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLZL8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLZL9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLZL10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLZL11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLZL12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLZL13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLZL14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLZL15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLZL16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLZL17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLZL18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLZL19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLZL20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLZL21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLZL22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLZL23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLZL24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLZL25 As System.Windows.Forms.TextBox
    Friend WithEvents LabelTank As System.Windows.Forms.Label
    Friend WithEvents LabelTor As System.Windows.Forms.Label
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox17 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox18 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox19 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox20 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox21 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox22 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox23 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox24 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox25 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox26 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox27 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox28 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox29 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox30 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox31 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox32 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox33 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelProtVerzeichnis As System.Windows.Forms.Label
    Friend WithEvents ComboBoxProtVerzeichnis As System.Windows.Forms.ComboBox
    Friend WithEvents LabelFZPrototypen As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFZPrototypen As System.Windows.Forms.ComboBox
    Friend WithEvents LabelNeuerProt As System.Windows.Forms.Label
    Friend WithEvents ListBoxFZNummer As System.Windows.Forms.ListBox
    Friend WithEvents ListBoxFZCode As System.Windows.Forms.ListBox
    Friend WithEvents ListBoxFZPro As System.Windows.Forms.ListBox
    Friend WithEvents ListBoxFZLadung As System.Windows.Forms.ListBox
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents LabelAAO As System.Windows.Forms.Label
    Friend WithEvents ComboBoxAAOEinheiten As System.Windows.Forms.ComboBox
    Friend WithEvents LabelZUG As System.Windows.Forms.Label
    Friend WithEvents LabelAnfahrt As System.Windows.Forms.Label
    Friend WithEvents ComboBoxAnfahrt As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents LabelAAOFW1 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxAAOFW1 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelAAOFW2 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxAAOFW2 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelAAORD As System.Windows.Forms.Label
    Friend WithEvents ComboBoxAAORD As System.Windows.Forms.ComboBox
    Friend WithEvents LabelAAOPol As System.Windows.Forms.Label
    Friend WithEvents ComboBoxAAOPol As System.Windows.Forms.ComboBox
    Friend WithEvents LabelAAOS As System.Windows.Forms.Label
    Friend WithEvents ComboBoxAAOS As System.Windows.Forms.ComboBox
    Friend WithEvents LabelAAOTeam As System.Windows.Forms.Label
    Friend WithEvents ComboBoxAAOTeam As System.Windows.Forms.ComboBox
    Friend WithEvents LabelMapin As System.Windows.Forms.Label
    Friend WithEvents ComboBoxMapin As System.Windows.Forms.ComboBox
    Friend WithEvents LabelVerzoegerung As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents LabelMapFZ As System.Windows.Forms.Label
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelFZListe As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox7 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox6 As System.Windows.Forms.ListBox
    Friend WithEvents ColumnEinheit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnEinheit2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnNeuerZug As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFreiesFZ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnNur1Alarm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnSirene As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents MenuTextBoxEvent As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents LogfileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MPAbgleichToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
