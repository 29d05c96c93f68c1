''' <summary>
''' Startup must list each mod of the registered game once per edition, keep ModPfadListe aligned
''' with ComboBoxModName by index and select the first mod. With InstallDir removed, both lists stay
''' empty and no crash line is logged.
''' </summary>
Public Class StartTests
    Inherits Fenstertest

    <Fact>
    Public Sub Start_listet_die_Mods_beider_Editionen_mit_gleichem_Index()
        Dim Spiel = Spiel_kopieren()
        Kopieren(Path.Combine(Spiel, "Mods", "Musterstadt"), Path.Combine(Spiel, "Mods", "Zweitmod"))
        Dim Fenster = Starten()

        Assert.True(Fenster.Visible)
        Assert.Equal({"Emergency 4: Musterstadt", "Emergency 4: Zweitmod", "Emergency 4 Deluxe: Musterstadt", "Emergency 4 Deluxe: Zweitmod"},
                     Fenster.ComboBoxModName.Items.Cast(Of String).ToArray)
        For i = 0 To 3
            ' The folder is the last word of the entry, e.g. "Emergency 4 Deluxe: Zweitmod" gives
            ' Spiel\Mods\Zweitmod, since both editions share one InstallDir.
            Assert.Equal(Spiel & "\Mods\" & Fenster.ComboBoxModName.Items(i).ToString.Split(" "c).Last, Fenster.ModPfadListe.Items(i))
        Next
        Assert.Equal(0, Fenster.ComboBoxModName.SelectedIndex)
        Assert.Equal(Spiel & "\Mods\Musterstadt", Reg_Abfrage.Modpfadordner)
    End Sub

    <Fact>
    Public Sub Ohne_Registry_Wert_keine_Mods_und_kein_Crash()
        Registrieren(Nothing)
        Dim Fenster = Starten()

        Assert.Empty(Fenster.ComboBoxModName.Items)
        Assert.Empty(Fenster.ModPfadListe.Items)
        Assert.DoesNotContain(Fenster.Logbox.Items.Cast(Of String), Function(z) z.StartsWith("Crash|"))
    End Sub
End Class
