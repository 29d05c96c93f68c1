' Copies twenty-four values whose names end in _eSTD into the police group box on Oberfläche, one
' text box and one check box per value, and then calls fp_parm_eintragen_eSTD_Sonstige. Each value
' drives its pair in two separate steps. A comparison with Nothing decides whether the pair is
' enabled and whether its text is written. A comparison with 0 decides the check state. Value N
' goes to TextBoxPOLN and CheckBoxPOLN. An exception skips the remaining pairs and is written to
' the form's log box, and the Sonstige routine runs afterwards either way.
Partial Module Einsatz
  
    ''' <summary>
    ''' Takes no arguments and returns nothing. It only reads the shared _eSTD values and only
    ''' writes control state on Oberfläche, so each call sets the enabled and check state of all
    ''' twenty-four pairs again from the current values.
    ''' </summary>
    Public Sub fp_parm_eintragen_eSTD_POL()
        Try
            ' --- menü ---
            Oberfläche.GroupBoxPOL.Enabled = True
            '
            ' --- Einsatzparameter eintragen ---
            '
            '1 Ladendieb
            If Ladendieb_eSTD <> Nothing Then
                ' For a numeric variable, Visual Basic compares it with Nothing by comparing it
                ' with the type's default, zero, so this branch runs exactly when the value is
                ' non-zero. The assignment converts the number to text, so 5 is shown as "5".
                Oberfläche.TextBoxPOL1.Text = Ladendieb_eSTD
                Oberfläche.TextBoxPOL1.Enabled = True
                Oberfläche.CheckBoxPOL1.Enabled = True
            Else
                ' This path changes only Enabled and never assigns Text, so a disabled box still
                ' shows whatever text an earlier call put there.
                Oberfläche.TextBoxPOL1.Enabled = False
                Oberfläche.CheckBoxPOL1.Enabled = False
            End If
            ' The check state has its own test against 0 instead of being set inside the branch
            ' above, so it is assigned on both paths. Traced: value 0 gives a disabled, unchecked
            ' pair; value 3 gives text "3", both controls enabled, box checked. For a numeric
            ' value the two tests always agree, so an enabled pair is checked and a disabled pair
            ' is unchecked.
            If Ladendieb_eSTD = 0 Then
                ' Assigning CheckState raises the box's CheckStateChanged event when the state
                ' actually changes, so any handlers attached to these boxes run while this routine
                ' fills the group.
                Oberfläche.CheckBoxPOL1.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL1.CheckState = CheckState.Checked
            End If
            '
            '2 Autodieb
            If Autodieb_eSTD <> Nothing Then
                ' Pair 2 repeats the shape of pair 1 with Autodieb_eSTD. Every block below changes
                ' only the variable and the control number, so a new pair needs its own
                ' TextBoxPOLn, its own CheckBoxPOLn and a matching block here.
                Oberfläche.TextBoxPOL2.Text = Autodieb_eSTD
                Oberfläche.TextBoxPOL2.Enabled = True
                Oberfläche.CheckBoxPOL2.Enabled = True
            Else
                Oberfläche.TextBoxPOL2.Enabled = False
                Oberfläche.CheckBoxPOL2.Enabled = False
            End If
            ' A negative value is also non-zero, so it is shown, enabled and checked just like a
            ' positive one.
            If Autodieb_eSTD = 0 Then
                Oberfläche.CheckBoxPOL2.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL2.CheckState = CheckState.Checked
            End If
            '
            '3  tollwüter Hund
            If tollwut_eSTD <> Nothing Then
                ' Assigning Text raises the text box's TextChanged event when the text differs, so
                ' any handlers attached to it run during this fill as well.
                Oberfläche.TextBoxPOL3.Text = tollwut_eSTD
                Oberfläche.TextBoxPOL3.Enabled = True
                Oberfläche.CheckBoxPOL3.Enabled = True
            Else
                Oberfläche.TextBoxPOL3.Enabled = False
                Oberfläche.CheckBoxPOL3.Enabled = False
            End If
            ' The comparison with 0 uses Visual Basic's implicit conversion of tollwut_eSTD, so
            ' the same test works whatever numeric type the variable has.
            If tollwut_eSTD = 0 Then
                Oberfläche.CheckBoxPOL3.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL3.CheckState = CheckState.Checked
            End If
            '
            '4 Raudy
            If Raudy_eSTD <> Nothing Then
                Oberfläche.TextBoxPOL4.Text = Raudy_eSTD
                Oberfläche.TextBoxPOL4.Enabled = True
                Oberfläche.CheckBoxPOL4.Enabled = True
            Else
                Oberfläche.TextBoxPOL4.Enabled = False
                Oberfläche.CheckBoxPOL4.Enabled = False
            End If
            If Raudy_eSTD = 0 Then
                Oberfläche.CheckBoxPOL4.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL4.CheckState = CheckState.Checked
            End If
            '
            '5 Bombenleger
            If Bombenleger_eSTD <> Nothing Then
                ' Pair 5 reads Bombenleger_eSTD. The control number, not the variable name, ties a
                ' value to its controls.
                Oberfläche.TextBoxPOL5.Text = Bombenleger_eSTD
                Oberfläche.TextBoxPOL5.Enabled = True
                Oberfläche.CheckBoxPOL5.Enabled = True
            Else
                Oberfläche.TextBoxPOL5.Enabled = False
                Oberfläche.CheckBoxPOL5.Enabled = False
            End If
            If Bombenleger_eSTD = 0 Then
                Oberfläche.CheckBoxPOL5.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL5.CheckState = CheckState.Checked
            End If
            '
            '6 Amokfahrer
            If Amokfahrer_eSTD <> Nothing Then
                ' If a line in an earlier block throws, control jumps to the Catch, and this pair
                ' and every pair after it keep the state they had before the call.
                Oberfläche.TextBoxPOL6.Text = Amokfahrer_eSTD
                Oberfläche.TextBoxPOL6.Enabled = True
                Oberfläche.CheckBoxPOL6.Enabled = True
            Else
                Oberfläche.TextBoxPOL6.Enabled = False
                Oberfläche.CheckBoxPOL6.Enabled = False
            End If
            If Amokfahrer_eSTD = 0 Then
                Oberfläche.CheckBoxPOL6.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL6.CheckState = CheckState.Checked
            End If
            '
            '7 Geiselnahme
            If Geiselnahme_eSTD <> Nothing Then
                Oberfläche.TextBoxPOL7.Text = Geiselnahme_eSTD
                Oberfläche.TextBoxPOL7.Enabled = True
                Oberfläche.CheckBoxPOL7.Enabled = True
            Else
                Oberfläche.TextBoxPOL7.Enabled = False
                Oberfläche.CheckBoxPOL7.Enabled = False
            End If
            If Geiselnahme_eSTD = 0 Then
                Oberfläche.CheckBoxPOL7.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL7.CheckState = CheckState.Checked
            End If
            '
            '8 Demo
            If Demo_eSTD <> Nothing Then
                ' Pair 8 maps Demo_eSTD the same way. A value of 1 shows "1", enables both
                ' controls and checks the box.
                Oberfläche.TextBoxPOL8.Text = Demo_eSTD
                Oberfläche.TextBoxPOL8.Enabled = True
                Oberfläche.CheckBoxPOL8.Enabled = True
            Else
                Oberfläche.TextBoxPOL8.Enabled = False
                Oberfläche.CheckBoxPOL8.Enabled = False
            End If
            If Demo_eSTD = 0 Then
                Oberfläche.CheckBoxPOL8.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL8.CheckState = CheckState.Checked
            End If
            '
            '9 Bankraub
            If Bankraub_eSTD <> Nothing Then
                ' Pair 9 reads Bankraub_eSTD. Its enable test and its check test are independent
                ' statements, so changing one rule means editing both places in the block.
                Oberfläche.TextBoxPOL9.Text = Bankraub_eSTD
                Oberfläche.TextBoxPOL9.Enabled = True
                Oberfläche.CheckBoxPOL9.Enabled = True
            Else
                Oberfläche.TextBoxPOL9.Enabled = False
                Oberfläche.CheckBoxPOL9.Enabled = False
            End If
            If Bankraub_eSTD = 0 Then
                Oberfläche.CheckBoxPOL9.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL9.CheckState = CheckState.Checked
            End If
            '
            '10 Schaltkasten
            If Schaltkasten_eSTD <> Nothing Then
                Oberfläche.TextBoxPOL10.Text = Schaltkasten_eSTD
                Oberfläche.TextBoxPOL10.Enabled = True
                Oberfläche.CheckBoxPOL10.Enabled = True
            Else
                Oberfläche.TextBoxPOL10.Enabled = False
                Oberfläche.CheckBoxPOL10.Enabled = False
            End If
            If Schaltkasten_eSTD = 0 Then
                Oberfläche.CheckBoxPOL10.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL10.CheckState = CheckState.Checked
            End If
            '
            '11 Ertrinken
            If Ertrinken_eSTD <> Nothing Then
                ' Pair 11 reads Ertrinken_eSTD. The blocks are independent of each other, so their
                ' order here affects only which controls are already filled if an exception
                ' interrupts the routine.
                Oberfläche.TextBoxPOL11.Text = Ertrinken_eSTD
                Oberfläche.TextBoxPOL11.Enabled = True
                Oberfläche.CheckBoxPOL11.Enabled = True
            Else
                Oberfläche.TextBoxPOL11.Enabled = False
                Oberfläche.CheckBoxPOL11.Enabled = False
            End If
            If Ertrinken_eSTD = 0 Then
                Oberfläche.CheckBoxPOL11.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL11.CheckState = CheckState.Checked
            End If
            '
            '12 Vermiste_P
            If Vermiste_P_eSTD <> Nothing Then
                ' Pair 12 reads Vermiste_P_eSTD, spelled as the variable is declared. A rename has
                ' to match that spelling exactly.
                Oberfläche.TextBoxPOL12.Text = Vermiste_P_eSTD
                Oberfläche.TextBoxPOL12.Enabled = True
                Oberfläche.CheckBoxPOL12.Enabled = True
            Else
                Oberfläche.TextBoxPOL12.Enabled = False
                Oberfläche.CheckBoxPOL12.Enabled = False
            End If
            If Vermiste_P_eSTD = 0 Then
                Oberfläche.CheckBoxPOL12.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL12.CheckState = CheckState.Checked
            End If
            '
            '13 Taschendieb
            If Taschendieb_eSTD <> Nothing Then
                Oberfläche.TextBoxPOL13.Text = Taschendieb_eSTD
                Oberfläche.TextBoxPOL13.Enabled = True
                Oberfläche.CheckBoxPOL13.Enabled = True
            Else
                Oberfläche.TextBoxPOL13.Enabled = False
                Oberfläche.CheckBoxPOL13.Enabled = False
            End If
            If Taschendieb_eSTD = 0 Then
                Oberfläche.CheckBoxPOL13.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL13.CheckState = CheckState.Checked
            End If
            '
            '14 Personen auf Gleise
            If P_Gleise_eSTD <> Nothing Then
                ' Pair 14 reads P_Gleise_eSTD and pair 15 below reads P_Fenster_eSTD. The variable
                ' names are shorter than the heading comments, so search by variable name rather
                ' than heading text.
                Oberfläche.TextBoxPOL14.Text = P_Gleise_eSTD
                Oberfläche.TextBoxPOL14.Enabled = True
                Oberfläche.CheckBoxPOL14.Enabled = True
            Else
                Oberfläche.TextBoxPOL14.Enabled = False
                Oberfläche.CheckBoxPOL14.Enabled = False
            End If
            If P_Gleise_eSTD = 0 Then
                Oberfläche.CheckBoxPOL14.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL14.CheckState = CheckState.Checked
            End If
            '
            '15 Personen aus Fenster
            If P_Fenster_eSTD <> Nothing Then
                Oberfläche.TextBoxPOL15.Text = P_Fenster_eSTD
                Oberfläche.TextBoxPOL15.Enabled = True
                Oberfläche.CheckBoxPOL15.Enabled = True
            Else
                Oberfläche.TextBoxPOL15.Enabled = False
                Oberfläche.CheckBoxPOL15.Enabled = False
            End If
            If P_Fenster_eSTD = 0 Then
                Oberfläche.CheckBoxPOL15.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL15.CheckState = CheckState.Checked
            End If
            '
            '16 Amoklauf
            If Amoklauf_eSTD <> Nothing Then
                Oberfläche.TextBoxPOL16.Text = Amoklauf_eSTD
                Oberfläche.TextBoxPOL16.Enabled = True
                Oberfläche.CheckBoxPOL16.Enabled = True
            Else
                Oberfläche.TextBoxPOL16.Enabled = False
                Oberfläche.CheckBoxPOL16.Enabled = False
            End If
            If Amoklauf_eSTD = 0 Then
                Oberfläche.CheckBoxPOL16.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL16.CheckState = CheckState.Checked
            End If
            '
            '17 Mord
            If Mord_eSTD <> Nothing Then
                ' Pair 17 reads Mord_eSTD and pair 18 reads Mordopfer_eSTD. These are separate
                ' variables with separate controls, even though one name starts with the other.
                Oberfläche.TextBoxPOL17.Text = Mord_eSTD
                Oberfläche.TextBoxPOL17.Enabled = True
                Oberfläche.CheckBoxPOL17.Enabled = True
            Else
                Oberfläche.TextBoxPOL17.Enabled = False
                Oberfläche.CheckBoxPOL17.Enabled = False
            End If
            If Mord_eSTD = 0 Then
                Oberfläche.CheckBoxPOL17.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL17.CheckState = CheckState.Checked
            End If
            '
            '18 Mordopfer
            If Mordopfer_eSTD <> Nothing Then
                Oberfläche.TextBoxPOL18.Text = Mordopfer_eSTD
                Oberfläche.TextBoxPOL18.Enabled = True
                Oberfläche.CheckBoxPOL18.Enabled = True
            Else
                Oberfläche.TextBoxPOL18.Enabled = False
                Oberfläche.CheckBoxPOL18.Enabled = False
            End If
            If Mordopfer_eSTD = 0 Then
                Oberfläche.CheckBoxPOL18.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL18.CheckState = CheckState.Checked
            End If
            '
            '19 Mob
            If Mob_eSTD <> Nothing Then
                Oberfläche.TextBoxPOL19.Text = Mob_eSTD
                Oberfläche.TextBoxPOL19.Enabled = True
                Oberfläche.CheckBoxPOL19.Enabled = True
            Else
                Oberfläche.TextBoxPOL19.Enabled = False
                Oberfläche.CheckBoxPOL19.Enabled = False
            End If
            If Mob_eSTD = 0 Then
                Oberfläche.CheckBoxPOL19.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL19.CheckState = CheckState.Checked
            End If
            '
            '20 Sniper
            If Sniper_eSTD <> Nothing Then
                ' Pair 20 reads Sniper_eSTD. The value 0 disables the pair and unchecks the box;
                ' any other value enables the pair and checks the box.
                Oberfläche.TextBoxPOL20.Text = Sniper_eSTD
                Oberfläche.TextBoxPOL20.Enabled = True
                Oberfläche.CheckBoxPOL20.Enabled = True
            Else
                Oberfläche.TextBoxPOL20.Enabled = False
                Oberfläche.CheckBoxPOL20.Enabled = False
            End If
            If Sniper_eSTD = 0 Then
                Oberfläche.CheckBoxPOL20.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL20.CheckState = CheckState.Checked
            End If
            '
            '21 Körperverletzung
            If Punch_eSTD <> Nothing Then
                ' Pair 21 takes its value from Punch_eSTD, even though the heading above names a
                ' different incident. The number 21 in the control names is the only link between
                ' the two.
                Oberfläche.TextBoxPOL21.Text = Punch_eSTD
                Oberfläche.TextBoxPOL21.Enabled = True
                Oberfläche.CheckBoxPOL21.Enabled = True
            Else
                Oberfläche.TextBoxPOL21.Enabled = False
                Oberfläche.CheckBoxPOL21.Enabled = False
            End If
            If Punch_eSTD = 0 Then
                Oberfläche.CheckBoxPOL21.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL21.CheckState = CheckState.Checked
            End If
            '
            '22 defekter Ampel
            If Ampel_eSTD <> Nothing Then
                ' Pair 22 reads Ampel_eSTD and follows the same two tests as every other pair.
                Oberfläche.TextBoxPOL22.Text = Ampel_eSTD
                Oberfläche.TextBoxPOL22.Enabled = True
                Oberfläche.CheckBoxPOL22.Enabled = True
            Else
                Oberfläche.TextBoxPOL22.Enabled = False
                Oberfläche.CheckBoxPOL22.Enabled = False
            End If
            If Ampel_eSTD = 0 Then
                Oberfläche.CheckBoxPOL22.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL22.CheckState = CheckState.Checked
            End If
            '
            '23 Stau
            If Stau_eSTD <> Nothing Then
                ' Pair 23 reads Stau_eSTD. Its text box receives the converted number only when
                ' the value is non-zero.
                Oberfläche.TextBoxPOL23.Text = Stau_eSTD
                Oberfläche.TextBoxPOL23.Enabled = True
                Oberfläche.CheckBoxPOL23.Enabled = True
            Else
                Oberfläche.TextBoxPOL23.Enabled = False
                Oberfläche.CheckBoxPOL23.Enabled = False
            End If
            If Stau_eSTD = 0 Then
                Oberfläche.CheckBoxPOL23.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL23.CheckState = CheckState.Checked
            End If
            '
            '24 defekte Bahnschranke
            If Bahnschranke_eSTD <> Nothing Then
                ' Pair 24, Bahnschranke_eSTD, is the last one. TextBoxPOL24 and CheckBoxPOL24 are
                ' the highest-numbered controls this routine writes.
                Oberfläche.TextBoxPOL24.Text = Bahnschranke_eSTD
                Oberfläche.TextBoxPOL24.Enabled = True
                Oberfläche.CheckBoxPOL24.Enabled = True
            Else
                Oberfläche.TextBoxPOL24.Enabled = False
                Oberfläche.CheckBoxPOL24.Enabled = False
            End If
            If Bahnschranke_eSTD = 0 Then
                Oberfläche.CheckBoxPOL24.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxPOL24.CheckState = CheckState.Checked
            End If
            '
        Catch ex As Exception
            ' Any exception from the pairs above ends up here. Only the message is logged, with
            ' the labels written in this string, so search the log box for that text to find
            ' entries from this routine.
            Oberfläche.Logbox.Items.Add("Crash| Module fp_parm_lesen | fp_parm_eintragen_ist_POL | " & ex.Message)
            ' After logging, the exception is not rethrown. Control leaves the Try block and
            ' continues to the Sonstige call below, so that routine runs whether or not every pair
            ' was filled.
            Oberfläche.log()
        End Try
        'sonstiges auslesen
        fp_parm_eintragen_eSTD_Sonstige()
        ' The Sonstige call before this line lies outside the Try block, so an exception it throws
        ' is not handled here and passes to the caller.
        Exit Sub
    End Sub
 
End Module
