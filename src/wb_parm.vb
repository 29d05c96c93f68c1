''' <summary>
''' Reads three XML parameter files made of string entries keyed by a name attribute, keeps their
''' values in three parallel sets of module fields, fills the main form from the first set and saves
''' the form back as XML. wb_parm_lesen loads each file into eg and converts the named entries into
''' the shared "a" scratch fields. It then hands them to wb_parm_ist, wb_parm_STD or wb_parm_eSTD,
''' which copy them into the ist, STD or eSTD fields; of these three, only wb_parm_ist also calls
''' wb_parm_ist_eintragen to show them. wb_parm_STD_eintragen and wb_parm_eSTD_eintragen put the
''' other two sets into the same controls. wb_parm_speichern needs eg to hold a loaded tree; it
''' edits that tree in place from the form and writes it to wb_parm_pfad_speichern, and failures
''' elsewhere are logged to the form's Logbox.
''' </summary>
Module wb_parm

    ''' <summary>
    ''' eg holds the tree of the file most recently loaded by wb_parm_lesen and is the tree
    ''' wb_parm_speichern edits and writes; after a read loop in which every load succeeds it is the
    ''' wb_parm_eSTD.xml tree, not the mod folder file.
    ''' </summary>
    Public wb_parm1 As XElement, eg As XElement
    ''' <summary>
    ''' The ist set holds the values of specs\wb_parm.xml in the mod folder, the file read first;
    ''' wb_parm_ist fills it and wb_parm_ist_eintragen shows it on the form. Being Integer, these
    ''' fields carry numbers only, 0 when an entry is missing.
    ''' </summary>
    Public Mission100ist As Integer, Mission101ist As Integer, Mission102ist As Integer, Mission103ist As Integer, Mission104ist As Integer, Mission105ist As Integer
    Public Mission106ist As Integer, Mission107ist As Integer, Mission108ist As Integer, Mission109ist As Integer, Mission110ist As Integer, Mission111ist As Integer
    Public Mission112ist As Integer, Mission113ist As Integer, Mission114ist As Integer, Mission200ist As Integer, FMSist As Integer, FAEist As Integer, CAMist As Integer
    Public SNOWist As Integer, CounterIst As Integer, global_Speed_Faktor_ist As Integer, Event_ist As Integer
    ''' <summary>
    ''' The STD set holds the values of wb_parm_STD.xml beside the program, filled by wb_parm_STD
    ''' and shown only through wb_parm_STD_eintragen.
    ''' </summary>
    Public Mission100STD As Integer, Mission101STD As Integer, Mission102STD As Integer, Mission103STD As Integer, Mission104STD As Integer, Mission105STD As Integer
    Public Mission106STD As Integer, Mission107STD As Integer, Mission108STD As Integer, Mission109STD As Integer, Mission110STD As Integer, Mission111STD As Integer
    Public Mission112STD As Integer, Mission113STD As Integer, Mission114STD As Integer, Mission200STD As Integer, FMSSTD As Integer, FAESTD As Integer, CAMSTD As Integer
    Public SNOWSTD As Integer, CounterSTD As Integer, global_Speed_Faktor_STD As Integer, Event_STD As Integer
    ''' <summary>
    ''' The eSTD set holds the values of wb_parm_eSTD.xml beside the program, filled by wb_parm_eSTD
    ''' and shown only through wb_parm_eSTD_eintragen.
    ''' </summary>
    Public Mission100eSTD As Integer, Mission101eSTD As Integer, Mission102eSTD As Integer, Mission103eSTD As Integer, Mission104eSTD As Integer, Mission105eSTD As Integer
    Public Mission106eSTD As Integer, Mission107eSTD As Integer, Mission108eSTD As Integer, Mission109eSTD As Integer, Mission110eSTD As Integer, Mission111eSTD As Integer
    Public Mission112eSTD As Integer, Mission113eSTD As Integer, Mission114eSTD As Integer, Mission200eSTD As Integer, FMSeSTD As Integer, FAEeSTD As Integer, CAMeSTD As Integer
    Public SNOWeSTD As Integer, CountereSTD As Integer, global_Speed_Faktor_eSTD As Integer, Event_eSTD As Integer
    ''' <summary>
    ''' The a fields are scratch storage for the file currently being read: each pass of the loop in
    ''' wb_parm_lesen overwrites them and then copies them into one of the three sets, so a value a
    ''' pass fails to read keeps whatever the previous pass left, or 0 on the first.
    ''' </summary>
    Public Mission100a As Integer, Mission101a As Integer, Mission102a As Integer, Mission103a As Integer, Mission104a As Integer, Mission105a As Integer
    Public Mission106a As Integer, Mission107a As Integer, Mission108a As Integer, Mission109a As Integer, Mission110a As Integer, Mission111a As Integer, Mission112a As Integer
    Public Mission113a As Integer, Mission114a As Integer, Mission200a As Integer, FMSa As Integer, FAEa As Integer, CAMa As Integer
    Public SNOWa As Integer, Countera As Integer, global_Speed_Faktora As Integer, Eventa As Integer
    ''' <summary>
    ''' spenderkeyJA is the text that wb_parm_speichern writes back to DOC_MISSION200; it is filled
    ''' during wb_parm_lesen when a file's DOC_MISSION200 matches.
    ''' </summary>
    Public spenderkeyJA As String
    ''' <summary>
    ''' wb_parm_pfad is the path of the file being read and is left at the wb_parm_eSTD.xml path
    ''' after the loop; wb_parm_pfad_speichern is the save target, read in wb_parm_speichern but not
    ''' assigned in this module. The WM_FAN fields keep the WIB_SPENDERNAME entry as text,
    ''' unconverted.
    ''' </summary>
    Public wb_parm_pfad As String, wb_parm_pfad_speichern As String, WM_FAN_ist As String, WM_FAN_STD As String, WM_FAN_eSTD As String
    ''' <summary>
    ''' The FZLADFIX fields keep the FZLADFIX entry as text; wb_parm_speichern does not write this
    ''' entry, so the saved file keeps whatever eg already contains for it.
    ''' </summary>
    Public FZLADFIX_eSTD As String, FZLADFIX_STD As String, WM_FANa As String, FZLADFIXa As String, FZLADFIX_ist As String

    ''' <summary>
    ''' Reads the three files in the fixed order mod file, STD, eSTD, one pass each, and routes each
    ''' pass's values to its set by the loop index. The order matters: the first pass fills the form
    ''' through wb_parm_ist, and the last pass that loads decides which tree eg holds for a later
    ''' save.
    ''' </summary>
    Sub wb_parm_lesen()

        ' Clearing first keeps the list at exactly five entries on repeated calls, so a stored
        ' DOC_COUNTER index of 0 to 4 always selects the same entry; the eintragen methods set
        ' SelectedIndex against this list.
        Oberfläche.ComboBoxCounter.Items.Clear()
        Oberfläche.ComboBoxCounter.Items.Add("Rettungsdienst Einsätze")
        Oberfläche.ComboBoxCounter.Items.Add("Anzahl Verletzter")
        Oberfläche.ComboBoxCounter.Items.Add("Anzahl Einsatzfahrzeuge")
        Oberfläche.ComboBoxCounter.Items.Add("Anzahl Brände")
        Oberfläche.ComboBoxCounter.Items.Add("Anzahl verletzts Personal")

        ' Each of the four combo boxes needs a selected item here, since ToString is called on it
        ' outside any Try; each label then reads as its text, the selected value and a percent
        ' sign.
        Oberfläche.LabelTrackFW.Text = "Einsätze Feuerwehr " & Oberfläche.ComboFW.SelectedItem.ToString & " %"              'Labels der Trackbarneinstellungen ersetzen
        Oberfläche.LabelTrackRD.Text = "Einsätze Rettungsdienst " & Oberfläche.ComboRD.SelectedItem.ToString & " %"
        Oberfläche.LabelTrackPol.Text = "Einsätze Polizei " & Oberfläche.ComboPOL.SelectedItem.ToString & " %"
        Oberfläche.LabelTrackSonstige.Text = "Einsätze Sonstige " & Oberfläche.Combotec.SelectedItem.ToString & " %"

        ' Pass 0 is the mod folder file, passes 1 and 2 the two files next to the executable; each
        ' pass sets wb_parm_pfad, loads it, reads the entries and copies them into the matching
        ' set.
        For i As Integer = 0 To 2
            If i = 0 Then wb_parm_pfad = Reg_Abfrage.Modpfadordner & "\specs\wb_parm.xml"                     'Pfade festlegen
            If i = 1 Then wb_parm_pfad = Application.StartupPath & "\" & "wb_parm_STD" & ".xml"
            If i = 2 Then wb_parm_pfad = Application.StartupPath & "\" & "wb_parm_eSTD" & ".xml"

            Try


            Catch ex As Exception
                Oberfläche.Logbox.Items.Add("Crash| Module wb_parm | wb_parm_Dateien_lesen | Counter und Trackbars setzen | " & ex.Message)
                Oberfläche.log()
            End Try

            ' When the load fails, eg keeps the tree from the previous pass, so that file's values
            ' are read again into this pass's set; if eg is still Nothing, the next block fails at
            ' eg.Elements and every a field stays as it was.
            Try
                eg = XElement.Load(wb_parm_pfad)
            Catch ex As Exception
                Oberfläche.Logbox.Items.Add("Crash| Module wb_parm | wb_parm_Dateien_lesen()| 'wb_parm " & ex.Message)
                Oberfläche.log()
            End Try

            Try
                ' Each entry is looked up by its name attribute among the direct string children,
                ' and Value returns the text of the first match, or Nothing when there is none.
                ' The implicit conversion to Integer turns Nothing into 0, "7" into 7 and "3.6"
                ' into 4, while text such as "" or "ja" throws and jumps to the Catch, leaving
                ' this and every later field of the block unchanged.
                Mission100a = (From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION100" Select Eintrag).Value
                Mission101a = (From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION101" Select Eintrag).Value
                Mission102a = (From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION102" Select Eintrag).Value
                Mission103a = (From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION103" Select Eintrag).Value
                Mission104a = (From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION104" Select Eintrag).Value
                Mission105a = (From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION105" Select Eintrag).Value

                Mission106a = (From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION106" Select Eintrag).Value
                Mission107a = (From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION107" Select Eintrag).Value
                Mission108a = (From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION108" Select Eintrag).Value
                Mission109a = (From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION109" Select Eintrag).Value

                Mission110a = (From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION110" Select Eintrag).Value
                Mission111a = (From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION111" Select Eintrag).Value
                Mission112a = (From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION112" Select Eintrag).Value
                Mission113a = (From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION113" Select Eintrag).Value
                Mission114a = (From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION114" Select Eintrag).Value

                Mission200a = (From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION200" Select Eintrag).Value
                ' The comparison is numeric, since the string literal is converted to a number
                ' against the Integer field; on a match spenderkeyJA receives the literal text,
                ' and a pass without a match leaves it as it was, so one matching file among the
                ' three is enough.
                If Mission200a = "54507" Then spenderkeyJA = "54507"

                FMSa = (From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_FMS" Select Eintrag).Value
                FAEa = (From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_FAE" Select Eintrag).Value
                CAMa = (From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_WIBCAM" Select Eintrag).Value
                SNOWa = (From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_SNOW" Select Eintrag).Value
                Countera = (From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_COUNTER" Select Eintrag).Value
                ' WM_FANa and FZLADFIXa are Strings, so these two entries are kept as text and a
                ' missing entry leaves them Nothing rather than 0.
                WM_FANa = (From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "WIB_SPENDERNAME" Select Eintrag).Value
                global_Speed_Faktora = (From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "FZSPEED" Select Eintrag).Value
                ' Only the mod folder pass sets ComboBox8 straight from the FZSPEED text; later in
                ' the same pass wb_parm_ist_eintragen selects it again from the Integer
                ' global_Speed_Faktor_ist.
                If i = 0 Then Oberfläche.ComboBox8.SelectedItem = (From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "FZSPEED" Select Eintrag).Value

                FZLADFIXa = (From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "FZLADFIX" Select Eintrag).Value

                Eventa = (From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "WEMEVENT" Select Eintrag).Value
            Catch ex As Exception
                ' The failure is logged and not rethrown, so the pass still reaches the dispatch
                ' below and the loop goes on with the next file.
                Oberfläche.Logbox.Items.Add("Crash| Module wb_parm | wb_parm_Dateien_lesen | " & ex.Message)
                Oberfläche.log()
            End Try
            ' The dispatch runs even when loading or reading above failed, so each set always
            ' receives the current a values, whatever they are; only pass 0 also updates the form.
            If i = 0 Then wb_parm_ist()
            If i = 1 Then wb_parm_STD()
            If i = 2 Then wb_parm_eSTD()
        Next
    End Sub

    ''' <summary>
    ''' Copies the scratch values into the ist set and then shows them; pass 0 of wb_parm_lesen
    ''' calls it right after reading the mod folder file, so the a fields hold that file's values
    ''' here.
    ''' </summary>
    Public Sub wb_parm_ist()

        Mission100ist = Mission100a
        Mission101ist = Mission101a
        Mission102ist = Mission102a
        Mission103ist = Mission103a
        Mission104ist = Mission104a
        Mission105ist = Mission105a

        Mission106ist = Mission106a
        Mission107ist = Mission107a
        Mission108ist = Mission108a
        Mission109ist = Mission109a

        Mission110ist = Mission110a
        Mission111ist = Mission111a
        Mission112ist = Mission112a
        Mission113ist = Mission113a
        Mission114ist = Mission114a

        Mission200ist = Mission200a

        FMSist = FMSa
        FAEist = FAEa
        CAMist = CAMa
        SNOWist = SNOWa
        CounterIst = Countera
        global_Speed_Faktor_ist = global_Speed_Faktora
        spenderkeyJA = spenderkeyJA
        WM_FAN_ist = WM_FANa
        FZLADFIX_ist = FZLADFIXa
        Event_ist = Eventa
        ' Filling the form as the last step means the controls reflect the ist fields exactly as
        ' just copied.
        wb_parm_ist_eintragen()
    End Sub
    ''' <summary>
    ''' Copies the scratch values into the STD set only; unlike wb_parm_ist it leaves the form
    ''' alone, so these values reach the controls only through wb_parm_STD_eintragen.
    ''' </summary>
    Public Sub wb_parm_STD()
        Mission100STD = Mission100a
        Mission101STD = Mission101a
        Mission102STD = Mission102a
        Mission103STD = Mission103a
        Mission104STD = Mission104a
        Mission105STD = Mission105a

        Mission106STD = Mission106a
        Mission107STD = Mission107a
        Mission108STD = Mission108a
        Mission109STD = Mission109a

        Mission110STD = Mission110a
        Mission111STD = Mission111a
        Mission112STD = Mission112a
        Mission113STD = Mission113a
        Mission114STD = Mission114a

        Mission200STD = Mission200a

        FMSSTD = FMSa
        FAESTD = FAEa
        CAMSTD = CAMa
        SNOWSTD = SNOWa
        CounterSTD = Countera
        global_Speed_Faktor_STD = global_Speed_Faktora
        spenderkeyJA = spenderkeyJA
        ' WM_FAN_STD is also the fallback spender name that wb_parm_speichern writes when no
        ' spender is selected.
        WM_FAN_STD = WM_FANa
        FZLADFIX_STD = FZLADFIXa
        Event_STD = Eventa
    End Sub
    ''' <summary>
    ''' Copies the scratch values into the eSTD set only, without touching the form;
    ''' wb_parm_eSTD_eintragen is what shows them.
    ''' </summary>
    Public Sub wb_parm_eSTD()

        Mission100eSTD = Mission100a
        Mission101eSTD = Mission101a
        Mission102eSTD = Mission102a
        Mission103eSTD = Mission103a
        Mission104eSTD = Mission104a
        Mission105eSTD = Mission105a

        Mission106eSTD = Mission106a
        Mission107eSTD = Mission107a
        Mission108eSTD = Mission108a
        Mission109eSTD = Mission109a

        Mission110eSTD = Mission110a
        Mission111eSTD = Mission111a
        Mission112eSTD = Mission112a
        Mission113eSTD = Mission113a
        Mission114eSTD = Mission114a

        Mission200eSTD = Mission200a

        FMSeSTD = FMSa
        FAEeSTD = FAEa
        CAMeSTD = CAMa
        SNOWeSTD = SNOWa
        CountereSTD = Countera
        global_Speed_Faktor_eSTD = global_Speed_Faktora
        spenderkeyJA = spenderkeyJA
        WM_FAN_eSTD = WM_FANa
        FZLADFIX_eSTD = FZLADFIXa
        Event_eSTD = Eventa
    End Sub

    ''' <summary>
    ''' Pushes the ist set into the form's controls. Every step sits in one Try, so the first
    ''' failing assignment stops the rest and leaves the form partly updated, with the failure
    ''' logged.
    ''' </summary>
    Public Sub wb_parm_ist_eintragen()
        Try
            Oberfläche.GroupBoxMission.Enabled = True

            ' An Integer assigned to CheckState maps 0 to Unchecked, 1 to Checked and 2 to
            ' Indeterminate; any other number throws and ends the method at this point.
            Oberfläche.CheckBoxFMS.CheckState = FMSist
            Oberfläche.CheckBoxFAE.CheckState = FAEist
            Oberfläche.CheckBoxCAM.CheckState = CAMist
            Oberfläche.CheckBoxSNOW.CheckState = SNOWist

            ' SelectedIndex accepts only -1 to 4 for the five entries added in wb_parm_lesen; -1
            ' shows no selection and a larger stored index throws.
            Oberfläche.ComboBoxCounter.SelectedIndex = CounterIst
            ' Each mission gets its number as text and a checkbox that is checked exactly when the
            ' number is not 0: comparing the Integer with False compares it with 0, so 25 gives
            ' text "25" and a tick, 0 gives "0" and no tick.
            Oberfläche.TextBox100.Text = Mission100ist
            If Mission100ist = False Then
                Oberfläche.CheckBox100.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox100.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox101.Text = Mission101ist
            If Mission101ist = False Then
                Oberfläche.CheckBox101.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox101.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox102.Text = Mission102ist
            If Mission102ist = False Then
                Oberfläche.CheckBox102.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox102.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox103.Text = Mission103ist
            If Mission103ist = False Then
                Oberfläche.CheckBox103.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox103.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox104.Text = Mission104ist
            If Mission104ist = False Then
                Oberfläche.CheckBox104.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox104.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox105.Text = Mission105ist
            If Mission105ist = False Then
                Oberfläche.CheckBox105.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox105.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox106.Text = Mission106ist
            If Mission106ist = False Then
                Oberfläche.CheckBox106.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox106.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox107.Text = Mission107ist
            If Mission107ist = False Then
                Oberfläche.CheckBox107.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox107.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox108.Text = Mission108ist
            If Mission108ist = False Then
                Oberfläche.CheckBox108.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox108.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox109.Text = Mission109ist
            If Mission109ist = False Then
                Oberfläche.CheckBox109.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox109.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox110.Text = Mission110ist
            If Mission110ist = False Then
                Oberfläche.CheckBox110.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox110.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox111.Text = Mission111ist
            If Mission111ist = False Then
                Oberfläche.CheckBox111.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox111.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox112.Text = Mission112ist
            If Mission112ist = False Then
                Oberfläche.CheckBox112.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox112.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox113.Text = Mission113ist
            If Mission113ist = False Then
                Oberfläche.Checkbox113.CheckState = CheckState.Unchecked
            Else
                Oberfläche.Checkbox113.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox114.Text = Mission114ist
            If Mission114ist = False Then
                Oberfläche.Checkbox114.CheckState = CheckState.Unchecked
            Else
                Oberfläche.Checkbox114.CheckState = CheckState.Checked
            End If

            ' Once all values are in place the form's follow-up methods for the four checkboxes
            ' and the counter are run directly, so they work on the states set above.
            Oberfläche.CheckBoxFMS_CheckedChanged()
            Oberfläche.CheckBoxFAE_CheckedChanged()
            Oberfläche.CheckBoxCAM_CheckedChanged()
            Oberfläche.CheckBoxSNOW_CheckedChanged()
            Oberfläche.ComboBoxCounter_SelectedIndexChanged()

            ' Here the speed is selected from the Integer value, while wb_parm_lesen selected it
            ' from the FZSPEED text.
            Oberfläche.ComboBox8.SelectedItem = global_Speed_Faktor_ist

            ' The event number is shown as text, so a stored 0 appears as "0".
            Oberfläche.MenuTextBoxEvent.Text = Event_ist
        Catch ex As Exception
            Oberfläche.Logbox.Items.Add("Crash| Module wb_parm | Mod_wb_parm_verwenden | " & ex.Message)
            Oberfläche.log()
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as wb_parm_ist_eintragen, but from the STD set, so the form shows the values of
    ''' wb_parm_STD.xml; before wb_parm_lesen has run, the STD fields are all still 0.
    ''' </summary>
    Sub wb_parm_STD_eintragen()
        Try
            Oberfläche.GroupBoxMission.Enabled = True

            Oberfläche.CheckBoxFMS.CheckState = FMSSTD
            Oberfläche.CheckBoxFAE.CheckState = FAESTD
            Oberfläche.CheckBoxCAM.CheckState = CAMSTD
            Oberfläche.CheckBoxSNOW.CheckState = SNOWSTD

            ' The same index range as for the ist set applies: -1 to 4, anything else throws and
            ' skips the rest.
            Oberfläche.ComboBoxCounter.SelectedIndex = CounterSTD
            Oberfläche.TextBox100.Text = Mission100STD
            If Mission100STD = False Then
                Oberfläche.CheckBox100.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox100.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox101.Text = Mission101STD
            If Mission101STD = False Then
                Oberfläche.CheckBox101.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox101.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox102.Text = Mission102STD
            If Mission102STD = False Then
                Oberfläche.CheckBox102.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox102.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox103.Text = Mission103STD
            If Mission103STD = False Then
                Oberfläche.CheckBox103.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox103.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox104.Text = Mission104STD
            If Mission104STD = False Then
                Oberfläche.CheckBox104.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox104.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox105.Text = Mission105STD
            If Mission105STD = False Then
                Oberfläche.CheckBox105.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox105.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox106.Text = Mission106STD
            If Mission106STD = False Then
                Oberfläche.CheckBox106.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox106.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox107.Text = Mission107STD
            If Mission107STD = False Then
                Oberfläche.CheckBox107.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox107.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox108.Text = Mission108STD
            If Mission108STD = False Then
                Oberfläche.CheckBox108.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox108.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox109.Text = Mission109STD
            If Mission109STD = False Then
                Oberfläche.CheckBox109.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox109.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox110.Text = Mission110STD
            If Mission110STD = False Then
                Oberfläche.CheckBox110.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox110.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox111.Text = Mission111STD
            If Mission111STD = False Then
                Oberfläche.CheckBox111.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox111.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox112.Text = Mission112STD
            If Mission112STD = False Then
                Oberfläche.CheckBox112.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox112.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox113.Text = Mission113STD
            If Mission113STD = False Then
                Oberfläche.Checkbox113.CheckState = CheckState.Unchecked
            Else
                Oberfläche.Checkbox113.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox114.Text = Mission114STD
            If Mission114STD = False Then
                Oberfläche.Checkbox114.CheckState = CheckState.Unchecked
            Else
                Oberfläche.Checkbox114.CheckState = CheckState.Checked
            End If

            Oberfläche.CheckBoxFMS_CheckedChanged()
            Oberfläche.CheckBoxFAE_CheckedChanged()
            Oberfläche.CheckBoxCAM_CheckedChanged()
            Oberfläche.CheckBoxSNOW_CheckedChanged()
            Oberfläche.ComboBoxCounter_SelectedIndexChanged()

            Oberfläche.ComboBox8.SelectedItem = global_Speed_Faktor_STD

            Oberfläche.MenuTextBoxEvent.Text = Event_STD

        Catch ex As Exception
            Oberfläche.Logbox.Items.Add("Crash| Module wb_parm | Mod_wb_parm_verwenden_STD | " & ex.Message)
            Oberfläche.log()
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as wb_parm_ist_eintragen, but from the eSTD set, so the form shows the values of
    ''' wb_parm_eSTD.xml; before wb_parm_lesen has run, these fields are all still 0.
    ''' </summary>
    Sub wb_parm_eSTD_eintragen()
        Try
            Oberfläche.GroupBoxMission.Enabled = True

            Oberfläche.CheckBoxFMS.CheckState = FMSeSTD
            Oberfläche.CheckBoxFAE.CheckState = FAEeSTD
            Oberfläche.CheckBoxCAM.CheckState = CAMeSTD
            Oberfläche.CheckBoxSNOW.CheckState = SNOWeSTD

            ' An index outside -1 to 4 throws here, leaving the checkboxes already set and every
            ' mission control unchanged.
            Oberfläche.ComboBoxCounter.SelectedIndex = CountereSTD

            Oberfläche.TextBox100.Text = Mission100eSTD
            If Mission100eSTD = False Then
                Oberfläche.CheckBox100.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox100.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox101.Text = Mission101eSTD
            If Mission101eSTD = False Then
                Oberfläche.CheckBox101.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox101.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox102.Text = Mission102eSTD
            If Mission102eSTD = False Then
                Oberfläche.CheckBox102.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox102.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox103.Text = Mission103eSTD
            If Mission103eSTD = False Then
                Oberfläche.CheckBox103.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox103.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox104.Text = Mission104eSTD
            If Mission104eSTD = False Then
                Oberfläche.CheckBox104.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox104.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox105.Text = Mission105eSTD
            If Mission105eSTD = False Then
                Oberfläche.CheckBox105.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox105.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox106.Text = Mission106eSTD
            If Mission106eSTD = False Then
                Oberfläche.CheckBox106.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox106.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox107.Text = Mission107eSTD
            If Mission107eSTD = False Then
                Oberfläche.CheckBox107.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox107.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox108.Text = Mission108eSTD
            If Mission108eSTD = False Then
                Oberfläche.CheckBox108.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox108.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox109.Text = Mission109eSTD
            If Mission109eSTD = False Then
                Oberfläche.CheckBox109.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox109.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox110.Text = Mission110eSTD
            If Mission110eSTD = False Then
                Oberfläche.CheckBox110.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox110.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox111.Text = Mission111eSTD
            If Mission111eSTD = False Then
                Oberfläche.CheckBox111.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox111.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox112.Text = Mission112eSTD
            If Mission112eSTD = False Then
                Oberfläche.CheckBox112.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBox112.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox113.Text = Mission113eSTD
            If Mission113eSTD = False Then
                Oberfläche.Checkbox113.CheckState = CheckState.Unchecked
            Else
                Oberfläche.Checkbox113.CheckState = CheckState.Checked
            End If
            Oberfläche.TextBox114.Text = Mission114eSTD
            If Mission114eSTD = False Then
                Oberfläche.Checkbox114.CheckState = CheckState.Unchecked
            Else
                Oberfläche.Checkbox114.CheckState = CheckState.Checked
            End If

            Oberfläche.CheckBoxFMS_CheckedChanged()
            Oberfläche.CheckBoxFAE_CheckedChanged()
            Oberfläche.CheckBoxCAM_CheckedChanged()
            Oberfläche.CheckBoxSNOW_CheckedChanged()
            Oberfläche.ComboBoxCounter_SelectedIndexChanged()

            Oberfläche.ComboBox8.SelectedItem = global_Speed_Faktor_eSTD

            Oberfläche.MenuTextBoxEvent.Text = Event_eSTD

        Catch ex As Exception
            Oberfläche.Logbox.Items.Add("Crash| Module wb_parm | Mod_wb_parm_verwenden_eSTD | " & ex.Message)
            Oberfläche.log()
        End Try
    End Sub

    ''' <summary>
    ''' Writes the form's current values into the in-memory tree eg and saves that tree to
    ''' wb_parm_pfad_speichern. eg must already hold a loaded tree, and entries not touched here,
    ''' such as FZLADFIX, keep that tree's values; each entry set is logged right after.
    ''' </summary>
    Public Sub wb_parm_speichern()
        Dim ziel As String
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wb_parm_speichern Module WB_PARM | Speichern anfang")
        Oberfläche.log()
        ' Saving uses wb_parm_pfad_speichern, not wb_parm_pfad, so the tree read from one file can
        ' be written to another.
        ziel = wb_parm_pfad_speichern
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wb_parm_speichern Module WB_PARM | der Pfad " & ziel)
        Oberfläche.log()
        ' The query runs when Value is set, and the Value property then changes the text of the
        ' first string element with this name. CStr writes the checkbox state as its number, so
        ' Checked is stored as "1", which wb_parm_lesen reads back as 1 and wb_parm_ist_eintragen
        ' maps back to Checked.
        Dim fmsEintrag As IEnumerable(Of XElement) = From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_FMS" Select Eintrag
        fmsEintrag.Value = CStr(Oberfläche.CheckBoxFMS.CheckState)
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wb_parm_speichern Module WB_PARM | DOC_FMS " & fmsEintrag.Value)
        Oberfläche.log()
        Dim faeEintrag As IEnumerable(Of XElement) = From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_FAE" Select Eintrag
        faeEintrag.Value = CStr(Oberfläche.CheckBoxFAE.CheckState)
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wb_parm_speichern Module WB_PARM | DOC_FAE " & faeEintrag.Value)
        Oberfläche.log()
        Dim camEintrag As IEnumerable(Of XElement) = From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_WIBCAM" Select Eintrag
        camEintrag.Value = CStr(Oberfläche.CheckBoxCAM.CheckState)
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wb_parm_speichern Module WB_PARM | DOC_WIBCAM " & camEintrag.Value)
        Oberfläche.log()
        Dim snowEintrag As IEnumerable(Of XElement) = From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_SNOW" Select Eintrag
        snowEintrag.Value = CStr(Oberfläche.CheckBoxSNOW.CheckState)
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wb_parm_speichern Module WB_PARM | DOC_SNOW " & snowEintrag.Value)
        Oberfläche.log()
        ' With nothing selected SelectedIndex is -1 and "-1" is stored; reading it back gives -1,
        ' which SelectedIndex accepts as no selection.
        Dim counterEintrag As IEnumerable(Of XElement) = From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_COUNTER" Select Eintrag
        counterEintrag.Value = CStr(Oberfläche.ComboBoxCounter.SelectedIndex)
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wb_parm_speichern Module WB_PARM | DOC_COUNTER " & counterEintrag.Value)
        Oberfläche.log()
        ' Mission values are written as the raw text box text. Text that does not convert to a
        ' number, such as an empty box, makes the next wb_parm_lesen throw at this entry and skip
        ' the remaining reads of that file.
        Dim mission100Eintrag As IEnumerable(Of XElement) = From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION100" Select Eintrag
        mission100Eintrag.Value = Oberfläche.TextBox100.Text
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wb_parm_speichern Module WB_PARM | DOC_MISSION100 " & mission100Eintrag.Value)
        Oberfläche.log()
        Dim mission101Eintrag As IEnumerable(Of XElement) = From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION101" Select Eintrag
        mission101Eintrag.Value = Oberfläche.TextBox101.Text
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wb_parm_speichern Module WB_PARM | DOC_MISSION101 " & mission101Eintrag.Value)
        Oberfläche.log()
        Dim mission102Eintrag As IEnumerable(Of XElement) = From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION102" Select Eintrag
        mission102Eintrag.Value = Oberfläche.TextBox102.Text
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wb_parm_speichern Module WB_PARM | DOC_MISSION102 " & mission102Eintrag.Value)
        Oberfläche.log()
        Dim mission103Eintrag As IEnumerable(Of XElement) = From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION103" Select Eintrag
        mission103Eintrag.Value = Oberfläche.TextBox103.Text
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wb_parm_speichern Module WB_PARM | DOC_MISSION103 " & mission103Eintrag.Value)
        Oberfläche.log()
        Dim mission104Eintrag As IEnumerable(Of XElement) = From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION104" Select Eintrag
        mission104Eintrag.Value = Oberfläche.TextBox104.Text
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wb_parm_speichern Module WB_PARM | DOC_MISSION104 " & mission104Eintrag.Value)
        Oberfläche.log()
        Dim mission105Eintrag As IEnumerable(Of XElement) = From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION105" Select Eintrag
        mission105Eintrag.Value = Oberfläche.TextBox105.Text
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wb_parm_speichern Module WB_PARM | DOC_MISSION105 " & mission105Eintrag.Value)
        Oberfläche.log()
        Dim mission106Eintrag As IEnumerable(Of XElement) = From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION106" Select Eintrag
        mission106Eintrag.Value = Oberfläche.TextBox106.Text
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wb_parm_speichern Module WB_PARM | DOC_MISSION106 " & mission106Eintrag.Value)
        Oberfläche.log()
        Dim mission107Eintrag As IEnumerable(Of XElement) = From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION107" Select Eintrag
        mission107Eintrag.Value = Oberfläche.TextBox107.Text
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wb_parm_speichern Module WB_PARM | DOC_MISSION107 " & mission107Eintrag.Value)
        Oberfläche.log()
        Dim mission108Eintrag As IEnumerable(Of XElement) = From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION108" Select Eintrag
        mission108Eintrag.Value = Oberfläche.TextBox108.Text
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wb_parm_speichern Module WB_PARM | DOC_MISSION108 " & mission108Eintrag.Value)
        Oberfläche.log()
        Dim mission109Eintrag As IEnumerable(Of XElement) = From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION109" Select Eintrag
        mission109Eintrag.Value = Oberfläche.TextBox109.Text
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wb_parm_speichern Module WB_PARM | DOC_MISSION109 " & mission109Eintrag.Value)
        Oberfläche.log()
        Dim mission110Eintrag As IEnumerable(Of XElement) = From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION110" Select Eintrag
        mission110Eintrag.Value = Oberfläche.TextBox110.Text
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wb_parm_speichern Module WB_PARM | DOC_MISSION110 " & mission110Eintrag.Value)
        Oberfläche.log()
        Dim mission111Eintrag As IEnumerable(Of XElement) = From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION111" Select Eintrag
        mission111Eintrag.Value = Oberfläche.TextBox111.Text
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wb_parm_speichern Module WB_PARM | DOC_MISSION111 " & mission111Eintrag.Value)
        Oberfläche.log()
        Dim mission112Eintrag As IEnumerable(Of XElement) = From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION112" Select Eintrag
        mission112Eintrag.Value = Oberfläche.TextBox112.Text
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wb_parm_speichern Module WB_PARM | DOC_MISSION112 " & mission112Eintrag.Value)
        Oberfläche.log()
        Dim mission113Eintrag As IEnumerable(Of XElement) = From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION113" Select Eintrag
        mission113Eintrag.Value = Oberfläche.TextBox113.Text
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wb_parm_speichern Module WB_PARM | DOC_MISSION113 " & mission113Eintrag.Value)
        Oberfläche.log()
        Dim mission114Eintrag As IEnumerable(Of XElement) = From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION114" Select Eintrag
        mission114Eintrag.Value = Oberfläche.TextBox114.Text
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wb_parm_speichern Module WB_PARM | DOC_MISSION114 " & mission114Eintrag.Value)
        Oberfläche.log()
        Dim mission200Eintrag As IEnumerable(Of XElement) = From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "DOC_MISSION200" Select Eintrag
        ' DOC_MISSION200 is not taken from the form. It is set from spenderkeyJA, which only the
        ' read in wb_parm_lesen assigns; without it 0 is written, which the read converts back.
        mission200Eintrag.Value = CStr(Val(spenderkeyJA))
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wb_parm_speichern Module WB_PARM | DOC_MISSION200 " & mission200Eintrag.Value)
        Oberfläche.log()

        ' The selected speed item is stored as its text; for the mod folder file the read puts
        ' this text straight back into ComboBox8.
        Dim speedEintrag As IEnumerable(Of XElement) = From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "FZSPEED" Select Eintrag
        speedEintrag.Value = CStr(Oberfläche.ComboBox8.SelectedItem)
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wb_parm_speichern Module WB_PARM | FZSPEED " & speedEintrag.Value)
        Oberfläche.log()

        ' With no spender selected the name falls back to WM_FAN_STD, the WIB_SPENDERNAME read
        ' from wb_parm_STD.xml, not the value read from the mod folder file.
        Dim spenderEintrag As IEnumerable(Of XElement) = From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "WIB_SPENDERNAME" Select Eintrag
        If Oberfläche.ComboBoxSpender.SelectedItem = Nothing Then
            spenderEintrag.Value = WM_FAN_STD
        Else
            spenderEintrag.Value = CStr(Oberfläche.ComboBoxSpender.SelectedItem)
        End If
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wb_parm_speichern Module WB_PARM | WIB_SPENDERNAME " & spenderEintrag.Value)
        Oberfläche.log()

        ' The event text is written as typed; like the mission texts it must be numeric to be read
        ' back into the Integer Event fields.
        Dim eventEintrag As IEnumerable(Of XElement) = From Eintrag As XElement In eg.Elements("string") Where Eintrag.@name = "WEMEVENT" Select Eintrag
        eventEintrag.Value = Oberfläche.MenuTextBoxEvent.Text
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wb_parm_speichern Module WB_PARM | WEMEVENT " & eventEintrag.Value)
        Oberfläche.log()
        ' Opening the writer replaces the target's content at once, so it is opened only after
        ' every edit above has succeeded. Write calls eg.ToString, which gives the indented element
        ' text without an XML declaration.
        Dim writer1 As New IO.StreamWriter(ziel)
        writer1.Write(eg)                                                'Speichert
        writer1.Close()
        ' The method has no Try, so any failing step propagates to the caller before this message;
        ' it shows only after every entry was set and the file was written.
        MsgBox("Einstellungen gespeichert")
    End Sub
End Module
