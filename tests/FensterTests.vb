Imports System.Net
Imports System.Threading

Public Class FensterTests
    Inherits Fenstertest

    <Fact>
    Public Sub Logfile_zeigt_Crash_Zeilen_alle_Zeilen_und_nach_Aktualisieren_die_letzte()
        ' The copy's path is unused here, but copying also registers it, so the window started
        ' next finds a mod.
        Spiel_kopieren()
        Dim F = Starten()
        ' Removing any old Log.log lets the three lines below be the first rows of the full
        ' listing.
        File.Delete(Path.Combine(Application.StartupPath, "Log.log"))
        For Each Zeile In {"Start", "Crash| Modul | Fehler", "Ende"}
            F.Logbox.Items.Add(Zeile)
            F.log()
        Next

        F.LogfileToolStripMenuItem.PerformClick()
        Dim L = Configurator_8.My.MyProject.Forms.Logfile
        ' The crash view lists only the crash line, labelled "Zeile : 1", with the "Crash|" prefix
        ' gone from its text.
        Assert.Equal({"Zeile : 1 Modul | Fehler"}, L.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & i.SubItems(1).Text).ToArray)
        L.RadioButtonLog.PerformClick()
        Assert.Equal({"Start", "Crash| Modul | Fehler", "Ende"}, L.ListView1.Items.Cast(Of ListViewItem).Take(3).Select(Function(i) i.SubItems(1).Text).ToArray)
        F.Logbox.Items.Add("Neu")
        F.log()
        L.ButtonNeu.PerformClick()
        ' Rows with fewer than two columns are skipped, so the newest log text must be the last
        ' such row.
        Assert.Equal("Neu", L.ListView1.Items.Cast(Of ListViewItem).Where(Function(i) i.SubItems.Count > 1).Last.SubItems(1).Text)
        Assert.True(L.ListView1.Items(L.ListView1.Items.Count - 1).Selected)
        L.Close()
    End Sub

    ''' <summary>
    ''' Der Sender läuft mit eigenem Hauptfenster auf einem zweiten Thread. Mono verträgt keine
    ''' gleichzeitigen Fensteraufrufe zweier Threads, darum legt er seine Fenster an und räumt sie
    ''' ab, während dieser Thread wartet.
    ''' </summary>
    <Fact>
    Public Sub Mitspieler_uebernimmt_wb_parm_ueber_Loopback()
        Dim Sender_Spiel = Spiel_kopieren()
        Dim Sender_Datei = Pfad_im_Mod(Sender_Spiel, "specs/wb_parm.xml")
        ' Changing the sender's copy makes its wb_parm.xml differ from the receiver's, so the byte
        ' comparison at the end shows a transfer.
        File.WriteAllText(Sender_Datei, File.ReadAllText(Sender_Datei).Replace(">3</string>", ">9</string>"))
        ' Bereit lets the test thread continue only once the sender has built its windows;
        ' Aufraeumen keeps the sender alive until receiving is done.
        Dim Bereit As New ManualResetEventSlim, Aufraeumen As New ManualResetEventSlim
        Dim Sender As New Thread(Sub()
                                     Dim S = Configurator_8.My.MyProject.Forms.Oberfläche
                                     S.ModPfadListe.Items.Add(Sender_Spiel & "\Mods\Musterstadt")
                                     S.ModPfadListe.SelectedIndex = 0
                                     Dim MP As New MP_Abgleich
                                     Bereit.Set()
                                     MP.Server_senden_1()
                                     Aufraeumen.Wait()
                                     MP.Dispose()
                                     Configurator_8.My.MyProject.Forms.Oberfläche = Nothing
                                 End Sub) With {.IsBackground = True}
        Sender.Start()
        Bereit.Wait()
        ' This second copy overwrites the registry entry, so the window started next loads the
        ' receiver's mod, not the sender's.
        Dim Spiel = Spiel_kopieren()
        Dim F = Starten()
        F.MPAbgleichToolStripMenuItem.PerformClick()
        Dim M = Configurator_8.My.MyProject.Forms.MP_Abgleich
        M.RadioButton2.Checked = True
        ' The first address of the local host name points the client at the sender on this
        ' machine.
        M.TextBox2.Text = Dns.GetHostEntry(Dns.GetHostName).AddressList(0).ToString

        Mit_Meldungen(AddressOf M.Button5.PerformClick)

        Aufraeumen.Set()
        Assert.True(Sender.Join(5000))
        Assert.Equal(File.ReadAllBytes(Sender_Datei), File.ReadAllBytes(Pfad_im_Mod(Spiel, "specs/wb_parm.xml")))
        Assert.Contains(F.Logbox.Items.Cast(Of String), Function(z) z.StartsWith("Module MP_Abgleich | Client_empfangen_1"))
        M.Close()
    End Sub
End Class
