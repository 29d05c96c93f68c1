' Reads the game's config XML two folders above the mod folder and pushes each recognised setting
' into Oberfläche's controls, then later writes the controls' state back into the same document
' and file. cfg_entscheidung is the read path. It first reads the mod's warfog.xml, then has
' Grafik turn the shader exclusion string into two shadow checkboxes, and ends with MOD_Daten,
' which fills the mod's name, number and date labels. cfg_speichern is the write path. It edits
' the nodes that cfg_entscheidung loaded into em4cfg in place, so it must run after
' cfg_entscheidung. Both paths find a setting by scanning every config/var node for a matching
' name attribute.
Imports System.IO
Imports System.Xml

Module cfg
    ''' <summary>
    ''' Shared state between the two paths: cfg_entscheidung loads it and cfg_speichern edits and
    ''' saves it. If cfg_speichern runs first, every SelectNodes("config/var") loop finds nothing
    ''' and no setting is changed.
    ''' </summary>
    Public em4cfg As New XmlDocument
    ''' <summary>
    ''' Only cfg_speichern uses this document. It is reloaded from disk on each save, so edits never
    ''' carry over between calls.
    ''' </summary>
    Private fog_speicher = New XmlDocument

    ''' <summary>
    ''' Holds the root of the mod's lang\de\strings.xml after MOD_Daten has run.
    ''' </summary>
    Public Versionsinfo As XElement
    ''' <summary>
    ''' These fields have no As clause, so they hold Object. Every later arithmetic step, string
    ''' comparison and CheckState assignment on them goes through Visual Basic's late-bound implicit
    ''' conversions.
    ''' </summary>
    Public Spielername
    Public r_xres
    Public r_yres
    Public Grafikeinstellungen
    Public Musiklautstaerke1
    Public Musiklautstaerke2
    Public Video1
    Public Video2
    Public Effekt1
    Public Effekt2
    ''' <summary>
    ''' Nothing in this module assigns the SpeicherWert fields. cfg_speichern writes whatever they
    ''' hold at call time straight into the config values.
    ''' </summary>
    Public VideoSpeicherWert1
    Public VideoSpeicherWert2
    Public MusikSpeicherWert1
    Public MusikSpeicherWert2
    Public EffektSpeicherwert1
    Public EffektSpeicherwert2
    Public EffektSpeicherwert3
    Public HelligkeitSpeicherWert1
    Public HelligkeitSpeicherWert2
    ''' <summary>
    ''' Helligkeit1 holds the gamma text as read, and Helligkeit2 holds it scaled by 1000000 and
    ''' rounded, as with the volume pairs above.
    ''' </summary>
    Public Helligkeit1
    Public Helligkeit2


    Sub cfg_entscheidung()

        ' Strips the last two path segments: a Modpfadordner of A\B\C gives pfad A\B and pfad1 A.
        ' The cfg file is looked for in pfad1.
        Dim pfad = Reg_Abfrage.Modpfadordner.Substring(0, Reg_Abfrage.Modpfadordner.LastIndexOf("\"))
        Dim pfad1 = pfad.Substring(0, pfad.LastIndexOf("\"))

        Try
            ' Made visible before trying, so the warfog option only stays visible when warfog.xml
            ' loads and its Enabled value converts.
            Oberfläche.CheckBoxWarfog.Visible = True
            Dim warfog As XElement = XElement.Load(Reg_Abfrage.Modpfadordner & "\Emitters\warfog.xml")  ' Übergabe der Xml Datei an das Xelement
            ' Collects the Enabled attribute of every Enabled child of every layer element. With
            ' several of them, the loop leaves the checkbox at the last one's value.
            Dim layer = warfog.<layer>.<Enabled>.Attributes("Enabled")
            For Each i In layer
                ' The attribute text converts implicitly to the CheckState enum: "0" gives
                ' Unchecked and "1" gives Checked.
                Oberfläche.CheckBoxWarfog.CheckState = i.Value
            Next
            Oberfläche.CheckBoxWarfog_CheckedChanged()
        Catch ex As Exception
            ' Any failure hides the option, whether the file is missing, the XML is malformed or a
            ' value does not convert. cfg_speichern likewise skips warfog.xml when the file is
            ' absent.
            Oberfläche.CheckBoxWarfog.Visible = False
        End Try

        ' Em4.cfg takes precedence over Em4deluxe.cfg. If neither exists, Load throws and the
        ' exception leaves this routine uncaught. cfg_speichern saves back to the same choice of
        ' file.
        If File.Exists(pfad1 & "\Em4.cfg") Then
            em4cfg.Load(pfad1 & "\Em4.cfg")
        Else
            em4cfg.Load(pfad1 & "\Em4deluxe.cfg")
        End If

        Oberfläche.Logbox.Items.Add("--> Einlesen der em4 Datei Module cfg_lesen")
        Oberfläche.log()

        '############################################### Spielername ########################################################################

        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("e4_playername") Then
                ' If the key occurs more than once, the last occurrence wins. If it is absent,
                ' Spielername keeps its previous value.
                Spielername = cfgeintrag.Attributes("value").InnerText
            End If
        Next
        Oberfläche.Logbox.Items.Add("Module cfg | cfg_entscheidung | Spielername = " & Spielername)
        Oberfläche.log()


        '###############################################Grüne Schatten########################################################################

        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("e4_doocclusion") Then
                ' CInt turns the stored "0" or "1" into the CheckState value. The same numeric
                ' form is written back by cfg_speichern.
                Oberfläche.CheckBoxGrüneSchatten.CheckState = CInt(cfgeintrag.Attributes("value").InnerText)
            End If
            ' The handler is called for every var node, matching or not, so it runs once per
            ' config entry rather than once per setting.
            Oberfläche.CheckBoxGrüneSchatten_CheckedChanged()
        Next
        Oberfläche.Logbox.Items.Add("Module cfg | cfg_entscheidung | " & "CheckBoxGrüneSchatten = " & Oberfläche.CheckBoxGrüneSchatten.CheckState)
        Oberfläche.log()

        '###############################################Tooltips########################################################################

        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("ui_tooltips") Then
                Oberfläche.CheckBoxTooltips.CheckState = CInt(cfgeintrag.Attributes("value").InnerText)
            End If
            Oberfläche.CheckBoxTooltips_CheckedChanged()
        Next
        Oberfläche.Logbox.Items.Add("Module cfg | cfg_entscheidung | " & "CheckBoxTooltips = " & Oberfläche.CheckBoxTooltips.CheckState)
        Oberfläche.log()

        '###############################################Musik Lautstärke########################################################################

        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText

            If name.Equals("a_musicvolume") Then
                ' Keeps the raw text in Musiklautstaerke1, which the following lines rescale. Only
                ' Musiklautstaerke2 is used afterwards.
                Musiklautstaerke1 = cfgeintrag.Attributes("value").InnerText
                ' The file stores a dot as the decimal separator. The dot is swapped for the
                ' culture's decimal separator so the implicit string-to-number conversion reads it
                ' under any culture.
                Musiklautstaerke1 = Replace(Musiklautstaerke1, ".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                ' Example: "0.75" becomes "0,75" under a comma culture, times 1000000 gives
                ' 750000, and dividing by 10000 selects "75". The combo therefore shows a 0 to 100
                ' value for a 0 to 1 setting.
                Musiklautstaerke2 = Musiklautstaerke1 * 1000000
                Musiklautstaerke2 = Math.Round(Musiklautstaerke2, 0)
                ' Unlike the video and effect combos, no missing item is added here, so the
                ' selection only matches when "75"-style text is already among ComboMusik's items.
                Oberfläche.ComboMusik.SelectedItem = (Math.Round(Musiklautstaerke2 / 10000, 0)).ToString
                ' The scroll handler is called after the combo is set, so it sees the new
                ' selection.
                Oberfläche.TrackBarMusik_Scroll()
            End If
        Next
        Oberfläche.Logbox.Items.Add("Module cfg | cfg_entscheidung | " & "a_musicvolume = " & Musiklautstaerke2)
        Oberfläche.log()

        '###############################################Video Lautstärke########################################################################

        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("a_videovolume") Then
                Video1 = cfgeintrag.Attributes("value").InnerText
                Video1 = Replace(Video1, ".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                Video2 = Video1 * 1000000
                Video2 = Math.Round(Video2, 0)
                ' The rounded percentage is added to the list first when absent, so the following
                ' SelectedItem assignment always finds its item.
                If Not Oberfläche.ComboVideo.Items.Contains((Math.Round(Video2 / 10000, 0)).ToString) Then
                    Oberfläche.ComboVideo.Items.Add((Math.Round(Video2 / 10000, 0)).ToString)
                End If
                Oberfläche.ComboVideo.SelectedItem = (Math.Round(Video2 / 10000, 0)).ToString
                Oberfläche.TrackBarVideo_Scroll()
            End If
        Next
        Oberfläche.Logbox.Items.Add("Module cfg | cfg_entscheidung | " & "a_videovolume = " & Video2)
        Oberfläche.log()

        '###############################################Effekt Lautstärke########################################################################

        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("a_3dvolume") Then
                Effekt1 = cfgeintrag.Attributes("value").InnerText
                Effekt1 = Replace(Effekt1, ".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                ' Same scaling as the music value: "0.5" gives 500000 and selects "50" in
                ' ComboEffekt.
                Effekt2 = Effekt1 * 1000000
                Effekt2 = Math.Round(Effekt2, 0)
                If Not Oberfläche.ComboEffekt.Items.Contains((Math.Round(Effekt2 / 10000, 0)).ToString) Then
                    Oberfläche.ComboEffekt.Items.Add((Math.Round(Effekt2 / 10000, 0)).ToString)
                End If
                Oberfläche.ComboEffekt.SelectedItem = (Math.Round(Effekt2 / 10000, 0)).ToString
                Oberfläche.TrackBarEffekte_Scroll()
            End If
        Next

        '###############################################Auflösung########################################################################

        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("r_xres") Then
                ' Stored as the raw text from the file. These values are logged here, and
                ' Oberfläche.aufloesung is called near the end of this routine.
                r_xres = cfgeintrag.Attributes("value").InnerText
            End If
        Next
        Oberfläche.Logbox.Items.Add("Module cfg | cfg_entscheidung | " & "r_xres = " & r_xres)
        Oberfläche.log()

        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("r_yres") Then
                r_yres = cfgeintrag.Attributes("value").InnerText
            End If
        Next
        Oberfläche.Logbox.Items.Add("Module cfg | cfg_entscheidung | " & "r_yres = " & r_yres)
        Oberfläche.log()

        '############################################ Farbtiefe #################################################################

        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("r_colorbits") Then
                ' The value text is compared with the number 16 by implicit conversion. "16"
                ' selects index 0, and any other numeric value selects index 1.
                If cfgeintrag.Attributes("value").InnerText = 16 Then
                    Oberfläche.ComboBoxFarbtiefe.SelectedIndex = 0
                Else
                    Oberfläche.ComboBoxFarbtiefe.SelectedIndex = 1
                End If
            End If
        Next
        Oberfläche.Logbox.Items.Add("Module cfg | cfg_entscheidung | " & "r_colorbits = " & Oberfläche.ComboBoxFarbtiefe.SelectedItem)
        Oberfläche.log()

        '###################################################Helligkeit#######################################################################
        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("e4_gamma") Then
                Helligkeit1 = cfgeintrag.Attributes("value").InnerText
                Helligkeit1 = Replace(Helligkeit1, ".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                Helligkeit2 = Helligkeit1 * 1000000
                Helligkeit2 = Math.Round(Helligkeit2, 0)
                ' Gamma is halved on top of the percentage scaling. Example: "1.0" gives 1000000,
                ' then 1000000 / 10000 / 2 = 50, so "50" is added if needed and selected.
                If Not Oberfläche.ComboBox5.Items.Contains(Math.Round(Helligkeit2 / 10000 / 2, 0).ToString) Then
                    Oberfläche.ComboBox5.Items.Add((Math.Round(Helligkeit2 / 10000 / 2, 0)).ToString)
                End If
                Oberfläche.ComboBox5.SelectedItem = (Math.Round(Helligkeit2 / 10000 / 2, 0)).ToString
                Oberfläche.trackBarGamma_Scroll()
            End If
        Next
        Oberfläche.Logbox.Items.Add("Module cfg | cfg_entscheidung | " & "e4_gamma = " & Helligkeit2)
        Oberfläche.log()

        '###################################################Detailstufe########################################################################
        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("e4_detaillevel") Then
                ' The value text converts implicitly to the index. A value outside the combo's
                ' item range makes SelectedIndex throw, which this routine does not catch.
                Oberfläche.ComboBoxDetails.SelectedIndex = cfgeintrag.Attributes("value").InnerText
            End If
        Next
        Oberfläche.Logbox.Items.Add("Module cfg | cfg_entscheidung | " & "e4_detaillevel = " & Oberfläche.ComboBoxDetails.SelectedItem)
        Oberfläche.log()

        '####################################################Partikeldichte###########################################################################

        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("e4_particledetail") Then
                Oberfläche.ComboBoxPartikel.SelectedIndex = cfgeintrag.Attributes("value").InnerText
            End If
        Next
        Oberfläche.Logbox.Items.Add("Module cfg | cfg_entscheidung | " & "e4_particledetail = " & Oberfläche.ComboBoxPartikel.SelectedItem)
        Oberfläche.log()

        '########################################################r_shader_exclusion (Grafik)####################################################

        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("r_shader_exclusion") Then
                ' The raw exclusion string is kept so that Grafik can match it against its known
                ' forms here. cfg_speichern later replaces it with a rebuilt one.
                Grafikeinstellungen = cfgeintrag.Attributes("value").InnerText
                ' Grafik reads Grafikeinstellungen rather than a parameter, so the assignment
                ' above must come first.
                Grafik()
            End If
        Next
        Oberfläche.Logbox.Items.Add("Module cfg | cfg_entscheidung | " & "r_shader_exclusion = " & Grafikeinstellungen)
        Oberfläche.log()

        '################################################## e4_difficulty ########################################################################

        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("e4_difficulty") Then
                Oberfläche.ComboLevel.SelectedIndex = cfgeintrag.Attributes("value").InnerText
                ' Grafik runs again with Grafikeinstellungen unchanged from the shader exclusion
                ' step, setting the shadow checkboxes to the same states.
                Grafik()
            End If
        Next
        Oberfläche.Logbox.Items.Add("Module cfg | cfg_entscheidung | " & "e4_difficulty = " & Oberfläche.ComboLevel.SelectedIndex)
        Oberfläche.log()

        ' Called once after the difficulty index is set, outside the loop, so it runs even when
        ' e4_difficulty is absent.
        Oberfläche.TrackBarSchwierigketsgrad_Scroll()



        '###############################################DISPONENTENNAME########################################################

        Oberfläche.LabelDisponentName.Text = Spielername
        ' A name that is Nothing or empty compares equal to Nothing in Visual Basic, so either
        ' leaves the multiplayer name box and its colour untouched.
        If Spielername <> Nothing Then
            Oberfläche.TextBoxMPName.Text = Spielername
            Oberfläche.TextBoxMPName.ForeColor = Color.Blue
        End If
        ' Called after r_xres and r_yres have been read above.
        Oberfläche.aufloesung()

        '#########################################################################################################################################

        MOD_Daten()

    End Sub

    ''' <summary>
    ''' Fills the mod's name, number and date labels from two files inside Modpfadordner. A missing
    ''' file or an unexpected format throws here, since nothing in this routine catches it.
    ''' </summary>
    Sub MOD_Daten()     ' Name, Nummer, Datum

        Oberfläche.Logbox.Items.Add("--> Verarbeiten der em4 Datei Module cfg | MOD_Daten")
        Oberfläche.log()

        Dim pfad = Reg_Abfrage.Modpfadordner

        Dim mc As StreamReader
        ' The whole file is read as one string. The name is the text between its first and second
        ' double quote.
        mc = File.OpenText(pfad & "\e4mod.info")
        Dim zeile As String
        zeile = mc.ReadToEnd
        ' Example: a file whose text is name "Sample Mod" yields parts name, Sample Mod and an
        ' empty tail, so index 1 gives Sample Mod.
        Oberfläche.LabelNameAnzeigen.Text = zeile.Split(""""c)(1)
        mc.Close()

        Versionsinfo = XElement.Load(Reg_Abfrage.Modpfadordner & "\lang\de\strings.xml")
        ' Selects string elements whose name attribute equals WIB_VER_LENNOX. Value on the
        ' resulting sequence returns the text of the first match.
        Dim strings = From i In Versionsinfo.<string> Where i.@name = "WIB_VER_LENNOX" Select i
        ' The text is split on colons, with the third part giving the number and the fourth the
        ' date. For a value shaped a:b:c:d, the number label shows c and the date label shows d.
        Oberfläche.LabelNummerAnzeige.Text = strings.Value.Split(":"c)(2)
        Oberfläche.LabelDatumAnzeige.Text = strings.Value.Split(":"c)(3)

        Oberfläche.Logbox.Items.Add("Module cfg | cfg_entscheidung | " & "Mod Daten ausgelesen ")
        Oberfläche.log()

    End Sub


    ''' <summary>
    ''' Maps the exact shader exclusion strings that cfg_speichern produces back to the two shadow
    ''' checkboxes. Any string not among the nine listed leaves both checkboxes unchanged.
    ''' Exceptions are written to the log rather than raised.
    ''' </summary>
    Sub Grafik()

        Oberfläche.Logbox.Items.Add("--> Verarbeiten der em4 Datei Module cfg | Grafik")
        Oberfläche.log()

        Try

            If Grafikeinstellungen = ("e3_nomodelshadow;e3_noshadow;e3_middetail;e3_lowdetail") Then
                ' Comparison binds tighter than And in Visual Basic, so this reads True And (True
                ' = False), which is False. The form True And True = True below evaluates to True.
                Oberfläche.CheckBoxBodenschatten.Checked = True And True = False
                Oberfläche.CheckBoxObjektschatten.Checked = True And True = False
            End If

            ' The detail parts of the string do not matter here: every form containing e3_noshadow
            ' clears both checkboxes.
            If Grafikeinstellungen = ("e3_nomodelshadow;e3_noshadow;e3_middetail") Then
                Oberfläche.CheckBoxBodenschatten.Checked = True And True = False
                Oberfläche.CheckBoxObjektschatten.Checked = True And True = False
            End If

            If Grafikeinstellungen = ("e3_nomodelshadow;e3_noshadow") Then
                Oberfläche.CheckBoxBodenschatten.Checked = True And True = False
                Oberfläche.CheckBoxObjektschatten.Checked = True And True = False
            End If

            ' Without e3_noshadow but with e3_nomodelshadow, ground shadows are checked and object
            ' shadows cleared.
            If Grafikeinstellungen = ("e3_nomodelshadow;e3_middetail;e3_lowdetail") Then
                Oberfläche.CheckBoxBodenschatten.Checked = True And True = True
                Oberfläche.CheckBoxObjektschatten.Checked = True And True = False
            End If

            If Grafikeinstellungen = ("e3_nomodelshadow;e3_middetail") Then
                Oberfläche.CheckBoxBodenschatten.Checked = True And True = True
                Oberfläche.CheckBoxObjektschatten.Checked = True And True = False
            End If

            If Grafikeinstellungen = ("e3_nomodelshadow") Then
                Oberfläche.CheckBoxBodenschatten.Checked = True And True = True
                Oberfläche.CheckBoxObjektschatten.Checked = True And True = False
            End If

            If Grafikeinstellungen = ("e3_middetail;e3_lowdetail") Then
                Oberfläche.CheckBoxBodenschatten.Checked = True And True = True
                Oberfläche.CheckBoxObjektschatten.Checked = True And True = True
            End If

            ' The leading semicolon must match exactly, because this is the form cfg_speichern
            ' writes for detail index 1 with both shadows on.
            If Grafikeinstellungen = (";e3_middetail") Then
                Oberfläche.CheckBoxBodenschatten.Checked = True And True = True
                Oberfläche.CheckBoxObjektschatten.Checked = True And True = True
            End If

            ' The empty string is what cfg_speichern writes for detail index 2 with both shadows
            ' on, so both checkboxes are checked.
            If Grafikeinstellungen = ("") Then
                Oberfläche.CheckBoxBodenschatten.Checked = True And True = True
                Oberfläche.CheckBoxObjektschatten.Checked = True And True = True

            End If
        Catch ex As Exception
            Oberfläche.Logbox.Items.Add("Crash| Module cfg_lesen | Grafik | " & ex.Message)
            Oberfläche.log()
        End Try

    End Sub

    ''' <summary>
    ''' Copies control states and the SpeicherWert fields into the matching var nodes of em4cfg,
    ''' saves the cfg file, then writes the warfog checkbox into the mod's warfog.xml. A key missing
    ''' from the cfg file is simply not written, since no nodes are ever created.
    ''' </summary>
    Sub cfg_speichern()

        Oberfläche.Logbox.Items.Add("--> Verarbeiten der em4 Datei Module cfg | cfg_speichern")
        Oberfläche.log()

        ' Rebuilds the exclusion string from detail index and shadows. Both shadows off adds
        ' e3_nomodelshadow;e3_noshadow, and ground only adds e3_nomodelshadow. Index 0 appends
        ' e3_middetail;e3_lowdetail, index 1 appends e3_middetail, and index 2 appends nothing.
        ' For example, index 1 with both on gives ";e3_middetail".
        If Oberfläche.ComboBoxDetails.SelectedIndex = "0" And Oberfläche.CheckBoxObjektschatten.Checked = False And Oberfläche.CheckBoxBodenschatten.Checked = False Then
            Grafikeinstellungen = "e3_nomodelshadow;e3_noshadow;e3_middetail;e3_lowdetail"
        End If

        If Oberfläche.ComboBoxDetails.SelectedIndex = "1" And Oberfläche.CheckBoxObjektschatten.Checked = False And Oberfläche.CheckBoxBodenschatten.Checked = False Then
            Grafikeinstellungen = "e3_nomodelshadow;e3_noshadow;e3_middetail"
        End If

        If Oberfläche.ComboBoxDetails.SelectedIndex = "2" And Oberfläche.CheckBoxObjektschatten.Checked = False And Oberfläche.CheckBoxBodenschatten.Checked = False Then
            Grafikeinstellungen = "e3_nomodelshadow;e3_noshadow"
        End If

        If Oberfläche.ComboBoxDetails.SelectedIndex = "0" And Oberfläche.CheckBoxObjektschatten.Checked = False And Oberfläche.CheckBoxBodenschatten.Checked = True Then
            Grafikeinstellungen = "e3_nomodelshadow;e3_middetail;e3_lowdetail"
        End If

        If Oberfläche.ComboBoxDetails.SelectedIndex = "1" And Oberfläche.CheckBoxObjektschatten.Checked = False And Oberfläche.CheckBoxBodenschatten.Checked = True Then
            Grafikeinstellungen = "e3_nomodelshadow;e3_middetail"
        End If

        If Oberfläche.ComboBoxDetails.SelectedIndex = "2" And Oberfläche.CheckBoxObjektschatten.Checked = False And Oberfläche.CheckBoxBodenschatten.Checked = True Then
            Grafikeinstellungen = "e3_nomodelshadow"
        End If

        ' SelectedIndex is compared with a string through implicit conversion. An index outside 0
        ' to 2 matches no branch and keeps the previous string.
        If Oberfläche.ComboBoxDetails.SelectedIndex = "0" And Oberfläche.CheckBoxObjektschatten.Checked = True And Oberfläche.CheckBoxBodenschatten.Checked = True Then
            Grafikeinstellungen = "e3_middetail;e3_lowdetail"
        End If

        If Oberfläche.ComboBoxDetails.SelectedIndex = "1" And Oberfläche.CheckBoxObjektschatten.Checked = True And Oberfläche.CheckBoxBodenschatten.Checked = True Then
            Grafikeinstellungen = ";e3_middetail"
        End If

        If Oberfläche.ComboBoxDetails.SelectedIndex = "2" And Oberfläche.CheckBoxObjektschatten.Checked = True And Oberfläche.CheckBoxBodenschatten.Checked = True Then
            Grafikeinstellungen = ""
        End If


        ' Object shadows without ground shadows only show a message. Grafikeinstellungen keeps its
        ' earlier value, and that value is still written to the file further down.
        If Oberfläche.ComboBoxDetails.SelectedIndex = "0" And Oberfläche.CheckBoxObjektschatten.Checked = True And Oberfläche.CheckBoxBodenschatten.Checked = False Then
            MessageBox.Show("Diese Einstellung Funktioniert nicht, bitte eine andere wählen")
        End If

        If Oberfläche.ComboBoxDetails.SelectedIndex = "1" And Oberfläche.CheckBoxObjektschatten.Checked = True And Oberfläche.CheckBoxBodenschatten.Checked = False Then
            MessageBox.Show("Diese Einstellung Funktioniert nicht, bitte eine andere wählen")
        End If

        If Oberfläche.ComboBoxDetails.SelectedIndex = "2" And Oberfläche.CheckBoxObjektschatten.Checked = True And Oberfläche.CheckBoxBodenschatten.Checked = False Then
            MessageBox.Show("Diese Einstellung Funktioniert nicht, bitte eine andere wählen")
        End If

        '#############Grüne Schatten#######
        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("e4_doocclusion") Then
                ' Assigning the CheckState to text stores its number, "0" or "1", which is the
                ' form cfg_entscheidung reads back with CInt.
                cfgeintrag.Attributes("value").InnerText = Oberfläche.CheckBoxGrüneSchatten.CheckState
            End If
        Next

        '#############Auflösung################

        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("r_xres") Then
                ' A preset such as "1024x768" is split on x, giving "1024" here and "768" for
                ' r_yres. The "user settings" item takes both values from the text boxes instead.
                If Not Oberfläche.ComboBoxAufloesung.SelectedItem.ToString = "user settings" Then
                    cfgeintrag.Attributes("value").InnerText = Oberfläche.ComboBoxAufloesung.SelectedItem.ToString.Split("x"c)(0)
                Else
                    cfgeintrag.Attributes("value").InnerText = Oberfläche.TextBoxAufloesungX.Text
                End If
            End If
        Next

        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("r_yres") Then
                If Not Oberfläche.ComboBoxAufloesung.SelectedItem.ToString = "user settings" Then
                    cfgeintrag.Attributes("value").InnerText = Oberfläche.ComboBoxAufloesung.SelectedItem.ToString.Split("x"c)(1)
                Else
                    cfgeintrag.Attributes("value").InnerText = Oberfläche.TextBoxAufloesungY.Text
                End If
            End If
        Next


        '#############Musikeinstellungen#######
        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("a_musicvolume") Then
                ' The stored value is whatever MusikSpeicherWert2 holds. Nothing here reverses the
                ' percentage scaling used when reading.
                cfgeintrag.Attributes("value").InnerText = MusikSpeicherWert2
            End If
        Next

        '#############Videoeinstellungen#######

        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("a_videovolume") Then
                cfgeintrag.Attributes("value").InnerText = VideoSpeicherWert2
            End If
        Next


        '#############Effekteinstellungen#######

        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("a_3dvolume") Then
                cfgeintrag.Attributes("value").InnerText = EffektSpeicherwert2
            End If
        Next


        '#############Lautstärkeeinstellungen#######

        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("a_2dvolume") Then
                ' a_2dvolume is only written, never read, in this module, and takes its value from
                ' EffektSpeicherwert3.
                cfgeintrag.Attributes("value").InnerText = EffektSpeicherwert3
            End If
        Next

        '###############################################Spielername########################################################################

        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("e4_playername") Then
                ' The multiplayer name box is the source, so a name typed there replaces the one
                ' read from e4_playername.
                cfgeintrag.Attributes("value").InnerText = Oberfläche.TextBoxMPName.Text
            End If
        Next


        '############################################schwierigketsgrad##########################################################################

        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("e4_difficulty") Then
                ' The index is stored as its decimal text, matching how cfg_entscheidung assigns
                ' the value back to SelectedIndex.
                cfgeintrag.Attributes("value").InnerText = Oberfläche.ComboLevel.SelectedIndex
            End If
        Next

        '#############Tooltips#######
        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("ui_tooltips") Then
                cfgeintrag.Attributes("value").InnerText = Oberfläche.CheckBoxTooltips.CheckState
            End If
        Next

        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("r_colorbits") Then
                ' Only the first space-separated word of the item is stored, so an item like "32
                ' Bit" writes "32".
                cfgeintrag.Attributes("value").InnerText = Oberfläche.ComboBoxFarbtiefe.SelectedItem.ToString.Split(" "c)(0)
            End If
        Next
        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("r_tex_bits") Then
                ' r_tex_bits receives the same number as r_colorbits and is not read back anywhere
                ' in this module.
                cfgeintrag.Attributes("value").InnerText = Oberfläche.ComboBoxFarbtiefe.SelectedItem.ToString.Split(" "c)(0)
            End If
        Next


        '############################################Helligkeit#######################################################################
        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("e4_gamma") Then
                ' Stored as HelligkeitSpeicherWert2 holds it, independent of the halving applied
                ' when the value was read.
                cfgeintrag.Attributes("value").InnerText = HelligkeitSpeicherWert2
            End If
        Next

        '############################################detaillevel############################################################

        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("e4_detaillevel") Then
                cfgeintrag.Attributes("value").InnerText = Oberfläche.ComboBoxDetails.SelectedIndex
            End If
        Next

        '############################################partikeldetail####################################################

        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("e4_particledetail") Then
                cfgeintrag.Attributes("value").InnerText = Oberfläche.ComboBoxPartikel.SelectedIndex
            End If
        Next

        '############################################shader_exclusion####################################################

        For Each cfgeintrag As XmlNode In em4cfg.SelectNodes("config/var")
            Dim name = cfgeintrag.Attributes("name").InnerText
            If name.Equals("r_shader_exclusion") Then
                ' Written last among the cfg values, after the branches above may have replaced
                ' it. In the rejected combinations it keeps the value last read or built.
                cfgeintrag.Attributes("value").InnerText = Grafikeinstellungen
            End If
        Next

        '############################################ Speichern ############################################################

        Dim pfad = Reg_Abfrage.Modpfadordner.Substring(0, Reg_Abfrage.Modpfadordner.LastIndexOf("\"))
        Dim pfad1 = pfad.Substring(0, pfad.LastIndexOf("\"))

        ' Mirrors the load choice, so the file read by cfg_entscheidung is the one overwritten,
        ' provided Em4.cfg has not appeared or vanished in between.
        If File.Exists(pfad1 & "\Em4.cfg") Then
            em4cfg.Save(pfad1 & "\Em4.cfg")
        Else
            em4cfg.Save(pfad1 & "\Em4deluxe.cfg")
        End If

        '################################################warfog##################################################################################

        ' A mod without warfog.xml has the option hidden by cfg_entscheidung and nothing to save.
        If File.Exists(Reg_Abfrage.Modpfadordner & "\Emitters\warfog.xml") Then
            fog_speicher.Load(Reg_Abfrage.Modpfadordner & "\Emitters\warfog.xml")
            ' Unlike the read path, which looks only under top-level layer elements,
            ' //layer/Enabled matches such elements at any depth. Every match receives the same
            ' checkbox state as "0" or "1".
            For Each cfgeintrag As XmlNode In fog_speicher.SelectNodes("//layer/Enabled")
                cfgeintrag.Attributes("Enabled").Value = Oberfläche.CheckBoxWarfog.CheckState
            Next
            fog_speicher.Save(Reg_Abfrage.Modpfadordner & "\Emitters\warfog.xml")
        End If
    End Sub
End Module
