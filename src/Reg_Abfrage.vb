''' <summary>
''' Findet die installierten Mods: je Edition den Installationsordner des Spiels aus der Registry,
''' darunter den Ordner Mods. ComboBoxModName und ModPfadListe bekommen dieselben Indizes.
''' </summary>
Module Reg_Abfrage
    ''' <summary>
    ''' Full path of the chosen mod folder, set by ComboBoxModName_SelectedIndexChanged from
    ''' ModPfadListe.
    ''' </summary>
    Public Modpfadordner As String
    ''' <summary>
    ''' Content of oldSettings.xml, which CheckBox1_CheckedChanged loads again before each change.
    ''' </summary>
    Public Old As XElement

    Public Const RegSchluesselEM4 As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Emergency 4"
    Public Const RegSchluesselEM4Deluxe As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Emergency 4 Deluxe"

    ''' <summary>
    ''' Both lists are cleared first so that a repeated search adds nothing twice; Emergency 4
    ''' entries come before Deluxe entries.
    ''' </summary>
    Sub Mods_suchen()
        Oberfläche.ComboBoxModName.Items.Clear()
        Oberfläche.ModPfadListe.Items.Clear()
        Mods_eintragen("Emergency 4", RegSchluesselEM4)
        Mods_eintragen("Emergency 4 Deluxe", RegSchluesselEM4Deluxe)
    End Sub

    Sub Mods_eintragen(ByVal Edition As String, ByVal Schluessel As String)
        Try
            Dim InstallDir = My.Computer.Registry.GetValue(Schluessel, "InstallDir", Nothing)
            ' A missing key or value gives Nothing, which produces only a log line; the other
            ' edition is still searched.
            If InstallDir = Nothing Then
                Oberfläche.Logbox.Items.Add("Module Reg_Abfrage | " & Edition & " nicht installiert")
                Oberfläche.log()
                Exit Sub
            End If
            ' Folders are sorted by name. A missing Mods folder throws before anything is added,
            ' so that edition contributes only a crash line.
            For Each Ordner As IO.DirectoryInfo In New IO.DirectoryInfo(InstallDir & "\Mods").GetDirectories().OrderBy(Function(d) d.Name)
                Oberfläche.ComboBoxModName.Items.Add(Edition & ": " & Ordner.Name)
                Oberfläche.ModPfadListe.Items.Add(InstallDir & "\Mods\" & Ordner.Name)
            Next
            Oberfläche.Logbox.Items.Add("Module Reg_Abfrage | " & Edition & " Mods eingelesen")
            Oberfläche.log()
        Catch ex As Exception
            Oberfläche.Logbox.Items.Add("Crash| Module Reg_Abfrage | Mods_eintragen | " & ex.Message)
            Oberfläche.log()
        End Try
    End Sub
End Module
