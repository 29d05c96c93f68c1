Imports System.Globalization
Imports System.IO

''' <summary>
''' Main window of the configurator. Its handlers mostly pass a user action on to a module such as
''' Reg_Abfrage, cfg, Map, Fahrzeuge, AAO, wibmap, Einsatz, wb_parm or checkboxen. Reg_Abfrage reads
''' and writes these controls through the default instance Oberfläche, so control names are shared
''' with that code. Messages are added to Logbox and then written to Log.log by log.
''' </summary>
Public Class Oberfläche

    ''' <summary>
    ''' MAPIT-Schlüssel des in ComboBox3 gewählten Eintrags, den wibmap.Verzögerung liest.
    ''' </summary>
    Public Anfahrt_verzögern As String

#Region "Start und Log"

    ''' <summary>
    ''' Mods are searched once at startup. Selecting index 0 raises
    ''' ComboBoxModName_SelectedIndexChanged, which loads the first mod. If the search finds no mod,
    ''' nothing is selected and no mod file is read.
    ''' </summary>
    Private Sub Oberfläche_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Logbox.Items.Add("--> Programmstart | Mods suchen")
        log()
        Reg_Abfrage.Mods_suchen()
        If ComboBoxModName.Items.Count > 0 Then
            ComboBoxModName.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Schreibt den neuesten Eintrag der Logbox als eine Zeile in Log.log und zeigt ihn an.
    ''' </summary>
    Public Sub log()
        ' log writes only the last Logbox item, so each caller adds one line and calls log right
        ' after it. Two additions before a single call would leave the first line out of Log.log.
        ' An empty Logbox returns at once, which avoids index -1.
        If Logbox.Items.Count = 0 Then Exit Sub
        Try
            ' The file lies beside the executable and is only ever appended to. Any write error is
            ' swallowed, so logging cannot break the action being logged, and the line still stays
            ' in Logbox.
            File.AppendAllText(Application.StartupPath & "\Log.log", CStr(Logbox.Items(Logbox.Items.Count - 1)) & vbCrLf)
        Catch ex As Exception
        End Try
        ' Scrolls the list so that the newest line is visible.
        Logbox.TopIndex = Logbox.Items.Count - 1
    End Sub

    Private Sub LogfileToolStripMenuItem_Click() Handles LogfileToolStripMenuItem.Click
        Logfile.Show()
    End Sub

    Private Sub MPAbgleichToolStripMenuItem_Click() Handles MPAbgleichToolStripMenuItem.Click
        MP_Abgleich.Show()
    End Sub

#End Region

#Region "Mod und Map"

    Private Sub ComboBoxModName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxModName.SelectedIndexChanged
        ' Index -1 occurs after the list is cleared; in that case no mod is loaded.
        If ComboBoxModName.SelectedIndex < 0 Then Exit Sub
        ' Mods_eintragen adds to ComboBoxModName and ModPfadListe in the same order, so the same
        ' index gives the folder of the chosen mod. For example, index 1 is the second mod found.
        ModPfadListe.SelectedIndex = ComboBoxModName.SelectedIndex
        Reg_Abfrage.Modpfadordner = ModPfadListe.SelectedItem
        Logbox.Items.Add("--> Mod gewählt | " & Reg_Abfrage.Modpfadordner)
        log()
        ' The loaders run in this fixed order inside one Try. An exception in any of them skips
        ' the remaining loaders and ends as a single "Crash| Oberfläche | Mod laden" line instead
        ' of ending the program. Choosing a mod again reruns the whole sequence, which is how the
        ' tests reload changed files.
        Try
            cfg.cfg_entscheidung()
            Map.Maps_in_Auswahl()
            Map.alte_map()
            Fahrzeuge.FZ_einlesen()
            AAO.Einheiten_Laden()
            wibmap.wibmap_lesen()
        Catch ex As Exception
            Logbox.Items.Add("Crash| Oberfläche | Mod laden | " & ex.Message)
            log()
        End Try
    End Sub

    ''' <summary>
    ''' Maps_in_Auswahl leert die Liste zuerst; erst eine gewählte Map wird gespeichert und gelesen.
    ''' </summary>
    Private Sub ComboBoxMAP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxMAP.SelectedIndexChanged
        If ComboBoxMAP.SelectedIndex < 0 Then Exit Sub
        Try
            ' The map is stored and read before Spender_eintragen builds its list from WM_FAN_ist,
            ' WM_FAN_STD and WM_FAN_eSTD, so the list uses the values present after reading.
            Map.Auswahl_klick()
            Map.map_lesen_IST()
            Spender_eintragen()
        Catch ex As Exception
            Logbox.Items.Add("Crash| Oberfläche | Map lesen | " & ex.Message)
            log()
        End Try
    End Sub

    ''' <summary>
    ''' Text und Farbe wie in alte_map; der Text wird wie die Map in oldSettings.xml unter TB0
    ''' gespeichert.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The label is updated first, because the text stored under TB0 is the label text and not
        ' the checked state.
        Zustand_zeigen(CheckBox1, "Melder anzeigen", "Melder nicht anzeigen")
        Try
            ' The file is loaded before the StreamWriter is opened, because New StreamWriter(Pfad)
            ' empties the file at once and a later load would find no content. A missing or
            ' invalid file fails in Load, before anything is overwritten.
            Dim Pfad As String = Application.StartupPath & "\" & "oldSettings" & ".xml"
            Reg_Abfrage.Old = XElement.Load(Pfad)
            Dim oldset As New StreamWriter(Pfad)
            ' Selects the string element whose name attribute is TB0; setting Value on the result
            ' changes the first match.
            Dim zu_schreiben = From el As XElement In Reg_Abfrage.Old.Elements("string") Where el.@name = "TB0" Select el
            zu_schreiben.Value = CheckBox1.Text
            ' The whole tree is written back, so the other entries of oldSettings.xml keep their
            ' values.
            oldset.Write(Reg_Abfrage.Old)
            oldset.Close()
        Catch ex As Exception
            Logbox.Items.Add("Crash| Oberfläche | CheckBox1 | " & ex.Message)
            log()
        End Try
    End Sub

#End Region

#Region "Spieleinstellungen"

    ''' <summary>
    ''' Wählt die Auflösung aus r_xres und r_yres; ohne passenden Eintrag "user settings" mit den
    ''' Werten in den Textboxen.
    ''' </summary>
    Public Sub aufloesung()
        ' Example: r_xres 1280 and r_yres 1024 give the text "1280x1024". That entry is chosen
        ' only if the list holds exactly this text; otherwise "user settings" is selected and 1280
        ' and 1024 go into the two text boxes.
        Dim Eintrag As String = r_xres & "x" & r_yres
        If ComboBoxAufloesung.Items.Contains(Eintrag) Then
            ComboBoxAufloesung.SelectedItem = Eintrag
        Else
            ComboBoxAufloesung.SelectedItem = "user settings"
            TextBoxAufloesungX.Text = r_xres
            TextBoxAufloesungY.Text = r_yres
        End If
    End Sub

    Private Sub ButtonCfgSpeichern_Click() Handles ButtonCfgSpeichern.Click
        cfg.cfg_speichern()
    End Sub

    ''' <summary>
    ''' Prozentwert als Text mit Punkt, wie ihn Em4.cfg erwartet, z.B. 0,75 wird "0.75".
    ''' </summary>
    Private Function Speicherwert(ByVal Wert As Double) As String
        ' ToString alone follows the Windows locale and gives a decimal comma on German systems,
        ' while InvariantCulture gives the same text on every machine.
        Return Wert.ToString(CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Slider and combo box mirror each other. Scrolling selects the matching text, which raises
    ''' ComboMusik_SelectedIndexChanged; that handler sets the same slider value and calls this
    ''' method once more. The repeat stops there, because selecting the same item again raises no
    ''' change event. "/" divides as Double, so 40 is stored as "0.4".
    ''' </summary>
    Public Sub TrackBarMusik_Scroll() Handles TrackBarMusik.Scroll
        ComboMusik.SelectedItem = TrackBarMusik.Value.ToString
        MusikSpeicherWert2 = Speicherwert(TrackBarMusik.Value / 100)
    End Sub

    Private Sub ComboMusik_SelectedIndexChanged() Handles ComboMusik.SelectedIndexChanged
        ' Each item must be a whole number between the slider's Minimum and Maximum, because an
        ' out-of-range Value throws. Setting Value from code raises no Scroll event, so the
        ' handler calls TrackBarMusik_Scroll itself to update the stored value.
        TrackBarMusik.Value = CInt(ComboMusik.SelectedItem)
        TrackBarMusik_Scroll()
    End Sub

    ''' <summary>
    ''' Same pairing as for music: 100 is stored as "1" and 5 as "0.05".
    ''' </summary>
    Public Sub TrackBarVideo_Scroll() Handles TrackBarVideo.Scroll
        ComboVideo.SelectedItem = TrackBarVideo.Value.ToString
        VideoSpeicherWert2 = Speicherwert(TrackBarVideo.Value / 100)
    End Sub

    Private Sub ComboVideo_SelectedIndexChanged() Handles ComboVideo.SelectedIndexChanged
        TrackBarVideo.Value = CInt(ComboVideo.SelectedItem)
        TrackBarVideo_Scroll()
    End Sub

    ''' <summary>
    ''' a_3dvolume und a_2dvolume bekommen beide die Effektlautstärke.
    ''' </summary>
    Public Sub TrackBarEffekte_Scroll() Handles TrackBarEffekte.Scroll
        ComboEffekt.SelectedItem = TrackBarEffekte.Value.ToString
        ' Example: 55 becomes "0.55".
        EffektSpeicherwert2 = Speicherwert(TrackBarEffekte.Value / 100)
        EffektSpeicherwert3 = EffektSpeicherwert2
    End Sub

    Private Sub ComboEffekt_SelectedIndexChanged() Handles ComboEffekt.SelectedIndexChanged
        TrackBarEffekte.Value = CInt(ComboEffekt.SelectedItem)
        TrackBarEffekte_Scroll()
    End Sub

    ''' <summary>
    ''' Umkehrung von cfg_entscheidung: 50 in ComboBox5 wird e4_gamma "1".
    ''' </summary>
    Public Sub trackBarGamma_Scroll() Handles trackBarGamma.Scroll
        ComboBox5.SelectedItem = trackBarGamma.Value.ToString
        ' The slider value is doubled before dividing by 100, so 75 gives "1.5" and 25 gives
        ' "0.5".
        HelligkeitSpeicherWert2 = Speicherwert(trackBarGamma.Value * 2 / 100)
    End Sub

    Private Sub ComboBox5_SelectedIndexChanged() Handles ComboBox5.SelectedIndexChanged
        trackBarGamma.Value = CInt(ComboBox5.SelectedItem)
        trackBarGamma_Scroll()
    End Sub

    Public Sub TrackBarSchwierigketsgrad_Scroll() Handles TrackBarSchwierigketsgrad.Scroll
        ' The slider position is used directly as the item index, so ComboLevel needs one item for
        ' each position from 0 up to the slider's Maximum. Otherwise setting SelectedIndex throws.
        ComboLevel.SelectedIndex = TrackBarSchwierigketsgrad.Value
    End Sub

    Private Sub ComboLevel_SelectedIndexChanged() Handles ComboLevel.SelectedIndexChanged
        ' Index -1 after clearing leaves the slider where it is. Setting Value from code raises no
        ' Scroll event, so the two handlers do not call each other in a loop.
        If ComboLevel.SelectedIndex >= 0 Then TrackBarSchwierigketsgrad.Value = ComboLevel.SelectedIndex
    End Sub

    ''' <summary>
    ''' Text und Farbe folgen dem Haken, wie alte_map es für CheckBox1 macht.
    ''' </summary>
    Private Sub Zustand_zeigen(ByVal Box As CheckBox, ByVal TextAn As String, ByVal TextAus As String)
        ' Only Unchecked shows the off text in red; both Checked and Indeterminate show the on
        ' text in green-yellow.
        If Box.CheckState = CheckState.Unchecked Then
            Box.Text = TextAus
            Box.ForeColor = Color.Red
        Else
            Box.Text = TextAn
            Box.ForeColor = Color.GreenYellow
        End If
    End Sub

    Public Sub CheckBoxWarfog_CheckedChanged() Handles CheckBoxWarfog.CheckedChanged
        Zustand_zeigen(CheckBoxWarfog, "Warfog an", "Warfog aus")
    End Sub

    Public Sub CheckBoxGrüneSchatten_CheckedChanged() Handles CheckBoxGrüneSchatten.CheckedChanged
        Zustand_zeigen(CheckBoxGrüneSchatten, "Grüne Schatten an", "Grüne Schatten aus")
    End Sub

    Public Sub CheckBoxTooltips_CheckedChanged() Handles CheckBoxTooltips.CheckedChanged
        Zustand_zeigen(CheckBoxTooltips, "Tooltips anzeigen", "Tooltips nicht anzeigen")
    End Sub

#End Region

#Region "Freeplay und Missionen"

    ''' <summary>
    ''' Each of these three buttons pairs one Einsatz call with the wb_parm call of the same set
    ''' (ist, STD or eSTD), so after a click both parts show values from one set.
    ''' </summary>
    Private Sub ButtonIst_Click() Handles ButtonIst.Click
        Einsatz.fp_parm_eintragen_ist_FW()
        wb_parm.wb_parm_ist_eintragen()
    End Sub

    Private Sub ButtonSTD_Click() Handles ButtonSTD.Click
        Einsatz.fp_parm_eintragen_STD_FW()
        wb_parm.wb_parm_STD_eintragen()
    End Sub

    Private Sub ButtonESTD_Click() Handles ButtonESTD.Click
        Einsatz.fp_parm_eintragen_eSTD_FW()
        wb_parm.wb_parm_eSTD_eintragen()
    End Sub

    Private Sub ButtonParmSpeichern_Click() Handles ButtonParmSpeichern.Click
        Einsatz.fp_parm_speichern()
    End Sub

    Private Sub ButtonRatingSpeichern_Click() Handles ButtonRatingSpeichern.Click
        Einsatz.speichern_test()
    End Sub

    Private Sub ButtonRatingLaden_Click() Handles ButtonRatingLaden.Click
        Einsatz.laden_test()
    End Sub

    ''' <summary>
    ''' Die Spendernamen der drei Parameterdateien, jeder einmal; der Name der Mod ist gewählt.
    ''' </summary>
    Public Sub Spender_eintragen()
        ' The list is rebuilt on every map read. A name that is Nothing is skipped, and a name
        ' used by several sets appears only once. Example: ist "X", STD "X" and eSTD Nothing give
        ' the single item "X".
        ComboBoxSpender.Items.Clear()
        For Each Name As String In {WM_FAN_ist, WM_FAN_STD, WM_FAN_eSTD}
            If Name <> Nothing AndAlso Not ComboBoxSpender.Items.Contains(Name) Then
                ComboBoxSpender.Items.Add(Name)
            End If
        Next
        ' The name of the ist set is preselected.
        ComboBoxSpender.SelectedItem = WM_FAN_ist
    End Sub

    ''' <summary>
    ''' Each numbered text box has its own evaluation method in checkboxen. It runs on every change,
    ''' including text set by code while values are being loaded, so a new box needs its own handler
    ''' like these.
    ''' </summary>
    Private Sub TextBox100_TextChanged() Handles TextBox100.TextChanged
        checkboxen.bewerten100()
    End Sub

    Private Sub TextBox101_TextChanged() Handles TextBox101.TextChanged
        checkboxen.bewerten101()
    End Sub

    Private Sub TextBox102_TextChanged() Handles TextBox102.TextChanged
        checkboxen.bewerten102()
    End Sub

    Private Sub TextBox103_TextChanged() Handles TextBox103.TextChanged
        checkboxen.bewerten103()
    End Sub

    Private Sub TextBox104_TextChanged() Handles TextBox104.TextChanged
        checkboxen.bewerten104()
    End Sub

    Private Sub TextBox105_TextChanged() Handles TextBox105.TextChanged
        checkboxen.bewerten105()
    End Sub

    Private Sub TextBox106_TextChanged() Handles TextBox106.TextChanged
        checkboxen.bewerten106()
    End Sub

    Private Sub TextBox107_TextChanged() Handles TextBox107.TextChanged
        checkboxen.bewerten107()
    End Sub

    Private Sub TextBox108_TextChanged() Handles TextBox108.TextChanged
        checkboxen.bewerten108()
    End Sub

    Private Sub TextBox109_TextChanged() Handles TextBox109.TextChanged
        checkboxen.bewerten109()
    End Sub

    Private Sub TextBox110_TextChanged() Handles TextBox110.TextChanged
        checkboxen.bewerten110()
    End Sub

    Private Sub TextBox111_TextChanged() Handles TextBox111.TextChanged
        checkboxen.bewerten111()
    End Sub

    Private Sub TextBox112_TextChanged() Handles TextBox112.TextChanged
        checkboxen.bewerten112()
    End Sub

    ''' <summary>
    ''' The FW, POL and RD boxes follow the same one-to-one pairing, with box numbers matching the
    ''' method names.
    ''' </summary>
    Private Sub TextBoxFW1_TextChanged() Handles TextBoxFW1.TextChanged
        checkboxen.FW1()
    End Sub

    Private Sub TextBoxFW2_TextChanged() Handles TextBoxFW2.TextChanged
        checkboxen.FW2()
    End Sub

    Private Sub TextBoxFW3_TextChanged() Handles TextBoxFW3.TextChanged
        checkboxen.FW3()
    End Sub

    Private Sub TextBoxFW4_TextChanged() Handles TextBoxFW4.TextChanged
        checkboxen.FW4()
    End Sub

    Private Sub TextBoxFW5_TextChanged() Handles TextBoxFW5.TextChanged
        checkboxen.FW5()
    End Sub

    Private Sub TextBoxFW6_TextChanged() Handles TextBoxFW6.TextChanged
        checkboxen.FW6()
    End Sub

    Private Sub TextBoxFW7_TextChanged() Handles TextBoxFW7.TextChanged
        checkboxen.FW7()
    End Sub

    Private Sub TextBoxFW8_TextChanged() Handles TextBoxFW8.TextChanged
        checkboxen.FW8()
    End Sub

    Private Sub TextBoxFW9_TextChanged() Handles TextBoxFW9.TextChanged
        checkboxen.FW9()
    End Sub

    Private Sub TextBoxPOL1_TextChanged() Handles TextBoxPOL1.TextChanged
        checkboxen.POL1()
    End Sub

    Private Sub TextBoxPOL2_TextChanged() Handles TextBoxPOL2.TextChanged
        checkboxen.POL2()
    End Sub

    Private Sub TextBoxPOL3_TextChanged() Handles TextBoxPOL3.TextChanged
        checkboxen.POL3()
    End Sub

    Private Sub TextBoxPOL4_TextChanged() Handles TextBoxPOL4.TextChanged
        checkboxen.POL4()
    End Sub

    Private Sub TextBoxPOL5_TextChanged() Handles TextBoxPOL5.TextChanged
        checkboxen.POL5()
    End Sub

    Private Sub TextBoxPOL6_TextChanged() Handles TextBoxPOL6.TextChanged
        checkboxen.POL6()
    End Sub

    Private Sub TextBoxPOL7_TextChanged() Handles TextBoxPOL7.TextChanged
        checkboxen.POL7()
    End Sub

    Private Sub TextBoxPOL8_TextChanged() Handles TextBoxPOL8.TextChanged
        checkboxen.POL8()
    End Sub

    Private Sub TextBoxPOL9_TextChanged() Handles TextBoxPOL9.TextChanged
        checkboxen.POL9()
    End Sub

    Private Sub TextBoxPOL10_TextChanged() Handles TextBoxPOL10.TextChanged
        checkboxen.POL10()
    End Sub

    Private Sub TextBoxPOL11_TextChanged() Handles TextBoxPOL11.TextChanged
        checkboxen.POL11()
    End Sub

    Private Sub TextBoxPOL12_TextChanged() Handles TextBoxPOL12.TextChanged
        checkboxen.POL12()
    End Sub

    Private Sub TextBoxPOL13_TextChanged() Handles TextBoxPOL13.TextChanged
        checkboxen.POL13()
    End Sub

    Private Sub TextBoxPOL14_TextChanged() Handles TextBoxPOL14.TextChanged
        checkboxen.POL14()
    End Sub

    Private Sub TextBoxPOL15_TextChanged() Handles TextBoxPOL15.TextChanged
        checkboxen.POL15()
    End Sub

    Private Sub TextBoxPOL16_TextChanged() Handles TextBoxPOL16.TextChanged
        checkboxen.POL16()
    End Sub

    Private Sub TextBoxPOL17_TextChanged() Handles TextBoxPOL17.TextChanged
        checkboxen.POL17()
    End Sub

    Private Sub TextBoxPOL18_TextChanged() Handles TextBoxPOL18.TextChanged
        checkboxen.POL18()
    End Sub

    Private Sub TextBoxPOL19_TextChanged() Handles TextBoxPOL19.TextChanged
        checkboxen.POL19()
    End Sub

    Private Sub TextBoxPOL20_TextChanged() Handles TextBoxPOL20.TextChanged
        checkboxen.POL20()
    End Sub

    Private Sub TextBoxPOL21_TextChanged() Handles TextBoxPOL21.TextChanged
        checkboxen.POL21()
    End Sub

    Private Sub TextBoxPOL22_TextChanged() Handles TextBoxPOL22.TextChanged
        checkboxen.POL22()
    End Sub

    Private Sub TextBoxPOL23_TextChanged() Handles TextBoxPOL23.TextChanged
        checkboxen.POL23()
    End Sub

    Private Sub TextBoxPOL24_TextChanged() Handles TextBoxPOL24.TextChanged
        checkboxen.POL24()
    End Sub

    Private Sub TextBoxRD1_TextChanged() Handles TextBoxRD1.TextChanged
        checkboxen.RD1()
    End Sub

    Private Sub TextBoxRD2_TextChanged() Handles TextBoxRD2.TextChanged
        checkboxen.RD2()
    End Sub

    Private Sub TextBoxRD3_TextChanged() Handles TextBoxRD3.TextChanged
        checkboxen.RD3()
    End Sub

    Private Sub TextBoxRD4_TextChanged() Handles TextBoxRD4.TextChanged
        checkboxen.RD4()
    End Sub

    Private Sub TextBoxRD5_TextChanged() Handles TextBoxRD5.TextChanged
        checkboxen.RD5()
    End Sub

    Private Sub TextBoxRD6_TextChanged() Handles TextBoxRD6.TextChanged
        checkboxen.RD6()
    End Sub

    ''' <summary>
    ''' The Sonstige boxes map to sonst1 through sonst4.
    ''' </summary>
    Private Sub TextBoxSonstige1_TextChanged() Handles TextBoxSonstige1.TextChanged
        checkboxen.sonst1()
    End Sub

    Private Sub TextBoxSonstige2_TextChanged() Handles TextBoxSonstige2.TextChanged
        checkboxen.sonst2()
    End Sub

    Private Sub TextBoxSonstige3_TextChanged() Handles TextBoxSonstige3.TextChanged
        checkboxen.sonst3()
    End Sub

    Private Sub TextBoxSonstige4_TextChanged() Handles TextBoxSonstige4.TextChanged
        checkboxen.sonst4()
    End Sub

#End Region

#Region "Missionen"

    ''' <summary>
    ''' The mission switches share Zustand_zeigen, so their look depends only on the checked state.
    ''' </summary>
    Public Sub CheckBoxFMS_CheckedChanged() Handles CheckBoxFMS.CheckedChanged
        Zustand_zeigen(CheckBoxFMS, "FMS an", "FMS aus")
    End Sub

    Public Sub CheckBoxFAE_CheckedChanged() Handles CheckBoxFAE.CheckedChanged
        Zustand_zeigen(CheckBoxFAE, "FAE an", "FAE aus")
    End Sub

    Public Sub CheckBoxCAM_CheckedChanged() Handles CheckBoxCAM.CheckedChanged
        Zustand_zeigen(CheckBoxCAM, "WIB-Kamera an", "WIB-Kamera aus")
    End Sub

    Public Sub CheckBoxSNOW_CheckedChanged() Handles CheckBoxSNOW.CheckedChanged
        Zustand_zeigen(CheckBoxSNOW, "Schnee an", "Schnee aus")
    End Sub

    ''' <summary>
    ''' This handler only logs the choice. With nothing selected, &amp; turns Nothing into empty
    ''' text, so the line ends with "= ".
    ''' </summary>
    Public Sub ComboBoxCounter_SelectedIndexChanged() Handles ComboBoxCounter.SelectedIndexChanged
        Logbox.Items.Add("Oberfläche | Zähler = " & ComboBoxCounter.SelectedItem)
        log()
    End Sub

#End Region

#Region "Fahrzeuge"

    ''' <summary>
    ''' Index -1 occurs when the list is cleared, so only a real choice shows a vehicle.
    ''' </summary>
    Public Sub ComboBoxWibFZ_SelectedIndexChanged() Handles ComboBoxWibFZ.SelectedIndexChanged
        If ComboBoxWibFZ.SelectedIndex >= 0 Then
            Fahrzeuge.FZ_Ausgewaelt()
        End If
    End Sub

    ''' <summary>
    ''' Öffnet den Dialog, der ein neues Fahrzeug mit oder ohne Tore anlegt.
    ''' </summary>
    Private Sub ButtonNeu_Click() Handles ButtonNeu.Click
        FZ_mit_Tor.Show()
    End Sub

    ''' <summary>
    ''' Zurück zum Fahrzeug, das vor dem neuen gewählt war; ButtonNeu bekommt seine Farbe zurück.
    ''' </summary>
    Private Sub ButtonNeuesFZAbb_Click() Handles ButtonNeuesFZAbb.Click
        ' Fahrzeuge.AltesFZ holds a list index. Assigning a different index raises
        ' ComboBoxWibFZ_SelectedIndexChanged, so FZ_Ausgewaelt shows that vehicle again.
        ComboBoxWibFZ.SelectedIndex = Fahrzeuge.AltesFZ
        ' Resetting BackColor and UseVisualStyleBackColor gives ButtonNeu its standard look back.
        ButtonNeu.BackColor = SystemColors.Control
        ButtonNeu.UseVisualStyleBackColor = True
        ButtonNeuesFZAbb.Visible = False
    End Sub

    Private Sub ButtonFZSpeichern_Click() Handles ButtonFZSpeichern.Click
        Fahrzeuge.einzel_FZ_Speichern()
    End Sub

    Private Sub ComboBoxProtVerzeichnis_SelectedIndexChanged() Handles ComboBoxProtVerzeichnis.SelectedIndexChanged
        ' As with the other lists, -1 after clearing is ignored, so the Fahrzeuge methods run only
        ' for a chosen entry.
        If ComboBoxProtVerzeichnis.SelectedIndex >= 0 Then
            Fahrzeuge.FZ_Dateien_lesen()
        End If
    End Sub

    Private Sub ComboBoxFZPrototypen_SelectedIndexChanged() Handles ComboBoxFZPrototypen.SelectedIndexChanged
        If ComboBoxFZPrototypen.SelectedIndex >= 0 Then
            Fahrzeuge.FZ_Datei_bestimmt()
        End If
    End Sub

    ''' <summary>
    ''' Nur die Wahl des Benutzers; das Füllen in FZ_Ausgewaelt löst dieses Ereignis nicht aus.
    ''' </summary>
    Private Sub ComboBoxSoSi_SelectionChangeCommitted() Handles ComboBoxSoSi.SelectionChangeCommitted
        Fahrzeuge.neues_Horn()
    End Sub

#End Region

#Region "AAO und Map"

    Private Sub ComboBoxAAOEinheiten_SelectedIndexChanged() Handles ComboBoxAAOEinheiten.SelectedIndexChanged
        ' Zug_lesen runs only for a chosen unit; the tests expect its failures as "Crash| Module
        ' AAO" lines in Logbox.
        If ComboBoxAAOEinheiten.SelectedIndex >= 0 Then
            AAO.Zug_lesen()
        End If
    End Sub

    ''' <summary>
    ''' ListBox7 hält zum selben Index den MAPIT-Schlüssel des gewählten Eintrags.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged() Handles ComboBox3.SelectedIndexChanged
        If ComboBox3.SelectedIndex >= 0 Then
            ' ComboBox3 and ListBox7 must be filled in the same order and length. Otherwise the
            ' key belongs to a different entry, or the index throws.
            Anfahrt_verzögern = ListBox7.Items(ComboBox3.SelectedIndex)
            wibmap.Verzögerung()
        End If
    End Sub

#End Region

End Class
