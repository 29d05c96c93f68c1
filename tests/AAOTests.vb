''' <summary>
''' Checks the AAO tab and the map delay list after Spiel_kopieren and Starten. Choosing a unit must
''' show its code in LabelZUG, one grid row per vehicle, and the approach mode, while a broken unit
''' is logged as a crash but still shown. The tests also check that reloading the mod rereads a
''' changed unit file. Further checks are that the delay value follows the chosen entry, that the
''' lists do not grow on reload, and that wibmap.xml is not left open.
''' </summary>
Public Class AAOTests
    Inherits Fenstertest

    Private Function Zeilen(ByVal F As Oberfläche) As String()
        ' Each grid row becomes its cell values joined by "|", with empty cells giving empty
        ' fields, so a whole row can be compared as one string.
        Return F.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)))).ToArray
    End Function

    <Fact>
    Public Sub Zug_wird_in_Fahrzeuge_Merkmale_und_Anfahrt_zerlegt()
        Spiel_kopieren()
        Dim F = Starten()
        F.TabControl1.SelectedTab = F.TabPageAAO

        F.ComboBoxAAOEinheiten.SelectedItem = "Löschzug"
        Assert.Equal("`E543I612O305", F.LabelZUG.Text)
        Assert.Equal({"HLF|LF 20||freies FZ||Sirene|E543", "RTW||neuer Zug|||Sirene|I612", "DLK||neuer Zug|freies FZ|nur 1.Alarm|Sirene|O305"}, Zeilen(F))
        Assert.Equal("SIRENE", F.ComboBoxAnfahrt.SelectedItem)

        F.ComboBoxAAOEinheiten.SelectedItem = "Demonstration"
        Assert.Equal({"Abschleppwagen|||freies FZ|nur 1.Alarm||F720"}, Zeilen(F))
        Assert.Equal("Demo", F.ComboBoxAnfahrt.SelectedItem)
        ' Demonstration still shows its row even though Zug_lesen logs a crash for it.
        Assert.Contains(F.Logbox.Items.Cast(Of String), Function(z) z.StartsWith("Crash| Module AAO | Zug_lesen()"))

        For Each Zug In {("GSG", "GSG"), ("Polizeistreife", "SIRENE(erzwingen)"), ("Brandschutz", "FEUER")}
            F.ComboBoxAAOEinheiten.SelectedItem = Zug.Item1
            Assert.Equal(Zug.Item2, F.ComboBoxAnfahrt.SelectedItem)
        Next

        ' Nach dem Ändern der Einheitendatei neu geladen: der erste Zug gehört zur ersten Nummer.
        Dim Einheitendatei = Path.Combine(Application.StartupPath, "wib_AAO.xml")
        Dim Inhalt = File.ReadAllText(Einheitendatei)
        ' The file is restored in Finally, even when an assertion fails, so later tests see the
        ' original content.
        Try
            File.WriteAllText(Einheitendatei, Inhalt.Replace("<string name=""Zuege_100"">Löschzug</string>", ""))
            F.ComboBoxModName.SelectedIndex = 1
            F.ComboBoxAAOEinheiten.SelectedItem = "Demonstration"
            Assert.Equal("HF720B12", F.LabelZUG.Text)
        Finally
            File.WriteAllText(Einheitendatei, Inhalt)
        End Try
    End Sub

    <Fact>
    Public Sub Verzoegerung_ist_MAPIT_mal_MAPVZ1001_und_Listen_wachsen_beim_Neuladen_nicht()
        Dim Spiel = Spiel_kopieren()
        Dim F = Starten()
        F.TabControl1.SelectedTab = F.TabPageMap
        Assert.Equal({"A=Innenstadt", "B=Landstrasse", "C=Hafengebiet"}, F.ComboBox3.Items.Cast(Of String).ToArray)

        F.ComboBox3.SelectedIndex = 0
        Assert.Equal("100", F.TextBox4.Text)
        F.ComboBox3.SelectedIndex = 1
        Assert.Equal("50", F.TextBox4.Text)

        ' Reloading the mod reads wibmap again, and three entries in each list show that the lists
        ' were cleared first.
        F.ComboBoxModName.SelectedIndex = 1
        Assert.Equal({3, 3}, {F.ComboBox3.Items.Count, F.ComboBox7.Items.Count})
        ' Nach dem Lesen hält kein Leser die Map-Datei offen.
        Using New FileStream(Pfad_im_Mod(Spiel, "specs/wibmap.xml"), FileMode.Open, FileAccess.ReadWrite, FileShare.None)
        End Using
    End Sub
End Class
