''' <summary>
''' Loading a mod must fill the main window from the copied stub game: header labels, game settings,
''' the map list and event frequencies read from the map's XML file. Further tests check two things.
''' A chosen map and reporter setting are written to oldSettings.xml and restored by a window
''' started without resetting it. A map that lacks an event clears and disables that event instead
''' of keeping the previous map's value.
''' </summary>
Public Class ModLadenTests
    Inherits Fenstertest

    <Fact>
    Public Sub Laden_des_Mods_fuellt_Spiel_Mod_Map_und_Listen()
        Dim Spiel = Spiel_kopieren()
        Dim F = Starten()
        Dim Freeplay = Pfad_im_Mod(Spiel, "specs/fp_params_endless.xml")

        ' The dispatcher name appears twice, as a label and as the default multiplayer name.
        Assert.Equal({"Musterstadt Mod", "2.4", "15.12.2026", "Disponent Muster", "Disponent Muster"},
                     {F.LabelNameAnzeigen.Text, F.LabelNummerAnzeige.Text, F.LabelDatumAnzeige.Text, F.LabelDisponentName.Text, F.TextBoxMPName.Text})
        Assert.Equal({"75", "50", "80", "50", "1024x768", "32 Bit"},
                     {F.ComboMusik.SelectedItem, F.ComboVideo.SelectedItem, F.ComboEffekt.SelectedItem, F.ComboBox5.SelectedItem, F.ComboBoxAufloesung.SelectedItem, F.ComboBoxFarbtiefe.SelectedItem})
        Assert.Equal({2, 1, 1}, {F.ComboBoxDetails.SelectedIndex, F.ComboBoxPartikel.SelectedIndex, F.ComboLevel.SelectedIndex})
        Assert.True(F.CheckBoxWarfog.Checked And F.CheckBoxBodenschatten.Checked And F.CheckBoxObjektschatten.Checked)
        Assert.Equal({"Freeplay", "Challange", "Multiplayer"}, F.ComboBoxMAP.Items.Cast(Of String).ToArray)
        Assert.Equal("Freeplay", F.ComboBoxMAP.SelectedItem)
        Assert.Equal("6 Uhr", F.ComboDienst.SelectedItem)
        ' Expected values come from the mod's own Freeplay file, so the stub's numbers need not be
        ' repeated here.
        Assert.Equal({Frequenz(Freeplay, "EFPRandomFire"), Frequenz(Freeplay, "EFPEventFall"), Frequenz(Freeplay, "EFPEventShopLifting"), Frequenz(Freeplay, "EFPHail")},
                     {F.TextBoxFW1.Text, F.TextBoxRD1.Text, F.TextBoxPOL1.Text, F.TextBoxSonstige3.Text})
        Assert.Equal({4, 5, 3}, {F.ComboBoxWibFZ.Items.Count, F.ComboBoxAAOEinheiten.Items.Count, F.ComboBoxMapin.Items.Count})

        ' With one mod, index 1 is its Deluxe entry, which offers five maps instead of three.
        F.ComboBoxModName.SelectedIndex = 1
        Assert.Equal(5, F.ComboBoxMAP.Items.Count)

        ' Unter einer Kultur mit Dezimalpunkt zeigen die Regler dieselben Prozente.
        Dim Kultur = Threading.Thread.CurrentThread.CurrentCulture
        Try
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
            F = Starten()
            Assert.Equal({"75", "50", "80", "50"}, {F.ComboMusik.SelectedItem, F.ComboVideo.SelectedItem, F.ComboEffekt.SelectedItem, F.ComboBox5.SelectedItem})
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Kultur
        End Try
    End Sub

    <Fact>
    Public Sub Andere_Map_und_Melder_bleiben_beim_naechsten_Laden_gewaehlt()
        Dim Spiel = Spiel_kopieren()
        Dim F = Starten()
        Dim Challenge = Pfad_im_Mod(Spiel, "specs/fp_params_challenge.xml")
        ' Without this difference the check after switching maps would pass without proving a
        ' reload.
        Assert.NotEqual(Frequenz(Challenge, "EFPRandomFire"), F.TextBoxFW1.Text)

        F.ComboBoxMAP.SelectedItem = "Challange"
        F.CheckBox1.Checked = False

        Assert.Equal(Frequenz(Challenge, "EFPRandomFire"), F.TextBoxFW1.Text)
        Assert.Equal("8 Uhr", F.ComboDienst.SelectedItem)
        Dim Einstellungen = Path.Combine(Application.StartupPath, "oldSettings.xml")
        ' Both choices are written to the settings file at once, without any save step.
        Assert.Equal({"Challange", "Melder nicht anzeigen"}, {Wert(Einstellungen, "Map"), Wert(Einstellungen, "TB0")})
        F = Starten(False)
        Assert.Equal("Challange", F.ComboBoxMAP.SelectedItem)
        Assert.False(F.CheckBox1.Checked)
        Assert.Equal(Color.Red, F.CheckBox1.ForeColor)
        Assert.Equal(Frequenz(Challenge, "EFPRandomFire"), F.TextBoxFW1.Text)
    End Sub

    <Fact>
    Public Sub Fehlendes_Ereignis_der_Map_wird_leer_statt_Wert_der_vorigen_Map()
        Dim Spiel = Spiel_kopieren()
        Dim Challenge = Pfad_im_Mod(Spiel, "specs/fp_params_challenge.xml")
        Dim Xml = XElement.Load(Challenge)
        ' Only the Challenge map loses EFPHail, so the event starts enabled under Freeplay.
        Xml.Element("events").Element("EFPHail").Remove()
        Xml.Save(Challenge)
        Dim F = Starten()
        Assert.True(F.TextBoxSonstige3.Enabled And F.CheckBoxSonstige3.Checked)

        F.ComboBoxMAP.SelectedItem = "Challange"

        Assert.False(F.TextBoxSonstige3.Enabled)
        Assert.False(F.CheckBoxSonstige3.Checked)
    End Sub
End Class
