''' <summary>
''' Freeplay and mission parameters are edited, saved into the mod's fp_params_endless.xml and
''' wb_parm.xml, and read back by a restarted window. Other tests cover a save that crashes, the
''' STD, eSTD and Ist presets, saving and loading rating limits, and how checkboxes follow typed
''' text. Saves and loads run through Mit_Meldungen, which closes any modal message they open.
''' </summary>
Public Class ParameterTests
    Inherits Fenstertest

    <Fact>
    Public Sub Speichern_und_Neuladen_bringt_Freeplay_und_Missionswerte_zurueck()
        Dim Spiel = Spiel_kopieren()
        Dim F = Starten()
        ' These are snapshots of the preset files in the start folder, eSTD included since its
        ' name also ends in STD.xml; saving must leave them unchanged.
        Dim Vorgaben = Directory.GetFiles(Application.StartupPath, "*STD.xml").ToDictionary(Function(d) d, Function(d) File.ReadAllText(d))
        F.TextBoxFW1.Text = "9"
        F.TextBoxPOL6.Text = "4"
        F.TextBox7.Text = "123"
        F.ComboDienst.SelectedItem = "14 Uhr"
        F.TextBox100.Text = "17"
        F.ComboBoxCounter.SelectedIndex = 4
        ' An Integer is set, so the combo must hold numbers; a string "150" would not match an
        ' item.
        F.ComboBox8.SelectedItem = 150
        F.MenuTextBoxEvent.Text = "7"
        F.ComboBoxSpender.SelectedItem = "Standard"
        F.TabControl1.SelectedTab = F.TabPageFreeplay

        Mit_Meldungen(AddressOf F.ButtonParmSpeichern.PerformClick)

        Dim Freeplay = Pfad_im_Mod(Spiel, "specs/fp_params_endless.xml")
        ' FW1 maps to EFPRandomFire and POL6 to EFPAmokDrive.
        Assert.Equal({"9", "4"}, {Frequenz(Freeplay, "EFPRandomFire"), Frequenz(Freeplay, "EFPAmokDrive")})
        Assert.Equal("17", Wert(Pfad_im_Mod(Spiel, "specs/wb_parm.xml"), "DOC_MISSION100"))
        Assert.All(Vorgaben, Sub(v) Assert.Equal(v.Value, File.ReadAllText(v.Key)))
        F = Starten(False)
        Assert.Equal({"9", "4", "123", "14 Uhr", "17", "7", "Standard"},
                     {F.TextBoxFW1.Text, F.TextBoxPOL6.Text, F.TextBox7.Text, F.ComboDienst.SelectedItem, F.TextBox100.Text, F.MenuTextBoxEvent.Text, F.ComboBoxSpender.SelectedItem})
        Assert.Equal({4, 150}, {F.ComboBoxCounter.SelectedIndex, F.ComboBox8.SelectedItem})
    End Sub

    <Fact>
    Public Sub Fehler_beim_Speichern_steht_im_Log_und_wb_parm_bleibt_ganz()
        Dim Spiel = Spiel_kopieren()
        Dim Parameter = Pfad_im_Mod(Spiel, "specs/wb_parm.xml")
        ' 115 steht nicht in der Liste der Geschwindigkeiten, darum ist keine gewählt.
        File.WriteAllText(Parameter, File.ReadAllText(Parameter).Replace("<string name=""FZSPEED"">110</string>", "<string name=""FZSPEED"">115</string>"))
        ' The content is read after the edit, so the final comparison shows the failed save wrote
        ' nothing.
        Dim Inhalt = File.ReadAllText(Parameter)
        Dim F = Starten()
        F.TabControl1.SelectedTab = F.TabPageFreeplay

        Mit_Meldungen(AddressOf F.ButtonParmSpeichern.PerformClick)

        Assert.Contains(F.Logbox.Items.Cast(Of String), Function(z) z.StartsWith("Crash| Module Einsatz | fp_parm_speichern"))
        Assert.Equal(Inhalt, File.ReadAllText(Parameter))
    End Sub

    <Fact>
    Public Sub Vorgaben_STD_und_eSTD_zeigen_die_Werte_ihrer_Dateien()
        Dim Spiel = Spiel_kopieren()
        Dim F = Starten()
        F.TabControl1.SelectedTab = F.TabPageFreeplay
        ' Each preset reads files named after it, e.g. "eSTD" loads fp_params_endless_eSTD.xml and
        ' wb_parm_eSTD.xml from the start folder.
        For Each Vorgabe In {"STD", "eSTD"}
            If Vorgabe = "STD" Then F.ButtonSTD.PerformClick() Else F.ButtonESTD.PerformClick()
            Dim Freeplay = Path.Combine(Application.StartupPath, "fp_params_endless_" & Vorgabe & ".xml")
            Dim Parameter = Path.Combine(Application.StartupPath, "wb_parm_" & Vorgabe & ".xml")
            Assert.Equal({Frequenz(Freeplay, "EFPRandomFire"), Frequenz(Freeplay, "EFPEventFall"), Frequenz(Freeplay, "EFPEventCarTheft"), Frequenz(Freeplay, "EFPBirdFlu")},
                         {F.TextBoxFW1.Text, F.TextBoxRD1.Text, F.TextBoxPOL2.Text, F.TextBoxSonstige1.Text})
            ' ToString is used because the speed item is a number while Wert returns text.
            Assert.Equal({Wert(Parameter, "DOC_MISSION101"), Wert(Parameter, "FZSPEED")}, {F.TextBox101.Text, F.ComboBox8.SelectedItem.ToString})
        Next
        ' Ist returns to the mod's own values after a preset.
        F.ButtonIst.PerformClick()
        Assert.Equal(Frequenz(Pfad_im_Mod(Spiel, "specs/fp_params_endless.xml"), "EFPRandomFire"), F.TextBoxFW1.Text)
    End Sub

    <Fact>
    Public Sub Wertungsgrenzen_speichern_und_laden()
        Dim Spiel = Spiel_kopieren()
        Dim F = Starten()
        F.TabControl1.SelectedTab = F.TabPageFreeplay
        F.TextBox7.Text = "111"
        F.ButtonRatingSpeichern.PerformClick()
        F.TextBox7.Text = "5"

        Mit_Meldungen(AddressOf F.ButtonRatingLaden.PerformClick)

        Assert.Equal("111", F.TextBox7.Text)
        ' Saving writes TextBox7 as the UpperLimitEasy value under Rating in the mod's Freeplay
        ' file.
        Assert.Equal("111", XElement.Load(Pfad_im_Mod(Spiel, "specs/fp_params_endless.xml")).Element("Rating").Element("UpperLimitEasy").@value)
    End Sub

    <Fact>
    Public Sub Hakenregeln_beim_Tippen()
        Spiel_kopieren()
        Dim F = Starten()
        ' The mission box clears only for "0" and empty text, so "0,0" and non-numeric text keep
        ' it checked.
        For Each Eingabe In {("5", True), ("0", False), ("", False), ("abc", True), ("0,0", True)}
            F.TextBox100.Text = Eingabe.Item1
            Assert.Equal(Eingabe.Item2, F.CheckBox100.Checked)
        Next
        ' The Freeplay box also clears for "0,0", which reads as zero, while "1,5" and non-numeric
        ' text keep it checked.
        For Each Eingabe In {("5", True), ("0", False), ("", False), ("1,5", True), ("0,0", False), ("abc", True)}
            F.TextBoxFW1.Text = Eingabe.Item1
            Assert.Equal(Eingabe.Item2, F.CheckBoxFW1.Checked)
        Next
    End Sub
End Class
