' Writes the free-play settings shown on the main form into an XML parameter file, then hands off
' to wb_parm_speichern for the next parameter set. The steps run in a fixed order. A start entry
' goes to the form's Logbox, and the shared doc is reloaded from fp_Pfad_speichern. The value
' attribute of each matched element is overwritten with a control's text or check state. The
' document is saved back to that path, and only then is wb_parm_speichern called. Since doc is
' module state, it afterwards holds either the content just written or the partly edited content
' left by a failed step.
Imports System.Xml
Partial Module Einsatz
    ''' <summary>
    ''' Copies the free-play settings from the main form into the parameter file at
    ''' fp_Pfad_speichern, then saves the next parameter set. The file is loaded from and saved back
    ''' to the same path, so any node this method does not touch keeps the value it already had in
    ''' the file. All steps share one Try block. If any of them throws, the method stops without
    ''' saving and without calling wb_parm_speichern, and logs the error.
    ''' </summary>
    Public Sub fp_parm_speichern()

        ' The start entry is added before the Try, so it appears in the log even when loading the
        ' file fails. Every Logbox entry in this method is followed by a call to Oberfläche.log().
        Oberfläche.Logbox.Items.Add("Speichern der Freeplayparameter")
        Oberfläche.log()

        Try

            ' Load discards whatever doc held before, so edits left in memory by an earlier call
            ' cannot leak into this save. A missing or malformed file throws here and goes
            ' straight to the Catch, before any control is read.
            doc.Load(fp_Pfad_speichern)

            ' The // prefix matches starttime elements at any depth, and every match gets the same
            ' value. If the file has none, the loop body never runs and no element is added.
            For Each Node As XmlNode In doc.SelectNodes("//starttime")
                ' Keeps only the text before the first space of the selected combo entry. For
                ' example, "06:00 Früh" splits into "06:00" and "Früh", and "06:00" is written,
                ' while an entry without a space is written whole. With nothing selected,
                ' SelectedItem is Nothing and ToString throws, aborting the whole save. A matched
                ' element with no value attribute also throws, because Attributes("value") then
                ' returns Nothing.
                Node.Attributes("value").Value = Oberfläche.ComboDienst.SelectedItem.ToString.Split(" ")(0)
            Next

            ' Each frequency path selects only AverageFrequency elements that are direct children
            ' of the named event element, wherever that element sits. The text box content is
            ' copied as typed, with no trimming, number check or range check, so whatever the box
            ' holds ends up in the file.
            For Each Node As XmlNode In doc.SelectNodes("//EFPEventFall/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxRD1.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventShock/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxRD2.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventCirculatoryCollapse/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxRD3.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventFoodPoisoning/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxRD4.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventHeartAttack/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxRD5.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventStroke/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxRD6.Text
            Next

            ' Fire events take their frequencies from TextBoxFW1 to TextBoxFW9, in the same order
            ' as their elements.
            For Each Node As XmlNode In doc.SelectNodes("//EFPRandomFire/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxFW1.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventCigarette/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxFW2.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPArsonist/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxFW3.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventCivilcarDefect/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxFW4.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPGasExplosion/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxFW5.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPBombExplosion/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxFW6.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventShortCircuit/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxFW7.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPForestFire/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxFW8.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventCarAccident/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxFW9.Text
            Next

            ' Police events use the POL boxes, but the suffixes do not follow the element order.
            ' POL6 feeds EFPAmokDrive further down, and POL12 feeds EFPMissingPerson, so any
            ' change must pair a box with an element by name, not by position.
            For Each Node As XmlNode In doc.SelectNodes("//EFPEventShopLifting/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL1.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventCarTheft/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL2.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPRabidDog/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL3.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPRowdy/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL4.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPBomber/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL5.Text
            Next

            ' POL7 follows POL5 here; the skipped POL6 is used later for EFPAmokDrive.
            For Each Node As XmlNode In doc.SelectNodes("//EFPHostageTaking/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL7.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPDemonstration/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL8.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPBankRobbery/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL9.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPPickpocketing/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL13.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventSuicideTrack/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL14.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventSuicideWindow/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL15.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPRunningAmok/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL16.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPBecomingMurderer/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL17.Text
            Next

            ' TextBoxPOL6 belongs to EFPAmokDrive even though it comes after POL17. The matching
            ' Enabled write below uses CheckBoxPOL6 in the same position.
            For Each Node As XmlNode In doc.SelectNodes("//EFPAmokDrive/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL6.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPSniper/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL20.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPMissingPerson/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL12.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventRailwayCrossingFailure/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL24.Text
            Next

            ' The remaining events mix Sonstige and POL boxes. Bird flu, hail, hydrant and
            ' earthquake use Sonstige1, 3, 2 and 4. Traffic jam, traffic light failure, electric
            ' shock, suicide drowning, riot mob, punch fest and homicide use POL23, POL22, POL10,
            ' POL11, POL19, POL21 and POL18.
            For Each Node As XmlNode In doc.SelectNodes("//EFPBirdFlu/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxSonstige1.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPHail/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxSonstige3.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPTrafficJam/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL23.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPHydrantDamaged/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxSonstige2.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEarthquake/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxSonstige4.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventTrafficLightFailure/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL22.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPElectricShock/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL10.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventSuicideDrowning/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL11.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPRiotMob/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL19.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPPunchFest/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL21.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPHomicide/AverageFrequency")
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL18.Text
            Next

            ' The Enabled pass visits the same event elements in the same order as the frequency
            ' pass, pairing each CheckBox with the TextBox of the same suffix. CheckState is an
            ' enum, and its implicit conversion to the string Value writes the numeric value. An
            ' unchecked box gives "0", a checked one "1", and a three-state box left indeterminate
            ' gives "2".
            For Each Node As XmlNode In doc.SelectNodes("//EFPEventFall/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxRD1.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventShock/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxRD2.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventCirculatoryCollapse/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxRD3.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventFoodPoisoning/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxRD4.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventHeartAttack/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxRD5.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventStroke/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxRD6.CheckState
            Next

            ' Enabled and AverageFrequency are separate child elements, so the two passes never
            ' write the same attribute and their relative order does not change the result.
            For Each Node As XmlNode In doc.SelectNodes("//EFPRandomFire/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxFW1.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventCigarette/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxFW2.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPArsonist/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxFW3.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventCivilcarDefect/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxFW4.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPGasExplosion/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxFW5.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPBombExplosion/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxFW6.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventShortCircuit/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxFW7.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPForestFire/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxFW8.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventCarAccident/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxFW9.CheckState
            Next

            ' Police Enabled entries reuse the frequency pass's suffix mapping, so a box renamed
            ' or repurposed there must be changed here as well.
            For Each Node As XmlNode In doc.SelectNodes("//EFPEventShopLifting/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL1.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventCarTheft/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL2.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPRabidDog/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL3.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPRowdy/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL4.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPBomber/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL5.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPHostageTaking/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL7.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPDemonstration/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL8.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPBankRobbery/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL9.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPPickpocketing/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL13.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventSuicideTrack/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL14.CheckState
            Next


            For Each Node As XmlNode In doc.SelectNodes("//EFPEventSuicideWindow/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL15.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPRunningAmok/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL16.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPBecomingMurderer/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL17.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPAmokDrive/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL6.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPSniper/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL20.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPMissingPerson/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL12.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventRailwayCrossingFailure/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL24.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPBirdFlu/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxSonstige1.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPHail/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxSonstige3.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPTrafficJam/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL23.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPHydrantDamaged/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxSonstige2.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEarthquake/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxSonstige4.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventTrafficLightFailure/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL22.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPElectricShock/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL10.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPEventSuicideDrowning/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL11.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPRiotMob/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL19.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPPunchFest/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL21.CheckState
            Next

            For Each Node As XmlNode In doc.SelectNodes("//EFPHomicide/Enabled")
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL18.CheckState
            Next


            ' The three rating limits come from TextBox7, TextBox8 and TextBox9 for easy, medium
            ' and hard. They are copied unchecked, so nothing here keeps easy below medium or
            ' medium below hard. Entries of 50, 30 and 80 are saved exactly as typed.
            For Each Node As XmlNode In doc.SelectNodes("//Rating/UpperLimitEasy")
                Node.Attributes("value").Value = Oberfläche.TextBox7.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//Rating/UpperLimitMedium")
                Node.Attributes("value").Value = Oberfläche.TextBox8.Text
            Next

            For Each Node As XmlNode In doc.SelectNodes("//Rating/UpperLimitHard")
                Node.Attributes("value").Value = Oberfläche.TextBox9.Text
            Next


            ' Saving happens only after every assignment above succeeded, so a failure at any
            ' earlier step leaves the file on disk unchanged. In that case doc keeps the partial
            ' edits in memory until the next Load. Save writes to the path the document was loaded
            ' from, replacing that file.
            doc.Save(fp_Pfad_speichern)
            ' The completion entry names the path, so the log shows which file was written.
            Oberfläche.Logbox.Items.Add("Speichern der Freeplayparameter abgeschlossen " & fp_Pfad_speichern)
            Oberfläche.log()

            ' This call sits inside the Try and after the save. If it throws, this file is already
            ' written, yet the Catch below still logs the failure under fp_parm_speichern().
            wb_parm_speichern()

        Catch ex As Exception
            ' Only the exception message is logged, without its type or stack trace. The method
            ' then returns normally, so a caller cannot tell from the call itself whether the save
            ' happened.
            Oberfläche.Logbox.Items.Add("Crash| Module Einsatz | fp_parm_speichern() | " & ex.Message)
            Oberfläche.log()
        End Try


    End Sub

End Module
