Imports Microsoft.Win32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Gemeinsame Schritte der Tests: eine Kopie des Platzhalter-Spiels aus stubs/, die Registry und
''' der Start des Hauptfensters wie beim Programmstart.
''' </summary>
Friend Module Hilfe

    ''' <summary>
    ''' Kopiert stubs/game in einen neuen temporären Ordner und trägt ihn für beide Editionen ein.
    ''' </summary>
    Function Spiel_kopieren() As String
        Dim Quelle = Path.GetFullPath(Path.Combine(Application.StartupPath, "..", "..", "..", "..", "stubs", "game"))
        Dim Ziel = Path.Combine(Path.GetTempPath(), "cfg8_" & Guid.NewGuid.ToString("N"), "game")
        Kopieren(Quelle, Ziel)
        Registrieren(Ziel)
        Return Ziel
    End Function

    Sub Kopieren(ByVal Quelle As String, ByVal Ziel As String)
        Directory.CreateDirectory(Ziel)
        For Each Datei In Directory.GetFiles(Quelle)
            File.Copy(Datei, Path.Combine(Ziel, Path.GetFileName(Datei)))
        Next
        For Each Ordner In Directory.GetDirectories(Quelle)
            Kopieren(Ordner, Path.Combine(Ziel, Path.GetFileName(Ordner)))
        Next
    End Sub

    ''' <summary>
    ''' Setzt InstallDir beider Editionen auf den Ordner, oder löscht den Wert bei Nothing.
    ''' </summary>
    Sub Registrieren(ByVal InstallDir As String)
        For Each Schluessel In {Reg_Abfrage.RegSchluesselEM4, Reg_Abfrage.RegSchluesselEM4Deluxe}
            Using Key = Registry.LocalMachine.CreateSubKey(Schluessel.Substring("HKEY_LOCAL_MACHINE\".Length))
                If InstallDir Is Nothing Then
                    Key.DeleteValue("InstallDir", False)
                Else
                    Key.SetValue("InstallDir", InstallDir)
                End If
            End Using
        Next
    End Sub

    ''' <summary>
    ''' Setzt oldSettings.xml zurück und zeigt ein neues Hauptfenster; sein Load wählt den ersten Mod.
    ''' </summary>
    Function Starten(Optional ByVal Einstellungen_zuruecksetzen As Boolean = True) As Oberfläche
        If Einstellungen_zuruecksetzen Then
            File.WriteAllText(Path.Combine(Application.StartupPath, "oldSettings.xml"),
                              "<settings><string name=""Map"">Freeplay</string><string name=""TB0"">Melder anzeigen</string></settings>")
        End If
        Configurator_8.My.MyProject.Forms.Oberfläche = Nothing
        Dim Fenster As Oberfläche = Configurator_8.My.MyProject.Forms.Oberfläche
        Fenster.Show()
        Application.DoEvents()
        Return Fenster
    End Function

    ''' <summary>
    ''' Führt die Aktion aus und schließt dabei jedes Meldungsfenster, das sie modal öffnet.
    ''' </summary>
    Sub Mit_Meldungen(ByVal Aktion As Action)
        Dim Uhr As New Timer With {.Interval = 100}
        AddHandler Uhr.Tick, Sub()
                                 For Each Fenster In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList
                                     Fenster.Close()
                                 Next
                             End Sub
        Uhr.Start()
        Try
            Aktion()
        Finally
            Uhr.Dispose()
        End Try
    End Sub

    Function Pfad_im_Mod(ByVal Spiel As String, ByVal Datei As String) As String
        Return Path.Combine(Spiel, "Mods", "Musterstadt", Datei)
    End Function

    Function Frequenz(ByVal Datei As String, ByVal Ereignis As String) As String
        Return XElement.Load(Datei).Element("events").Element(Ereignis).Element("AverageFrequency").@value
    End Function

    Function Wert(ByVal Datei As String, ByVal Name As String) As String
        Return (From e In XElement.Load(Datei).Elements("string") Where e.@name = Name).Single.Value
    End Function
End Module

''' <summary>
''' Schließt nach jedem Test das Hauptfenster, damit kein Fenster erst beim Beenden aufgeräumt wird.
''' </summary>
Public MustInherit Class Fenstertest
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Configurator_8.My.MyProject.Forms.Oberfläche = Nothing
    End Sub
End Class
