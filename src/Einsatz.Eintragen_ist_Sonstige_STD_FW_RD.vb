' Copies the module-level values into the Windows Forms controls on Oberfläche: four values go
' into the Sonstige group, nine into the FW group along with the shift combo and three text boxes,
' and six into the RD group. Each value drives one text box and check box pair by the same rule. A
' set, non-zero value is written into the text box, the pair is enabled and the box is checked,
' while Nothing or zero disables the pair and unchecks the box. fp_parm_eintragen_STD_FW calls
' fp_parm_eintragen_STD_RD, which calls fp_parm_eintragen_STD_POL, so one call fills the groups in
' that order. Each method logs its own exceptions to Logbox and calls Oberfläche.log, and the
' chain goes on after a failure.
Partial Module Einsatz
    ''' <summary>
    ''' These fields are declared as Object, so every comparison below with Nothing or 0 is
    ''' late-bound. A string that cannot be converted to a number makes the = 0 test throw, which
    ''' sends control to the Catch block.
    ''' </summary>
    Public Vogelgrippe_ist As Object
    Public Hagel_ist As Object
    Public Hydrant_ist As Object
    Public Erdbeben_ist As Object
    ''' <summary>
    ''' These feed the RD group in declaration order, so Fall_STD goes to RD1 and Schlag_STD goes to
    ''' RD6, one text box and check box pair each.
    ''' </summary>
    Public Fall_STD As Object
    Public Schock_STD As Object
    Public Kreislauf_STD As Object
    Public Vergiftung_STD As Object
    Public HI_STD As Object
    ''' <summary>
    ''' These feed the FW group in declaration order, so Feuerunklar_STD goes to FW1 and VU_STD goes
    ''' to FW9.
    ''' </summary>
    Public Schlag_STD As Object
    Public Feuerunklar_STD As Object
    Public Zigarette_STD As Object
    Public Brandstifter_STD As Object
    Public PKW_STD As Object
    Public Gas_STD As Object
    Public Bombe_STD As Object
    Public Kurzschluss_STD As Object
    Public Waldbrand_STD As Object
    Public VU_STD As Object
    ''' <summary>
    ''' These are not pair fields. Schichtbegin_STD selects the ComboDienst entry, and the three
    ''' after it go straight into TextBox7 to TextBox9 with no Nothing or zero test.
    ''' </summary>
    Public Schichtbegin_STD As Object
    Public leicht_STD As Object
    Public mittel_STD As Object
    Public schwer_STD As Object

    ''' <summary>
    ''' Fills the four Sonstige pairs by the shared rule. Unlike the FW and RD methods, it calls no
    ''' further method when it finishes.
    ''' </summary>
    Public Sub fp_parm_eintragen_ist_Sonstige()
        Try

            ' The group is enabled unconditionally, and whether each pair inside it can be edited
            ' is decided per value below.
            Oberfläche.GroupBoxSonstige.Enabled = True

            ' Late-bound, Nothing takes the default value of the other operand, so <> Nothing is
            ' false both for Nothing and for 0. For example, 3 puts "3" in the box and enables the
            ' pair, while 0 disables the pair. A disabled text box keeps whatever text it showed
            ' before.
            If Vogelgrippe_ist <> Nothing Then
                Oberfläche.TextBoxSonstige1.Text = Vogelgrippe_ist

                Oberfläche.TextBoxSonstige1.Enabled = True
                Oberfläche.CheckBoxSonstige1.Enabled = True
            Else : Oberfläche.TextBoxSonstige1.Enabled = False
                Oberfläche.CheckBoxSonstige1.Enabled = False
            End If

            ' This runs separately from the test above. A field that is Nothing also compares
            ' equal to 0 here, so an absent value leaves the box unchecked, while any other
            ' number, such as 3 or -1, checks it.
            If Vogelgrippe_ist = 0 Then
                Oberfläche.CheckBoxSonstige1.CheckState = CheckState.Unchecked
            Else : Oberfläche.CheckBoxSonstige1.CheckState = CheckState.Checked
            End If

            ' The second pair shows Hydrant_ist and the third pair shows Hagel_ist, which is the
            ' reverse of their declaration order.
            If Hydrant_ist <> Nothing Then
                Oberfläche.TextBoxSonstige2.Text = Hydrant_ist
                Oberfläche.TextBoxSonstige2.Enabled = True
                Oberfläche.CheckBoxSonstige2.Enabled = True
            Else : Oberfläche.TextBoxSonstige2.Enabled = False
                Oberfläche.CheckBoxSonstige2.Enabled = False
            End If

            If Hydrant_ist = 0 Then
                Oberfläche.CheckBoxSonstige2.CheckState = CheckState.Unchecked
            Else : Oberfläche.CheckBoxSonstige2.CheckState = CheckState.Checked
            End If

            If Hagel_ist <> Nothing Then
                Oberfläche.TextBoxSonstige3.Text = Hagel_ist
                Oberfläche.TextBoxSonstige3.Enabled = True
                Oberfläche.CheckBoxSonstige3.Enabled = True
            Else : Oberfläche.TextBoxSonstige3.Enabled = False
                Oberfläche.CheckBoxSonstige3.Enabled = False
            End If

            If Hagel_ist = 0 Then
                Oberfläche.CheckBoxSonstige3.CheckState = CheckState.Unchecked
            Else : Oberfläche.CheckBoxSonstige3.CheckState = CheckState.Checked
            End If

            If Erdbeben_ist <> Nothing Then
                Oberfläche.TextBoxSonstige4.Text = Erdbeben_ist
                Oberfläche.TextBoxSonstige4.Enabled = True
                Oberfläche.CheckBoxSonstige4.Enabled = True
            Else : Oberfläche.TextBoxSonstige4.Enabled = False
                Oberfläche.CheckBoxSonstige4.Enabled = False
            End If

            If Erdbeben_ist = 0 Then
                Oberfläche.CheckBoxSonstige4.CheckState = CheckState.Unchecked
            Else : Oberfläche.CheckBoxSonstige4.CheckState = CheckState.Checked
            End If


        Catch ex As Exception
            ' Reaching this handler skips every pair after the failing value, so those pairs keep
            ' their earlier text, enabled state and check state. The method name in the message
            ' shows which group failed.
            Oberfläche.Logbox.Items.Add("Crash| Module fp_parm_lesen | fp_parm_eintragen_ist_Sonstige | " + ex.Message)
            Oberfläche.log()
        End Try

    End Sub

    ''' <summary>
    ''' Fills the shift controls and FW1 to FW9, then hands on to the RD method.
    ''' </summary>
    Public Sub fp_parm_eintragen_STD_FW()
        Try
            Oberfläche.ComboDienst.SelectedItem = Schichtbegin_STD
            ' These three are written without any test, so a field that is Nothing leaves its text
            ' box empty.
            Oberfläche.TextBox7.Text = leicht_STD
            Oberfläche.TextBox8.Text = mittel_STD
            Oberfläche.TextBox9.Text = schwer_STD

            ' The group is enabled even when all nine values are absent, and in that case every
            ' pair inside it ends up disabled.
            Oberfläche.GroupBoxFW.Enabled = True

            If Feuerunklar_STD <> Nothing Then
                Oberfläche.TextBoxFW1.Text = Feuerunklar_STD
                Oberfläche.TextBoxFW1.Enabled = True
                Oberfläche.CheckBoxFW1.Enabled = True
            Else : Oberfläche.TextBoxFW1.Enabled = False
                Oberfläche.CheckBoxFW1.Enabled = False
            End If

            If Feuerunklar_STD = 0 Then
                Oberfläche.CheckBoxFW1.CheckState = CheckState.Unchecked
            Else : Oberfläche.CheckBoxFW1.CheckState = CheckState.Checked
            End If

            If Zigarette_STD <> Nothing Then
                Oberfläche.TextBoxFW2.Text = Zigarette_STD
                Oberfläche.TextBoxFW2.Enabled = True
                Oberfläche.CheckBoxFW2.Enabled = True
            Else : Oberfläche.TextBoxFW2.Enabled = False
                Oberfläche.CheckBoxFW2.Enabled = False
            End If

            If Zigarette_STD = 0 Then
                Oberfläche.CheckBoxFW2.CheckState = CheckState.Unchecked
            Else : Oberfläche.CheckBoxFW2.CheckState = CheckState.Checked
            End If

            If Brandstifter_STD <> Nothing Then
                Oberfläche.TextBoxFW3.Text = Brandstifter_STD
                Oberfläche.TextBoxFW3.Enabled = True
                Oberfläche.CheckBoxFW3.Enabled = True
            Else : Oberfläche.TextBoxFW3.Enabled = False
                Oberfläche.CheckBoxFW3.Enabled = False
            End If

            If Brandstifter_STD = 0 Then
                Oberfläche.CheckBoxFW3.CheckState = CheckState.Unchecked
            Else : Oberfläche.CheckBoxFW3.CheckState = CheckState.Checked
            End If

            If PKW_STD <> Nothing Then
                Oberfläche.TextBoxFW4.Text = PKW_STD
                Oberfläche.TextBoxFW4.Enabled = True
                Oberfläche.CheckBoxFW4.Enabled = True
            Else : Oberfläche.TextBoxFW4.Enabled = False
                Oberfläche.CheckBoxFW4.Enabled = False
            End If

            If PKW_STD = 0 Then
                Oberfläche.CheckBoxFW4.CheckState = CheckState.Unchecked
            Else : Oberfläche.CheckBoxFW4.CheckState = CheckState.Checked
            End If

            If Gas_STD <> Nothing Then
                Oberfläche.TextBoxFW5.Text = Gas_STD
                Oberfläche.TextBoxFW5.Enabled = True
                Oberfläche.CheckBoxFW5.Enabled = True
            Else : Oberfläche.TextBoxFW5.Enabled = False
                Oberfläche.CheckBoxFW5.Enabled = False
            End If

            If Gas_STD = 0 Then
                Oberfläche.CheckBoxFW5.CheckState = CheckState.Unchecked
            Else : Oberfläche.CheckBoxFW5.CheckState = CheckState.Checked
            End If

            If Bombe_STD <> Nothing Then
                Oberfläche.TextBoxFW6.Text = Bombe_STD
                Oberfläche.TextBoxFW6.Enabled = True
                Oberfläche.CheckBoxFW6.Enabled = True
            Else : Oberfläche.TextBoxFW6.Enabled = False
                Oberfläche.CheckBoxFW6.Enabled = False
            End If

            If Bombe_STD = 0 Then
                Oberfläche.CheckBoxFW6.CheckState = CheckState.Unchecked
            Else : Oberfläche.CheckBoxFW6.CheckState = CheckState.Checked
            End If

            If Kurzschluss_STD <> Nothing Then
                Oberfläche.TextBoxFW7.Text = Kurzschluss_STD
                Oberfläche.TextBoxFW7.Enabled = True
                Oberfläche.CheckBoxFW7.Enabled = True
            Else : Oberfläche.TextBoxFW7.Enabled = False
                Oberfläche.CheckBoxFW7.Enabled = False
            End If

            If Kurzschluss_STD = 0 Then
                Oberfläche.CheckBoxFW7.CheckState = CheckState.Unchecked
            Else : Oberfläche.CheckBoxFW7.CheckState = CheckState.Checked
            End If

            If Waldbrand_STD <> Nothing Then
                Oberfläche.TextBoxFW8.Text = Waldbrand_STD
                Oberfläche.TextBoxFW8.Enabled = True
                Oberfläche.CheckBoxFW8.Enabled = True
            Else : Oberfläche.TextBoxFW8.Enabled = False
                Oberfläche.CheckBoxFW8.Enabled = False
                ' Only this pair also clears its text when the value is Nothing or zero. The other
                ' pairs leave their earlier text visible in the disabled box.
                Oberfläche.TextBoxFW8.Text = Nothing
            End If

            If Waldbrand_STD = 0 Then
                Oberfläche.CheckBoxFW8.CheckState = CheckState.Unchecked
            Else : Oberfläche.CheckBoxFW8.CheckState = CheckState.Checked
            End If

            If VU_STD <> Nothing Then
                Oberfläche.TextBoxFW9.Text = VU_STD
                Oberfläche.TextBoxFW9.Enabled = True
                Oberfläche.CheckBoxFW9.Enabled = True
            Else : Oberfläche.TextBoxFW9.Enabled = False
                Oberfläche.CheckBoxFW9.Enabled = False
            End If

            If VU_STD = 0 Then
                Oberfläche.CheckBoxFW9.CheckState = CheckState.Unchecked
            Else : Oberfläche.CheckBoxFW9.CheckState = CheckState.Checked
            End If
        Catch ex As Exception
            Oberfläche.Logbox.Items.Add("Crash| Module fp_parm_lesen | fp_parm_eintragen_STD_FW | " + ex.Message)
            Oberfläche.log()
        End Try
        ' This call sits outside the Try block, so the RD group is still filled after an exception
        ' in the FW part.
        Call fp_parm_eintragen_STD_RD()
    End Sub

    ''' <summary>
    ''' Fills RD1 to RD6 by the same rule, then calls fp_parm_eintragen_STD_POL. Calling it directly
    ''' skips the shift controls and the FW group.
    ''' </summary>
    Public Sub fp_parm_eintragen_STD_RD()
        Try
            Oberfläche.GroupBoxRD.Enabled = True

            ' For example, with Fall_STD = 2 the first pair shows "2" and is enabled and checked.
            ' With Fall_STD = 0 the pair is disabled and unchecked, and it keeps its old text.
            If Fall_STD <> Nothing Then
                Oberfläche.TextBoxRD1.Text = Fall_STD
                Oberfläche.TextBoxRD1.Enabled = True
                Oberfläche.CheckBoxRD1.Enabled = True
            Else : Oberfläche.TextBoxRD1.Enabled = False
                Oberfläche.CheckBoxRD1.Enabled = False
            End If

            If Fall_STD = 0 Then
                Oberfläche.CheckBoxRD1.CheckState = CheckState.Unchecked
            Else : Oberfläche.CheckBoxRD1.CheckState = CheckState.Checked
            End If

            If Schock_STD <> Nothing Then
                Oberfläche.TextBoxRD2.Text = Schock_STD
                Oberfläche.TextBoxRD2.Enabled = True
                Oberfläche.CheckBoxRD2.Enabled = True
            Else : Oberfläche.TextBoxRD2.Enabled = False
                Oberfläche.CheckBoxRD2.Enabled = False
            End If

            If Schock_STD = 0 Then
                Oberfläche.CheckBoxRD2.CheckState = CheckState.Unchecked
            Else : Oberfläche.CheckBoxRD2.CheckState = CheckState.Checked
            End If

            If Kreislauf_STD <> Nothing Then
                Oberfläche.TextBoxRD3.Text = Kreislauf_STD
                Oberfläche.TextBoxRD3.Enabled = True
                Oberfläche.CheckBoxRD3.Enabled = True
            Else : Oberfläche.TextBoxRD3.Enabled = False
                Oberfläche.CheckBoxRD3.Enabled = False
            End If

            If Kreislauf_STD = 0 Then
                Oberfläche.CheckBoxRD3.CheckState = CheckState.Unchecked
            Else : Oberfläche.CheckBoxRD3.CheckState = CheckState.Checked
            End If

            If Vergiftung_STD <> Nothing Then
                Oberfläche.TextBoxRD4.Text = Vergiftung_STD
                Oberfläche.TextBoxRD4.Enabled = True
                Oberfläche.CheckBoxRD4.Enabled = True
            Else : Oberfläche.TextBoxRD4.Enabled = False
                Oberfläche.CheckBoxRD4.Enabled = False
            End If

            If Vergiftung_STD = 0 Then
                Oberfläche.CheckBoxRD4.CheckState = CheckState.Unchecked
            Else : Oberfläche.CheckBoxRD4.CheckState = CheckState.Checked
            End If

            If HI_STD <> Nothing Then
                Oberfläche.TextBoxRD5.Text = HI_STD
                Oberfläche.TextBoxRD5.Enabled = True
                Oberfläche.CheckBoxRD5.Enabled = True
            Else : Oberfläche.TextBoxRD5.Enabled = False
                Oberfläche.CheckBoxRD5.Enabled = False
            End If

            If HI_STD = 0 Then
                Oberfläche.CheckBoxRD5.CheckState = CheckState.Unchecked
            Else : Oberfläche.CheckBoxRD5.CheckState = CheckState.Checked
            End If

            If Schlag_STD <> Nothing Then
                Oberfläche.TextBoxRD6.Text = Schlag_STD
                Oberfläche.TextBoxRD6.Enabled = True
                Oberfläche.CheckBoxRD6.Enabled = True
            Else : Oberfläche.TextBoxRD6.Enabled = False
                Oberfläche.CheckBoxRD6.Enabled = False
            End If

            If Schlag_STD = 0 Then
                Oberfläche.CheckBoxRD6.CheckState = CheckState.Unchecked
            Else : Oberfläche.CheckBoxRD6.CheckState = CheckState.Checked
            End If

        Catch ex As Exception
            ' Joins the strings with & where the other handlers use +, and since both operands are
            ' strings the logged text is the same.
            Oberfläche.Logbox.Items.Add("Crash| Module fp_parm_lesen | fp_parm_eintragen_STD_RD | " & ex.Message)
            Oberfläche.log()
        End Try

        ' This call is also outside the Try block, so the chain continues even when an RD value
        ' fails.
        Call fp_parm_eintragen_STD_POL()
    End Sub

End Module
