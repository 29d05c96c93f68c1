Imports System.Globalization
Imports System.IO

Public Class Oberfläche

    ''' <summary>
    ''' MAPIT-Schlüssel des in ComboBox3 gewählten Eintrags, den wibmap.Verzögerung liest.
    ''' </summary>
    Public Anfahrt_verzögern As String

#Region "Start und Log"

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
        If Logbox.Items.Count = 0 Then Exit Sub
        Try
            File.AppendAllText(Application.StartupPath & "\Log.log", CStr(Logbox.Items(Logbox.Items.Count - 1)) & vbCrLf)
        Catch ex As Exception
        End Try
        Logbox.TopIndex = Logbox.Items.Count - 1
    End Sub

#End Region

#Region "Mod und Map"

    Private Sub ComboBoxModName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxModName.SelectedIndexChanged
        If ComboBoxModName.SelectedIndex < 0 Then Exit Sub
        ModPfadListe.SelectedIndex = ComboBoxModName.SelectedIndex
        Reg_Abfrage.Modpfadordner = ModPfadListe.SelectedItem
        Logbox.Items.Add("--> Mod gewählt | " & Reg_Abfrage.Modpfadordner)
        log()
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
            Map.Auswahl_klick()
            Map.map_lesen_IST()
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
        Zustand_zeigen(CheckBox1, "Melder anzeigen", "Melder nicht anzeigen")
        Try
            Dim Pfad As String = Application.StartupPath & "\" & "oldSettings" & ".xml"
            Reg_Abfrage.Old = XElement.Load(Pfad)
            Dim oldset As New StreamWriter(Pfad)
            Dim zu_schreiben = From el As XElement In Reg_Abfrage.Old.Elements("string") Where el.@name = "TB0" Select el
            zu_schreiben.Value = CheckBox1.Text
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
        Dim Eintrag As String = r_xres & "x" & r_yres
        If ComboBoxAufloesung.Items.Contains(Eintrag) Then
            ComboBoxAufloesung.SelectedItem = Eintrag
        Else
            ComboBoxAufloesung.SelectedItem = "user settings"
            TextBoxAufloesungX.Text = r_xres
            TextBoxAufloesungY.Text = r_yres
        End If
    End Sub

    ''' <summary>
    ''' Prozentwert als Text mit Punkt, wie ihn Em4.cfg erwartet, z.B. 0,75 wird "0.75".
    ''' </summary>
    Private Function Speicherwert(ByVal Wert As Double) As String
        Return Wert.ToString(CultureInfo.InvariantCulture)
    End Function

    Public Sub TrackBarMusik_Scroll() Handles TrackBarMusik.Scroll
        ComboMusik.SelectedItem = TrackBarMusik.Value.ToString
        MusikSpeicherWert2 = Speicherwert(TrackBarMusik.Value / 100)
    End Sub

    Private Sub ComboMusik_SelectedIndexChanged() Handles ComboMusik.SelectedIndexChanged
        TrackBarMusik.Value = CInt(ComboMusik.SelectedItem)
        TrackBarMusik_Scroll()
    End Sub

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
        HelligkeitSpeicherWert2 = Speicherwert(trackBarGamma.Value * 2 / 100)
    End Sub

    Private Sub ComboBox5_SelectedIndexChanged() Handles ComboBox5.SelectedIndexChanged
        trackBarGamma.Value = CInt(ComboBox5.SelectedItem)
        trackBarGamma_Scroll()
    End Sub

    Public Sub TrackBarSchwierigketsgrad_Scroll() Handles TrackBarSchwierigketsgrad.Scroll
        ComboLevel.SelectedIndex = TrackBarSchwierigketsgrad.Value
    End Sub

    Private Sub ComboLevel_SelectedIndexChanged() Handles ComboLevel.SelectedIndexChanged
        If ComboLevel.SelectedIndex >= 0 Then TrackBarSchwierigketsgrad.Value = ComboLevel.SelectedIndex
    End Sub

    ''' <summary>
    ''' Text und Farbe folgen dem Haken, wie alte_map es für CheckBox1 macht.
    ''' </summary>
    Private Sub Zustand_zeigen(ByVal Box As CheckBox, ByVal TextAn As String, ByVal TextAus As String)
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

#Region "Missionen"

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

    Public Sub ComboBoxCounter_SelectedIndexChanged() Handles ComboBoxCounter.SelectedIndexChanged
        Logbox.Items.Add("Oberfläche | Zähler = " & ComboBoxCounter.SelectedItem)
        log()
    End Sub

#End Region

#Region "Fahrzeuge"

    Public Sub ComboBoxWibFZ_SelectedIndexChanged() Handles ComboBoxWibFZ.SelectedIndexChanged
        If ComboBoxWibFZ.SelectedIndex >= 0 Then
            Fahrzeuge.FZ_Ausgewaelt()
        End If
    End Sub

#End Region

End Class
