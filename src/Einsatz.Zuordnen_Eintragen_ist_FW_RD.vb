' Takes the current value of each incident-type field and the three `leicht`/`mittel`/`schwer`
' fields and copies them into one of three parallel sets, with the suffix `_ist`, `_STD` or
' `_eSTD`. Each copy is logged to `Oberfläche.Logbox`. `ESTD_zuordnen` then starts a chain that
' writes the `_ist` set into the form's controls. First comes the FW group, then the RD group,
' then `fp_parm_eintragen_ist_POL`. Each row gets a text box and a checkbox that are enabled and
' checked only when its value is non-zero.
Partial Module Einsatz

    ''' <summary>
    ''' Snapshots every current field into its `_ist` counterpart. Of the three copy routines, only
    ''' this one clears `Werte` afterwards; `STD_zuordnen` and `ESTD_zuordnen` leave it untouched.
    ''' </summary>
    Public Sub IST_zuordnen()
        ' Each assignment reads the unsuffixed field as it stands at call time, so the unsuffixed
        ' fields must already hold the values meant for the IST set.
        Fall_ist = Fall
        Schock_ist = Schock
        Kreislauf_ist = Kreislauf
        Vergiftung_ist = Vergiftung
        HI_ist = HI

        Schlag_ist = Schlag
        Feuerunklar_ist = Feuerunklar
        Zigarette_ist = Zigarette
        Brandstifter_ist = Brandstifter
        PKW_ist = PKW

        Gas_ist = Gas
        Bombe_ist = Bombe
        Kurzschluss_ist = Kurzschluss
        Waldbrand_ist = Waldbrand
        VU_ist = VU

        Ladendieb_ist = Ladendieb
        Autodieb_ist = Autodieb
        tollwut_ist = tollwut
        Raudy_ist = Raudy
        Bombenleger_ist = Bombenleger

        Geiselnahme_ist = Geiselnahme
        Demo_ist = Demo
        Bankraub_ist = Bankraub
        Taschendieb_ist = Taschendieb
        P_Gleise_ist = P_Gleise

        P_Fenster_ist = P_Fenster
        Amoklauf_ist = Amoklauf
        Mord_ist = Mord
        Amokfahrer_ist = Amokfahrer
        Sniper_ist = Sniper

        Vermiste_P_ist = Vermiste_P
        Mob_ist = Mob
        Punch_ist = Punch
        Mordopfer_ist = Mordopfer
        Bahnschranke_ist = Bahnschranke

        Vogelgrippe_ist = Vogelgrippe
        Hagel_ist = Hagel
        Stau_ist = Stau
        Hydrant_ist = Hydrant
        Erdbeben_ist = Erdbeben

        Ampel_ist = Ampel
        Schaltkasten_ist = Schaltkasten
        Ertrinken_ist = Ertrinken
        Schichtbegin_ist = Schichtbegin
        ' `leicht`, `mittel` and `schwer` travel with the incident fields because
        ' `fp_parm_eintragen_ist_FW` later shows the `_ist` versions in `TextBox7`, `TextBox8` and
        ' `TextBox9`.
        leicht_ist = leicht

        mittel_ist = mittel
        schwer_ist = schwer

        ' Every copy routine adds one line to the log list and then calls `Oberfläche.log()`,
        ' always in that order.
        Oberfläche.Logbox.Items.Add(" Einsatz IST eingelesen")
        Oberfläche.log()
        ' Cleared only after all `_ist` fields are filled and the log entry is written.
        Werte = Nothing
    End Sub

    ''' <summary>
    ''' Same field list as `IST_zuordnen`, copied into the `_STD` set. It neither touches the form
    ''' nor clears `Werte`, so a following routine can still read `Werte`.
    ''' </summary>
    Public Sub STD_zuordnen()
        Fall_STD = Fall
        Schock_STD = Schock
        Kreislauf_STD = Kreislauf
        Vergiftung_STD = Vergiftung
        HI_STD = HI

        Schlag_STD = Schlag
        Feuerunklar_STD = Feuerunklar
        Zigarette_STD = Zigarette
        Brandstifter_STD = Brandstifter
        PKW_STD = PKW

        Gas_STD = Gas
        Bombe_STD = Bombe
        Kurzschluss_STD = Kurzschluss
        Waldbrand_STD = Waldbrand
        VU_STD = VU

        Ladendieb_STD = Ladendieb
        Autodieb_STD = Autodieb
        tollwut_STD = tollwut
        Raudy_STD = Raudy
        Bombenleger_STD = Bombenleger

        Geiselnahme_STD = Geiselnahme
        Demo_STD = Demo
        Bankraub_STD = Bankraub
        Taschendieb_STD = Taschendieb
        P_Gleise_STD = P_Gleise

        P_Fenster_STD = P_Fenster
        Amoklauf_STD = Amoklauf
        Mord_STD = Mord
        Amokfahrer_STD = Amokfahrer
        Sniper_STD = Sniper

        Vermiste_P_STD = Vermiste_P
        Mob_STD = Mob
        Punch_STD = Punch
        Mordopfer_STD = Mordopfer
        Bahnschranke_STD = Bahnschranke

        Vogelgrippe_STD = Vogelgrippe
        Hagel_STD = Hagel
        Stau_STD = Stau
        Hydrant_STD = Hydrant
        Erdbeben_STD = Erdbeben

        Ampel_STD = Ampel
        Schaltkasten_STD = Schaltkasten
        Ertrinken_STD = Ertrinken
        Schichtbegin_STD = Schichtbegin
        ' `Schichtbegin` and the three `leicht`/`mittel`/`schwer` fields are copied here as well,
        ' so the STD set mirrors the IST set field for field.
        leicht_STD = leicht

        mittel_STD = mittel
        schwer_STD = schwer

        Oberfläche.Logbox.Items.Add(" Einsatz STD eingelesen")
        Oberfläche.log()
    End Sub

    ''' <summary>
    ''' Copies the same field list into the `_eSTD` set and then triggers the form update. The
    ''' update reads the `_ist` set, not `_eSTD`. If `IST_zuordnen` has not run before this call,
    ''' the form shows whatever the `_ist` fields held earlier, or their defaults.
    ''' </summary>
    Public Sub ESTD_zuordnen()
        Fall_eSTD = Fall
        Schock_eSTD = Schock
        Kreislauf_eSTD = Kreislauf
        Vergiftung_eSTD = Vergiftung
        HI_eSTD = HI

        Schlag_eSTD = Schlag
        Feuerunklar_eSTD = Feuerunklar
        Zigarette_eSTD = Zigarette
        Brandstifter_eSTD = Brandstifter
        PKW_eSTD = PKW

        Gas_eSTD = Gas
        Bombe_eSTD = Bombe
        Kurzschluss_eSTD = Kurzschluss
        Waldbrand_eSTD = Waldbrand
        VU_eSTD = VU

        Ladendieb_eSTD = Ladendieb
        Autodieb_eSTD = Autodieb
        tollwut_eSTD = tollwut
        Raudy_eSTD = Raudy
        Bombenleger_eSTD = Bombenleger

        Geiselnahme_eSTD = Geiselnahme
        Demo_eSTD = Demo
        Bankraub_eSTD = Bankraub
        Taschendieb_eSTD = Taschendieb
        P_Gleise_eSTD = P_Gleise

        P_Fenster_eSTD = P_Fenster
        Amoklauf_eSTD = Amoklauf
        Mord_eSTD = Mord
        Amokfahrer_eSTD = Amokfahrer
        Sniper_eSTD = Sniper

        Vermiste_P_eSTD = Vermiste_P
        Mob_eSTD = Mob
        Punch_eSTD = Punch
        Mordopfer_eSTD = Mordopfer
        Bahnschranke_eSTD = Bahnschranke

        Vogelgrippe_eSTD = Vogelgrippe
        Hagel_eSTD = Hagel
        Stau_eSTD = Stau
        Hydrant_eSTD = Hydrant
        Erdbeben_eSTD = Erdbeben

        Ampel_eSTD = Ampel
        Schaltkasten_eSTD = Schaltkasten
        Ertrinken_eSTD = Ertrinken
        Schichtbegin_eSTD = Schichtbegin
        leicht_eSTD = leicht

        mittel_eSTD = mittel
        schwer_eSTD = schwer

        ' The log line is written before the form update starts, so it appears even if the update
        ' later fails.
        Oberfläche.Logbox.Items.Add(" Einsatz ESTD eingelesen")
        Oberfläche.log()
        ' Starts the chain: `fp_parm_eintragen_ist_FW` ends by calling `fp_parm_eintragen_ist_RD`,
        ' which in turn calls `fp_parm_eintragen_ist_POL`.
        fp_parm_eintragen_ist_FW()
    End Sub
    '-----------------------------------------------------------------------------------------------------------------
    '-----------------------------------------------------------------------------------------------------------------
    ' Beginn Fahrplan Sektion 
    '-----------------------------------------------------------------------------------------------------------------
    '-----------------------------------------------------------------------------------------------------------------

    Public Sub fp_parm_eintragen_ist_FW()
        ' Any exception inside this block stops the remaining FW rows and is reported in the log.
        ' Controls already set keep their new values.
        Try
            ' Selects the entry matching `Schichtbegin_ist` in the shift combo box.
            Oberfläche.ComboDienst.SelectedItem = Schichtbegin_ist

            ' Shows the `leicht`, `mittel` and `schwer` values of the IST set in three plain text
            ' boxes. These have no enable or check logic.
            Oberfläche.TextBox7.Text = leicht_ist
            Oberfläche.TextBox8.Text = mittel_ist
            Oberfläche.TextBox9.Text = schwer_ist

            ' The group is enabled first, so each row's own `Enabled` setting below decides which
            ' controls the user can reach.
            Oberfläche.GroupBoxFW.Enabled = True
            'Feuerunklar
            If Feuerunklar_ist <> Nothing Then

                Oberfläche.TextBoxFW1.Text = Feuerunklar_ist
                Oberfläche.TextBoxFW1.Enabled = True
                Oberfläche.CheckBoxFW1.Enabled = True
            Else
                Oberfläche.TextBoxFW1.Enabled = False
                Oberfläche.CheckBoxFW1.Enabled = False

            End If

            ' A separate test sets the check mark. Combined with the test above, a value of 3
            ' gives an enabled, checked row and 0 gives a disabled, unchecked row.
            If Feuerunklar_ist = 0 Then
                Oberfläche.CheckBoxFW1.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxFW1.CheckState = CheckState.Checked
            End If


            'Zigarette
            If Zigarette_ist <> Nothing Then

                Oberfläche.TextBoxFW2.Text = Zigarette_ist
                Oberfläche.TextBoxFW2.Enabled = True
                Oberfläche.CheckBoxFW2.Enabled = True
            Else
                Oberfläche.TextBoxFW2.Enabled = False
                Oberfläche.CheckBoxFW2.Enabled = False

            End If

            If Zigarette_ist = 0 Then
                Oberfläche.CheckBoxFW2.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxFW2.CheckState = CheckState.Checked
            End If


            'Brandstifter
            If Brandstifter_ist <> Nothing Then

                Oberfläche.TextBoxFW3.Text = Brandstifter_ist
                Oberfläche.TextBoxFW3.Enabled = True
                Oberfläche.CheckBoxFW3.Enabled = True
            Else
                Oberfläche.TextBoxFW3.Enabled = False
                Oberfläche.CheckBoxFW3.Enabled = False

            End If

            If Brandstifter_ist = 0 Then
                Oberfläche.CheckBoxFW3.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxFW3.CheckState = CheckState.Checked
            End If
            'PKW
            If PKW_ist <> Nothing Then

                Oberfläche.TextBoxFW4.Text = PKW_ist
                Oberfläche.TextBoxFW4.Enabled = True
                Oberfläche.CheckBoxFW4.Enabled = True
            Else
                Oberfläche.TextBoxFW4.Enabled = False
                Oberfläche.CheckBoxFW4.Enabled = False

            End If

            If PKW_ist = 0 Then
                Oberfläche.CheckBoxFW4.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxFW4.CheckState = CheckState.Checked
            End If

            'Gas
            If Gas_ist <> Nothing Then

                Oberfläche.TextBoxFW5.Text = Gas_ist
                Oberfläche.TextBoxFW5.Enabled = True
                Oberfläche.CheckBoxFW5.Enabled = True
            Else
                Oberfläche.TextBoxFW5.Enabled = False
                Oberfläche.CheckBoxFW5.Enabled = False

            End If

            If Gas_ist = 0 Then
                Oberfläche.CheckBoxFW5.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxFW5.CheckState = CheckState.Checked
            End If
            'Bombe
            If Bombe_ist <> Nothing Then

                Oberfläche.TextBoxFW6.Text = Bombe_ist
                Oberfläche.TextBoxFW6.Enabled = True
                Oberfläche.CheckBoxFW6.Enabled = True
            Else
                Oberfläche.TextBoxFW6.Enabled = False
                Oberfläche.CheckBoxFW6.Enabled = False

            End If

            If Bombe_ist = 0 Then
                Oberfläche.CheckBoxFW6.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxFW6.CheckState = CheckState.Checked
            End If
            'Kurzschluss
            If Kurzschluss_ist <> Nothing Then

                Oberfläche.TextBoxFW7.Text = Kurzschluss_ist
                Oberfläche.TextBoxFW7.Enabled = True
                Oberfläche.CheckBoxFW7.Enabled = True
            Else
                Oberfläche.TextBoxFW7.Enabled = False
                Oberfläche.CheckBoxFW7.Enabled = False

            End If

            If Kurzschluss_ist = 0 Then
                Oberfläche.CheckBoxFW7.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxFW7.CheckState = CheckState.Checked
            End If
            'Waldbrand
            If Waldbrand_ist <> Nothing Then

                Oberfläche.TextBoxFW8.Text = Waldbrand_ist
                Oberfläche.TextBoxFW8.Enabled = True
                Oberfläche.CheckBoxFW8.Enabled = True
            Else
                Oberfläche.TextBoxFW8.Enabled = False
                Oberfläche.CheckBoxFW8.Enabled = False
                ' Only this FW row empties its text box when the value is zero or Nothing. The
                ' other rows keep their old text while disabled.
                Oberfläche.TextBoxFW8.Text = Nothing
            End If

            If Waldbrand_ist = 0 Then
                Oberfläche.CheckBoxFW8.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxFW8.CheckState = CheckState.Checked
            End If
            'VU
            If VU_ist <> Nothing Then

                Oberfläche.TextBoxFW9.Text = VU_ist
                Oberfläche.TextBoxFW9.Enabled = True
                Oberfläche.CheckBoxFW9.Enabled = True
            Else
                Oberfläche.TextBoxFW9.Enabled = False
                Oberfläche.CheckBoxFW9.Enabled = False

            End If

            ' VU is the last FW row, so the chain moves on after this check.
            If VU_ist = 0 Then
                Oberfläche.CheckBoxFW9.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxFW9.CheckState = CheckState.Checked
            End If

        Catch e As Exception
            ' The log text names `fp_parm_lesen` and this routine, followed by the exception
            ' message.
            Oberfläche.Logbox.Items.Add("Crash| Module fp_parm_lesen | fp_parm_eintragen_ist_FW | " & e.Message)
            Oberfläche.log()
        End Try
        ' This call sits outside the `Try`, so the RD rows are filled even when an FW row threw.
        fp_parm_eintragen_ist_RD()
    End Sub


    ''' <summary>
    ''' Fills the RD group from the `_ist` set with the same rule as the FW rows. A non-zero value
    ''' shows its text and enables and checks the row. Zero leaves the row disabled and unchecked,
    ''' and its text box keeps its previous text.
    ''' </summary>
    Sub fp_parm_eintragen_ist_RD()
        ' An exception here is caught and discarded without a log entry, unlike in the FW routine.
        ' `fp_parm_eintragen_ist_POL` is still called afterwards.
        Try
            ' Enabled before the rows, so the per-row `Enabled` values below take effect inside an
            ' active group.
            Oberfläche.GroupBoxRD.Enabled = True
            ' Fall
            If Fall_ist <> Nothing Then

                Oberfläche.TextBoxRD1.Text = Fall_ist
                Oberfläche.TextBoxRD1.Enabled = True
                Oberfläche.CheckBoxRD1.Enabled = True
            Else
                Oberfläche.TextBoxRD1.Enabled = False
                Oberfläche.CheckBoxRD1.Enabled = False

            End If

            ' Example: `Fall_ist` = 0 disables both controls above and then clears the check mark
            ' here.
            If Fall_ist = 0 Then
                Oberfläche.CheckBoxRD1.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxRD1.CheckState = CheckState.Checked
            End If
            ' Schock
            If Schock_ist <> Nothing Then

                Oberfläche.TextBoxRD2.Text = Schock_ist
                Oberfläche.TextBoxRD2.Enabled = True
                Oberfläche.CheckBoxRD2.Enabled = True
            Else
                Oberfläche.TextBoxRD2.Enabled = False
                Oberfläche.CheckBoxRD2.Enabled = False

            End If

            If Schock_ist = 0 Then
                Oberfläche.CheckBoxRD2.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxRD2.CheckState = CheckState.Checked
            End If
            'Kreislauf
            If Kreislauf_ist <> Nothing Then

                Oberfläche.TextBoxRD3.Text = Kreislauf_ist
                Oberfläche.TextBoxRD3.Enabled = True
                Oberfläche.CheckBoxRD3.Enabled = True
            Else
                Oberfläche.TextBoxRD3.Enabled = False
                Oberfläche.CheckBoxRD3.Enabled = False

            End If

            If Kreislauf_ist = 0 Then
                Oberfläche.CheckBoxRD3.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxRD3.CheckState = CheckState.Checked
            End If
            'Vergiftung
            If Vergiftung_ist <> Nothing Then

                Oberfläche.TextBoxRD4.Text = Vergiftung_ist
                Oberfläche.TextBoxRD4.Enabled = True
                Oberfläche.CheckBoxRD4.Enabled = True
            Else
                Oberfläche.TextBoxRD4.Enabled = False
                Oberfläche.CheckBoxRD4.Enabled = False

            End If

            If Vergiftung_ist = 0 Then
                Oberfläche.CheckBoxRD4.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxRD4.CheckState = CheckState.Checked
            End If
            'H/I
            If HI_ist <> Nothing Then

                Oberfläche.TextBoxRD5.Text = HI_ist
                Oberfläche.TextBoxRD5.Enabled = True
                Oberfläche.CheckBoxRD5.Enabled = True
            Else
                Oberfläche.TextBoxRD5.Enabled = False
                Oberfläche.CheckBoxRD5.Enabled = False

            End If

            If HI_ist = 0 Then
                Oberfläche.CheckBoxRD5.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxRD5.CheckState = CheckState.Checked
            End If
            'Schlag
            If Schlag_ist <> Nothing Then

                Oberfläche.TextBoxRD6.Text = Schlag_ist
                Oberfläche.TextBoxRD6.Enabled = True
                Oberfläche.CheckBoxRD6.Enabled = True
            Else
                Oberfläche.TextBoxRD6.Enabled = False
                Oberfläche.CheckBoxRD6.Enabled = False

            End If

            ' After this check the chain continues to the POL routine, even if an earlier RD row
            ' failed.
            If Schlag_ist = 0 Then
                Oberfläche.CheckBoxRD6.CheckState = CheckState.Unchecked
            Else
                Oberfläche.CheckBoxRD6.CheckState = CheckState.Checked
            End If

        Catch e As Exception

        End Try

        '----------------------------------------------------------------------------------

        fp_parm_eintragen_ist_POL()

    End Sub

End Module
