''' <summary>
''' Checks the vehicle tab against specs/wib_fz.xml in the folder from Spiel_kopieren. One test
''' covers how a vehicle's fields, tank label, leader mark, siren, prototype and gate boxes are
''' shown. Another covers how a changed vehicle is saved as UTF-16 and shown again. A third covers
''' how new vehicles with or without gates get the next number. Each test ends with a failure case
''' that must leave the expected crash lines in Logbox.
''' </summary>
Public Class FahrzeugTests
    Inherits Fenstertest

    Private Function Fahrzeug_zeigen(ByVal Spiel As String, ByVal Name As String) As Oberfläche
        ' Uses the default form instance that the modules update directly; selecting the name
        ' raises the handler that calls FZ_Ausgewaelt.
        Dim F = Configurator_8.My.MyProject.Forms.Oberfläche
        F.TabControl1.SelectedTab = F.TabPageFahrzeuge
        F.ComboBoxWibFZ.SelectedItem = Name
        Return F
    End Function

    Private Function Wib_fz(ByVal Spiel As String) As XElement
        ' Encoding.Unicode is UTF-16 little-endian, which matches the FF FE mark checked after
        ' saving.
        Using Leser As New StreamReader(Pfad_im_Mod(Spiel, "specs/wib_fz.xml"), System.Text.Encoding.Unicode)
            Return XElement.Load(Leser)
        End Using
    End Function

    <Fact>
    Public Sub Fahrzeug_wird_mit_Tank_Leader_Sirene_Prototyp_und_Toren_gezeigt()
        Dim Spiel = Spiel_kopieren()
        Starten()
        Dim F = Fahrzeug_zeigen(Spiel, "LF 20 Wache 1")
        ' Code letters are shown one per box, such as FZCode1 "c" and FZCode4 "a", and the siren,
        ' prototype folder and file are selected from the vehicle's entries.
        Assert.Equal({"LF 20 Wache 1", "1001", "c", "a", "D", "Tankinhalt = 400 L", "3", "martin4.wav", "Feuerwehr", "lf20.e4p"},
                     {F.TextBoxFunkName.Text, F.TextBoxFZNummer.Text, F.TextBoxFZCode1.Text, F.TextBoxFZCode4.Text, F.TextBoxLZL5.Text, F.LabelTank.Text,
                      F.ComboBox6.SelectedItem, F.ComboBoxSoSi.SelectedItem, F.ComboBoxProtVerzeichnis.SelectedItem, F.ComboBoxFZPrototypen.SelectedItem})
        Assert.True(F.CheckBoxLeaderFZ.Checked)
        Assert.True(F.ComboBox9.Enabled And F.ComboBox33.Enabled)
        Assert.Equal({0, 1, 4}, {F.ComboBox9.SelectedIndex, F.ComboBox10.SelectedIndex, F.ComboBox33.SelectedIndex})

        Fahrzeug_zeigen(Spiel, "DLK 23")
        Assert.Equal({"FZ führt kein Wasser mit", "2", "lf16.wav"}, {F.LabelTank.Text, F.ComboBox6.SelectedItem, F.ComboBoxSoSi.SelectedItem})
        ' DLK 23 must show neither the leader mark nor an enabled gate box, so no values from LF
        ' 20 may remain.
        Assert.False(F.CheckBoxLeaderFZ.Checked Or F.ComboBox9.Enabled)

        Fahrzeug_zeigen(Spiel, "RTW 1")
        Assert.Equal({"Tankinhalt = 100 L", "rtwbb.wav", "Rettung"}, {F.LabelTank.Text, F.ComboBoxSoSi.SelectedItem, F.ComboBoxProtVerzeichnis.SelectedItem})

        ' Kürzere Ladung, Code und Tore als beim vorigen Fahrzeug, "x" ist kein Tor.
        Dim Datei = Wib_fz(Spiel)
        ' RTW 1 is number 1003. Shorter values written for it check that positions beyond the new
        ' length are cleared and not left over from LF 20, which was shown just before.
        For Each Eintrag In {("FZLAD1003", "BBBBA"), ("FZCOD1003", "AAAH0"), ("FZROL1003", "1x")}
            Datei.Elements("string").Single(Function(e) e.@name = Eintrag.Item1).Value = Eintrag.Item2
        Next
        File.WriteAllText(Pfad_im_Mod(Spiel, "specs/wib_fz.xml"), Datei.ToString, System.Text.Encoding.Unicode)
        Fahrzeug_zeigen(Spiel, "LF 20 Wache 1")
        Fahrzeug_zeigen(Spiel, "RTW 1")
        ' Load "BBBBA" puts A in box 5 and leaves boxes 6 and 25 empty. Code "AAAH0" puts 0 in box
        ' 5 and leaves box 6 empty. Gates "1x" enable only box 9, with index 1, because "x" counts
        ' as no gate.
        Assert.Equal({"A", "", "", "0", ""}, {F.TextBoxLZL5.Text, F.TextBoxLZL6.Text, F.TextBoxLZL25.Text, F.TextBoxFZCode5.Text, F.TextBoxFZCode6.Text})
        Assert.Equal({True, False, False}, {F.ComboBox9.Enabled, F.ComboBox10.Enabled, F.ComboBox33.Enabled})
        Assert.Equal({1, 0, 0}, {F.ComboBox9.SelectedIndex, F.ComboBox10.SelectedIndex, F.ComboBox33.SelectedIndex})
    End Sub

    <Fact>
    Public Sub Geaendertes_Fahrzeug_mit_gewaehlter_Sirene_wird_gespeichert_und_wieder_gezeigt()
        Dim Spiel = Spiel_kopieren()
        Starten()
        Dim F = Fahrzeug_zeigen(Spiel, "RTW 1")
        F.TextBoxFunkName.Text = "RTW 2"
        F.TextBoxLZL1.Text = "Z"
        F.ComboBoxSoSi.SelectedItem = "tlf818.wav"
        ' Wie eine Wahl des Benutzers: nur sie löst SelectionChangeCommitted aus.
        Mit_Meldungen(Sub() GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.ComboBoxSoSi, {EventArgs.Empty}))
        ' After the committed siren choice, code box 4 must read "c", the fourth letter of the
        ' saved code "AAAc00".
        Assert.Equal("c", F.TextBoxFZCode4.Text)

        Mit_Meldungen(AddressOf F.ButtonFZSpeichern.PerformClick)

        ' Switching to another vehicle and back makes the form show the saved values instead of
        ' leaving the edited text in the boxes.
        Fahrzeug_zeigen(Spiel, "DLK 23")
        Fahrzeug_zeigen(Spiel, "RTW 2")
        Assert.Equal({"1003", "Z", "tlf818.wav", "Rettung", "rtw.e4p"}, {F.TextBoxFZNummer.Text, F.TextBoxLZL1.Text, F.ComboBoxSoSi.SelectedItem, F.ComboBoxProtVerzeichnis.SelectedItem, F.ComboBoxFZPrototypen.SelectedItem})
        ' The bytes FF FE at the start are the UTF-16 little-endian byte order mark.
        Assert.Equal({&HFF, &HFE}, File.ReadAllBytes(Pfad_im_Mod(Spiel, "specs/wib_fz.xml")).Take(2).Select(Function(b) CInt(b)).ToArray)
        ' The new Z stands in position 1 of the stored load.
        Assert.Equal("ZBBBABBBBBBBBBBBBBBBBBBBB", Wert_in(Wib_fz(Spiel), "FZLAD1003"))
        Assert.Equal("RTW 2", Wert_in(Wib_fz(Spiel), "FZKEN1003"))
        Assert.Equal("AAAc00", Wert_in(Wib_fz(Spiel), "FZCOD1003"))
        Assert.Equal(4, F.ToolStripComboBox1.Items.Count)

        ' Ohne specs-Ordner schlägt das Speichern einmal fehl und steht im Log.
        Directory.Delete(Path.GetDirectoryName(Pfad_im_Mod(Spiel, "specs/wib_fz.xml")), True)
        F.ButtonFZSpeichern.PerformClick()
        ' Assert.Single requires the failed save to add exactly one crash line.
        Assert.Single(F.Logbox.Items.Cast(Of String), Function(z) z.StartsWith("Crash| Module Fahrzeuge | einzel_FZ_Speichern"))
    End Sub

    <Fact>
    Public Sub Neues_Fahrzeug_ohne_und_mit_Toren_bekommt_die_naechste_Nummer()
        Dim Spiel = Spiel_kopieren()
        Starten()
        ' Both rounds start from DLK 23. Without gates the new vehicle gets 1005 and with gates
        ' 1006; each one is appended to the list and selected.
        For Each Mit_Tor In {False, True}
            Dim F = Fahrzeug_zeigen(Spiel, "DLK 23")
            F.ButtonNeu.PerformClick()
            Dim Dialog = Configurator_8.My.MyProject.Forms.FZ_mit_Tor
            Mit_Meldungen(AddressOf (If(Mit_Tor, Dialog.ButtonMitTor, Dialog.ButtonOhneTor)).PerformClick)

            Dim Nummer = If(Mit_Tor, "1006", "1005")
            Assert.Equal(If(Mit_Tor, 6, 5), F.ComboBoxWibFZ.Items.Count)
            Assert.Equal(F.ComboBoxWibFZ.Items.Count - 1, F.ComboBoxWibFZ.SelectedIndex)
            Assert.Equal(Nummer, F.TextBoxFZNummer.Text)
            Dim Datei = Wib_fz(Spiel)
            Assert.NotNull(Wert_in(Datei, "FZKEN" & Nummer))
            ' Only the variant with gates writes an FZROL entry, and only it enables gate box 9.
            Assert.Equal(Mit_Tor, Wert_in(Datei, "FZROL" & Nummer) IsNot Nothing)
            Assert.Equal(Mit_Tor, F.ComboBox9.Enabled)
            Assert.True(F.ButtonNeuesFZAbb.Visible)
            Assert.Equal(Color.Red, F.TextBoxFZCode1.BackColor)

            ' Cancelling returns to DLK 23 and hides the cancel button, but the new entry stays,
            ' as the list count still grows in the second round.
            F.ButtonNeuesFZAbb.PerformClick()
            Assert.Equal("DLK 23", F.ComboBoxWibFZ.SelectedItem)
            Assert.False(F.ButtonNeuesFZAbb.Visible)
            Assert.NotEqual(Color.Red, F.ButtonNeu.BackColor)
        Next

        ' Ohne FZKEN1001 gibt es keinen Platz für das neue Fahrzeug: je ein Eintrag im Log.
        File.WriteAllText(Pfad_im_Mod(Spiel, "specs/wib_fz.xml"), "<strings />", System.Text.Encoding.Unicode)
        Dim Fenster = Configurator_8.My.MyProject.Forms.Oberfläche
        ' Changing the mod selection reloads everything from the now empty file.
        Fenster.ComboBoxModName.SelectedIndex = 1
        For Each Mit_Tor In {False, True}
            Fenster.ButtonNeu.PerformClick()
            Dim Dialog = Configurator_8.My.MyProject.Forms.FZ_mit_Tor
            Mit_Meldungen(AddressOf (If(Mit_Tor, Dialog.ButtonMitTor, Dialog.ButtonOhneTor)).PerformClick)
            ' Closing the dialog makes the next ButtonNeu click show a new default instance.
            Dialog.Close()
        Next
        Assert.Equal(2, Fenster.Logbox.Items.Cast(Of String).Count(Function(z) z.StartsWith("Crash| Module Fahrzeuge | Neues_FZ")))
    End Sub

    Private Function Wert_in(ByVal Datei As XElement, ByVal Name As String) As String
        ' Returns Nothing when no string element has that name, which the tests use to check that
        ' an entry was not written.
        Return (From e In Datei.Elements("string") Where e.@name = Name Select e.Value).FirstOrDefault
    End Function
End Class
