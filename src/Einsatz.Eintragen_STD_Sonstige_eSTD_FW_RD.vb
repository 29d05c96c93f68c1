' Copies stored values for the "other", fire (FW) and ambulance (RD) groups from module-level
' Object fields into the Oberfläche form, where each value drives one text box and check box pair.
' A value that compares unequal to Nothing is written into its text box and enables the pair;
' otherwise the pair is disabled. Separately, the check box is checked unless the value equals
' zero. The fire routine also sets the shift combo box and three text boxes, then calls the
' ambulance routine, which calls the police routine, so one call fills three groups in that order;
' the "other" routine stands alone. Each routine catches any exception, adds a "Crash" line to
' Logbox and calls Oberfläche.log, so a failure ends only the rest of that routine.
Partial Module Einsatz

    ''' <summary>
    ''' The fields are typed Object, so the tests below compare them by late binding, in which
    ''' Nothing counts as zero beside a number and as an empty string beside a string; a stored 0 or
    ''' "" therefore fails the &lt;&gt; Nothing test just like an unset field.
    ''' </summary>
    Public Vogelgrippe_STD, Hagel_STD, Hydrant_STD, Erdbeben_STD As Object 'C - K
    '####################### eSTD - RD
    Public Fall_eSTD, Schock_eSTD, Kreislauf_eSTD, Vergiftung_eSTD, HI_eSTD, Schlag_eSTD As Object
    '####################### eSTD - FW
    Public Feuerunklar_eSTD, Zigarette_eSTD, Brandstifter_eSTD, PKW_eSTD, Gas_eSTD, Bombe_eSTD, Kurzschluss_eSTD, Waldbrand_eSTD, VU_eSTD As Object
    ''' <summary>
    ''' Slot order differs from declaration order: Vogelgrippe goes to slot 1, Hydrant to slot 2,
    ''' Hagel to slot 3 and Erdbeben to slot 4.
    ''' </summary>
    Public Sub fp_parm_eintragen_STD_Sonstige()

        Try
            ' The group box is enabled first, so the group itself is usable even when every slot
            ' below ends up disabled.
            Oberfläche.GroupBoxSonstige.Enabled = True
            ' A field that is Nothing, zero or an empty string fails this test, so its pair is
            ' disabled and the text box keeps whatever text it already had.
            If Vogelgrippe_STD <> Nothing Then
                Oberfläche.TextBoxSonstige1.Text = Vogelgrippe_STD
                Oberfläche.TextBoxSonstige1.Enabled = True
                Oberfläche.CheckBoxSonstige1.Enabled = True

            Else
                Oberfläche.TextBoxSonstige1.Enabled = False
                Oberfläche.CheckBoxSonstige1.Enabled = False
            End If
            ' Check state is decided apart from enabling: Nothing equals 0 here, so an unset field
            ' gives Unchecked, while "3" converts to 3 and gives Checked; a string that cannot be
            ' read as a number throws, jumping to the Catch block and leaving the remaining slots
            ' as they were.
            If Vogelgrippe_STD = 0 Then
                Oberfläche.CheckBoxSonstige1.CheckState = CheckState.Unchecked

            Else
                Oberfläche.CheckBoxSonstige1.CheckState = CheckState.Checked
            End If


            ' Hydrant fills slot 2 even though Hagel is declared before it, so moving these blocks
            ' changes which control shows which value.
            If Hydrant_STD <> Nothing Then
                Oberfläche.TextBoxSonstige2.Text = Hydrant_STD
                Oberfläche.TextBoxSonstige2.Enabled = True
                Oberfläche.CheckBoxSonstige2.Enabled = True

            Else
                Oberfläche.TextBoxSonstige2.Enabled = False
                Oberfläche.CheckBoxSonstige2.Enabled = False
            End If
            If Hydrant_STD = 0 Then
                Oberfläche.CheckBoxSonstige2.CheckState = CheckState.Unchecked

            Else
                Oberfläche.CheckBoxSonstige2.CheckState = CheckState.Checked
            End If
            If Hagel_STD <> Nothing Then
                Oberfläche.TextBoxSonstige3.Text = Hagel_STD
                Oberfläche.TextBoxSonstige3.Enabled = True
                Oberfläche.CheckBoxSonstige3.Enabled = True

            Else
                Oberfläche.TextBoxSonstige3.Enabled = False
                Oberfläche.CheckBoxSonstige3.Enabled = False
            End If
            If Hagel_STD = 0 Then
                Oberfläche.CheckBoxSonstige3.CheckState = CheckState.Unchecked

            Else
                Oberfläche.CheckBoxSonstige3.CheckState = CheckState.Checked
            End If
            If Erdbeben_STD <> Nothing Then
                Oberfläche.TextBoxSonstige4.Text = Erdbeben_STD
                Oberfläche.TextBoxSonstige4.Enabled = True
                Oberfläche.CheckBoxSonstige4.Enabled = True

            Else
                Oberfläche.TextBoxSonstige4.Enabled = False
                Oberfläche.CheckBoxSonstige4.Enabled = False
            End If
            If Erdbeben_STD = 0 Then
                Oberfläche.CheckBoxSonstige4.CheckState = CheckState.Unchecked

            Else
                Oberfläche.CheckBoxSonstige4.CheckState = CheckState.Checked
            End If

        Catch ex As Exception
            ' The exception is recorded rather than rethrown, so the caller carries on; the text
            ' after "Crash|" is what identifies the failing routine in the log.
            Oberfläche.Logbox.Items.Add("Crash| Module fp_parm_lesen | fp_parm_eintragen_ist_Sonstige | " & ex.Message)
            Oberfläche.log()

        End Try


    End Sub

    ''' <summary>
    ''' Fills the shift selection, three text boxes and the nine fire slots, then always hands on to
    ''' the ambulance routine.
    ''' </summary>
    Public Sub fp_parm_eintragen_eSTD_FW()

        Try

            ' Setting SelectedItem selects an entry only if the value matches an item already in
            ' ComboDienst's list, so the list must be filled before this runs.
            Oberfläche.ComboDienst.SelectedItem = Schichtbegin_eSTD
            ' These three values are written unconditionally, without the enable and check logic
            ' the slots below use.
            Oberfläche.TextBox7.Text = leicht_eSTD
            Oberfläche.TextBox8.Text = mittel_eSTD
            Oberfläche.TextBox9.Text = schwer_eSTD
            Oberfläche.GroupBoxFW.Enabled = True
            ' Same pattern as the "other" group: filled and enabled only when the value is not
            ' Nothing, zero or empty.
            If Feuerunklar_eSTD <> Nothing Then
                Oberfläche.TextBoxFW1.Text = Feuerunklar_eSTD
                Oberfläche.TextBoxFW1.Enabled = True
                Oberfläche.CheckBoxFW1.Enabled = True

            Else
                Oberfläche.TextBoxFW1.Enabled = False
                Oberfläche.CheckBoxFW1.Enabled = False
            End If
            If Feuerunklar_eSTD = 0 Then
                Oberfläche.CheckBoxFW1.CheckState = CheckState.Unchecked

            Else
                Oberfläche.CheckBoxFW1.CheckState = CheckState.Checked
            End If
            If Zigarette_eSTD <> Nothing Then
                Oberfläche.TextBoxFW2.Text = Zigarette_eSTD
                Oberfläche.TextBoxFW2.Enabled = True
                Oberfläche.CheckBoxFW2.Enabled = True

            Else
                Oberfläche.TextBoxFW2.Enabled = False
                Oberfläche.CheckBoxFW2.Enabled = False
            End If
            If Zigarette_eSTD = 0 Then
                Oberfläche.CheckBoxFW2.CheckState = CheckState.Unchecked

            Else
                Oberfläche.CheckBoxFW2.CheckState = CheckState.Checked
            End If
            If Brandstifter_eSTD <> Nothing Then
                Oberfläche.TextBoxFW3.Text = Brandstifter_eSTD
                Oberfläche.TextBoxFW3.Enabled = True
                Oberfläche.CheckBoxFW3.Enabled = True

            Else
                Oberfläche.TextBoxFW3.Enabled = False
                Oberfläche.CheckBoxFW3.Enabled = False
            End If
            If Brandstifter_eSTD = 0 Then
                Oberfläche.CheckBoxFW3.CheckState = CheckState.Unchecked

            Else
                Oberfläche.CheckBoxFW3.CheckState = CheckState.Checked
            End If
            If PKW_eSTD <> Nothing Then
                Oberfläche.TextBoxFW4.Text = PKW_eSTD
                Oberfläche.TextBoxFW4.Enabled = True
                Oberfläche.CheckBoxFW4.Enabled = True

            Else
                Oberfläche.TextBoxFW4.Enabled = False
                Oberfläche.CheckBoxFW4.Enabled = False
            End If
            If PKW_eSTD = 0 Then
                Oberfläche.CheckBoxFW4.CheckState = CheckState.Unchecked

            Else
                Oberfläche.CheckBoxFW4.CheckState = CheckState.Checked
            End If

            If Gas_eSTD <> Nothing Then
                Oberfläche.TextBoxFW5.Text = Gas_eSTD
                Oberfläche.TextBoxFW5.Enabled = True
                Oberfläche.CheckBoxFW5.Enabled = True

            Else
                Oberfläche.TextBoxFW5.Enabled = False
                Oberfläche.CheckBoxFW5.Enabled = False
            End If
            If Gas_eSTD = 0 Then
                Oberfläche.CheckBoxFW5.CheckState = CheckState.Unchecked

            Else
                Oberfläche.CheckBoxFW5.CheckState = CheckState.Checked
            End If

            If Bombe_eSTD <> Nothing Then
                Oberfläche.TextBoxFW6.Text = Bombe_eSTD
                Oberfläche.TextBoxFW6.Enabled = True
                Oberfläche.CheckBoxFW6.Enabled = True

            Else
                Oberfläche.TextBoxFW6.Enabled = False
                Oberfläche.CheckBoxFW6.Enabled = False
            End If
            If Bombe_eSTD = 0 Then
                Oberfläche.CheckBoxFW6.CheckState = CheckState.Unchecked

            Else
                Oberfläche.CheckBoxFW6.CheckState = CheckState.Checked
            End If

            If Kurzschluss_eSTD <> Nothing Then
                Oberfläche.TextBoxFW7.Text = Kurzschluss_eSTD
                Oberfläche.TextBoxFW7.Enabled = True
                Oberfläche.CheckBoxFW7.Enabled = True

            Else
                Oberfläche.TextBoxFW7.Enabled = False
                Oberfläche.CheckBoxFW7.Enabled = False
            End If
            If Kurzschluss_eSTD = 0 Then
                Oberfläche.CheckBoxFW7.CheckState = CheckState.Unchecked

            Else
                Oberfläche.CheckBoxFW7.CheckState = CheckState.Checked
            End If


            ' Unlike the other slots, this branch also clears its text box, so a value from an
            ' earlier fill does not stay visible in a disabled slot.
            If Waldbrand_eSTD <> Nothing Then
                Oberfläche.TextBoxFW8.Text = Waldbrand_eSTD
                Oberfläche.TextBoxFW8.Enabled = True
                Oberfläche.CheckBoxFW8.Enabled = True

            Else
                Oberfläche.TextBoxFW8.Enabled = False
                Oberfläche.CheckBoxFW8.Enabled = False
                Oberfläche.TextBoxFW8.Text = Nothing
            End If
            ' A value read as 0 gives Unchecked here even though the Else branch above has already
            ' disabled the pair, so the check state of a disabled slot is always Unchecked.
            If Waldbrand_eSTD = 0 Then
                Oberfläche.CheckBoxFW8.CheckState = CheckState.Unchecked

            Else
                Oberfläche.CheckBoxFW8.CheckState = CheckState.Checked
            End If
            If VU_eSTD <> Nothing Then
                Oberfläche.TextBoxFW9.Text = VU_eSTD
                Oberfläche.TextBoxFW9.Enabled = True
                Oberfläche.CheckBoxFW9.Enabled = True

            Else
                Oberfläche.TextBoxFW9.Enabled = False
                Oberfläche.CheckBoxFW9.Enabled = False
            End If
            If VU_eSTD = 0 Then
                Oberfläche.CheckBoxFW9.CheckState = CheckState.Unchecked

            Else
                Oberfläche.CheckBoxFW9.CheckState = CheckState.Checked
            End If

        Catch ex As Exception
            Oberfläche.Logbox.Items.Add("Crash| Module fp_parm_lesen | fp_parm_eintragen_STD_FW | " & ex.Message)
            Oberfläche.log()

        End Try
        ' Placed after the Try block, so the ambulance group is filled even when filling the fire
        ' group threw part-way.
        fp_parm_eintragen_eSTD_RD()
    End Sub
    ''' <summary>
    ''' Fills the six ambulance slots with the same value-to-control rules, then chains on to the
    ''' police routine.
    ''' </summary>
    Public Sub fp_parm_eintragen_eSTD_RD()

        Try

            ' The group is enabled before any slot is checked, so a throw in the first slot still
            ' leaves the group box enabled.
            Oberfläche.GroupBoxRD.Enabled = True
            If Fall_eSTD <> Nothing Then
                Oberfläche.TextBoxRD1.Text = Fall_eSTD
                Oberfläche.TextBoxRD1.Enabled = True
                Oberfläche.CheckBoxRD1.Enabled = True

            Else
                Oberfläche.TextBoxRD1.Enabled = False
                Oberfläche.CheckBoxRD1.Enabled = False
            End If
            ' Example: Fall_eSTD holding 2 gives text "2", an enabled pair and Checked; holding 0
            ' or Nothing gives a disabled pair and Unchecked.
            If Fall_eSTD = 0 Then
                Oberfläche.CheckBoxRD1.CheckState = CheckState.Unchecked

            Else
                Oberfläche.CheckBoxRD1.CheckState = CheckState.Checked
            End If
            If Schock_eSTD <> Nothing Then
                Oberfläche.TextBoxRD2.Text = Schock_eSTD
                Oberfläche.TextBoxRD2.Enabled = True
                Oberfläche.CheckBoxRD2.Enabled = True

            Else
                Oberfläche.TextBoxRD2.Enabled = False
                Oberfläche.CheckBoxRD2.Enabled = False
            End If
            If Schock_eSTD = 0 Then
                Oberfläche.CheckBoxRD2.CheckState = CheckState.Unchecked

            Else
                Oberfläche.CheckBoxRD2.CheckState = CheckState.Checked
            End If
            If Kreislauf_eSTD <> Nothing Then
                Oberfläche.TextBoxRD3.Text = Kreislauf_eSTD
                Oberfläche.TextBoxRD3.Enabled = True
                Oberfläche.CheckBoxRD3.Enabled = True

            Else
                Oberfläche.TextBoxRD3.Enabled = False
                Oberfläche.CheckBoxRD3.Enabled = False
            End If
            If Kreislauf_eSTD = 0 Then
                Oberfläche.CheckBoxRD3.CheckState = CheckState.Unchecked

            Else
                Oberfläche.CheckBoxRD3.CheckState = CheckState.Checked
            End If
            If Vergiftung_eSTD <> Nothing Then
                Oberfläche.TextBoxRD4.Text = Vergiftung_eSTD
                Oberfläche.TextBoxRD4.Enabled = True
                Oberfläche.CheckBoxRD4.Enabled = True

            Else
                Oberfläche.TextBoxRD4.Enabled = False
                Oberfläche.CheckBoxRD4.Enabled = False
            End If
            If Vergiftung_eSTD = 0 Then
                Oberfläche.CheckBoxRD4.CheckState = CheckState.Unchecked

            Else
                Oberfläche.CheckBoxRD4.CheckState = CheckState.Checked
            End If
            If HI_eSTD <> Nothing Then
                Oberfläche.TextBoxRD5.Text = HI_eSTD
                Oberfläche.TextBoxRD5.Enabled = True
                Oberfläche.CheckBoxRD5.Enabled = True

            Else
                Oberfläche.TextBoxRD5.Enabled = False
                Oberfläche.CheckBoxRD5.Enabled = False
            End If
            If HI_eSTD = 0 Then
                Oberfläche.CheckBoxRD5.CheckState = CheckState.Unchecked

            Else
                Oberfläche.CheckBoxRD5.CheckState = CheckState.Checked
            End If
            ' The last of the six slots; adding a slot means adding both the enable block and the
            ' check block, since each sets different control properties.
            If Schlag_eSTD <> Nothing Then
                Oberfläche.TextBoxRD6.Text = Schlag_eSTD
                Oberfläche.TextBoxRD6.Enabled = True
                Oberfläche.CheckBoxRD6.Enabled = True

            Else
                Oberfläche.TextBoxRD6.Enabled = False
                Oberfläche.CheckBoxRD6.Enabled = False
            End If
            If Schlag_eSTD = 0 Then
                Oberfläche.CheckBoxRD6.CheckState = CheckState.Unchecked

            Else
                Oberfläche.CheckBoxRD6.CheckState = CheckState.Checked
            End If
        Catch ex As Exception
            ' One Catch covers all six slots, so an exception in an early slot leaves every later
            ' slot with its previous text, enabled state and check state.
            Oberfläche.Logbox.Items.Add("Crash| Module fp_parm_lesen | fp_parm_eintragen_eSTD_RD | " & ex.Message)
            Oberfläche.log()
        End Try
        ' Errors in the ambulance group are logged; this next group is still filled either way.
        fp_parm_eintragen_eSTD_POL()
    End Sub
End Module
