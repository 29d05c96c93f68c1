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

        Oberfläche.Logbox.Items.Add("Speichern der Freeplayparameter")
        Oberfläche.log()

        Try

            ' Load replaces whatever doc held before, so the edits below always start from the
            ' file as it is on disk now. If the file is missing or is not well-formed XML, the
            ' method ends here and nothing is written.
            doc.Load(fp_Pfad_speichern)

            ' A "//" path matches at any depth, so every matching element in the file is
            ' overwritten with the same value. If no element matches, the loop does nothing and no
            ' error is raised. XPath is case-sensitive, so the lowercase "starttime" must match
            ' the file exactly.
            Dim X As XmlNodeList = doc.SelectNodes("//starttime")
            For Each Node As XmlNode In X
                ' Only the text before the first space of the selected item is stored. For
                ' example, an item "A B" writes "A", and an item with no space writes its whole
                ' text. With nothing selected, SelectedItem is Nothing and ToString throws, which
                ' stops the save.
                Node.Attributes("value").Value = Oberfläche.ComboDienst.SelectedItem.ToString.Split(" ")(0)
            Next

            ' Every matched element must carry a "value" attribute. If one does not,
            ' Attributes("value") returns Nothing, setting Value throws, and the file is left
            ' unsaved. The box text is written exactly as typed and is not parsed or trimmed here.
            Dim F0 As XmlNodeList = doc.SelectNodes("//EFPEventFall/AverageFrequency")
            For Each Node As XmlNode In F0
                Node.Attributes("value").Value = Oberfläche.TextBoxRD1.Text
            Next

            Dim F00 As XmlNodeList = doc.SelectNodes("//EFPEventShock/AverageFrequency")
            For Each Node As XmlNode In F00
                Node.Attributes("value").Value = Oberfläche.TextBoxRD2.Text
            Next

            Dim F0000 As XmlNodeList = doc.SelectNodes("//EFPEventCirculatoryCollapse/AverageFrequency")
            For Each Node As XmlNode In F0000
                Node.Attributes("value").Value = Oberfläche.TextBoxRD3.Text
            Next

            Dim F1 As XmlNodeList = doc.SelectNodes("//EFPEventFoodPoisoning/AverageFrequency")
            For Each Node As XmlNode In F1
                Node.Attributes("value").Value = Oberfläche.TextBoxRD4.Text
            Next

            Dim F2 As XmlNodeList = doc.SelectNodes("//EFPEventHeartAttack/AverageFrequency")
            For Each Node As XmlNode In F2
                Node.Attributes("value").Value = Oberfläche.TextBoxRD5.Text
            Next

            Dim F4 As XmlNodeList = doc.SelectNodes("//EFPEventStroke/AverageFrequency")
            For Each Node As XmlNode In F4
                Node.Attributes("value").Value = Oberfläche.TextBoxRD6.Text
            Next

            Dim F7 As XmlNodeList = doc.SelectNodes("//EFPRandomFire/AverageFrequency")
            For Each Node As XmlNode In F7
                Node.Attributes("value").Value = Oberfläche.TextBoxFW1.Text
            Next

            Dim F8 As XmlNodeList = doc.SelectNodes("//EFPEventCigarette/AverageFrequency")
            For Each Node As XmlNode In F8
                Node.Attributes("value").Value = Oberfläche.TextBoxFW2.Text
            Next

            Dim FA As XmlNodeList = doc.SelectNodes("//EFPArsonist/AverageFrequency")
            For Each Node As XmlNode In FA
                Node.Attributes("value").Value = Oberfläche.TextBoxFW3.Text
            Next

            Dim FB As XmlNodeList = doc.SelectNodes("//EFPEventCivilcarDefect/AverageFrequency")
            For Each Node As XmlNode In FB
                Node.Attributes("value").Value = Oberfläche.TextBoxFW4.Text
            Next

            Dim FC As XmlNodeList = doc.SelectNodes("//EFPGasExplosion/AverageFrequency")
            For Each Node As XmlNode In FC
                Node.Attributes("value").Value = Oberfläche.TextBoxFW5.Text
            Next

            Dim FD As XmlNodeList = doc.SelectNodes("//EFPBombExplosion/AverageFrequency")
            For Each Node As XmlNode In FD
                Node.Attributes("value").Value = Oberfläche.TextBoxFW6.Text
            Next

            Dim FE As XmlNodeList = doc.SelectNodes("//EFPEventShortCircuit/AverageFrequency")
            For Each Node As XmlNode In FE
                Node.Attributes("value").Value = Oberfläche.TextBoxFW7.Text
            Next

            Dim FF As XmlNodeList = doc.SelectNodes("//EFPForestFire/AverageFrequency")
            For Each Node As XmlNode In FF
                Node.Attributes("value").Value = Oberfläche.TextBoxFW8.Text
            Next

            Dim G0 As XmlNodeList = doc.SelectNodes("//EFPEventCarAccident/AverageFrequency")
            For Each Node As XmlNode In G0
                Node.Attributes("value").Value = Oberfläche.TextBoxFW9.Text
            Next

            Dim G2 As XmlNodeList = doc.SelectNodes("//EFPEventShopLifting/AverageFrequency")
            For Each Node As XmlNode In G2
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL1.Text
            Next

            Dim G3 As XmlNodeList = doc.SelectNodes("//EFPEventCarTheft/AverageFrequency")
            For Each Node As XmlNode In G3
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL2.Text
            Next

            Dim G5 As XmlNodeList = doc.SelectNodes("//EFPRabidDog/AverageFrequency")
            For Each Node As XmlNode In G5
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL3.Text
            Next

            Dim G8 As XmlNodeList = doc.SelectNodes("//EFPRowdy/AverageFrequency")
            For Each Node As XmlNode In G8
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL4.Text
            Next

            Dim GA As XmlNodeList = doc.SelectNodes("//EFPBomber/AverageFrequency")
            For Each Node As XmlNode In GA
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL5.Text
            Next

            Dim GC As XmlNodeList = doc.SelectNodes("//EFPHostageTaking/AverageFrequency")
            For Each Node As XmlNode In GC
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL7.Text
            Next

            Dim GD As XmlNodeList = doc.SelectNodes("//EFPDemonstration/AverageFrequency")
            For Each Node As XmlNode In GD
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL8.Text
            Next

            Dim GE As XmlNodeList = doc.SelectNodes("//EFPBankRobbery/AverageFrequency")
            For Each Node As XmlNode In GE
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL9.Text
            Next

            Dim GI As XmlNodeList = doc.SelectNodes("//EFPPickpocketing/AverageFrequency")
            For Each Node As XmlNode In GI
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL13.Text
            Next

            Dim GK As XmlNodeList = doc.SelectNodes("//EFPEventSuicideTrack/AverageFrequency")
            For Each Node As XmlNode In GK
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL14.Text
            Next

            Dim GL As XmlNodeList = doc.SelectNodes("//EFPEventSuicideWindow/AverageFrequency")
            For Each Node As XmlNode In GL
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL15.Text
            Next

            Dim GM As XmlNodeList = doc.SelectNodes("//EFPRunningAmok/AverageFrequency")
            For Each Node As XmlNode In GM
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL16.Text
            Next

            Dim GN As XmlNodeList = doc.SelectNodes("//EFPBecomingMurderer/AverageFrequency")
            For Each Node As XmlNode In GN
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL17.Text
            Next

            ' Control numbers do not follow the order of the blocks (for example, POL6 feeds
            ' AmokDrive here, after POL17). The pairing is set only by the element name in each
            ' path. When you add an event, give its AverageFrequency and Enabled blocks the same
            ' suffix as the matching TextBox and CheckBox.
            Dim OT As XmlNodeList = doc.SelectNodes("//EFPAmokDrive/AverageFrequency")
            For Each Node As XmlNode In OT
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL6.Text
            Next

            Dim OV As XmlNodeList = doc.SelectNodes("//EFPSniper/AverageFrequency")
            For Each Node As XmlNode In OV
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL20.Text
            Next

            Dim OX As XmlNodeList = doc.SelectNodes("//EFPMissingPerson/AverageFrequency")
            For Each Node As XmlNode In OX
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL12.Text
            Next

            Dim OZ As XmlNodeList = doc.SelectNodes("//EFPEventRailwayCrossingFailure/AverageFrequency")
            For Each Node As XmlNode In OZ
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL24.Text
            Next

            ' The blocks from here to the rating limits mix Sonstige and POL controls. The path
            ' string alone decides which element each control writes to.
            Dim F6 As XmlNodeList = doc.SelectNodes("//EFPBirdFlu/AverageFrequency")
            For Each Node As XmlNode In F6
                Node.Attributes("value").Value = Oberfläche.TextBoxSonstige1.Text
            Next

            Dim F9 As XmlNodeList = doc.SelectNodes("//EFPHail/AverageFrequency")
            For Each Node As XmlNode In F9
                Node.Attributes("value").Value = Oberfläche.TextBoxSonstige3.Text
            Next

            ' TrafficJam takes its value from a POL control, not a Sonstige one, even though it
            ' sits among the Sonstige blocks.
            Dim G9 As XmlNodeList = doc.SelectNodes("//EFPTrafficJam/AverageFrequency")
            For Each Node As XmlNode In G9
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL23.Text
            Next

            Dim GB As XmlNodeList = doc.SelectNodes("//EFPHydrantDamaged/AverageFrequency")
            For Each Node As XmlNode In GB
                Node.Attributes("value").Value = Oberfläche.TextBoxSonstige2.Text
            Next

            Dim GG As XmlNodeList = doc.SelectNodes("//EFPEarthquake/AverageFrequency")
            For Each Node As XmlNode In GG
                Node.Attributes("value").Value = Oberfläche.TextBoxSonstige4.Text
            Next

            Dim GO As XmlNodeList = doc.SelectNodes("//EFPEventTrafficLightFailure/AverageFrequency")
            For Each Node As XmlNode In GO
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL22.Text
            Next

            Dim GP As XmlNodeList = doc.SelectNodes("//EFPElectricShock/AverageFrequency")
            For Each Node As XmlNode In GP
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL10.Text
            Next

            Dim GQ As XmlNodeList = doc.SelectNodes("//EFPEventSuicideDrowning/AverageFrequency")
            For Each Node As XmlNode In GQ
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL11.Text
            Next

            Dim GS As XmlNodeList = doc.SelectNodes("//EFPRiotMob/AverageFrequency")
            For Each Node As XmlNode In GS
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL19.Text
            Next

            Dim GT As XmlNodeList = doc.SelectNodes("//EFPPunchFest/AverageFrequency")
            For Each Node As XmlNode In GT
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL21.Text
            Next

            Dim GU As XmlNodeList = doc.SelectNodes("//EFPHomicide/AverageFrequency")
            For Each Node As XmlNode In GU
                Node.Attributes("value").Value = Oberfläche.TextBoxPOL18.Text
            Next

            ' CheckState is an enum, so assigning it to the string Value writes its number: "0"
            ' for Unchecked, "1" for Checked and "2" for Indeterminate. For example, a ticked
            ' CheckBoxRD1 writes "1". The Enabled blocks must use the same event names as the
            ' AverageFrequency blocks above. Otherwise an event's frequency and its on/off switch
            ' end up on different elements.
            Dim F0000000 As XmlNodeList = doc.SelectNodes("//EFPEventFall/Enabled")
            For Each Node As XmlNode In F0000000
                Node.Attributes("value").Value = Oberfläche.CheckBoxRD1.CheckState
            Next

            Dim F000000 As XmlNodeList = doc.SelectNodes("//EFPEventShock/Enabled")
            For Each Node As XmlNode In F000000
                Node.Attributes("value").Value = Oberfläche.CheckBoxRD2.CheckState
            Next

            Dim F00000 As XmlNodeList = doc.SelectNodes("//EFPEventCirculatoryCollapse/Enabled")
            For Each Node As XmlNode In F00000
                Node.Attributes("value").Value = Oberfläche.CheckBoxRD3.CheckState
            Next

            Dim F5 As XmlNodeList = doc.SelectNodes("//EFPEventFoodPoisoning/Enabled")
            For Each Node As XmlNode In F5
                Node.Attributes("value").Value = Oberfläche.CheckBoxRD4.CheckState
            Next

            Dim FS As XmlNodeList = doc.SelectNodes("//EFPEventHeartAttack/Enabled")
            For Each Node As XmlNode In FS
                Node.Attributes("value").Value = Oberfläche.CheckBoxRD5.CheckState
            Next

            Dim FT As XmlNodeList = doc.SelectNodes("//EFPEventStroke/Enabled")
            For Each Node As XmlNode In FT
                Node.Attributes("value").Value = Oberfläche.CheckBoxRD6.CheckState
            Next

            Dim G1 As XmlNodeList = doc.SelectNodes("//EFPRandomFire/Enabled")
            For Each Node As XmlNode In G1
                Node.Attributes("value").Value = Oberfläche.CheckBoxFW1.CheckState
            Next

            Dim G4 As XmlNodeList = doc.SelectNodes("//EFPEventCigarette/Enabled")
            For Each Node As XmlNode In G4
                Node.Attributes("value").Value = Oberfläche.CheckBoxFW2.CheckState
            Next

            Dim GF As XmlNodeList = doc.SelectNodes("//EFPArsonist/Enabled")
            For Each Node As XmlNode In GF
                Node.Attributes("value").Value = Oberfläche.CheckBoxFW3.CheckState
            Next

            Dim GG0 As XmlNodeList = doc.SelectNodes("//EFPEventCivilcarDefect/Enabled")
            For Each Node As XmlNode In GG0
                Node.Attributes("value").Value = Oberfläche.CheckBoxFW4.CheckState
            Next

            Dim GH As XmlNodeList = doc.SelectNodes("//EFPGasExplosion/Enabled")
            For Each Node As XmlNode In GH
                Node.Attributes("value").Value = Oberfläche.CheckBoxFW5.CheckState
            Next

            Dim GI0 As XmlNodeList = doc.SelectNodes("//EFPBombExplosion/Enabled")
            For Each Node As XmlNode In GI0
                Node.Attributes("value").Value = Oberfläche.CheckBoxFW6.CheckState
            Next

            Dim GJ As XmlNodeList = doc.SelectNodes("//EFPEventShortCircuit/Enabled")
            For Each Node As XmlNode In GJ
                Node.Attributes("value").Value = Oberfläche.CheckBoxFW7.CheckState
            Next

            Dim GK0 As XmlNodeList = doc.SelectNodes("//EFPForestFire/Enabled")
            For Each Node As XmlNode In GK0
                Node.Attributes("value").Value = Oberfläche.CheckBoxFW8.CheckState
            Next

            Dim GP0 As XmlNodeList = doc.SelectNodes("//EFPEventCarAccident/Enabled")
            For Each Node As XmlNode In GP0
                Node.Attributes("value").Value = Oberfläche.CheckBoxFW9.CheckState
            Next

            Dim GV As XmlNodeList = doc.SelectNodes("//EFPEventShopLifting/Enabled")
            For Each Node As XmlNode In GV
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL1.CheckState
            Next

            Dim GW As XmlNodeList = doc.SelectNodes("//EFPEventCarTheft/Enabled")
            For Each Node As XmlNode In GW
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL2.CheckState
            Next

            Dim GY As XmlNodeList = doc.SelectNodes("//EFPRabidDog/Enabled")
            For Each Node As XmlNode In GY
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL3.CheckState
            Next

            Dim HB As XmlNodeList = doc.SelectNodes("//EFPRowdy/Enabled")
            For Each Node As XmlNode In HB
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL4.CheckState
            Next

            Dim HC As XmlNodeList = doc.SelectNodes("//EFPBomber/Enabled")
            For Each Node As XmlNode In HC
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL5.CheckState
            Next

            Dim HG As XmlNodeList = doc.SelectNodes("//EFPHostageTaking/Enabled")
            For Each Node As XmlNode In HG
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL7.CheckState
            Next

            Dim HH As XmlNodeList = doc.SelectNodes("//EFPDemonstration/Enabled")
            For Each Node As XmlNode In HH
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL8.CheckState
            Next

            Dim HI As XmlNodeList = doc.SelectNodes("//EFPBankRobbery/Enabled")
            For Each Node As XmlNode In HI
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL9.CheckState
            Next

            Dim HM As XmlNodeList = doc.SelectNodes("//EFPPickpocketing/Enabled")
            For Each Node As XmlNode In HM
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL13.CheckState
            Next

            Dim HO As XmlNodeList = doc.SelectNodes("//EFPEventSuicideTrack/Enabled")
            For Each Node As XmlNode In HO
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL14.CheckState
            Next


            ' The Enabled section follows the same event order as the frequency section. Keeping
            ' the two lists parallel makes a missing or mismatched event easy to spot.
            Dim HP As XmlNodeList = doc.SelectNodes("//EFPEventSuicideWindow/Enabled")
            For Each Node As XmlNode In HP
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL15.CheckState
            Next

            Dim HQ As XmlNodeList = doc.SelectNodes("//EFPRunningAmok/Enabled")
            For Each Node As XmlNode In HQ
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL16.CheckState
            Next

            Dim HR As XmlNodeList = doc.SelectNodes("//EFPBecomingMurderer/Enabled")
            For Each Node As XmlNode In HR
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL17.CheckState
            Next

            Dim JV As XmlNodeList = doc.SelectNodes("//EFPAmokDrive/Enabled")
            For Each Node As XmlNode In JV
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL6.CheckState
            Next

            Dim JX As XmlNodeList = doc.SelectNodes("//EFPSniper/Enabled")
            For Each Node As XmlNode In JX
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL20.CheckState
            Next

            Dim JZ As XmlNodeList = doc.SelectNodes("//EFPMissingPerson/Enabled")
            For Each Node As XmlNode In JZ
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL12.CheckState
            Next

            Dim KB As XmlNodeList = doc.SelectNodes("//EFPEventRailwayCrossingFailure/Enabled")
            For Each Node As XmlNode In KB
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL24.CheckState
            Next

            Dim F10 As XmlNodeList = doc.SelectNodes("//EFPBirdFlu/Enabled")
            For Each Node As XmlNode In F10
                Node.Attributes("value").Value = Oberfläche.CheckBoxSonstige1.CheckState
            Next

            Dim F13 As XmlNodeList = doc.SelectNodes("//EFPHail/Enabled")
            For Each Node As XmlNode In F13
                Node.Attributes("value").Value = Oberfläche.CheckBoxSonstige3.CheckState
            Next

            Dim HN As XmlNodeList = doc.SelectNodes("//EFPTrafficJam/Enabled")
            For Each Node As XmlNode In HN
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL23.CheckState
            Next

            Dim HT As XmlNodeList = doc.SelectNodes("//EFPHydrantDamaged/Enabled")
            For Each Node As XmlNode In HT
                Node.Attributes("value").Value = Oberfläche.CheckBoxSonstige2.CheckState
            Next

            Dim HW As XmlNodeList = doc.SelectNodes("//EFPEarthquake/Enabled")
            For Each Node As XmlNode In HW
                Node.Attributes("value").Value = Oberfläche.CheckBoxSonstige4.CheckState
            Next

            Dim HX As XmlNodeList = doc.SelectNodes("//EFPEventTrafficLightFailure/Enabled")
            For Each Node As XmlNode In HX
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL22.CheckState
            Next

            Dim HY As XmlNodeList = doc.SelectNodes("//EFPElectricShock/Enabled")
            For Each Node As XmlNode In HY
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL10.CheckState
            Next

            Dim HZ As XmlNodeList = doc.SelectNodes("//EFPEventSuicideDrowning/Enabled")
            For Each Node As XmlNode In HZ
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL11.CheckState
            Next

            Dim IA As XmlNodeList = doc.SelectNodes("//EFPRiotMob/Enabled")
            For Each Node As XmlNode In IA
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL19.CheckState
            Next

            Dim IB As XmlNodeList = doc.SelectNodes("//EFPPunchFest/Enabled")
            For Each Node As XmlNode In IB
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL21.CheckState
            Next

            Dim IC As XmlNodeList = doc.SelectNodes("//EFPHomicide/Enabled")
            For Each Node As XmlNode In IC
                Node.Attributes("value").Value = Oberfläche.CheckBoxPOL18.CheckState
            Next


            ' The three rating limits are written independently, each as the raw text of its box.
            ' TextBox7, TextBox8 and TextBox9 go to Easy, Medium and Hard in that order.
            Dim IK As XmlNodeList = doc.SelectNodes("//Rating/UpperLimitEasy")
            For Each Node As XmlNode In IK
                Node.Attributes("value").Value = Oberfläche.TextBox7.Text
            Next

            Dim IL As XmlNodeList = doc.SelectNodes("//Rating/UpperLimitMedium")
            For Each Node As XmlNode In IL
                Node.Attributes("value").Value = Oberfläche.TextBox8.Text
            Next

            Dim IM As XmlNodeList = doc.SelectNodes("//Rating/UpperLimitHard")
            For Each Node As XmlNode In IM
                Node.Attributes("value").Value = Oberfläche.TextBox9.Text
            Next


            ' Save runs only after every assignment has succeeded. Until then the edits exist only
            ' in doc, so an exception earlier leaves the file on disk unchanged.
            doc.Save(fp_Pfad_speichern)
            ' This message is logged only after Save has returned. The earlier "Speichern der
            ' Freeplayparameter" entry without this one means the save did not complete.
            Oberfläche.Logbox.Items.Add("Speichern der Freeplayparameter abgeschlossen " & fp_Pfad_speichern)
            Oberfläche.log()

            ' The next parameter set is saved only after the free-play file has been written. It
            ' sits inside the same Try, so any failure above also skips it.
            wb_parm_speichern()

        Catch ex As Exception
            Oberfläche.Logbox.Items.Add("Crash| Module Einsatz | fp_parm_speichern() | " & ex.Message)
            Oberfläche.log()
        End Try


    End Sub

End Module
