' Fills the map choice list, stores and restores the chosen map and the report checkbox through
' oldSettings.xml in the program folder, and reads map parameters in three passes. map_lesen_IST
' points the shared fields fp_Pfad and wb_parm.wb_parm_pfad at the selected mod's specs files,
' sets Werte to "IST" and calls Einsatz.Einsatz_lesen. It then chains to map_lesen_STD and
' map_lesen_eSTD, which repoint the same fields at files beside the executable and call
' Einsatz_lesen again with "STD" and "eSTD". Because one set of public fields serves all three
' passes, each pass sets them right before its call.
Imports System.IO

Module Map

    Public fp_Pfad, TBFW, TBRD, TBPOL, TBsonst, Werte As String
    Public Ordner, tb_var, eigene_MAP As Object

#Region "Maps in Auswahlliste eintragen"

    Public Sub Maps_in_Auswahl()
        Oberfläche.Logbox.Items.Add(" Map Auswahlliste Kill")
        Oberfläche.log()
        Oberfläche.ComboBoxMAP.Items.Clear()
        ' The mod name before the first colon picks the list: "Emergency 4" gets three maps, any
        ' other mod gets five, including the Deluxe variants. A mod must be selected, or
        ' SelectedItem is Nothing and ToString throws.
        If Oberfläche.ComboBoxModName.SelectedItem.ToString.Split(CChar(":"))(0) = ("Emergency 4") Then
            Oberfläche.ComboBoxMAP.Items.Add("Freeplay")
            Oberfläche.ComboBoxMAP.Items.Add("Challange")
            Oberfläche.ComboBoxMAP.Items.Add("Multiplayer")
        Else
            Oberfläche.ComboBoxMAP.Items.Add("Freeplay")
            Oberfläche.ComboBoxMAP.Items.Add("Freeplay Deluxe")
            Oberfläche.ComboBoxMAP.Items.Add("Challange")
            Oberfläche.ComboBoxMAP.Items.Add("Challange Deluxe")
            Oberfläche.ComboBoxMAP.Items.Add("Multiplayer")
        End If
        Oberfläche.Logbox.Items.Add(" Maps in Auswahlliste eingetragen")
        Oberfläche.log()
    End Sub
#End Region

