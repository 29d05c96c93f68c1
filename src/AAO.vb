Imports System.Xml
Imports System.Xml.Linq
Module AAO
    Public Einheiten As XElement
    Public FW1String As String
    Public FW2String As String
    Public RDString As String
    Public SString As String
    Public PolString As String
    Public TeamString As String
    Public EinheitString As String
    ''' <summary>
    ''' Fills the unit comboboxes from wib_AAO.xml in the startup folder and keeps each listed
    ''' number in a ';'-prefixed string per list.
    ''' </summary>
    Sub Einheiten_Laden()        'Einheiten aus XML einladen

        Oberfläche.ComboBoxAAOEinheiten.Items.Clear() 'Combobox leeren
        Oberfläche.ComboBoxAAOFW1.Items.Clear() 'Combobox leeren
        Oberfläche.ComboBoxAAOFW2.Items.Clear() 'Combobox leeren
        Oberfläche.ComboBoxAAORD.Items.Clear() 'Combobox leeren
        Oberfläche.ComboBoxAAOPol.Items.Clear() 'Combobox leeren
        Oberfläche.ComboBoxAAOS.Items.Clear() 'Combobox leeren
        Oberfläche.ComboBoxAAOTeam.Items.Clear() 'Combobox leeren
        Oberfläche.ComboBoxAnfahrt.Items.Clear() 'Combobox leeren
        ' The number strings are emptied with their comboboxes, so a reload does not append to them.
        EinheitString = Nothing : FW1String = Nothing : FW2String = Nothing : RDString = Nothing
        SString = Nothing : PolString = Nothing : TeamString = Nothing

        ' Zug_lesen selects these entries by index, so their order must stay as it is.
        Oberfläche.ComboBoxAnfahrt.Items.Add("FEUER") 'Werte eintragen
        Oberfläche.ComboBoxAnfahrt.Items.Add("Demo")
        Oberfläche.ComboBoxAnfahrt.Items.Add("GSG")
        Oberfläche.ComboBoxAnfahrt.Items.Add("SIRENE")
        Oberfläche.ComboBoxAnfahrt.Items.Add("SIRENE(erzwingen)")

        Try

            Oberfläche.Logbox.Items.Add("--> Einlesen der AAO Datei | Module AAO | Einheiten_Laden") 'Log
            Oberfläche.log()    'Log

            Einheiten = XElement.Load(Application.StartupPath & "\wib_AAO.xml")

            For AW As Integer = 100 To 300  'Einheiten mit Alarmverschluss
                Dim Eingelesen_Teil2 = From Eintrag In Einheiten.Elements("string") 'filtern der XML Attribiute aus und rennteilen
                                       Where Eintrag.@name = "Zuege_" & AW
                                       Select Eintrag

                ' A missing element gives Nothing, and an empty value also compares equal to
                ' Nothing here, so both are skipped.
                If Eingelesen_Teil2.Value <> Nothing Then
                    Oberfläche.ComboBoxAAOEinheiten.Items.Add(Eingelesen_Teil2.Value)
                End If

                ' EinheitString starts with ';', so split index 0 is empty and the number for
                ' combobox entry n sits at index n + 1. Name and number are added in the same pass
                ' so these positions stay aligned.
                If Eingelesen_Teil2.Value <> Nothing Then
                    EinheitString = EinheitString & ";" & AW
                End If

            Next

            For CH As Integer = 0 To 999 'Einheiten mit Chick
                Dim Eingelesen = From Eintrag In Einheiten.Elements("string") 'filtern der XML Attribiute aus und rennteilen
                                 Where Eintrag.@name = "CHUCK_" & CH
                                 Select Eintrag

                Dim name As String = Eingelesen.Value

                ' Ranges: below 10 FW2, 11 to 299 Pol, 300 to 599 FW1, 600 to 699 RD, 700 to 899
                ' S, 900 to 999 Team. CH = 10 matches no branch, so CHUCK_10 is never listed.
                If CH < 10 Then 'Ab Bereich Einheiten ist zuende
                    If name <> Nothing Then
                        Oberfläche.ComboBoxAAOFW2.Items.Add(name)
                    End If

                    If name <> Nothing Then
                        FW2String = FW2String & ";" & CH
                    End If

                ElseIf CH > 10 And CH < 300 Then
                    If name <> Nothing Then
                        Oberfläche.ComboBoxAAOPol.Items.Add(name)
                    End If

                    If name <> Nothing Then
                        PolString = PolString & ";" & CH
                    End If

                ElseIf CH > 299 And CH < 600 Then
                    If name <> Nothing Then
                        Oberfläche.ComboBoxAAOFW1.Items.Add(name)
                    End If

                    If name <> Nothing Then
                        FW1String = FW1String & ";" & CH
                    End If

                ElseIf CH > 599 And CH < 700 Then
                    If name <> Nothing Then
                        Oberfläche.ComboBoxAAORD.Items.Add(name)
                    End If

                    If name <> Nothing Then
                        RDString = RDString & ";" & CH
                    End If

                ElseIf CH > 699 And CH < 900 Then
                    If name <> Nothing Then
                        Oberfläche.ComboBoxAAOS.Items.Add(name)
                    End If

                    If name <> Nothing Then
                        SString = SString & ";" & CH
                    End If

                ElseIf CH > 899 Then
                    If name <> Nothing Then
                        Oberfläche.ComboBoxAAOTeam.Items.Add(name)
                    End If

                    If name <> Nothing Then
                        TeamString = TeamString & ";" & CH
                    End If

                End If
            Next

            Oberfläche.Logbox.Items.Add("Module AAO | Einheiten_Laden()| Fahzeuge eingelesen und zugeordnet")
            Oberfläche.log()

            ' The blank entry goes after all names, so each name keeps the same index as its
            ' number in the matching string.
            Oberfläche.ComboBoxAAOFW1.Items.Add("")
            Oberfläche.ComboBoxAAOFW2.Items.Add("")
            Oberfläche.ComboBoxAAOPol.Items.Add("")
            Oberfläche.ComboBoxAAORD.Items.Add("")
            Oberfläche.ComboBoxAAOS.Items.Add("")
            Oberfläche.ComboBoxAAOTeam.Items.Add("")


            Oberfläche.Logbox.Items.Add("Module AAO | Einheiten_Laden()| Leerzeilen in Comboboxen erstellt")
            Oberfläche.log()

        Catch Exep As Exception 'Fehlerbehandlung
            ' Any failure, including a missing file, stops loading at that point. Lists filled so
            ' far keep their entries and the blank entries are not added.
            Oberfläche.Logbox.Items.Add("Crash| Module AAO | Einheiten_Laden()| " & Exep.Message)
            Oberfläche.log()   'Log

        End Try

    End Sub
    ''' <summary>
    ''' Decodes the group chosen in ComboBoxAAOEinheiten into rows of DataGridView1 (unit, second
    ''' unit, four flags, raw token) and sets the response mode.
    ''' </summary>
    Sub Zug_lesen()
        Oberfläche.LabelZUG.Text = Nothing 'Zugname Label zur Sicherheit Leeren
        Dim Current As String = Nothing


        Oberfläche.Logbox.Items.Add("--> Verarbeiten der AAO Datei | Module Zug_lesen | Zug Ausgewählt") 'Log
        Oberfläche.log()

        ' The group code is read from the specs file under Modpfadordner. Einheiten is reloaded
        ' from the startup folder further down, so the CHUCK_ lookups use the same file as
        ' Einheiten_Laden.
        Einheiten = XElement.Load(Reg_Abfrage.Modpfadordner & "\specs\wib_AAO.xml") 'Einheiten laden

        ' SelectedIndex + 1 skips the empty entry before the first ';'. With nothing selected (-1)
        ' the index is 0, so the name is just DOC_ALARM.
        Dim EingelesenZug = From Eintrag In Einheiten.Elements("string") 'filtern der XML Attribiute aus und rennteilen
                            Where Eintrag.@name = "DOC_ALARM" & EinheitString.Split(";")(Oberfläche.ComboBoxAAOEinheiten.SelectedIndex + 1)
                            Select Eintrag

        Oberfläche.LabelZUG.Text = EingelesenZug.Value 'Label 

        Einheiten = XElement.Load(Application.StartupPath & "\wib_AAO.xml") 'Einheiten laden und vorbereiten das Teilbuchstaben ÄÜÖ bearbeitet werden und nicht als zwei Buchstaben sondern als kodierter Buchstabe gelesen werden können nur mit Asci Code

        Oberfläche.Logbox.Items.Add("Module AAO | Zug_lesen()| Zug " & Oberfläche.LabelZUG.Text & " gewählt") 'Log
        Oberfläche.log()

        Dim WertKlein As String = Oberfläche.LabelZUG.Text 'kleinersteller

        Oberfläche.DataGridView1.Rows.Clear() 'Wenn nötig alle Reihen von der DGV löschen

        ' The appended '@' (code 64) counts as a token start, so the last real token is flushed
        ' through the same branch as the others. Without it the final vehicle would never be
        ' added.
        Dim WertGross As String = WertKlein & "@" 'Fügt zum String ein Beliebigen Nicht-Buchstaben als Abbruchtrigger hinzu

        Dim chars As String = "" 'Erstelle String

        For I As Integer = 0 To WertGross.Count - 1  'Führ einen Durchgang über die Buchstabenzahl des Strings aus

            chars = WertGross.Chars(I)

            Try

                Dim wert As Object = Asc(chars) 'Ascicode wird von Chars Abfrage abziehen und in Wert gespeichert
                ' A character with code 64 or higher ('@', letters, '`') opens a new token.
                ' Anything lower, such as a digit, is appended to the current one. A token longer
                ' than one character is a vehicle, and a lone character is a response mode.
                If wert >= 64 Then
                    ' On the first character Current is set to that character, so it always passes
                    ' through the mode check below before any digits are appended.
                    If Current = Nothing Then Current = chars 'Wenn Momentan nichts in dem String dann option

                    If Current.Count - 1 > 0 Then

                        Try
                            Dim FahrzeugCall As String = Current 'Fahrzeugkennung

                            ' Right(..., 3) is compared as a number, so a token needs at least
                            ' three trailing digits. With fewer digits the letter lands in the
                            ' text and the conversion throws. The inner Catch then logs it and
                            ' adds no row. Numbers 500 to 599 take this branch and all others take
                            ' the Else branch.
                            If Right(FahrzeugCall, 3) < 600 And Right(FahrzeugCall, 3) >= 500 Then 'Um ab Bereich > xxx nur Einsatzdaten zu bearbeiten

                                Dim Feuerwehrabfrage As String = Right(FahrzeugCall, 3) 'Abfrage der FW Nummer aus FahrzeugCall
                                Feuerwehrabfrage = Left(Feuerwehrabfrage, 2) 'Aussortieren eines Buchstabens aus der FW Nummer /  Erkennt das die Zahl der letzten zwei größte von den dann letzten Drei vom Ende sind und Lässt nur die Buchstabenzahl dann Stehn 45 <> 043

                                ' Example: token "E543" gives "543" and then "54", so this asks
                                ' for CHUCK_540. The next lookup uses the last digit alone,
                                ' CHUCK_3.
                                Dim Eingelesen_Teil2 = From Eintrag In Einheiten.Elements("string") 'filtern der XML Attribiute aus und rennteilen
                                                       Where Eintrag.@name = "CHUCK_" & Feuerwehrabfrage & 0 'Erstellen eines Teilstrings und Abfrage nach Typisch " Chuck 051"

                                Dim Eingelesen = From Eintrag In Einheiten.Elements("string") 'filtern der XML Attribiute aus und rennteilen
                                                 Where Eintrag.@name = "CHUCK_" & Right(FahrzeugCall, 1) 'Erstellen eines Teilstrings und Abfrage nach Typisch " Chuck 051"

                                '1. Konvertes des Buchstabens Denn die Ohn Bekanten 43xxx mit Buchstabe in diesem Fall wäre das Abc also z.B. E => 5 danach andersrum also wenn nach der Konvertierung "5" das Array RD 5 wäre dann nach Konvertwierung Ascicode Betrag von 8 nur noch D
                                '2. Konvertes des Ascicode Betrages in Misserfolg da E nur zu 5 Wenn dieser nun aber RD ist solange Abziehen bis ein Bekannter Wert Erreicht wird Wert immer größer null Ein Mal am Anfang abziehen um nicht 8 zur Prüfung zu haben
                                '3. Testen ob das Ergebniss aus der Rechnung nicht mehr größer null ist " nur 1.Alarm" und dann durchschalten
                                '4. Um zu lesen das es dann auch um das was nach der Neuen Funktion ist und der momentan wichtiste Wert so lange abziehen bis er nicht mehr größter 0 ist /  wenn noch nicht getestet dann Sirene abziehen sonst Sirene

                                Dim FZ As Object = Nothing
                                Dim FZ2 As Object = Nothing
                                Dim FZ3 As Object = Nothing
                                Dim FZ4 As Object = Nothing

                                Dim SubTotal As Object = Nothing
                                ' The first letter holds four flags as its offset from '@' (code
                                ' 64): 8 neuer Zug, 4 freies FZ, 2 nur 1.Alarm, 1 Sirene. Example:
                                ' 'E' is 69, and 69 - 64 = 5 = 4 + 1, so freies FZ and Sirene are
                                ' set. Only offsets 0 to 15 ('@' to 'O') split cleanly into these
                                ' four bits.
                                SubTotal = Asc(Left(FahrzeugCall, 1)) - 64


                                If SubTotal - 8 > -1 Then
                                    FZ = "neuer Zug"
                                    SubTotal = SubTotal - 8
                                Else
                                End If

                                If SubTotal - 4 > -1 Then
                                    FZ2 = "freies FZ"
                                    SubTotal = SubTotal - 4
                                Else
                                    'Fahrtzeit alle ab " immer sirenen Zeug"
                                End If
                                If SubTotal - 2 > -1 Then
                                    FZ3 = "nur 1.Alarm" 'Anfahrt Vollalarm aber nur 1. Alarm
                                    SubTotal = SubTotal - 2
                                Else
                                End If
                                If SubTotal - 1 > -1 Then
                                    FZ4 = "Sirene"
                                Else
                                End If


                                'Eintragen
                                Oberfläche.DataGridView1.Rows.Add(Eingelesen_Teil2.Value, Eingelesen.Value, FZ, FZ2, FZ3, FZ4, Current)

                                Oberfläche.Logbox.Items.Add("Module AAO | Zug_lesen()| FZ und eigenschaften des Zugs gelesen FW")
                                Oberfläche.log()   'Log

                            Else   'ansonsten Entweder zu großer Ordner oder nur Ort und Einrichtung

                                Dim FZ As Object = Nothing
                                Dim FZ2 As Object = Nothing
                                Dim FZ3 As Object = Nothing
                                Dim FZ4 As Object = Nothing

                                ' The three trailing characters are used as written, so "C042"
                                ' looks up CHUCK_042 and not CHUCK_42. Rows from this branch have
                                ' an empty second column.
                                Dim Eingelesen_Teil2 = From Eintrag In Einheiten.Elements("string") 'filtern der XML Attribiute aus und rennteilen
                                                       Where Eintrag.@name = "CHUCK_" & Right(FahrzeugCall, 3)

                                Dim SubTotal As Object = Nothing
                                SubTotal = Asc(Left(FahrzeugCall, 1)) - 64


                                If SubTotal - 8 > -1 Then
                                    FZ = "neuer Zug"
                                    SubTotal = SubTotal - 8
                                Else
                                End If

                                If SubTotal - 4 > -1 Then
                                    FZ2 = "freies FZ"
                                    SubTotal = SubTotal - 4
                                Else
                                    'Fahrtzeit alle ab " immer sirenen Zeug"
                                End If
                                If SubTotal - 2 > -1 Then
                                    FZ3 = "nur 1.Alarm" 'Anfahrt Vollalarm aber nur 1. Alarm
                                    SubTotal = SubTotal - 2
                                Else
                                End If
                                If SubTotal - 1 > -1 Then
                                    FZ4 = "Sirene"
                                Else
                                End If

                                Oberfläche.DataGridView1.Rows.Add(Eingelesen_Teil2.Value, "", FZ, FZ2, FZ3, FZ4, Current)

                                Oberfläche.Logbox.Items.Add("Module AAO | Zug_lesen()| FZ und eigenschaften des Zugs gelesen REST")
                                Oberfläche.log()   'Log

                            End If
                        Catch ex As Exception    'Fehlerbehandlung
                            Oberfläche.Logbox.Items.Add("Crash| Module AAO | Zug_lesen() | " & ex.Message)
                            Oberfläche.log()   'Log
                        End Try

                    Else
                        ' These indexes follow the order in which Einheiten_Laden adds the modes:
                        ' 0 FEUER, 1 Demo, 2 GSG, 3 SIRENE, 4 SIRENE(erzwingen). Any other lone
                        ' letter leaves the selection unchanged.
                        If Current = "@" Then
                            Oberfläche.ComboBoxAnfahrt.SelectedIndex = 0
                        End If

                        If Current = "H" Then
                            Oberfläche.ComboBoxAnfahrt.SelectedIndex = 1
                        End If

                        If Current = "P" Then
                            Oberfläche.ComboBoxAnfahrt.SelectedIndex = 2
                        End If

                        If Current = "`" Then
                            Oberfläche.ComboBoxAnfahrt.SelectedIndex = 3
                        End If

                        If Current = "A" Then
                            Oberfläche.ComboBoxAnfahrt.SelectedIndex = 4
                        End If

                    End If

                    ' This runs after every token, vehicles included, so the log repeats the
                    ' current mode.
                    Oberfläche.Logbox.Items.Add("Module AAO | Zug_lesen()| Alarmeigenschaft : " & Oberfläche.ComboBoxAnfahrt.SelectedItem) 'Log
                    Oberfläche.log()

                    ' The character that closed this token starts the next one.
                    Current = Nothing
                    Current = chars

                Else
                    Current = Current & chars
                End If

            Catch ex As Exception    'Fehlerbehandlung
                Oberfläche.Logbox.Items.Add("Crash| Module AAO | Zug_lesen() | " & ex.Message)
                Oberfläche.log()   'Log
            End Try

        Next

        Oberfläche.Logbox.Items.Add("Module AAO | Zug_lesen()| gelesen und eingetragen (Fertig)") 'Log
        Oberfläche.log()


    End Sub
End Module
