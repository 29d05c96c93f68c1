' Copies the stored per-type frequencies of police events into the police group of the main form,
' then passes on to the routine that fills the non-police events. Each of the 24 events has one
' module-level _STD value that drives one numbered TextBoxPOL and CheckBoxPOL pair. A value other
' than Nothing is written into the text box and enables the pair; otherwise the pair is disabled.
' Separately, zero unchecks the box and any other value checks it. All blocks run in order POL1 to
' POL24 inside one Try, so an exception logs a message and skips the blocks after it, while the
' final call still runs.
Partial Module Einsatz
    ''' <summary>
    ''' Takes no parameters and reads the module-level _STD values, so those must already hold their
    ''' figures when this is called.
    ''' </summary>
    Sub fp_parm_eintragen_STD_POL() 'Fügt die Häufigkeit aller Polizeieinsätze in die Textboxen ein
        Try
            ' The group is enabled first because in Windows Forms a disabled container keeps its
            ' children unusable whatever their own Enabled value. The integer 1 converts to True
            ' and 0 to False in this and the later assignments.
            Oberfläche.GroupBoxPOL.Enabled = 1
            ' Ladendiebstahl
            If Ladendieb_STD <> Nothing Then
                ' The value is converted implicitly to its text form, so a count of 12 shows as
                ' "12".
                Oberfläche.TextBoxPOL1.Text = Ladendieb_STD
                Oberfläche.TextBoxPOL1.Enabled = 1
                Oberfläche.CheckBoxPOL1.Enabled = 1
            Else
                ' This branch sets no text, so the box keeps whatever it showed before this call,
                ' only greyed out.
                Oberfläche.TextBoxPOL1.Enabled = 0
                Oberfläche.CheckBoxPOL1.Enabled = 0
            End If
            ' The check state is set apart from the enabled state, so a disabled check box still
            ' gets a state: zero gives Unchecked and anything else Checked.
            If Ladendieb_STD = 0 Then
                Oberfläche.CheckBoxPOL1.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL1.CheckState = CheckState.Checked
            End If
            ' Autodieb
            If Autodieb_STD <> Nothing Then
                Oberfläche.TextBoxPOL2.Text = Autodieb_STD
                Oberfläche.TextBoxPOL2.Enabled = 1
                Oberfläche.CheckBoxPOL2.Enabled = 1
            Else
                Oberfläche.TextBoxPOL2.Enabled = 0
                Oberfläche.CheckBoxPOL2.Enabled = 0
            End If
            ' Autodieb_STD = 0 leaves CheckBoxPOL2 both disabled by the block above and unchecked
            ' here.
            If Autodieb_STD = 0 Then
                Oberfläche.CheckBoxPOL2.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL2.CheckState = CheckState.Checked
            End If
            ' flüchtiger Tollwütiger Hund
            If tollwut_STD <> Nothing Then
                Oberfläche.TextBoxPOL3.Text = tollwut_STD
                Oberfläche.TextBoxPOL3.Enabled = 1
                Oberfläche.CheckBoxPOL3.Enabled = 1
            Else
                Oberfläche.TextBoxPOL3.Enabled = 0
                Oberfläche.CheckBoxPOL3.Enabled = 0
            End If
            ' The check state is written on every call, so a tick set by hand earlier is
            ' overwritten with the state the stored value gives.
            If tollwut_STD = 0 Then
                Oberfläche.CheckBoxPOL3.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL3.CheckState = CheckState.Checked
            End If

            ' Raudy
            If Raudy_STD <> Nothing Then
                Oberfläche.TextBoxPOL4.Text = Raudy_STD
                Oberfläche.TextBoxPOL4.Enabled = 1
                Oberfläche.CheckBoxPOL4.Enabled = 1
            Else
                Oberfläche.TextBoxPOL4.Enabled = 0
                Oberfläche.CheckBoxPOL4.Enabled = 0
            End If
            ' Because this test runs after the enable block, a zero value ends with the pair
            ' disabled and unchecked, never disabled and checked.
            If Raudy_STD = 0 Then
                Oberfläche.CheckBoxPOL4.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL4.CheckState = CheckState.Checked
            End If

            ' Bombenleger
            If Bombenleger_STD <> Nothing Then
                Oberfläche.TextBoxPOL5.Text = Bombenleger_STD
                Oberfläche.TextBoxPOL5.Enabled = 1
                Oberfläche.CheckBoxPOL5.Enabled = 1
            Else
                Oberfläche.TextBoxPOL5.Enabled = 0
                Oberfläche.CheckBoxPOL5.Enabled = 0
            End If
            ' A negative value likewise counts as non-zero here and checks the box.
            If Bombenleger_STD = 0 Then
                Oberfläche.CheckBoxPOL5.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL5.CheckState = CheckState.Checked
            End If

            ' Amokfahrer
            If Amokfahrer_STD <> Nothing Then
                Oberfläche.TextBoxPOL6.Text = Amokfahrer_STD
                Oberfläche.TextBoxPOL6.Enabled = 1
                Oberfläche.CheckBoxPOL6.Enabled = 1
            Else
                Oberfläche.TextBoxPOL6.Enabled = 0
                Oberfläche.CheckBoxPOL6.Enabled = 0
            End If
            If Amokfahrer_STD = 0 Then
                Oberfläche.CheckBoxPOL6.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL6.CheckState = CheckState.Checked
            End If

            ' Geiselnahme
            If Geiselnahme_STD <> Nothing Then
                ' Geiselnahme_STD feeds the seventh pair. Position in this list and control number
                ' must stay in step, or a count would appear beside the wrong event.
                Oberfläche.TextBoxPOL7.Text = Geiselnahme_STD
                Oberfläche.TextBoxPOL7.Enabled = 1
                Oberfläche.CheckBoxPOL7.Enabled = 1
            Else
                Oberfläche.TextBoxPOL7.Enabled = 0
                Oberfläche.CheckBoxPOL7.Enabled = 0
            End If
            If Geiselnahme_STD = 0 Then
                Oberfläche.CheckBoxPOL7.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL7.CheckState = CheckState.Checked
            End If

            ' Demo
            If Demo_STD <> Nothing Then
                Oberfläche.TextBoxPOL8.Text = Demo_STD
                Oberfläche.TextBoxPOL8.Enabled = 1
                Oberfläche.CheckBoxPOL8.Enabled = 1
            Else
                Oberfläche.TextBoxPOL8.Enabled = 0
                Oberfläche.CheckBoxPOL8.Enabled = 0
            End If
            If Demo_STD = 0 Then
                Oberfläche.CheckBoxPOL8.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL8.CheckState = CheckState.Checked
            End If

            ' Bankraub
            If Bankraub_STD <> Nothing Then
                Oberfläche.TextBoxPOL9.Text = Bankraub_STD
                Oberfläche.TextBoxPOL9.Enabled = 1
                Oberfläche.CheckBoxPOL9.Enabled = 1
            Else
                Oberfläche.TextBoxPOL9.Enabled = 0
                Oberfläche.CheckBoxPOL9.Enabled = 0
            End If
            If Bankraub_STD = 0 Then
                Oberfläche.CheckBoxPOL9.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL9.CheckState = CheckState.Checked
            End If

            ' Schaltkasten
            If Schaltkasten_STD <> Nothing Then
                Oberfläche.TextBoxPOL10.Text = Schaltkasten_STD
                Oberfläche.TextBoxPOL10.Enabled = 1
                Oberfläche.CheckBoxPOL10.Enabled = 1
            Else
                Oberfläche.TextBoxPOL10.Enabled = 0
                Oberfläche.CheckBoxPOL10.Enabled = 0
            End If
            If Schaltkasten_STD = 0 Then
                Oberfläche.CheckBoxPOL10.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL10.CheckState = CheckState.Checked
            End If

            ' Ertrinken
            If Ertrinken_STD <> Nothing Then
                Oberfläche.TextBoxPOL11.Text = Ertrinken_STD
                Oberfläche.TextBoxPOL11.Enabled = 1
                Oberfläche.CheckBoxPOL11.Enabled = 1
            Else
                Oberfläche.TextBoxPOL11.Enabled = 0
                Oberfläche.CheckBoxPOL11.Enabled = 0
            End If
            If Ertrinken_STD = 0 Then
                Oberfläche.CheckBoxPOL11.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL11.CheckState = CheckState.Checked
            End If

            ' vemisste Personen ohne Ertrinken
            If Vermiste_P_STD <> Nothing Then
                Oberfläche.TextBoxPOL12.Text = Vermiste_P_STD
                Oberfläche.TextBoxPOL12.Enabled = 1
                Oberfläche.CheckBoxPOL12.Enabled = 1
            Else
                Oberfläche.TextBoxPOL12.Enabled = 0
                Oberfläche.CheckBoxPOL12.Enabled = 0
            End If
            If Vermiste_P_STD = 0 Then
                Oberfläche.CheckBoxPOL12.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL12.CheckState = CheckState.Checked
            End If

            ' Taschendiebstahl
            If Taschendieb_STD <> Nothing Then
                Oberfläche.TextBoxPOL13.Text = Taschendieb_STD
                Oberfläche.TextBoxPOL13.Enabled = 1
                Oberfläche.CheckBoxPOL13.Enabled = 1
            Else
                Oberfläche.TextBoxPOL13.Enabled = 0
                Oberfläche.CheckBoxPOL13.Enabled = 0
            End If
            If Taschendieb_STD = 0 Then
                Oberfläche.CheckBoxPOL13.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL13.CheckState = CheckState.Checked
            End If

            ' pobeten Gleisbau
            If P_Gleise_STD <> Nothing Then
                Oberfläche.TextBoxPOL14.Text = P_Gleise_STD
                Oberfläche.TextBoxPOL14.Enabled = 1
                Oberfläche.CheckBoxPOL14.Enabled = 1
            Else
                Oberfläche.TextBoxPOL14.Enabled = 0
                Oberfläche.CheckBoxPOL14.Enabled = 0
            End If
            If P_Gleise_STD = 0 Then
                Oberfläche.CheckBoxPOL14.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL14.CheckState = CheckState.Checked
            End If

            ' pobeter Raub aus fahrendem Zug
            If P_Fenster_STD <> Nothing Then
                Oberfläche.TextBoxPOL15.Text = P_Fenster_STD
                Oberfläche.TextBoxPOL15.Enabled = 1
                Oberfläche.CheckBoxPOL15.Enabled = 1
            Else
                Oberfläche.TextBoxPOL15.Enabled = 0
                Oberfläche.CheckBoxPOL15.Enabled = 0
            End If
            If P_Fenster_STD = 0 Then
                Oberfläche.CheckBoxPOL15.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL15.CheckState = CheckState.Checked
            End If

            ' Amoklauf
            If Amoklauf_STD <> Nothing Then
                Oberfläche.TextBoxPOL16.Text = Amoklauf_STD
                Oberfläche.TextBoxPOL16.Enabled = 1
                Oberfläche.CheckBoxPOL16.Enabled = 1
            Else
                Oberfläche.TextBoxPOL16.Enabled = 0
                Oberfläche.CheckBoxPOL16.Enabled = 0
            End If
            If Amoklauf_STD = 0 Then
                Oberfläche.CheckBoxPOL16.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL16.CheckState = CheckState.Checked
            End If

            ' Mord
            If Mord_STD <> Nothing Then
                Oberfläche.TextBoxPOL17.Text = Mord_STD
                Oberfläche.TextBoxPOL17.Enabled = 1
                Oberfläche.CheckBoxPOL17.Enabled = 1
            Else
                Oberfläche.TextBoxPOL17.Enabled = 0
                Oberfläche.CheckBoxPOL17.Enabled = 0
            End If
            If Mord_STD = 0 Then
                Oberfläche.CheckBoxPOL17.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL17.CheckState = CheckState.Checked
            End If

            ' Mordopfer
            If Mordopfer_STD <> Nothing Then
                Oberfläche.TextBoxPOL18.Text = Mordopfer_STD
                Oberfläche.TextBoxPOL18.Enabled = 1
                Oberfläche.CheckBoxPOL18.Enabled = 1
            Else
                Oberfläche.TextBoxPOL18.Enabled = 0
                Oberfläche.CheckBoxPOL18.Enabled = 0
            End If
            If Mordopfer_STD = 0 Then
                Oberfläche.CheckBoxPOL18.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL18.CheckState = CheckState.Checked
            End If

            ' (Massen)Schlägerei
            If Mob_STD <> Nothing Then
                Oberfläche.TextBoxPOL19.Text = Mob_STD
                Oberfläche.TextBoxPOL19.Enabled = 1
                Oberfläche.CheckBoxPOL19.Enabled = 1
            Else
                Oberfläche.TextBoxPOL19.Enabled = 0
                Oberfläche.CheckBoxPOL19.Enabled = 0
            End If
            If Mob_STD = 0 Then
                Oberfläche.CheckBoxPOL19.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL19.CheckState = CheckState.Checked
            End If

            ' Sniper
            If Sniper_STD <> Nothing Then
                Oberfläche.TextBoxPOL20.Text = Sniper_STD
                Oberfläche.TextBoxPOL20.Enabled = 1
                Oberfläche.CheckBoxPOL20.Enabled = 1
            Else
                Oberfläche.TextBoxPOL20.Enabled = 0
                Oberfläche.CheckBoxPOL20.Enabled = 0
            End If
            If Sniper_STD = 0 Then
                Oberfläche.CheckBoxPOL20.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL20.CheckState = CheckState.Checked
            End If

            ' Punch
            If Punch_STD <> Nothing Then
                Oberfläche.TextBoxPOL21.Text = Punch_STD
                Oberfläche.TextBoxPOL21.Enabled = 1
                Oberfläche.CheckBoxPOL21.Enabled = 1
            Else
                Oberfläche.TextBoxPOL21.Enabled = 0
                Oberfläche.CheckBoxPOL21.Enabled = 0
            End If
            If Punch_STD = 0 Then
                Oberfläche.CheckBoxPOL21.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL21.CheckState = CheckState.Checked
            End If

            ' Ampel
            If Ampel_STD <> Nothing Then
                Oberfläche.TextBoxPOL22.Text = Ampel_STD
                Oberfläche.TextBoxPOL22.Enabled = 1
                Oberfläche.CheckBoxPOL22.Enabled = 1
            Else
                Oberfläche.TextBoxPOL22.Enabled = 0
                Oberfläche.CheckBoxPOL22.Enabled = 0
            End If
            If Ampel_STD = 0 Then
                Oberfläche.CheckBoxPOL22.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL22.CheckState = CheckState.Checked
            End If

            ' Stau
            If Stau_STD <> Nothing Then
                Oberfläche.TextBoxPOL23.Text = Stau_STD
                Oberfläche.TextBoxPOL23.Enabled = 1
                Oberfläche.CheckBoxPOL23.Enabled = 1
            Else
                Oberfläche.TextBoxPOL23.Enabled = 0
                Oberfläche.CheckBoxPOL23.Enabled = 0
            End If
            If Stau_STD = 0 Then
                Oberfläche.CheckBoxPOL23.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL23.CheckState = CheckState.Checked
            End If

            ' Bahnschranke
            If Bahnschranke_STD <> Nothing Then
                Oberfläche.TextBoxPOL24.Text = Bahnschranke_STD
                Oberfläche.TextBoxPOL24.Enabled = 1
                Oberfläche.CheckBoxPOL24.Enabled = 1
            Else
                Oberfläche.TextBoxPOL24.Enabled = 0
                Oberfläche.CheckBoxPOL24.Enabled = 0
            End If
            If Bahnschranke_STD = 0 Then
                Oberfläche.CheckBoxPOL24.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL24.CheckState = CheckState.Checked
            End If
        Catch ex As Exception
            ' Any exception from a control access or conversion lands here. Its message is added
            ' to Logbox with a route prefix, and it is not rethrown, so the caller carries on.
            Oberfläche.Logbox.Items.Add("Crash| Module fp_parm_lesen | fp_parm_eintragen_ist_POL | " & ex.Message)
            ' Runs after the Add, so the new entry is already in Logbox when log() is called.
            Oberfläche.log()
        End Try
        ' This call sits outside the Try, so it runs after a normal pass and after a logged
        ' exception alike, and the non-police boxes are filled after the police boxes.
        fp_parm_eintragen_STD_Sonstige() 'Aufruf der Unterroutine zum Einfügen der nicht-Polizeieinsätze in die Textboxen
    End Sub
End Module
