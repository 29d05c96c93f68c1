''' <summary>
''' Reads and edits the vehicle table in specs\wib_fz.xml below Modpfadordner, whose string elements
''' are named by a field prefix (FZKEN, FZCOD, FZPRO, FZLAD, FZROL) plus a vehicle number from 1001
''' upward. FZ_einlesen fills the vehicle lists and leaves the last number read in Nr. FZ_Ausgewaelt
''' then spreads the chosen vehicle's fields one character per box across the form, derives the
''' tank, leader flag, gate boxes and siren from those characters, and selects its prototype
''' directory and file. FZ_Dateien_lesen and FZ_Datei_bestimmt let the user pick another prototype,
''' and neues_Horn turns a chosen siren back into the fourth code character. einzel_FZ_Speichern
''' joins the boxes back into strings, writes them into the shared wib_fz element and rewrites the
''' file, while Neues_FZ and Neues_FZ_TOR add number Nr + 1 and then save it through that same path.
''' </summary>
Module Fahrzeuge
    ''' <summary>
    ''' Reader over wib_fz.xml, opened as UTF-16 and closed by the same method once wib_fz has been
    ''' loaded from it.
    ''' </summary>
    Public sr As Object
    ''' <summary>
    ''' The whole loaded XML element, shared by all methods: FZ_einlesen, FZ_Ausgewaelt and the
    ''' Neues_FZ methods reload it, and einzel_FZ_Speichern edits and writes whichever copy was
    ''' loaded last, so it must have been loaded before a save.
    ''' </summary>
    Public wib_fz As XElement
    ''' <summary>
    ''' The query variables FZKEN, FZCOD, FZPRO and FZLAD declared with Dim inside the methods
    ''' shadow these fields, so the methods here leave these four fields unset.
    ''' </summary>
    Public FZKEN As Object
    Public FZCOD As Object
    Public FZPRO As Object
    Public FZLAD As Object
    Public SPEEDFZ As Object
    Public nummer As Object

    ''' <summary>
    ''' Radio name read last by FZ_einlesen; it becomes Nothing once the number after the last
    ''' vehicle is reached, which ends that loop.
    ''' </summary>
    Public FZKENNUNG As Object
    ''' <summary>
    ''' FZCODE, FZPROT and FZLADUNG hold the code, prototype path ("directory/file") and load string
    ''' of the vehicle last opened by FZ_Ausgewaelt; FZPROT is split again when the fallback
    ''' prototype entry is chosen.
    ''' </summary>
    Public FZCODE As Object
    Public FZPROT As Object
    Public FZLADUNG As Object
    ''' <summary>
    ''' Gate string from the FZROL element of the selected vehicle, one digit per gate box, or
    ''' Nothing when the vehicle has no such element.
    ''' </summary>
    Public Tor As Object
    ''' <summary>
    ''' Gate string rebuilt from the 25 gate boxes while saving, one SelectedIndex after another.
    ''' </summary>
    Public SpeicherTor As String = Nothing
    ''' <summary>
    ''' Number of the last vehicle FZ_einlesen listed; the Neues_FZ methods name the new vehicle's
    ''' elements with Nr + 1.
    ''' </summary>
    Public Nr As Object

    Public lange As Object
    Public empfang As Object

    Public Fahrzeugnummer As Object
    Public Fahrzeugkennung As Object
    Public Fahrzeugcode As Object
    Public Fahrzeugpro As Object
    Public Fahrzeugbeladung As Object

    Public PA As Object

    Public proto As Object

    Public CBFZAlt As Object

    ''' <summary>
    ''' Directory and file last chosen in the prototype boxes, set by FZ_Dateien_lesen and
    ''' FZ_Datei_bestimmt and joined into LabelNeuerProt.
    ''' </summary>
    Public ProtVerzeichnis As String
    Public PROTDatei As String
    ''' <summary>
    ''' List index of the vehicle that was selected when a new vehicle was started.
    ''' </summary>
    Public AltesFZ As String
    ''' <summary>
    ''' These strings hold the values einzel_FZ_Speichern writes back for the vehicle number in
    ''' FZNummerSpeichern.
    ''' </summary>
    Public FZNummerSpeichern As String
    Public FZFunkSpeichern As String
    Public FZCodeSpeichern As String
    Public FZProtSpeichern As String
    Public FZLadungSpeichern As String
    Public FZPfad As String
    ''' <summary>
    ''' Keeps the selected list index across the reload after a save, so the same vehicle is
    ''' selected again.
    ''' </summary>
    Public FZAuswahl As String

    ''' <summary>
    ''' Siren index derived from the fourth code character by FZ_Ausgewaelt; neues_Horn compares it
    ''' with that box's text.
    ''' </summary>
    Public HEX_Rechnen As Object
    Public progressWert As Object

    ''' <summary>
    ''' Empties the lists and fills the name boxes and number lists in vehicle number order, one
    ''' entry per FZKEN element from FZKEN1001 up to the first number with no element. Name and
    ''' number lists get the same entries in the same order, so a name's index in ComboBoxWibFZ is
    ''' its number's index in ListBoxFZNummer, which FZ_Ausgewaelt relies on.
    ''' </summary>
    Sub FZ_einlesen()
        progressWert = 0

        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wib_fz Datei Module Fahrzeuge | FZ_einlesen")
        Oberfläche.log()

        ' Clearing also empties the prototype and directory boxes, so they stay empty until a
        ' vehicle is selected.
        Oberfläche.ComboBoxFZPrototypen.Items.Clear()
        Oberfläche.ComboBoxWibFZ.Items.Clear()
        Oberfläche.ListBoxFZCode.Items.Clear()
        Oberfläche.ListBoxFZPro.Items.Clear()
        Oberfläche.ListBoxFZLadung.Items.Clear()
        Oberfläche.ListBoxFZNummer.Items.Clear()
        Oberfläche.ComboBoxProtVerzeichnis.Items.Clear()
        Oberfläche.ToolStripComboBox1.Items.Clear()
        Oberfläche.ComboBox2.Items.Clear()
        Oberfläche.ListBox4.Items.Clear()

        'FZ (angefordert) auslesen
        sr = New IO.StreamReader(Modpfadordner & "\specs\wib_fz.xml", System.Text.Encoding.GetEncoding("UTF-16"))
        ' XElement.Load reads the whole file into memory, so the reader can be closed after the
        ' loop without affecting later queries on wib_fz.
        wib_fz = XElement.Load(sr)

        ' Numbers are tried up to 1400, so at most 400 vehicles are listed; a gap in the numbering
        ' ends the list there and later numbers are not shown.
        For iv = 1001 To 1400
            Dim FZKEN = From n In wib_fz.Elements("string")
                        Where n.@name = "FZKEN" & iv
                        Select n
            ' Value on the query gives the text of the first matching element, or Nothing when no
            ' element carries that name.
            FZKENNUNG = FZKEN.Value
            Oberfläche.Logbox.Items.Add("Module Fahrzeuge | FZ_einlesen()| FZKENNUNG " & FZKENNUNG)
            Oberfläche.log()
            ' For the missing number, Items.Add with Nothing throws ArgumentNullException on the
            ' first add, so no list gets an entry and Nr keeps the last real number; the exception
            ' is only logged.
            Try
                Oberfläche.ComboBoxWibFZ.Items.Add(FZKENNUNG)
                Oberfläche.ToolStripComboBox1.Items.Add(FZKENNUNG)
                Oberfläche.ListBoxFZNummer.Items.Add(iv)
                Oberfläche.ComboBox2.Items.Add(FZKENNUNG)
                Oberfläche.ListBox4.Items.Add(iv)
                ' Set only after all five adds succeed, so for vehicles 1001 to 1005 Nr ends at
                ' 1005.
                Nr = iv
            Catch ex As Exception
                Oberfläche.Logbox.Items.Add("Crash| Module Fahrzeuge | FZ_einlesen | " & ex.Message)
                Oberfläche.log()
            End Try
            ' Setting iv to 1400 makes Next step past the upper bound, ending the loop right after
            ' the first missing name.
            If FZKENNUNG = Nothing Then
                iv = 1400
                Oberfläche.Logbox.Items.Add("Module Fahrzeuge | FZ_einlesen()| Einlesen beendet")
                Oberfläche.log()
            End If
        Next
        sr.Close()
    End Sub

    ''' <summary>
    ''' Loads the vehicle selected in ComboBoxWibFZ into the editing boxes: it finds the number
    ''' through the parallel number list, rereads the file, fills the load, code and gate boxes,
    ''' tank label, leader check box and siren from single characters, then selects the prototype
    ''' directory and file from FZPROT. Most steps sit in their own Try, so a bad field leaves only
    ''' its own boxes unfilled and the later steps still run.
    ''' </summary>
    Sub FZ_Ausgewaelt()
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wib_fz Datei Module Interface Fahrzeuge | FZ_Ausgewaelt")
        Oberfläche.log()

        ' Both prototype boxes are cleared so the matching loop further down sees only directories
        ' listed for this vehicle.
        Oberfläche.ComboBoxProtVerzeichnis.Items.Clear()
        Oberfläche.ComboBoxFZPrototypen.Items.Clear()

        Oberfläche.ButtonNeuesFZAbb.Visible = False

        Oberfläche.LabelFZName.Visible = True
        ' The pale background marks the fields as showing an existing vehicle; the Neues_FZ
        ' methods turn them red instead.
        Oberfläche.TextBoxFunkName.BackColor = Color.PaleGoldenrod
        Oberfläche.TextBoxFZCode1.BackColor = Color.PaleGoldenrod
        Oberfläche.TextBoxFZCode2.BackColor = Color.PaleGoldenrod
        Oberfläche.TextBoxFZCode3.BackColor = Color.PaleGoldenrod
        Oberfläche.TextBoxFZCode4.BackColor = Color.PaleGoldenrod
        Oberfläche.TextBoxFZCode5.BackColor = Color.PaleGoldenrod
        Oberfläche.TextBoxFZCode6.BackColor = Color.PaleGoldenrod

        ' FZ_einlesen stops at the first gap, so the number list always runs 1001, 1002, … in step
        ' with the names; the third name therefore picks 1003.
        Oberfläche.ListBoxFZNummer.SelectedIndex = Oberfläche.ComboBoxWibFZ.SelectedIndex
        Oberfläche.Logbox.Items.Add("Module Fahrzeuge | FZ_Ausgewaelt()| Box geleert und Farben bestimmt")
        Oberfläche.log()

        Oberfläche.TextBoxFunkName.Text = Oberfläche.ComboBoxWibFZ.SelectedItem
        ' TextBoxFZNummer is the key for every lookup below and for the save in
        ' einzel_FZ_Speichern.
        Oberfläche.TextBoxFZNummer.Text = Oberfläche.ListBoxFZNummer.SelectedItem
        'FZ (angefordert) auslesen
        sr = New IO.StreamReader(Modpfadordner & "\specs\wib_fz.xml", System.Text.Encoding.GetEncoding("UTF-16"))
        ' The file is reread so the fields reflect what is on disk, and wib_fz then holds this
        ' copy for a later save.
        wib_fz = XElement.Load(sr)

        'FZCode holen
        Dim FZCOD = From n In wib_fz.Elements("string")
                    Where n.@name = "FZCOD" & Oberfläche.TextBoxFZNummer.Text
                    Select n
        ' When an element is missing, Value is Nothing and the boxes filled from it below stay
        ' empty.
        FZCODE = FZCOD.Value
        Oberfläche.Logbox.Items.Add("Module Fahrzeuge | FZ_einlesen()| FZCODE " & Oberfläche.TextBoxFZNummer.Text)
        Oberfläche.log()

        'FZProt holen
        Dim FZPRO = From n In wib_fz.Elements("string")
                    Where n.@name = "FZPRO" & Oberfläche.TextBoxFZNummer.Text
                    Select n
        FZPROT = FZPRO.Value
        Oberfläche.Logbox.Items.Add("Module Fahrzeuge | FZ_einlesen()| FZPROT " & Oberfläche.TextBoxFZNummer.Text)
        Oberfläche.log()

        'Ladung holen
        Dim FZLAD = From n In wib_fz.Elements("string")
                    Where n.@name = "FZLAD" & Oberfläche.TextBoxFZNummer.Text
                    Select n
        FZLADUNG = FZLAD.Value
        Oberfläche.Logbox.Items.Add("Module Fahrzeuge | FZ_einlesen()| FZLADUNG " & Oberfläche.TextBoxFZNummer.Text)
        Oberfläche.log()

        'Tor holen
        Try
            ' Tor is reset first so a failed lookup leaves Nothing and the gate boxes are switched
            ' off below, instead of showing the previous vehicle's gates.
            Tor = Nothing
            Dim FZTor = From n In wib_fz.Elements("string")
                        Where n.@name = "FZROL" & Oberfläche.TextBoxFZNummer.Text
                        Select n
            Tor = FZTor.Value
            Oberfläche.Logbox.Items.Add("Module Fahrzeuge | FZ_einlesen()| FZROL " & Oberfläche.TextBoxFZNummer.Text)
            Oberfläche.log()
        Catch ex As Exception
        End Try

        sr.Close()


        ' Everything up to the matching Catch shares one handler, so an exception skips every
        ' later step in this block.
        Try
            'FZ Beladung einlesen
            Dim Lad = FZLADUNG
            Dim LadLen As Integer = Len(Lad)
            Dim LadString As String = CStr(Lad)
            Dim ChLadeBord(24)

            ' One character goes into each box, TextBoxLZL1 to TextBoxLZL25. Characters past the
            ' 25th are not shown, and when the string is shorter Mid gives "" for the remaining
            ' boxes, so none keeps the previous vehicle's text.
            For LB = 0 To 24
                ChLadeBord(LB) = (Mid(LadString, LB + 1, 1))

                If LB = 0 Then
                    Oberfläche.TextBoxLZL1.Text = ChLadeBord(LB)
                End If
                If LB = 1 Then
                    Oberfläche.TextBoxLZL2.Text = ChLadeBord(LB)
                End If
                If LB = 2 Then
                    Oberfläche.TextBoxLZL3.Text = ChLadeBord(LB)
                End If
                If LB = 3 Then
                    Oberfläche.TextBoxLZL4.Text = ChLadeBord(LB)
                End If
                If LB = 4 Then
                    Oberfläche.TextBoxLZL5.Text = ChLadeBord(LB)
                End If
                If LB = 5 Then
                    Oberfläche.TextBoxLZL6.Text = ChLadeBord(LB)
                End If

                If LB = 6 Then
                    Oberfläche.TextBoxLZL7.Text = ChLadeBord(LB)
                End If
                If LB = 7 Then
                    Oberfläche.TextBoxLZL8.Text = ChLadeBord(LB)
                End If
                If LB = 8 Then
                    Oberfläche.TextBoxLZL9.Text = ChLadeBord(LB)
                End If
                If LB = 9 Then
                    Oberfläche.TextBoxLZL10.Text = ChLadeBord(LB)
                End If

                If LB = 10 Then
                    Oberfläche.TextBoxLZL11.Text = ChLadeBord(LB)
                End If
                If LB = 11 Then
                    Oberfläche.TextBoxLZL12.Text = ChLadeBord(LB)
                End If
                If LB = 12 Then
                    Oberfläche.TextBoxLZL13.Text = ChLadeBord(LB)
                End If
                If LB = 13 Then
                    Oberfläche.TextBoxLZL14.Text = ChLadeBord(LB)
                End If
                If LB = 14 Then
                    Oberfläche.TextBoxLZL15.Text = ChLadeBord(LB)
                End If
                If LB = 15 Then
                    Oberfläche.TextBoxLZL16.Text = ChLadeBord(LB)
                End If

                If LB = 16 Then
                    Oberfläche.TextBoxLZL17.Text = ChLadeBord(LB)
                End If
                If LB = 17 Then
                    Oberfläche.TextBoxLZL18.Text = ChLadeBord(LB)
                End If
                If LB = 18 Then
                    Oberfläche.TextBoxLZL19.Text = ChLadeBord(LB)
                End If
                If LB = 19 Then
                    Oberfläche.TextBoxLZL20.Text = ChLadeBord(LB)
                End If

                If LB = 20 Then
                    Oberfläche.TextBoxLZL21.Text = ChLadeBord(LB)
                End If
                If LB = 21 Then
                    Oberfläche.TextBoxLZL22.Text = ChLadeBord(LB)
                End If
                If LB = 22 Then
                    Oberfläche.TextBoxLZL23.Text = ChLadeBord(LB)
                End If
                If LB = 23 Then
                    Oberfläche.TextBoxLZL24.Text = ChLadeBord(LB)
                End If
                If LB = 24 Then
                    Oberfläche.TextBoxLZL25.Text = ChLadeBord(LB)
                End If
            Next
            Oberfläche.Logbox.Items.Add("Module Fahrzeuge | FZ_Ausgewaelt()| Beladung eingelesen und in Boxen eingetragen")
            Oberfläche.log()

            ' The fifth load character gives the tank as (code - 64) * 100 litres. "D" (68) gives
            ' 400 L, while "@" (64), anything below it or an empty box gives no water.
            If (Asc(Oberfläche.TextBoxLZL5.Text & "@") - 64) * 100 > 0 Then
                ' Only the test carries the "@" guard; this line runs Asc on the box alone, which
                ' is reached only when the test was positive and the box therefore holds a
                ' character.
                Oberfläche.LabelTank.Text = "Tankinhalt = " & (Asc(Oberfläche.TextBoxLZL5.Text) - 64) * 100 & " L"
            Else
                Oberfläche.LabelTank.Text = "FZ führt kein Wasser mit"
            End If

            Try
                ' A vehicle with an FZROL element gets its digits shown; without one, the Else
                ' branch disables every gate box.
                If Tor <> Nothing Then

                    'FZ Tor einlesen
                    Dim ToL = Tor
                    Dim ToLLen As Integer = Len(ToL)
                    Dim ToLString As String = CStr(ToL)
                    ' ChTor has one slot per character, so a string longer than 25 still loops
                    ' over all characters, but those past the 25th match no box.
                    Dim ChTor(ToLLen - 1)

                    ' All gate boxes start disabled on item 0, so none keeps the previous vehicle's
                    ' state.
                    For B = 9 To 33
                        ' Find searches child controls too (True); if a box is missing, indexing
                        ' (0) throws and the outer Catch logs it, skipping the rest of the gate
                        ' step.
                        Dim Box As ComboBox = Oberfläche.Controls.Find("ComboBox" & B, True)(0)
                        Box.Enabled = False
                        Box.SelectedIndex = 0
                    Next

                    ' Each character becomes the SelectedIndex of ComboBox9 to ComboBox33 in
                    ' order. A character that is not a valid index for its box throws, is ignored,
                    ' and leaves that box disabled on item 0. Only boxes that received a character
                    ' are enabled.
                    For LB = 0 To ToLLen - 1
                        Try

                            ChTor(LB) = (Mid(ToLString, LB + 1, 1))

                            If LB = 0 Then
                                ' The one-character string is converted to Integer on assignment,
                                ' so "3" selects item 3; a letter fails the conversion and a digit
                                ' past the box's item count throws ArgumentOutOfRangeException.
                                Oberfläche.ComboBox9.SelectedIndex = ChTor(LB)
                                Oberfläche.ComboBox9.Enabled = True
                            End If
                            If LB = 1 Then
                                Oberfläche.ComboBox10.SelectedIndex = ChTor(LB)
                                Oberfläche.ComboBox10.Enabled = True
                            End If
                            If LB = 2 Then
                                Oberfläche.ComboBox11.SelectedIndex = ChTor(LB)
                                Oberfläche.ComboBox11.Enabled = True
                            End If
                            If LB = 3 Then
                                Oberfläche.ComboBox12.SelectedIndex = ChTor(LB)
                                Oberfläche.ComboBox12.Enabled = True
                            End If
                            If LB = 4 Then
                                Oberfläche.ComboBox13.SelectedIndex = ChTor(LB)
                                Oberfläche.ComboBox13.Enabled = True
                            End If
                            If LB = 5 Then
                                Oberfläche.ComboBox14.SelectedIndex = ChTor(LB)
                                Oberfläche.ComboBox14.Enabled = True
                            End If
                            If LB = 6 Then
                                Oberfläche.ComboBox15.SelectedIndex = ChTor(LB)
                                Oberfläche.ComboBox15.Enabled = True
                            End If
                            If LB = 7 Then
                                Oberfläche.ComboBox16.SelectedIndex = ChTor(LB)
                                Oberfläche.ComboBox16.Enabled = True
                            End If
                            If LB = 8 Then
                                Oberfläche.ComboBox17.SelectedIndex = ChTor(LB)
                                Oberfläche.ComboBox17.Enabled = True
                            End If
                            If LB = 9 Then
                                Oberfläche.ComboBox18.SelectedIndex = ChTor(LB)
                                Oberfläche.ComboBox18.Enabled = True
                            End If
                            If LB = 10 Then
                                Oberfläche.ComboBox19.SelectedIndex = ChTor(LB)
                                Oberfläche.ComboBox19.Enabled = True
                            End If
                            If LB = 11 Then
                                Oberfläche.ComboBox20.SelectedIndex = ChTor(LB)
                                Oberfläche.ComboBox20.Enabled = True
                            End If
                            If LB = 12 Then
                                Oberfläche.ComboBox21.SelectedIndex = ChTor(LB)
                                Oberfläche.ComboBox21.Enabled = True
                            End If
                            If LB = 13 Then
                                Oberfläche.ComboBox22.SelectedIndex = ChTor(LB)
                                Oberfläche.ComboBox22.Enabled = True
                            End If
                            If LB = 14 Then
                                Oberfläche.ComboBox23.SelectedIndex = ChTor(LB)
                                Oberfläche.ComboBox23.Enabled = True
                            End If
                            If LB = 15 Then
                                Oberfläche.ComboBox24.SelectedIndex = ChTor(LB)
                                Oberfläche.ComboBox24.Enabled = True
                            End If
                            If LB = 16 Then
                                Oberfläche.ComboBox25.SelectedIndex = ChTor(LB)
                                Oberfläche.ComboBox25.Enabled = True
                            End If
                            If LB = 17 Then
                                Oberfläche.ComboBox26.SelectedIndex = ChTor(LB)
                                Oberfläche.ComboBox26.Enabled = True
                            End If
                            If LB = 18 Then
                                Oberfläche.ComboBox27.SelectedIndex = ChTor(LB)
                                Oberfläche.ComboBox27.Enabled = True
                            End If
                            If LB = 19 Then
                                Oberfläche.ComboBox28.SelectedIndex = ChTor(LB)
                                Oberfläche.ComboBox28.Enabled = True
                            End If
                            If LB = 20 Then
                                Oberfläche.ComboBox29.SelectedIndex = ChTor(LB)
                                Oberfläche.ComboBox29.Enabled = True
                            End If
                            If LB = 21 Then
                                Oberfläche.ComboBox30.SelectedIndex = ChTor(LB)
                                Oberfläche.ComboBox30.Enabled = True
                            End If
                            If LB = 22 Then
                                Oberfläche.ComboBox31.SelectedIndex = ChTor(LB)
                                Oberfläche.ComboBox31.Enabled = True
                            End If
                            If LB = 23 Then
                                Oberfläche.ComboBox32.SelectedIndex = ChTor(LB)
                                Oberfläche.ComboBox32.Enabled = True
                            End If
                            If LB = 24 Then
                                Oberfläche.ComboBox33.SelectedIndex = ChTor(LB)
                                Oberfläche.ComboBox33.Enabled = True
                            End If

                        Catch ex As Exception
                        End Try
                    Next
                    Oberfläche.Logbox.Items.Add("Module Fahrzeuge | FZ_Ausgewaelt()| Beladung eingelesen und in Boxen eingetragen")
                    Oberfläche.log()
                Else
                    ' Each box is disabled and put on item 0, which einzel_FZ_Speichern then
                    ' writes back as "0" for that box.
                    Oberfläche.ComboBox9.Enabled = False
                    Oberfläche.ComboBox9.SelectedIndex = 0
                    Oberfläche.ComboBox10.Enabled = False
                    Oberfläche.ComboBox10.SelectedIndex = 0
                    Oberfläche.ComboBox11.Enabled = False
                    Oberfläche.ComboBox11.SelectedIndex = 0
                    Oberfläche.ComboBox12.Enabled = False
                    Oberfläche.ComboBox12.SelectedIndex = 0
                    Oberfläche.ComboBox13.Enabled = False
                    Oberfläche.ComboBox13.SelectedIndex = 0
                    Oberfläche.ComboBox14.Enabled = False
                    Oberfläche.ComboBox14.SelectedIndex = 0
                    Oberfläche.ComboBox15.Enabled = False
                    Oberfläche.ComboBox15.SelectedIndex = 0
                    Oberfläche.ComboBox16.Enabled = False
                    Oberfläche.ComboBox16.SelectedIndex = 0
                    Oberfläche.ComboBox17.Enabled = False
                    Oberfläche.ComboBox17.SelectedIndex = 0
                    Oberfläche.ComboBox18.Enabled = False
                    Oberfläche.ComboBox18.SelectedIndex = 0
                    Oberfläche.ComboBox19.Enabled = False
                    Oberfläche.ComboBox19.SelectedIndex = 0
                    Oberfläche.ComboBox20.Enabled = False
                    Oberfläche.ComboBox20.SelectedIndex = 0
                    Oberfläche.ComboBox21.Enabled = False
                    Oberfläche.ComboBox21.SelectedIndex = 0
                    Oberfläche.ComboBox22.Enabled = False
                    Oberfläche.ComboBox22.SelectedIndex = 0
                    Oberfläche.ComboBox23.Enabled = False
                    Oberfläche.ComboBox23.SelectedIndex = 0
                    Oberfläche.ComboBox24.Enabled = False
                    Oberfläche.ComboBox24.SelectedIndex = 0
                    Oberfläche.ComboBox25.Enabled = False
                    Oberfläche.ComboBox25.SelectedIndex = 0
                    Oberfläche.ComboBox26.Enabled = False
                    Oberfläche.ComboBox26.SelectedIndex = 0
                    Oberfläche.ComboBox27.Enabled = False
                    Oberfläche.ComboBox27.SelectedIndex = 0
                    Oberfläche.ComboBox28.Enabled = False
                    Oberfläche.ComboBox28.SelectedIndex = 0
                    Oberfläche.ComboBox29.Enabled = False
                    Oberfläche.ComboBox29.SelectedIndex = 0
                    Oberfläche.ComboBox30.Enabled = False
                    Oberfläche.ComboBox30.SelectedIndex = 0
                    Oberfläche.ComboBox31.Enabled = False
                    Oberfläche.ComboBox31.SelectedIndex = 0
                    Oberfläche.ComboBox32.Enabled = False
                    Oberfläche.ComboBox32.SelectedIndex = 0
                    Oberfläche.ComboBox33.Enabled = False
                    Oberfläche.ComboBox33.SelectedIndex = 0
                End If
            Catch ex As Exception
                Oberfläche.Logbox.Items.Add("!!!FZ NEU " & ex.Message)
                Oberfläche.log()
            End Try

            '-----FZCode
            Dim FoCo = FZCODE
            Dim FoCoLen As Integer = Len(FoCo)
            Dim FoCoString As String = CStr(FoCo)
            Dim ChFoCo(5)


            ' The code is shown one character per box in TextBoxFZCode1 to TextBoxFZCode6, so only
            ' the first six characters are used. Boxes past a shorter code are emptied.
            For LB = 0 To 5
                ChFoCo(LB) = (Mid(FoCoString, LB + 1, 1))

                If LB = 0 Then
                    Oberfläche.TextBoxFZCode1.Text = ChFoCo(LB)
                End If
                If LB = 1 Then
                    Oberfläche.TextBoxFZCode2.Text = ChFoCo(LB)
                End If
                If LB = 2 Then
                    Oberfläche.TextBoxFZCode3.Text = ChFoCo(LB)
                End If
                If LB = 3 Then
                    Oberfläche.TextBoxFZCode4.Text = ChFoCo(LB)
                End If
                If LB = 4 Then
                    Oberfläche.TextBoxFZCode5.Text = ChFoCo(LB)
                End If
                If LB = 5 Then
                    Oberfläche.TextBoxFZCode6.Text = ChFoCo(LB)
                End If
            Next

        Catch ex As Exception
            ' Only the load, tank, gate and code steps are covered by this Catch; the prototype
            ' and siren steps after it still run.
            Oberfläche.Logbox.Items.Add("Crash| Module Fahrzeuge | FZ_Ausgewaelt() | " & ex.Message)
            Oberfläche.log()
        End Try

        Oberfläche.Logbox.Items.Add("Module Fahrzeuge | FZ_Ausgewaelt()| FZ Code entschlüsselt")
        Oberfläche.log()

        'Pro holen
        proto = Modpfadordner & "\prototypes\Vehicles"
        ' Every subdirectory of prototypes\Vehicles becomes a directory choice; GetDirectories
        ' throws if the folder is missing, and with no Try around it that ends the method.
        Dim dirFZ As System.IO.DirectoryInfo
        Dim FZOrdner As System.IO.DirectoryInfo()

        dirFZ = New System.IO.DirectoryInfo(proto)
        FZOrdner = dirFZ.GetDirectories()
        For Each dirF In FZOrdner
            Oberfläche.ComboBoxProtVerzeichnis.Items.Add(dirF.Name)
        Next


        Try
            ' FZPROT is read as "directory/file": "a/b.xml" shows directory "a" and file "b.xml";
            ' a value without "/" throws IndexOutOfRangeException on (1) and only the log records
            ' it. This label format is parsed back by einzel_FZ_Speichern.
            Oberfläche.LabelNeuerProt.Text = "FZ Verzeichnis: " & FZPROT.Split("/")(0) & "  |  " & "FZ Datei: " & FZPROT.Split("/")(1)
        Catch ex As Exception
            Oberfläche.Logbox.Items.Add("Crash| Module Fahrzeuge | FZ_Ausgewaelt() | " & ex.Message)
            Oberfläche.log()
        End Try

        Try
            ' A first code character above code 97 ("a"), that is from "b" upward, marks the
            ' vehicle as leader; an empty box makes Asc throw, and the Catch logs it.
            If Asc(Oberfläche.TextBoxFZCode1.Text) > 97 Then
                Oberfläche.CheckBoxLeaderFZ.CheckState = CheckState.Checked
            Else
                Oberfläche.CheckBoxLeaderFZ.CheckState = CheckState.Unchecked
            End If
        Catch ex As Exception
            Oberfläche.Logbox.Items.Add("Crash| If Asc(Oberfläche.TextBoxFZCode1.Text) > 97 | " & ex.Message)
            Oberfläche.log()
        End Try

        Try
            If Asc(Oberfläche.TextBoxFZCode1.Text) > 97 Then
                ' Lowercase and uppercase give the same item: "b" (98) gives 98 - 32 - 64 = 2 and
                ' "B" (66) gives 66 - 64 = 2, so the letter sets ComboBox6 while its case carries
                ' the leader flag.
                Oberfläche.ComboBox6.SelectedItem = (Asc(Oberfläche.TextBoxFZCode1.Text) - 32 - 64).ToString
            Else
                Oberfläche.ComboBox6.SelectedItem = (Asc(Oberfläche.TextBoxFZCode1.Text) - 64).ToString
            End If
        Catch ex As Exception
            Oberfläche.Logbox.Items.Add("Crash| Module Fahrzeuge | FZ_Ausgewaelt() | " & ex.Message)
            Oberfläche.log()
        End Try
        'ProtVerzeichnis

        Oberfläche.Logbox.Items.Add("Module Fahrzeuge | FZ_Ausgewaelt()| Auswahl der Prototypen gewählt")
        Oberfläche.log()
        'ComboBoxProtVerzeichnis

        Try
            ' Only the directory equal to the part before "/" is selected; selecting it has to
            ' refill ComboBoxFZPrototypen, cleared at the top, or the inner loop finds nothing to
            ' compare.
            For F = 0 To Oberfläche.ComboBoxProtVerzeichnis.Items.Count - 1
                Dim FZVerzeichnis As String = Oberfläche.ComboBoxProtVerzeichnis.Items(F).ToString
                If FZPROT.Split("/")(0) = Oberfläche.ComboBoxProtVerzeichnis.Items(F).ToString Then
                    Oberfläche.ComboBoxProtVerzeichnis.SelectedIndex = F

                    ' Each non-matching file selects the last entry and a match selects itself and
                    ' exits, so the result is the matching file or, if none matches, the last
                    ' item, the "FZ-Datei nicht gefunden" entry FZ_Dateien_lesen appends.
                    For P = 0 To Oberfläche.ComboBoxFZPrototypen.Items.Count - 1
                        Dim FZPrototypen As String = Oberfläche.ComboBoxFZPrototypen.Items(P).ToString
                        If FZPROT.Split("/")(1) = Oberfläche.ComboBoxFZPrototypen.Items(P).ToString Then
                            Oberfläche.ComboBoxFZPrototypen.SelectedIndex = P
                            Exit For
                        Else
                            Oberfläche.ComboBoxFZPrototypen.SelectedIndex = Oberfläche.ComboBoxFZPrototypen.Items.Count - 1

                        End If
                    Next
                    ' Stops after the first matching directory.
                    Exit For
                Else
                End If
            Next
        Catch ex As Exception
            Oberfläche.Logbox.Items.Add("Crash| Module Fahrzeuge | FZ_Ausgewaelt() | " & ex.Message)
            Oberfläche.log()
        End Try



        ' Hex and CLng turn the character code back into the same number, so "c" gives 99. An
        ' empty TextBoxFZCode4 reads as "@", siren index 0.
        Dim Faktor30 = Asc(Oberfläche.TextBoxFZCode4.Text & "@")
        Dim hexValue03 = Hex(Faktor30)
        Dim Faktor30Dez As Long = CLng("&H" & hexValue03)

        ' "c" (99) gives 99 - 64 - 32 = 3 and Label4 reads "Faktor 30 3"; uppercase letters and
        ' "@" come out negative here.
        HEX_Rechnen = Faktor30Dez - 64 - 32
        Oberfläche.Label4.Text = ("Faktor 30 " & HEX_Rechnen)

        If HEX_Rechnen < 0 Then

            ' This repeats the formula above, so the value stays negative and only the Label4 text
            ' changes to "Faktor 20".
            HEX_Rechnen = Faktor30Dez - 64 - 32
            Oberfläche.Label4.Text = ("Faktor 20 " & HEX_Rechnen)

        End If
        If HEX_Rechnen < 0 Then

            ' The -16 and +16 cancel, so this is code - 64: "C" (67) gives 3, the same siren as
            ' "c", and "@" gives 0; Label4 then reads "Faktor 10".
            HEX_Rechnen = Faktor30Dez - 64 - 16 + 16
            Oberfläche.Label4.Text = ("Faktor 10 " & HEX_Rechnen)

        End If

        ' The list is rebuilt each time from the file names in Audio\FX\Sirens, with "Kein Horn"
        ' added last for index 0.
        Oberfläche.ComboBoxSoSi.Items.Clear()
        'SoSi holen
        Dim di As New IO.DirectoryInfo(Modpfadordner & "\Audio\FX\Sirens")
        Dim aryFis As IO.FileInfo() = di.GetFiles()
        Dim dra As IO.FileInfo
        For Each dra In aryFis
            Oberfläche.ComboBoxSoSi.Items.Add(dra.Name)
        Next

        Oberfläche.ComboBoxSoSi.Items.Add("Kein Horn")
        ' Sirene stays Nothing for indices with no case below, for example 13 to 16, and then no
        ' list entry is selected.
        Dim Sirene As String = Nothing

        ' Several indices share a file: 1 and 11 give martin4.wav, 18 and 27 tlf_stadt.wav, 34 and
        ' 43 tlf_land.wav. neues_Horn maps each file back to one index, so 11, 27 or 43 are
        ' replaced once the siren is reassigned.
        If HEX_Rechnen = 0 Then
            Sirene = "Kein Horn"
        End If
        If HEX_Rechnen = 1 Then
            Sirene = "martin4.wav"
        End If
        If HEX_Rechnen = 2 Then
            Sirene = "lf16.wav"
        End If
        If HEX_Rechnen = 3 Then
            Sirene = "tlf818.wav"
        End If
        If HEX_Rechnen = 4 Then
            Sirene = "rw.wav"
        End If
        If HEX_Rechnen = 5 Then
            Sirene = "dlk_horn_orig.wav"
        End If
        If HEX_Rechnen = 6 Then
            Sirene = "gtlf.wav"
        End If
        If HEX_Rechnen = 7 Then
            Sirene = "lfz.wav"
        End If
        If HEX_Rechnen = 8 Then
            Sirene = "rtwbb.wav"
        End If
        If HEX_Rechnen = 9 Then
            Sirene = "dlk.wav"
        End If
        If HEX_Rechnen = 10 Then
            Sirene = "dekon.wav"
        End If
        If HEX_Rechnen = 11 Then
            Sirene = "martin4.wav"
        End If
        If HEX_Rechnen = 12 Then
            Sirene = "presslsim.wav"
        End If
        If HEX_Rechnen = 17 Then
            Sirene = "rtk_stadt.wav"
        End If
        If HEX_Rechnen = 18 Then
            Sirene = "tlf_stadt.wav"
        End If
        If HEX_Rechnen = 19 Then
            Sirene = "topas2_ehorn.wav"
        End If
        If HEX_Rechnen = 20 Then
            Sirene = "stw.wav"
        End If
        If HEX_Rechnen = 21 Then
            Sirene = "ehorn.wav"
        End If
        If HEX_Rechnen = 22 Then
            Sirene = "bosch.wav"
        End If
        If HEX_Rechnen = 23 Then
            Sirene = "elw.wav"
        End If
        If HEX_Rechnen = 24 Then
            Sirene = "itw.wav"
        End If
        If HEX_Rechnen = 27 Then
            Sirene = "tlf_stadt.wav"
        End If

        If HEX_Rechnen = 28 Then
            Sirene = "s620.wav"
        End If

        If HEX_Rechnen = 33 Then
            Sirene = "rtk_land.wav"
        End If
        If HEX_Rechnen = 34 Then
            Sirene = "tlf_land.wav"
        End If
        If HEX_Rechnen = 35 Then
            Sirene = "topas1_ehorn.wav"
        End If
        If HEX_Rechnen = 43 Then
            Sirene = "tlf_land.wav"
        End If
        If HEX_Rechnen = 44 Then
            Sirene = "l620.wav"
        End If


        Oberfläche.Logbox.Items.Add("Module Fahrzeuge | FZ_Ausgewaelt()| SoSi geladen")
        Oberfläche.log()

        ' A mapped file that is not in the Sirens folder matches nothing here, so the box keeps
        ' the empty selection left by Items.Clear.
        For S = 0 To Oberfläche.ComboBoxSoSi.Items.Count - 1
            Dim LSoSi As String = Oberfläche.ComboBoxSoSi.Items(S).ToString
            If Sirene = Oberfläche.ComboBoxSoSi.Items(S).ToString Then
                Oberfläche.ComboBoxSoSi.SelectedIndex = S
                ' Setting S to the last index makes Next end the loop after this match.
                S = Oberfläche.ComboBoxSoSi.Items.Count - 1
            Else

            End If
        Next
        Oberfläche.Logbox.Items.Add("Module Fahrzeuge | FZ_Ausgewaelt()| SoSi zugeordnet")
        Oberfläche.log()

    End Sub

    ''' <summary>
    ''' Lists the files of the prototype directory selected in ComboBoxProtVerzeichnis and appends
    ''' "FZ-Datei nicht gefunden" as the last entry, the fallback FZ_Ausgewaelt selects when the
    ''' stored file is not found. With no directory selected, SelectedItem is Nothing and ToString
    ''' throws, which this method does not catch.
    ''' </summary>
    Sub FZ_Dateien_lesen()
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wib_fz Datei Module FZ_Dateien_lesen | Liste der FZ einlesen ComboBoxFZPrototypen")
        Oberfläche.log()
        Oberfläche.ComboBoxFZPrototypen.Items.Clear()
        Dim di2 As New System.IO.DirectoryInfo(Modpfadordner & "\prototypes\Vehicles\" & Oberfläche.ComboBoxProtVerzeichnis.SelectedItem.ToString)
        Dim aryFis = di2.GetFiles()
        Dim FZXY As Object
        For Each FZXY In aryFis
            Oberfläche.ComboBoxFZPrototypen.Items.Add(FZXY.Name)
        Next
        Oberfläche.ComboBoxFZPrototypen.Items.Add("FZ-Datei nicht gefunden")

        ' The directory name is kept for FZ_Datei_bestimmt, which puts it into LabelNeuerProt.
        ProtVerzeichnis = Oberfläche.ComboBoxProtVerzeichnis.SelectedItem.ToString
        Oberfläche.Logbox.Items.Add("Module Fahrzeuge | FZ_Dateien_lesen()| Liste der FZ in ComboBoxFZPrototypen eingetragen")
        Oberfläche.log()
    End Sub

    ''' <summary>
    ''' Rewrites LabelNeuerProt from the chosen directory and file as "FZ Verzeichnis: dir  |  FZ
    ''' Datei: file", the format einzel_FZ_Speichern splits back into "dir/file".
    ''' </summary>
    Sub FZ_Datei_bestimmt()
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wib_fz Datei Module FZ_Datei_bestimmt | FZ Ordner auswählen")
        Oberfläche.log()

        PROTDatei = Oberfläche.ComboBoxFZPrototypen.SelectedItem.ToString
        If PROTDatei <> "FZ-Datei nicht gefunden" Then
            Oberfläche.LabelNeuerProt.Text = "FZ Verzeichnis: " + ProtVerzeichnis + "  |  " + "FZ Datei: " + PROTDatei
        Else
            ' Choosing the fallback entry keeps the file name from the vehicle's stored FZPROT but
            ' pairs it with the newly chosen directory.
            Oberfläche.LabelNeuerProt.Text = "FZ Verzeichnis: " + ProtVerzeichnis + "  |  " + "FZ Datei: " & FZPROT.Split("/")(1)
        End If
        Oberfläche.Logbox.Items.Add("Module Fahrzeuge | FZ_Datei_bestimmt()| FZ Ordner bestimmt")
        Oberfläche.log()
    End Sub

    ''' <summary>
    ''' Saves the vehicle in TextBoxFZNummer: joins the code, load and gate boxes back into strings,
    ''' sets the matching elements of wib_fz, overwrites wib_fz.xml in UTF-16, reloads the lists and
    ''' reselects the vehicle. Only elements already present for that number are changed; the
    ''' Neues_FZ methods create them beforehand.
    ''' </summary>
    Sub einzel_FZ_Speichern()
        ' SpeicherTor is reset because the gate string is built by appending below.
        SpeicherTor = Nothing
        Try

            ' SelectedIndex is stored as a string here and converted back when the selection is
            ' restored at the end.
            FZAuswahl = Oberfläche.ComboBoxWibFZ.SelectedIndex
            Oberfläche.Logbox.Items.Add("--> Verarbeiten der wib_fz Datei Module einzel_FZ_Speichern | FZ speichern")
            Oberfläche.log()

            FZNummerSpeichern = Oberfläche.TextBoxFZNummer.Text
            FZFunkSpeichern = Oberfläche.TextBoxFunkName.Text
            ' The six code boxes are joined in order; an empty box shortens the string and moves
            ' the later characters one place left.
            FZCodeSpeichern = Oberfläche.TextBoxFZCode1.Text + Oberfläche.TextBoxFZCode2.Text + Oberfläche.TextBoxFZCode3.Text + Oberfläche.TextBoxFZCode4.Text + Oberfläche.TextBoxFZCode5.Text + Oberfläche.TextBoxFZCode6.Text

            Try
                ' "FZ Verzeichnis: dir  |  FZ Datei: file" splits at "|" into two halves, each
                ' split at ":" and trimmed, giving "dir/file"; a colon inside either name would
                ' cut that name short.
                FZProtSpeichern = Trim(Oberfläche.LabelNeuerProt.Text.Split("|")(0).Split(":")(1)) + "/" + Trim(Oberfläche.LabelNeuerProt.Text.Split("|")(1).Split(":")(1))

            Catch ex As Exception
                ' A label without the two parts, such as "(null)" from the Neues_FZ methods,
                ' throws on the split and is stored unchanged.
                FZProtSpeichern = Oberfläche.LabelNeuerProt.Text
            End Try

            ' Joined in box order, so a load string read into the boxes comes back unchanged when
            ' it was at most 25 characters long and each box still holds one character.
            FZLadungSpeichern = Oberfläche.TextBoxLZL1.Text + Oberfläche.TextBoxLZL2.Text + Oberfläche.TextBoxLZL3.Text + Oberfläche.TextBoxLZL4.Text + Oberfläche.TextBoxLZL5.Text + Oberfläche.TextBoxLZL6.Text + Oberfläche.TextBoxLZL7.Text + Oberfläche.TextBoxLZL8.Text + Oberfläche.TextBoxLZL9.Text + Oberfläche.TextBoxLZL10.Text + Oberfläche.TextBoxLZL11.Text + Oberfläche.TextBoxLZL12.Text + Oberfläche.TextBoxLZL13.Text + Oberfläche.TextBoxLZL14.Text + Oberfläche.TextBoxLZL15.Text + Oberfläche.TextBoxLZL16.Text + Oberfläche.TextBoxLZL17.Text + Oberfläche.TextBoxLZL18.Text + Oberfläche.TextBoxLZL19.Text + Oberfläche.TextBoxLZL20.Text + Oberfläche.TextBoxLZL21.Text + Oberfläche.TextBoxLZL22.Text + Oberfläche.TextBoxLZL23.Text + Oberfläche.TextBoxLZL24.Text + Oberfläche.TextBoxLZL25.Text

            Oberfläche.Logbox.Items.Add("Module Fahrzeuge | einzel_FZ_Speichern()| Speicher Variablen bestimmt")
            Oberfläche.log()

            'FZTor Muxer 

            Dim TorSammeln(,) As Object = New Object(,) {{Oberfläche.ComboBox9}, {Oberfläche.ComboBox10}, {Oberfläche.ComboBox11}, {Oberfläche.ComboBox12}, {Oberfläche.ComboBox13}, {Oberfläche.ComboBox14}, {Oberfläche.ComboBox15}, {Oberfläche.ComboBox16}, {Oberfläche.ComboBox17}, {Oberfläche.ComboBox18}, {Oberfläche.ComboBox19}, {Oberfläche.ComboBox20}, {Oberfläche.ComboBox21}, {Oberfläche.ComboBox22}, {Oberfläche.ComboBox23}, {Oberfläche.ComboBox24}, {Oberfläche.ComboBox25}, {Oberfläche.ComboBox26}, {Oberfläche.ComboBox27}, {Oberfläche.ComboBox28}, {Oberfläche.ComboBox29}, {Oberfläche.ComboBox30}, {Oberfläche.ComboBox31}, {Oberfläche.ComboBox32}, {Oberfläche.ComboBox33}}
            ' Each box's SelectedIndex is appended as a number: 25 boxes on single-digit items
            ' give 25 digits, matching the one-digit-per-box reading in FZ_Ausgewaelt, while an
            ' index of 10 or more, or -1, adds more than one character.
            For T = 0 To TorSammeln.GetUpperBound(0)
                SpeicherTor &= CType(TorSammeln(T, 0), ComboBox).SelectedIndex
            Next

            FZPfad = Modpfadordner & "\specs\wib_fz.xml"
            Dim icoding As System.Text.Encoding = System.Text.Encoding.GetEncoding("UTF-16")
            ' False overwrites the file, and UTF-16 matches the encoding the readers open it with.
            Dim writerwib_fz As New IO.StreamWriter(FZPfad, False, icoding)

            Try
                ' Each field is set through the same name lookup used when reading, and each has
                ' its own empty Catch, so a failing field does not stop the others.
                Dim FZKEN = From n In wib_fz.Elements("string")
                        Where n.@name = "FZKEN" & FZNummerSpeichern
                        Select n
                FZKEN.Value = FZFunkSpeichern
            Catch ex As Exception
            End Try

            Try
                Dim FZCOD = From n In wib_fz.Elements("string")
                        Where n.@name = "FZCOD" & FZNummerSpeichern
                        Select n
                FZCOD.Value = FZCodeSpeichern
            Catch ex As Exception
            End Try

            Try
                Dim FZPRO = From n In wib_fz.Elements("string")
                        Where n.@name = "FZPRO" & FZNummerSpeichern
                        Select n
                FZPRO.Value = FZProtSpeichern
            Catch ex As Exception
            End Try

            Try
                If FZLadungSpeichern = Nothing Then
                    FZLadungSpeichern = "(null)"
                End If
                Dim FZLAD = From n In wib_fz.Elements("string")
                        Where n.@name = "FZLAD" & FZNummerSpeichern
                        Select n
                FZLAD.Value = FZLadungSpeichern
            Catch ex As Exception
            End Try

            Try

                If SpeicherTor = Nothing Then
                    FZLadungSpeichern = "(null)"
                End If
                Dim FZTor = From n In wib_fz.Elements("string")
                        Where n.@name = "FZROL" & FZNummerSpeichern
                        Select n
                FZTor.Value = SpeicherTor
            Catch ex As Exception
            End Try

            ' TextWriter.Write calls ToString on the element, so the file gets the indented XML
            ' text of wib_fz.
            writerwib_fz.Write(wib_fz)
            writerwib_fz.Close()
            MsgBox("Fahrzeugeinstellungen gespeichert.", MsgBoxStyle.Information)
            Oberfläche.Logbox.Items.Add("Module Fahrzeuge | einzel_FZ_Speichern()| FZ gespeichert und writer geschlossen")
            Oberfläche.log()

            'FZ einlesen
            FZ_einlesen()
            ' FZ_einlesen has just rebuilt the lists from the written file in number order, so the
            ' stored index selects the same vehicle again.
            Oberfläche.ComboBoxWibFZ.SelectedIndex = FZAuswahl
        Catch ex As Exception
            Oberfläche.Logbox.Items.Add("Crash| Module Fahrzeuge | einzel_FZ_Speichern() | " & ex.Message)
            Oberfläche.log()
        End Try
    End Sub

    ''' <summary>
    ''' Adds vehicle number Nr + 1 without a gate entry: new name, code, prototype and load elements
    ''' are put into the file and saved, the lists reloaded, and the new last entry is selected,
    ''' shown, saved once through einzel_FZ_Speichern and marked red for editing. Nr must hold the
    ''' last number from FZ_einlesen, since it decides the new names. With no FZROL element the gate
    ''' boxes stay disabled when this vehicle is shown.
    ''' </summary>
    Sub Neues_FZ()
        Try
            Oberfläche.Logbox.Items.Add("--> Verarbeiten der wib_fz Datei Module Fahrzeuge | Neues_FZ")
            Oberfläche.log()

            ' Keeps the index of the vehicle selected before the new one is added.
            AltesFZ = Oberfläche.ComboBoxWibFZ.SelectedIndex
            Oberfläche.ButtonNeu.BackColor = Color.Red
            Oberfläche.Logbox.Items.Add("Module Fahrzeuge | Neues_FZ()| Eingabefelder Farbe geändert")
            Oberfläche.log()

            ' "(null)" has no "|", so einzel_FZ_Speichern stores it as the prototype until another
            ' file is chosen.
            Oberfläche.LabelNeuerProt.Text = "(null)"

            'FZ (angefordert) auslesen
            wib_fz = XElement.Load(Modpfadordner & "\specs\wib_fz.xml")


            'Element davor <string name="">(null)</string>
            Dim xeletFZKEN0001 = wib_fz.Elements("string").Where(Function(n) n.@name = "FZKEN1001")
            ' The placeholder goes straight before FZKEN1001, so the new elements sit together
            ' there; readers look them up by name, so their place in the file does not matter.
            xeletFZKEN0001(0) _
                .AddBeforeSelf(<string name="">(null)</string>)

            Dim attrFZKEN1002 = "name"
            ' "+" binds tighter than "&", so with Nr = 1005 this gives "FZKEN1006".
            Dim FZKEN1002 = "FZKEN" & Nr + 1
            'letztes <string name="">(null)</string>
            Dim xeletFZKEN1002 = wib_fz.Elements("string").Where(Function(n) n.@name = "")
            ' The first element with an empty name is taken as the placeholder just inserted,
            ' which holds while no other unnamed element comes before it; renaming it at once
            ' leaves the next block's search finding only its own placeholder.
            xeletFZKEN1002(0).RemoveAttributes()
            xeletFZKEN1002(0).Add(New XAttribute(attrFZKEN1002, FZKEN1002))

            '-----FZCode

            'Element davor <string name="">(null)</string>
            Dim xeletFZCOD0001 = wib_fz.Elements("string").Where(Function(n) n.@name = "FZKEN1001")
            xeletFZCOD0001(0) _
                .AddBeforeSelf(<string name="">(null)</string>)

            Dim attrFZCOD1002 = "name"
            Dim FZCOD1002 = "FZCOD" & Nr + 1
            'letztes <string name="">(null)</string>
            Dim xeletFZCOD1002 = wib_fz.Elements("string").Where(Function(n) n.@name = "")
            xeletFZCOD1002(0).RemoveAttributes()
            xeletFZCOD1002(0).Add(New XAttribute(attrFZCOD1002, FZCOD1002))

            '-----FZPrototyp

            'Element davor <string name="">(null)</string>
            Dim xeletFZPro0001 = wib_fz.Elements("string").Where(Function(n) n.@name = "FZKEN1001")
            xeletFZPro0001(0) _
                .AddBeforeSelf(<string name="">(null)</string>)

            Dim attrFZPro1002 = "name"
            Dim FZPro1002 = "FZPRO" & Nr + 1
            'letztes <string name="">(null)</string>
            Dim xeletFZPro1002 = wib_fz.Elements("string").Where(Function(n) n.@name = "")
            xeletFZPro1002(0).RemoveAttributes()
            xeletFZPro1002(0).Add(New XAttribute(attrFZPro1002, FZPro1002))

            '-----FZLadung

            'Element davor <string name="">(null)</string>
            Dim xeletFZLad0001 = wib_fz.Elements("string").Where(Function(n) n.@name = "FZKEN1001")
            ' Default load for a new vehicle: 25 characters, one per load box; its fifth character
            ' "?" (63) makes the tank formula negative, so the tank label reads "FZ führt kein
            ' Wasser mit".
            xeletFZLad0001(0) _
                .AddBeforeSelf(<string name="">0000?00000000000000000000</string>)

            Dim attrFZLad1002 = "name"
            Dim FZLad1002 = "FZLAD" & Nr + 1
            'letztes <string name="">(null)</string>
            Dim xeletFZLad1002 = wib_fz.Elements("string").Where(Function(n) n.@name = "")
            xeletFZLad1002(0).RemoveAttributes()
            xeletFZLad1002(0).Add(New XAttribute(attrFZLad1002, FZLad1002))

            ' XElement.Save writes the file, and einzel_FZ_Speichern rewrites it in UTF-16 shortly
            ' after.
            wib_fz.Save(Modpfadordner & "\specs\wib_fz.xml")
            Oberfläche.Logbox.Items.Add("Module Fahrzeuge | Neues_FZ()| Neues Fahrzeug erstellt mit der Nummer " & FZLad1002)
            Oberfläche.log()

            FZ_einlesen()
            Oberfläche.Logbox.Items.Add("Module Fahrzeuge | Neues_FZ()| neues Fahrzeug geladen ")
            Oberfläche.log()

            ' The new number is the highest, so after the reload it is the last list entry.
            Oberfläche.ComboBoxWibFZ.SelectedIndex = Oberfläche.ComboBoxWibFZ.Items.Count - 1
            ' The handler is called directly so the boxes show the new vehicle before
            ' einzel_FZ_Speichern reads them back.
            Oberfläche.ComboBoxWibFZ_SelectedIndexChanged()

            ' This save writes back the values just shown, including "(null)" for the prototype.
            einzel_FZ_Speichern()
            Oberfläche.ButtonNeuesFZAbb.Visible = True
            ' Red marks the fields the user still has to fill in.
            Oberfläche.TextBoxFunkName.BackColor = Color.Red
            Oberfläche.TextBoxFZCode1.BackColor = Color.Red
            Oberfläche.TextBoxFZCode2.BackColor = Color.Red
            Oberfläche.TextBoxFZCode3.BackColor = Color.Red
            Oberfläche.TextBoxFZCode4.BackColor = Color.Red
            Oberfläche.TextBoxFZCode5.BackColor = Color.Red
            Oberfläche.TextBoxFZCode6.BackColor = Color.Red
            Oberfläche.TextBoxFunkName.Enabled = True
            Oberfläche.Logbox.Items.Add("Module Fahrzeuge | Neues_FZ()| neues Fahrzeug gespeichert ")
            Oberfläche.log()
            ' FZ_mit_Tor is closed once the new vehicle is set up.
            FZ_mit_Tor.Close()
        Catch ex As Exception
            Oberfläche.Logbox.Items.Add("Crash| Module Fahrzeuge | Neues_FZ() | " & ex.Message)
            Oberfläche.log()
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same steps as Neues_FZ, plus a fifth element FZROL with one "0" per gate box, so
    ''' the new vehicle opens with all 25 gate boxes enabled on item 0 and einzel_FZ_Speichern has a
    ''' gate element to write into.
    ''' </summary>
    Sub Neues_FZ_TOR()
        Try
            Oberfläche.Logbox.Items.Add("--> Verarbeiten der wib_fz Datei Module Fahrzeuge | Neues_FZ")
            Oberfläche.log()

            AltesFZ = Oberfläche.ComboBoxWibFZ.SelectedIndex
            Oberfläche.ButtonNeu.BackColor = Color.Red
            Oberfläche.Logbox.Items.Add("Module Fahrzeuge | Neues_FZ()| Eingabefelder Farbe geändert")
            Oberfläche.log()

            Oberfläche.LabelNeuerProt.Text = "(null)"

            'FZ (angefordert) auslesen
            wib_fz = XElement.Load(Modpfadordner & "\specs\wib_fz.xml")


            'Element davor <string name="">(null)</string>
            Dim xeletFZKEN0001 = wib_fz.Elements("string").Where(Function(n) n.@name = "FZKEN1001")
            xeletFZKEN0001(0) _
                .AddBeforeSelf(<string name="">(null)</string>)

            Dim attrFZKEN1002 = "name"
            Dim FZKEN1002 = "FZKEN" & Nr + 1
            'letztes <string name="">(null)</string>
            Dim xeletFZKEN1002 = wib_fz.Elements("string").Where(Function(n) n.@name = "")
            xeletFZKEN1002(0).RemoveAttributes()
            xeletFZKEN1002(0).Add(New XAttribute(attrFZKEN1002, FZKEN1002))

            '-----FZCode

            'Element davor <string name="">(null)</string>
            Dim xeletFZCOD0001 = wib_fz.Elements("string").Where(Function(n) n.@name = "FZKEN1001")
            xeletFZCOD0001(0) _
                .AddBeforeSelf(<string name="">(null)</string>)

            Dim attrFZCOD1002 = "name"
            Dim FZCOD1002 = "FZCOD" & Nr + 1
            'letztes <string name="">(null)</string>
            Dim xeletFZCOD1002 = wib_fz.Elements("string").Where(Function(n) n.@name = "")
            xeletFZCOD1002(0).RemoveAttributes()
            xeletFZCOD1002(0).Add(New XAttribute(attrFZCOD1002, FZCOD1002))

            '-----FZPrototyp

            'Element davor <string name="">(null)</string>
            Dim xeletFZPro0001 = wib_fz.Elements("string").Where(Function(n) n.@name = "FZKEN1001")
            xeletFZPro0001(0) _
                .AddBeforeSelf(<string name="">(null)</string>)

            Dim attrFZPro1002 = "name"
            Dim FZPro1002 = "FZPRO" & Nr + 1
            'letztes <string name="">(null)</string>
            Dim xeletFZPro1002 = wib_fz.Elements("string").Where(Function(n) n.@name = "")
            xeletFZPro1002(0).RemoveAttributes()
            xeletFZPro1002(0).Add(New XAttribute(attrFZPro1002, FZPro1002))
            '-----FZLadung

            'Element davor <string name="">(null)</string>
            Dim xeletFZLad0001 = wib_fz.Elements("string").Where(Function(n) n.@name = "FZKEN1001")
            xeletFZLad0001(0) _
                .AddBeforeSelf(<string name="">0000?00000000000000000000</string>)

            Dim attrFZLad1002 = "name"
            Dim FZLad1002 = "FZLAD" & Nr + 1
            'letztes <string name="">(null)</string>
            Dim xeletFZLad1002 = wib_fz.Elements("string").Where(Function(n) n.@name = "")
            xeletFZLad1002(0).RemoveAttributes()
            xeletFZLad1002(0).Add(New XAttribute(attrFZLad1002, FZLad1002))

            '-----FZTor

            'Element davor <string name="">(null)</string>
            Dim xeletFZTor0001 = wib_fz.Elements("string").Where(Function(n) n.@name = "FZKEN1001")
            ' The 25 zeros give each of ComboBox9 to ComboBox33 item 0.
            xeletFZTor0001(0) _
                .AddBeforeSelf(<string name="">0000000000000000000000000</string>)

            Dim attrFZTor1002 = "name"
            ' With Nr = 1005 this yields "FZROL1006", matching the other four new names.
            Dim FZTor1002 = "FZROL" & Nr + 1
            'letztes <string name="">(null)</string>
            Dim xeletFZTor1002 = wib_fz.Elements("string").Where(Function(n) n.@name = "")
            xeletFZTor1002(0).RemoveAttributes()
            xeletFZTor1002(0).Add(New XAttribute(attrFZTor1002, FZTor1002))

            wib_fz.Save(Modpfadordner & "\specs\wib_fz.xml")
            Oberfläche.Logbox.Items.Add("Module Fahrzeuge | Neues_FZ()| Neues Fahrzeug erstellt mit der Nummer " & FZLad1002)
            Oberfläche.log()

            FZ_einlesen()
            Oberfläche.Logbox.Items.Add("Module Fahrzeuge | Neues_FZ()| neues Fahrzeug geladen ")
            Oberfläche.log()

            Oberfläche.ComboBoxWibFZ.SelectedIndex = Oberfläche.ComboBoxWibFZ.Items.Count - 1
            Oberfläche.ComboBoxWibFZ_SelectedIndexChanged()

            einzel_FZ_Speichern()
            Oberfläche.ButtonNeuesFZAbb.Visible = True
            Oberfläche.TextBoxFunkName.BackColor = Color.Red
            Oberfläche.TextBoxFZCode1.BackColor = Color.Red
            Oberfläche.TextBoxFZCode2.BackColor = Color.Red
            Oberfläche.TextBoxFZCode3.BackColor = Color.Red
            Oberfläche.TextBoxFZCode4.BackColor = Color.Red
            Oberfläche.TextBoxFZCode5.BackColor = Color.Red
            Oberfläche.TextBoxFZCode6.BackColor = Color.Red
            Oberfläche.TextBoxFunkName.Enabled = True
            Oberfläche.Logbox.Items.Add("Module Fahrzeuge | Neues_FZ()| neues Fahrzeug gespeichert ")
            Oberfläche.log()
            FZ_mit_Tor.Close()
        Catch ex As Exception
            Oberfläche.Logbox.Items.Add("Crash| Module Fahrzeuge | Neues_FZ_TOR() | " & ex.Message)
            Oberfläche.log()
        End Try
    End Sub

    ''' <summary>
    ''' Turns the siren chosen in ComboBoxSoSi back into the fourth code character, the inverse of
    ''' FZ_Ausgewaelt's mapping: index n becomes Chr(96 + n) and "Kein Horn" becomes "@". Only the
    ''' box changes; writing it to the file is left to einzel_FZ_Speichern.
    ''' </summary>
    Sub neues_Horn()
        Oberfläche.Logbox.Items.Add("--> Verarbeiten der wib_fz Datei Module Fahrzeuge | neues_Horn")
        Oberfläche.log()

        ' HEX_Rechnen is a number while the box holds a character, so 3 against "c" compares "3"
        ' with "c", and the branch runs in the usual case.
        If CStr(HEX_Rechnen) <> Oberfläche.TextBoxFZCode4.Text Then
            ' Hex(97) is "61" and Chr of &H61 is "a"; the two message boxes show these values and
            ' change no state.
            Dim DEK As Object = Hex(97)
            MsgBox(DEK)
            Dim DeZ = CLng("&H" & DEK)
            MsgBox(Chr(DeZ))

            ' "@" (64) is read back by FZ_Ausgewaelt as 64 - 64 = 0, the "Kein Horn" index.
            If Oberfläche.ComboBoxSoSi.SelectedItem = "Kein Horn" Then
                Oberfläche.TextBoxFZCode4.Text = "@"
            End If
            If Oberfläche.ComboBoxSoSi.SelectedItem = "martin4.wav" Then
                ' martin4.wav reaches "a" the same way, that is Chr(96 + 1).
                Dim EK As Object = Hex(97)
                MsgBox(EK)
                Dim EZ = CLng("&H" & EK)
                Oberfläche.TextBoxFZCode4.Text = (Chr(EZ))
            End If

            If Oberfläche.ComboBoxSoSi.SelectedItem = "lf16.wav" Then
                ' lf16.wav gives Chr(98), "b", which FZ_Ausgewaelt reads back as 98 - 96 = 2.
                Oberfläche.TextBoxFZCode4.Text = Chr(96 + 2)
            End If
            If Oberfläche.ComboBoxSoSi.SelectedItem = "tlf818.wav" Then
                Oberfläche.TextBoxFZCode4.Text = Chr(96 + 3)
            End If
            If Oberfläche.ComboBoxSoSi.SelectedItem = "rw.wav" Then
                Oberfläche.TextBoxFZCode4.Text = Chr(96 + 4)
            End If
            If Oberfläche.ComboBoxSoSi.SelectedItem = "dlk_horn_orig.wav" Then
                Oberfläche.TextBoxFZCode4.Text = Chr(96 + 5)
            End If
            If Oberfläche.ComboBoxSoSi.SelectedItem = "gtlf.wav" Then
                Oberfläche.TextBoxFZCode4.Text = Chr(96 + 6)
            End If
            If Oberfläche.ComboBoxSoSi.SelectedItem = "lfz.wav" Then
                Oberfläche.TextBoxFZCode4.Text = Chr(96 + 7)
            End If
            If Oberfläche.ComboBoxSoSi.SelectedItem = "rtwbb.wav" Then
                Oberfläche.TextBoxFZCode4.Text = Chr(96 + 8)
            End If
            If Oberfläche.ComboBoxSoSi.SelectedItem = "dlk.wav" Then
                Oberfläche.TextBoxFZCode4.Text = Chr(96 + 9)
            End If
            If Oberfläche.ComboBoxSoSi.SelectedItem = "dekon.wav" Then
                Oberfläche.TextBoxFZCode4.Text = Chr(96 + 10)
            End If
            If Oberfläche.ComboBoxSoSi.SelectedItem = "presslsim.wav" Then
                Oberfläche.TextBoxFZCode4.Text = Chr(96 + 12)
            End If
            If Oberfläche.ComboBoxSoSi.SelectedItem = "rtk_stadt.wav" Then
                Oberfläche.TextBoxFZCode4.Text = Chr(96 + 17)
            End If
            If Oberfläche.ComboBoxSoSi.SelectedItem = "tlf_stadt.wav" Then
                Oberfläche.TextBoxFZCode4.Text = Chr(96 + 18)
            End If
            If Oberfläche.ComboBoxSoSi.SelectedItem = "topas2_ehorn.wav" Then
                Oberfläche.TextBoxFZCode4.Text = Chr(96 + 19)
            End If
            If Oberfläche.ComboBoxSoSi.SelectedItem = "stw.wav" Then
                Oberfläche.TextBoxFZCode4.Text = Chr(96 + 20)
            End If
            If Oberfläche.ComboBoxSoSi.SelectedItem = "ehorn.wav" Then
                Oberfläche.TextBoxFZCode4.Text = Chr(96 + 21)
            End If
            If Oberfläche.ComboBoxSoSi.SelectedItem = "bosch.wav" Then
                Oberfläche.TextBoxFZCode4.Text = Chr(96 + 22)
            End If
            If Oberfläche.ComboBoxSoSi.SelectedItem = "elw.wav" Then
                Oberfläche.TextBoxFZCode4.Text = Chr(96 + 23)
            End If
            If Oberfläche.ComboBoxSoSi.SelectedItem = "itw.wav" Then
                Oberfläche.TextBoxFZCode4.Text = Chr(96 + 24)
            End If
            ' This repeats the tlf_stadt.wav case above with the same result, so index 27 is
            ' written as 18.
            If Oberfläche.ComboBoxSoSi.SelectedItem = "tlf_stadt.wav" Then
                Oberfläche.TextBoxFZCode4.Text = Chr(96 + 18)
            End If
            If Oberfläche.ComboBoxSoSi.SelectedItem = "s620.wav" Then
                ' Indices above 26 give characters past "z": s620.wav gives Chr(124), read back as
                ' 124 - 96 = 28.
                Oberfläche.TextBoxFZCode4.Text = Chr(96 + 28)
            End If
            If Oberfläche.ComboBoxSoSi.SelectedItem = "rtk_land.wav" Then
                Oberfläche.TextBoxFZCode4.Text = Chr(96 + 33)
            End If
            If Oberfläche.ComboBoxSoSi.SelectedItem = "tlf_land.wav" Then
                Oberfläche.TextBoxFZCode4.Text = Chr(96 + 34)
            End If
            If Oberfläche.ComboBoxSoSi.SelectedItem = "topas1_ehorn.wav" Then
                Oberfläche.TextBoxFZCode4.Text = Chr(96 + 35)
            End If
            If Oberfläche.ComboBoxSoSi.SelectedItem = "tlf_land.wav" Then
                Oberfläche.TextBoxFZCode4.Text = Chr(96 + 34)
            End If
            If Oberfläche.ComboBoxSoSi.SelectedItem = "l620.wav" Then
                Oberfläche.TextBoxFZCode4.Text = Chr(96 + 44)
            End If
        Else

        End If
    End Sub

End Module
