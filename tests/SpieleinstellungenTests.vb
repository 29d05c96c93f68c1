''' <summary>
''' Game settings are saved to Em4.cfg in the game folder and to the mod's Emitters/warfog.xml, then
''' checked in the files and in a newly started window. Cfg_Wert reads one var's value attribute
''' from Em4.cfg. The second test runs detail level and shadow combinations through
''' r_shader_exclusion and checks that reloading the mod restores the saved checkboxes.
''' </summary>
Public Class SpieleinstellungenTests
    Inherits Fenstertest

    Private Function Cfg_Wert(ByVal Spiel As String, ByVal Name As String) As String
        ' Single throws if the var is missing or listed twice.
        Return (From v In XElement.Load(Path.Combine(Spiel, "Em4.cfg")).Elements("var") Where v.@name = Name).Single.@value
    End Function

    <Fact>
    Public Sub Speichern_und_Neuladen_zeigt_die_Einstellungen_wieder()
        Dim Spiel = Spiel_kopieren()
        Dim F = Starten()
        F.ComboMusik.SelectedItem = "40"
        Assert.Equal(40, F.TrackBarMusik.Value)
        F.TrackBarVideo.Value = 30
        ' Setting Value does not raise Scroll, so the handler that updates the combo is called
        ' directly.
        F.TrackBarVideo_Scroll()
        Assert.Equal("30", F.ComboVideo.SelectedItem)
        F.ComboBoxAufloesung.SelectedItem = "user settings"
        F.TextBoxAufloesungX.Text = "1366"
        F.TextBoxAufloesungY.Text = "705"
        F.ComboBoxFarbtiefe.SelectedItem = "16 Bit"
        F.ComboBoxDetails.SelectedIndex = 1
        F.CheckBoxBodenschatten.Checked = False
        F.CheckBoxObjektschatten.Checked = False
        F.CheckBoxTooltips.Checked = False
        F.CheckBoxWarfog.Checked = False

        F.ButtonCfgSpeichern.PerformClick()

        ' Volumes are stored as fractions, so 40 becomes "0.4". 16 Bit fills both colour and
        ' texture bits, and detail index 1 with both shadows off gives three exclusion tokens.
        Assert.Equal({"0.4", "0.3", "1", "1366", "705", "16", "16", "1", "e3_nomodelshadow;e3_noshadow;e3_middetail", "0"},
                     {"a_musicvolume", "a_videovolume", "e4_gamma", "r_xres", "r_yres", "r_colorbits", "r_tex_bits", "e4_detaillevel", "r_shader_exclusion", "ui_tooltips"}.Select(Function(n) Cfg_Wert(Spiel, n)).ToArray)
        Assert.Equal("0", XElement.Load(Pfad_im_Mod(Spiel, "Emitters/warfog.xml")).Element("layer").Element("Enabled").@Enabled)
        ' Starten resets only oldSettings.xml, so the values shown come from the saved Em4.cfg.
        F = Starten()
        Assert.Equal({"40", "30", "50", "user settings", "1366", "705", "16 Bit"},
                     {F.ComboMusik.SelectedItem, F.ComboVideo.SelectedItem, F.ComboBox5.SelectedItem, F.ComboBoxAufloesung.SelectedItem, F.TextBoxAufloesungX.Text, F.TextBoxAufloesungY.Text, F.ComboBoxFarbtiefe.SelectedItem})
        Assert.Equal(1, F.ComboBoxDetails.SelectedIndex)
        Assert.False(F.CheckBoxBodenschatten.Checked Or F.CheckBoxObjektschatten.Checked Or F.CheckBoxTooltips.Checked Or F.CheckBoxWarfog.Checked)

        ' Ein Mod ohne warfog.xml: die Spieleinstellungen werden trotzdem gespeichert.
        File.Delete(Pfad_im_Mod(Spiel, "Emitters/warfog.xml"))
        F = Starten()
        F.ComboMusik.SelectedItem = "60"
        F.ButtonCfgSpeichern.PerformClick()
        Assert.Equal("0.6", Cfg_Wert(Spiel, "a_musicvolume"))
        Assert.False(File.Exists(Pfad_im_Mod(Spiel, "Emitters/warfog.xml")))
    End Sub

    <Fact>
    Public Sub Schatten_und_Detailstufe_werden_geschrieben_und_zurueckgelesen()
        Dim Spiel = Spiel_kopieren()
        Dim F = Starten()
        Dim Erwartet = {"e3_nomodelshadow;e3_noshadow;e3_middetail;e3_lowdetail", "e3_nomodelshadow;e3_noshadow", "e3_nomodelshadow;e3_middetail;e3_lowdetail",
                        "e3_nomodelshadow", "e3_middetail;e3_lowdetail", ";e3_middetail", ""}
        ' Each case is (detail index, object shadows, ground shadows), matched to Erwartet by
        ' position: an unchecked box adds e3_nomodelshadow or e3_noshadow, index 0 adds
        ' e3_middetail;e3_lowdetail and index 2 adds no detail token.
        Dim Faelle = {(0, False, False), (2, False, False), (0, False, True), (2, False, True), (0, True, True), (1, True, True), (2, True, True)}
        For i = 0 To Faelle.Length - 1
            F.ComboBoxDetails.SelectedIndex = Faelle(i).Item1
            F.CheckBoxObjektschatten.Checked = Faelle(i).Item2
            F.CheckBoxBodenschatten.Checked = Faelle(i).Item3
            F.ButtonCfgSpeichern.PerformClick()
            Assert.Equal(Erwartet(i), Cfg_Wert(Spiel, "r_shader_exclusion"))

            F.CheckBoxObjektschatten.Checked = Not Faelle(i).Item2
            F.CheckBoxBodenschatten.Checked = Not Faelle(i).Item3
            ' Both entries point at the same game folder, so switching between them reloads
            ' Em4.cfg and must undo the flipped boxes.
            F.ComboBoxModName.SelectedIndex = 1 - F.ComboBoxModName.SelectedIndex
            Assert.Equal({Faelle(i).Item2, Faelle(i).Item3}, {F.CheckBoxObjektschatten.Checked, F.CheckBoxBodenschatten.Checked})
        Next

        F.CheckBoxObjektschatten.Checked = True
        F.CheckBoxBodenschatten.Checked = False
        ' Detail index 2 is left from the last case.
        Mit_Meldungen(AddressOf F.ButtonCfgSpeichern.PerformClick)
        Assert.Equal("", Cfg_Wert(Spiel, "r_shader_exclusion"))
    End Sub
End Class
