' Copies the current police values into the POL group of the Oberfläche form and then hands off to
' the next group's fill routine. Each of the 24 rows pairs one module-level "_ist" value with
' TextBoxPOLn and CheckBoxPOLn, where n runs from 1 to 24 in a fixed order. Every row makes two
' separate decisions. A "<> Nothing" test sets the text and switches both controls on or off. A "=
' 0" test then sets the check state. Any exception is written to the form's log box, and after
' that the call still goes on to fp_parm_eintragen_ist_Sonstige.
Imports System
Partial Module Einsatz

    ''' <summary>
    ''' Reads only module-level fields and writes only to controls, so the caller must fill the
    ''' "_ist" values before calling. Rows are filled top to bottom. If row k throws, rows after k
    ''' are left exactly as they were.
    ''' </summary>
    Public Sub fp_parm_eintragen_ist_POL()
        Try
            ' The group is enabled even when every row below ends up disabled. That keeps the
            ' group itself usable and leaves the per-row Enabled flags to decide what the user can
            ' touch.
            Oberfläche.GroupBoxPOL.Enabled = True

            'polizei
            If (Ladendieb_ist <> Nothing) Then
                ' This is the only place the row's text changes. The value is assigned straight to
                ' Text and turned into its text form by the language's implicit conversion. For a
                ' numeric field, VB compares it with Nothing as its default value zero, so this
                ' branch runs only for a non-zero value.
                Oberfläche.TextBoxPOL1.Text = Ladendieb_ist
                Oberfläche.TextBoxPOL1.Enabled = True
                Oberfläche.CheckBoxPOL1.Enabled = True
            Else
                ' Disabling does not clear Text. A row that had a value earlier and now has none
                ' keeps showing the old text, greyed out.
                Oberfläche.TextBoxPOL1.Enabled = False
                Oberfläche.CheckBoxPOL1.Enabled = False
            End If
            ' The check state is decided separately from the enable branch above, so it is set
            ' even while the checkbox is disabled. For example, Ladendieb_ist = 4 gives text "4",
            ' both controls enabled and Checked. Ladendieb_ist = 0 leaves both disabled and
            ' Unchecked.
            If (Ladendieb_ist = 0) Then
                Oberfläche.CheckBoxPOL1.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL1.CheckState = CheckState.Checked
            End If

            ' Row 2 follows the same two-step pattern as row 1. When renaming or reordering a row,
            ' change the TextBox and CheckBox number together so the text and the tick stay on the
            ' same field.
            If (Autodieb_ist <> Nothing) Then
                Oberfläche.TextBoxPOL2.Text = Autodieb_ist
                Oberfläche.TextBoxPOL2.Enabled = True
                Oberfläche.CheckBoxPOL2.Enabled = True
            Else
                Oberfläche.TextBoxPOL2.Enabled = False
                Oberfläche.CheckBoxPOL2.Enabled = False
            End If
            If (Autodieb_ist = 0) Then
                Oberfläche.CheckBoxPOL2.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL2.CheckState = CheckState.Checked
            End If

            ' Row 3 is fed by tollwut_ist. The field name is lower-case here, unlike its
            ' neighbours, and it must be matched exactly wherever it is declared.
            If (tollwut_ist <> Nothing) Then
                Oberfläche.TextBoxPOL3.Text = tollwut_ist
                Oberfläche.TextBoxPOL3.Enabled = True
                Oberfläche.CheckBoxPOL3.Enabled = True
            Else
                Oberfläche.TextBoxPOL3.Enabled = False
                Oberfläche.CheckBoxPOL3.Enabled = False
            End If
            If (tollwut_ist = 0) Then
                Oberfläche.CheckBoxPOL3.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL3.CheckState = CheckState.Checked
            End If

            ' Row 4 reads Raudy_ist. If it is zero, both controls are greyed out and the tick is
            ' removed in the same pass.
            If (Raudy_ist <> Nothing) Then
                Oberfläche.TextBoxPOL4.Text = Raudy_ist
                Oberfläche.TextBoxPOL4.Enabled = True
                Oberfläche.CheckBoxPOL4.Enabled = True
            Else
                Oberfläche.TextBoxPOL4.Enabled = False
                Oberfläche.CheckBoxPOL4.Enabled = False
            End If
            If (Raudy_ist = 0) Then
                Oberfläche.CheckBoxPOL4.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL4.CheckState = CheckState.Checked
            End If

            If (Bombenleger_ist <> Nothing) Then
                Oberfläche.TextBoxPOL5.Text = Bombenleger_ist
                Oberfläche.TextBoxPOL5.Enabled = True
                Oberfläche.CheckBoxPOL5.Enabled = True
            Else
                Oberfläche.TextBoxPOL5.Enabled = False
                Oberfläche.CheckBoxPOL5.Enabled = False
            End If
            If (Bombenleger_ist = 0) Then
                Oberfläche.CheckBoxPOL5.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL5.CheckState = CheckState.Checked
            End If

            If (Amokfahrer_ist <> Nothing) Then
                Oberfläche.TextBoxPOL6.Text = Amokfahrer_ist
                Oberfläche.TextBoxPOL6.Enabled = True
                Oberfläche.CheckBoxPOL6.Enabled = True
            Else
                Oberfläche.TextBoxPOL6.Enabled = False
                Oberfläche.CheckBoxPOL6.Enabled = False
            End If
            If (Amokfahrer_ist = 0) Then
                Oberfläche.CheckBoxPOL6.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL6.CheckState = CheckState.Checked
            End If

            ' Row 7 is fed by Geiselnahme_ist and, like every row, leaves any text already in
            ' TextBoxPOL7 in place when the value tests as Nothing.
            If (Geiselnahme_ist <> Nothing) Then
                Oberfläche.TextBoxPOL7.Text = Geiselnahme_ist
                Oberfläche.TextBoxPOL7.Enabled = True
                Oberfläche.CheckBoxPOL7.Enabled = True
            Else
                Oberfläche.TextBoxPOL7.Enabled = False
                Oberfläche.CheckBoxPOL7.Enabled = False
            End If
            If (Geiselnahme_ist = 0) Then
                Oberfläche.CheckBoxPOL7.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL7.CheckState = CheckState.Checked
            End If

            If (Demo_ist <> Nothing) Then
                Oberfläche.TextBoxPOL8.Text = Demo_ist
                Oberfläche.TextBoxPOL8.Enabled = True
                Oberfläche.CheckBoxPOL8.Enabled = True
            Else
                Oberfläche.TextBoxPOL8.Enabled = False
                Oberfläche.CheckBoxPOL8.Enabled = False
            End If
            If (Demo_ist = 0) Then
                Oberfläche.CheckBoxPOL8.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL8.CheckState = CheckState.Checked
            End If

            If (Bankraub_ist <> Nothing) Then
                Oberfläche.TextBoxPOL9.Text = Bankraub_ist
                Oberfläche.TextBoxPOL9.Enabled = True
                Oberfläche.CheckBoxPOL9.Enabled = True
            Else
                Oberfläche.TextBoxPOL9.Enabled = False
                Oberfläche.CheckBoxPOL9.Enabled = False
            End If
            If (Bankraub_ist = 0) Then
                Oberfläche.CheckBoxPOL9.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL9.CheckState = CheckState.Checked
            End If

            ' Row 10 uses Schaltkasten_ist. Its rule matches the others: a value of 5 would show
            ' "5", enable the row and set Checked.
            If (Schaltkasten_ist <> Nothing) Then
                Oberfläche.TextBoxPOL10.Text = Schaltkasten_ist
                Oberfläche.TextBoxPOL10.Enabled = True
                Oberfläche.CheckBoxPOL10.Enabled = True
            Else
                Oberfläche.TextBoxPOL10.Enabled = False
                Oberfläche.CheckBoxPOL10.Enabled = False
            End If
            If (Schaltkasten_ist = 0) Then
                Oberfläche.CheckBoxPOL10.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL10.CheckState = CheckState.Checked
            End If

            If (Ertrinken_ist <> Nothing) Then
                Oberfläche.TextBoxPOL11.Text = Ertrinken_ist
                Oberfläche.TextBoxPOL11.Enabled = True
                Oberfläche.CheckBoxPOL11.Enabled = True
            Else
                Oberfläche.TextBoxPOL11.Enabled = False
                Oberfläche.CheckBoxPOL11.Enabled = False
            End If
            If (Ertrinken_ist = 0) Then
                Oberfläche.CheckBoxPOL11.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL11.CheckState = CheckState.Checked
            End If

            ' Row 12 takes its value from Vermiste_P_ist. Keep that spelling as it stands, since
            ' it must match the field's declaration.
            If (Vermiste_P_ist <> Nothing) Then
                Oberfläche.TextBoxPOL12.Text = Vermiste_P_ist
                Oberfläche.TextBoxPOL12.Enabled = True
                Oberfläche.CheckBoxPOL12.Enabled = True
            Else
                Oberfläche.TextBoxPOL12.Enabled = False
                Oberfläche.CheckBoxPOL12.Enabled = False
            End If
            If (Vermiste_P_ist = 0) Then
                Oberfläche.CheckBoxPOL12.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL12.CheckState = CheckState.Checked
            End If

            If (Taschendieb_ist <> Nothing) Then
                Oberfläche.TextBoxPOL13.Text = Taschendieb_ist
                Oberfläche.TextBoxPOL13.Enabled = True
                Oberfläche.CheckBoxPOL13.Enabled = True
            Else
                Oberfläche.TextBoxPOL13.Enabled = False
                Oberfläche.CheckBoxPOL13.Enabled = False
            End If
            If (Taschendieb_ist = 0) Then
                Oberfläche.CheckBoxPOL13.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL13.CheckState = CheckState.Checked
            End If

            ' Rows 14 and 15 take P_Gleise_ist and P_Fenster_ist. Those two fields share a prefix
            ' but are filled and tested independently.
            If (P_Gleise_ist <> Nothing) Then
                Oberfläche.TextBoxPOL14.Text = P_Gleise_ist
                Oberfläche.TextBoxPOL14.Enabled = True
                Oberfläche.CheckBoxPOL14.Enabled = True
            Else
                Oberfläche.TextBoxPOL14.Enabled = False
                Oberfläche.CheckBoxPOL14.Enabled = False
            End If
            If (P_Gleise_ist = 0) Then
                Oberfläche.CheckBoxPOL14.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL14.CheckState = CheckState.Checked
            End If

            If (P_Fenster_ist <> Nothing) Then
                Oberfläche.TextBoxPOL15.Text = P_Fenster_ist
                Oberfläche.TextBoxPOL15.Enabled = True
                Oberfläche.CheckBoxPOL15.Enabled = True
            Else
                Oberfläche.TextBoxPOL15.Enabled = False
                Oberfläche.CheckBoxPOL15.Enabled = False
            End If
            If (P_Fenster_ist = 0) Then
                Oberfläche.CheckBoxPOL15.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL15.CheckState = CheckState.Checked
            End If

            If (Amoklauf_ist <> Nothing) Then
                Oberfläche.TextBoxPOL16.Text = Amoklauf_ist
                Oberfläche.TextBoxPOL16.Enabled = True
                Oberfläche.CheckBoxPOL16.Enabled = True
            Else
                Oberfläche.TextBoxPOL16.Enabled = False
                Oberfläche.CheckBoxPOL16.Enabled = False
            End If
            If (Amoklauf_ist = 0) Then
                Oberfläche.CheckBoxPOL16.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL16.CheckState = CheckState.Checked
            End If

            ' Rows 17 and 18 come from Mord_ist and Mordopfer_ist. Each has its own text box and
            ' checkbox, so one can be enabled while the other is disabled.
            If (Mord_ist <> Nothing) Then
                Oberfläche.TextBoxPOL17.Text = Mord_ist
                Oberfläche.TextBoxPOL17.Enabled = True
                Oberfläche.CheckBoxPOL17.Enabled = True
            Else
                Oberfläche.TextBoxPOL17.Enabled = False
                Oberfläche.CheckBoxPOL17.Enabled = False
            End If
            If (Mord_ist = 0) Then
                Oberfläche.CheckBoxPOL17.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL17.CheckState = CheckState.Checked
            End If

            If (Mordopfer_ist <> Nothing) Then
                Oberfläche.TextBoxPOL18.Text = Mordopfer_ist
                Oberfläche.TextBoxPOL18.Enabled = True
                Oberfläche.CheckBoxPOL18.Enabled = True
            Else
                Oberfläche.TextBoxPOL18.Enabled = False
                Oberfläche.CheckBoxPOL18.Enabled = False
            End If
            If (Mordopfer_ist = 0) Then
                Oberfläche.CheckBoxPOL18.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL18.CheckState = CheckState.Checked
            End If

            If (Mob_ist <> Nothing) Then
                Oberfläche.TextBoxPOL19.Text = Mob_ist
                Oberfläche.TextBoxPOL19.Enabled = True
                Oberfläche.CheckBoxPOL19.Enabled = True
            Else
                Oberfläche.TextBoxPOL19.Enabled = False
                Oberfläche.CheckBoxPOL19.Enabled = False
            End If
            If (Mob_ist = 0) Then
                Oberfläche.CheckBoxPOL19.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL19.CheckState = CheckState.Checked
            End If

            If (Sniper_ist <> Nothing) Then
                Oberfläche.TextBoxPOL20.Text = Sniper_ist
                Oberfläche.TextBoxPOL20.Enabled = True
                Oberfläche.CheckBoxPOL20.Enabled = True
            Else
                Oberfläche.TextBoxPOL20.Enabled = False
                Oberfläche.CheckBoxPOL20.Enabled = False
            End If
            If (Sniper_ist = 0) Then
                Oberfläche.CheckBoxPOL20.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL20.CheckState = CheckState.Checked
            End If

            ' Row 21 reads Punch_ist. Setting CheckState directly, rather than Checked, assigns
            ' the two-state values Checked and Unchecked and never leaves the box Indeterminate.
            If (Punch_ist <> Nothing) Then
                Oberfläche.TextBoxPOL21.Text = Punch_ist
                Oberfläche.TextBoxPOL21.Enabled = True
                Oberfläche.CheckBoxPOL21.Enabled = True
            Else
                Oberfläche.TextBoxPOL21.Enabled = False
                Oberfläche.CheckBoxPOL21.Enabled = False
            End If
            If (Punch_ist = 0) Then
                Oberfläche.CheckBoxPOL21.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL21.CheckState = CheckState.Checked
            End If

            If (Ampel_ist <> Nothing) Then
                Oberfläche.TextBoxPOL22.Text = Ampel_ist
                Oberfläche.TextBoxPOL22.Enabled = True
                Oberfläche.CheckBoxPOL22.Enabled = True
            Else
                Oberfläche.TextBoxPOL22.Enabled = False
                Oberfläche.CheckBoxPOL22.Enabled = False
            End If
            If (Ampel_ist = 0) Then
                Oberfläche.CheckBoxPOL22.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL22.CheckState = CheckState.Checked
            End If

            If (Stau_ist <> Nothing) Then
                Oberfläche.TextBoxPOL23.Text = Stau_ist
                Oberfläche.TextBoxPOL23.Enabled = True
                Oberfläche.CheckBoxPOL23.Enabled = True
            Else
                Oberfläche.TextBoxPOL23.Enabled = False
                Oberfläche.CheckBoxPOL23.Enabled = False
            End If
            If (Stau_ist = 0) Then
                Oberfläche.CheckBoxPOL23.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL23.CheckState = CheckState.Checked
            End If

            ' Row 24 is the last row filled here. Adding a row means adding a matching
            ' TextBoxPOL25/CheckBoxPOL25 pair on the form, and adding the same two-step block
            ' before the Catch.
            If (Bahnschranke_ist <> Nothing) Then
                Oberfläche.TextBoxPOL24.Text = Bahnschranke_ist
                Oberfläche.TextBoxPOL24.Enabled = True
                Oberfläche.CheckBoxPOL24.Enabled = True
            Else
                Oberfläche.TextBoxPOL24.Enabled = False
                Oberfläche.CheckBoxPOL24.Enabled = False
            End If
            If (Bahnschranke_ist = 0) Then
                Oberfläche.CheckBoxPOL24.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL24.CheckState = CheckState.Checked
            End If


        Catch ex As Exception
            ' Any exception from the rows lands here once. The log line carries the fixed label
            ' "fp_parm_lesen" and the method name, so searches of the log must use that exact
            ' text. The exception's message is appended at the end.
            Oberfläche.Logbox.Items.Add("Crash| Module fp_parm_lesen | fp_parm_eintragen_ist_POL | " & ex.Message)
            ' Called after the entry is added, so log() sees the new item already in Logbox.
            Oberfläche.log()
        End Try

        ' This call sits outside the Try, so it runs whether the rows finished or threw. Any
        ' exception raised inside it is not caught here and passes to this method's caller.
        fp_parm_eintragen_ist_Sonstige()

    End Sub



End Module