#Region " Auswahl_klick "

    Public Sub Auswahl_klick()
        Try
            ' Any failure here, such as a missing file or malformed XML, ends the method silently
            ' and the map is not stored.
            Reg_Abfrage.Old = XElement.Load(System.Windows.Forms.Application.StartupPath & "\" & "oldSettings" & ".xml")
            Dim Pfad As String = System.Windows.Forms.Application.StartupPath & "\" & "oldSettings" & ".xml"
            ' The file is loaded before this writer opens it, because opening the StreamWriter
            ' truncates the file.
            Dim oldset As New StreamWriter(Pfad)
            Dim zu_schreiben = From el As XElement In Reg_Abfrage.Old.Elements("string") Where el.@name = "Map" Select el
            ' Setting Value on the query result writes only the first string element named "Map".
            ' The whole tree is then written back.
            zu_schreiben.Value = CStr(Oberfläche.ComboBoxMAP.SelectedItem)
            oldset.Write(Reg_Abfrage.Old)
            oldset.Close()
            Oberfläche.Logbox.Items.Add(" Map wurde in den Settings eingetragen")
            Oberfläche.log()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

#End Region


    Public Sub alte_map()
        Try
            Oberfläche.Logbox.Items.Add(" alte_map gefunden und wird bearbeitet")
            Oberfläche.log()
            Reg_Abfrage.Old = XElement.Load(System.Windows.Forms.Application.StartupPath & "\" & "oldSettings" & ".xml")
            Dim Selected = (From el As XElement In Reg_Abfrage.Old.Elements("string") Where el.@name = "Map" Select el)
            ' If no "Map" entry exists, Value is Nothing and the first list entry is chosen.
            ' Otherwise the stored name is selected by value.
            If Selected.Value = Nothing Then
                Oberfläche.Logbox.Items.Add(" Map wurde vom Script ausgewählt")
                Oberfläche.log()
                Oberfläche.ComboBoxMAP.SelectedIndex = 0
            Else
                Oberfläche.Logbox.Items.Add(" Map wurde vom Script ausgewählt")
                Oberfläche.log()
                eigene_MAP = Selected.Value
                Oberfläche.ComboBoxMAP.SelectedItem = eigene_MAP
            End If
            Try
                ' The file is loaded again for the checkbox. Only the exact text "Melder anzeigen"
                ' in TB0 checks the box. Any other value or a missing entry unchecks it.
                Reg_Abfrage.Old = XElement.Load(System.Windows.Forms.Application.StartupPath & "\" & "oldSettings" & ".xml")
                Dim Selected_Melder = (From el As XElement In Reg_Abfrage.Old.Elements("string") Where el.@name = "TB0" Select el)
                If Selected_Melder.Value = ("Melder anzeigen") Then
                    Oberfläche.CheckBox1.Checked = True
                Else
                    Oberfläche.CheckBox1.Checked = False
                End If
                ' Text and colour are derived from the resulting state, so the label always
                ' matches the check: green "Melder anzeigen" or red "Melder nicht anzeigen".
                If Oberfläche.CheckBox1.CheckState = CheckState.Checked Then
                    Oberfläche.CheckBox1.Text = ("Melder anzeigen")
                    Oberfläche.CheckBox1.ForeColor = Color.GreenYellow
                End If
                If Oberfläche.CheckBox1.CheckState = CheckState.Unchecked Then
                    Oberfläche.CheckBox1.Text = ("Melder nicht anzeigen")
                    Oberfläche.CheckBox1.ForeColor = Color.Red
                End If
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub

#Region "map_lesen_xml"

    Sub map_lesen_IST()
        ' Ordner receives only the last path segment of the mod folder, not the full path.
        Ordner = My.Computer.FileSystem.GetName(Oberfläche.ModPfadListe.SelectedItem)
        Leer.Einsatz_leer()
        Oberfläche.Logbox.Items.Add(" Map lesen gestartet")
        Oberfläche.log()
        Oberfläche.Logbox.Items.Add(" Map Pfad zurechtlegen")
        Oberfläche.log()
        ' tb_var numbers the maps 1 to 5 in list order. For example, "Challange Deluxe" gives
        ' fp_params_challenge_d.xml and tb_var 4. If no name matches, fp_Pfad and tb_var keep
        ' their previous values.
        If Oberfläche.ComboBoxMAP.SelectedItem = "Freeplay" Then
            fp_Pfad = (Oberfläche.ModPfadListe.SelectedItem & "\specs\fp_params_endless.xml")
            tb_var = 1
        End If
        If Oberfläche.ComboBoxMAP.SelectedItem = "Freeplay Deluxe" Then
            fp_Pfad = (Oberfläche.ModPfadListe.SelectedItem & "\specs\fp_params_endless_d.xml")
            tb_var = 2
        End If
        If Oberfläche.ComboBoxMAP.SelectedItem = "Challange" Then
            fp_Pfad = (Oberfläche.ModPfadListe.SelectedItem & "\specs\fp_params_challenge.xml")
            tb_var = 3
        End If
        If Oberfläche.ComboBoxMAP.SelectedItem = "Challange Deluxe" Then
            fp_Pfad = (Oberfläche.ModPfadListe.SelectedItem & "\specs\fp_params_challenge_d.xml")
            tb_var = 4
        End If
        If Oberfläche.ComboBoxMAP.SelectedItem = "Multiplayer" Then
            fp_Pfad = (Oberfläche.ModPfadListe.SelectedItem & "\specs\fp_params_endless_mp.xml")
            tb_var = 5
        End If

        wb_parm.wb_parm_pfad = (Oberfläche.ModPfadListe.SelectedItem & "\specs\wb_parm.xml")
        ' The save paths are copied here because the STD and eSTD passes overwrite fp_Pfad and
        ' wb_parm_pfad afterwards. This keeps saving aimed at the mod's own files.
        fp_Pfad_speichern = fp_Pfad
        wb_parm.wb_parm_pfad_speichern = wb_parm.wb_parm_pfad

        Werte = "IST"
        Einsatz.Einsatz_lesen()

        ' This call starts the chain IST, then STD, then eSTD, so one map selection triggers all
        ' three reads.
        map_lesen_STD()
    End Sub

    Public Sub map_lesen_STD()
        Oberfläche.Logbox.Items.Add(" Map STD lesen gestartet")
        Oberfläche.log()
        Oberfläche.Logbox.Items.Add(" Map Pfad zurechtlegen")
        Oberfläche.log()

        ' The STD files come from the program folder and use the mod file name with an _STD
        ' suffix. tb_var is not touched and keeps the value from the IST pass.
        If Oberfläche.ComboBoxMAP.SelectedItem = "Freeplay" Then
            fp_Pfad = System.Windows.Forms.Application.StartupPath & "\fp_params_endless_STD.xml"
        End If
        If Oberfläche.ComboBoxMAP.SelectedItem = "Freeplay Deluxe" Then
            fp_Pfad = System.Windows.Forms.Application.StartupPath & "\fp_params_endless_d_STD.xml"
        End If
        If Oberfläche.ComboBoxMAP.SelectedItem = "Challange" Then
            fp_Pfad = System.Windows.Forms.Application.StartupPath & "\fp_params_challenge_STD.xml"
        End If
        If Oberfläche.ComboBoxMAP.SelectedItem = "Challange Deluxe" Then
            fp_Pfad = System.Windows.Forms.Application.StartupPath & "\fp_params_challenge_d_STD.xml"
        End If
        If Oberfläche.ComboBoxMAP.SelectedItem = "Multiplayer" Then
            fp_Pfad = System.Windows.Forms.Application.StartupPath & "\fp_params_endless_mp_STD.xml"
        End If

        wb_parm.wb_parm_pfad = System.Windows.Forms.Application.StartupPath & "\wb_parm_STD.xml"

        ' Werte tells Einsatz_lesen which of the three value sets the current paths belong to.
        Werte = "STD"
        Einsatz.Einsatz_lesen()
        map_lesen_eSTD()
    End Sub

    Public Sub map_lesen_eSTD()
        Oberfläche.Logbox.Items.Add(" Map eSTD lesen gestartet")
        Oberfläche.log()
        Oberfläche.Logbox.Items.Add(" Map Pfad zurechtlegen")
        Oberfläche.log()

        ' The eSTD files follow the same naming with an _eSTD suffix. Unlike the IST pass, there
        ' is no fallback if no name matches, so fp_Pfad would keep the STD path.
        If Oberfläche.ComboBoxMAP.SelectedItem = "Freeplay" Then
            fp_Pfad = System.Windows.Forms.Application.StartupPath & "\fp_params_endless_eSTD.xml"
        End If
        If Oberfläche.ComboBoxMAP.SelectedItem = "Freeplay Deluxe" Then
            fp_Pfad = System.Windows.Forms.Application.StartupPath & "\fp_params_endless_d_eSTD.xml"
        End If
        If Oberfläche.ComboBoxMAP.SelectedItem = "Challange" Then
            fp_Pfad = System.Windows.Forms.Application.StartupPath & "\fp_params_challenge_eSTD.xml"
        End If
        If Oberfläche.ComboBoxMAP.SelectedItem = "Challange Deluxe" Then
            fp_Pfad = System.Windows.Forms.Application.StartupPath & "\fp_params_challenge_d_eSTD.xml"
        End If
        If Oberfläche.ComboBoxMAP.SelectedItem = "Multiplayer" Then
            fp_Pfad = System.Windows.Forms.Application.StartupPath & "\fp_params_endless_mp_eSTD.xml"
        End If

        wb_parm.wb_parm_pfad = System.Windows.Forms.Application.StartupPath & "\wb_parm_eSTD.xml"

        Werte = "eSTD"
        ' This is the last pass. Afterwards fp_Pfad, wb_parm_pfad and Werte stay set to the eSTD
        ' files until the next read.
        Einsatz.Einsatz_lesen()
    End Sub

#End Region

End Module
