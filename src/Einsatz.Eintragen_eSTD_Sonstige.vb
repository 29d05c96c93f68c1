' Shows four stored values (Vogelgrippe, Hydrant, Hagel, Erdbeben) in the Sonstige group of the
' Oberfläche form. Each value gets a numbered text box and check box, 1 to 4 in that order. A
' value not equal to Nothing is written to its text box and enables both controls. The check box
' is ticked unless the value is 0.
Partial Module Einsatz

    Sub fp_parm_eintragen_eSTD_Sonstige()

        Try
            Oberfläche.GroupBoxSonstige.Enabled = True

            ' If the value is numeric, <> Nothing compares it with its default 0. A zero value
            ' then disables both controls and leaves the text box with whatever text it already
            ' had.
            If Vogelgrippe_eSTD <> Nothing Then                 'Vogelgrippe
                Oberfläche.TextBoxSonstige1.Text = Vogelgrippe_eSTD
                Oberfläche.TextBoxSonstige1.Enabled = True
                Oberfläche.CheckBoxSonstige1.Enabled = True
            Else
                Oberfläche.TextBoxSonstige1.Enabled = False
                Oberfläche.CheckBoxSonstige1.Enabled = False
            End If
            ' The check state is set even when the check box was just disabled, so a zero value
            ' always leaves it unchecked.
            If Vogelgrippe_eSTD = 0 Then
                Oberfläche.CheckBoxSonstige1.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxSonstige1.CheckState = CheckState.Checked
            End If
            If Hydrant_eSTD <> Nothing Then                      'Hydrant
                Oberfläche.TextBoxSonstige2.Text = Hydrant_eSTD
                Oberfläche.TextBoxSonstige2.Enabled = True
                Oberfläche.CheckBoxSonstige2.Enabled = True
            Else
                Oberfläche.TextBoxSonstige2.Enabled = False
                Oberfläche.CheckBoxSonstige2.Enabled = False
            End If
            If Hydrant_eSTD = 0 Then
                Oberfläche.CheckBoxSonstige2.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxSonstige2.CheckState = CheckState.Checked
            End If
            If Hagel_eSTD <> Nothing Then                      'Hagel
                Oberfläche.TextBoxSonstige3.Text = Hagel_eSTD
                Oberfläche.TextBoxSonstige3.Enabled = True
                Oberfläche.CheckBoxSonstige3.Enabled = True
            Else
                Oberfläche.TextBoxSonstige3.Enabled = False
                Oberfläche.CheckBoxSonstige3.Enabled = False
            End If
            If Hagel_eSTD = 0 Then
                Oberfläche.CheckBoxSonstige3.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxSonstige3.CheckState = CheckState.Checked
            End If

            If Erdbeben_eSTD <> Nothing Then                      'Erdbeben
                Oberfläche.TextBoxSonstige4.Text = Erdbeben_eSTD
                Oberfläche.TextBoxSonstige4.Enabled = True
                Oberfläche.CheckBoxSonstige4.Enabled = True
            Else
                Oberfläche.TextBoxSonstige4.Enabled = False
                Oberfläche.CheckBoxSonstige4.Enabled = False
            End If
            If Erdbeben_eSTD = 0 Then
                Oberfläche.CheckBoxSonstige4.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxSonstige4.CheckState = CheckState.Checked
            End If

        Catch ex As Exception
            ' An exception here is only logged to Logbox, and then log() is called; it is not
            ' rethrown. Controls updated before the failure keep their new state.
            Oberfläche.Logbox.Items.Add("Crash| Module fp_parm_lesen | fp_parm_eintragen_ist_Sonstige | " & ex.Message)
            Oberfläche.log()
        End Try
    End Sub

End Module
