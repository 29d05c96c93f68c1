' Loads an XML settings file from the path in fp_Pfad and copies its values into variables
' declared outside this method: a shift start time, one average-frequency text per event type, and
' three rating limits. Each value is found by a fixed chain of child elements below the root and
' read from its "value" attribute, and commas in the frequency texts are turned into dots.
' Progress lines are added to Oberfläche.Logbox, each followed by Oberfläche.log(). Only after
' every value is read does Werte choose an assignment routine, and in each of the three branches
' that routine is followed by wb_parm_lesen.
Partial Module Einsatz

    Public Sub Einsatz_lesen()

        ' Each log entry is added to the list first and then Oberfläche.log() is called, the same
        ' pairing used after all values are read.
        Oberfläche.Logbox.Items.Add(" Einsatzwerte lesen")
        Oberfläche.log()

        ' XElement.Load parses the whole file and returns its root element, so every path below
        ' starts from the root's direct children. A missing file or malformed XML throws here, and
        ' nothing catches it, so no variable has been changed yet.
        Dim xml2 As XElement = XElement.Load(fp_Pfad)

        ' Because this is a loop, zero matches leave Schichtbegin unchanged and several matches
        ' keep only the last one. " Uhr" is appended, so a value of "06:00" is stored as "06:00
        ' Uhr".
        For Each Content In xml2.Elements("starttime").Attributes("value")
            Schichtbegin = Content.Value & " Uhr"
        Next Content

        ' This pattern repeats for every event type below: events, then the event's element, then
        ' AverageFrequency, then its value attribute. If the path is absent, the variable keeps
        ' whatever it held before this call; if the path occurs more than once, the last match in
        ' document order wins. The comma is replaced by a dot, so "0,25" is stored as "0.25" and a
        ' value already written with a dot is unchanged.
        For Each Content In xml2.Elements("events").Elements("EFPEventFall").Elements("AverageFrequency").Attributes("value")
            Fall = Content.Value
            Fall = Replace(Fall, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPEventShock").Elements("AverageFrequency").Attributes("value")
            Schock = Content.Value
            Schock = Replace(Schock, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPEventCirculatoryCollapse").Elements("AverageFrequency").Attributes("value")
            Kreislauf = Content.Value
            Kreislauf = Replace(Kreislauf, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPEventFoodPoisoning").Elements("AverageFrequency").Attributes("value")
            Vergiftung = Content.Value
            Vergiftung = Replace(Vergiftung, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPEventHeartAttack").Elements("AverageFrequency").Attributes("value")
            HI = Content.Value
            HI = Replace(HI, ",", ".")
        Next Content


        For Each Content In xml2.Elements("events").Elements("EFPEventStroke").Elements("AverageFrequency").Attributes("value")
            Schlag = Content.Value
            Schlag = Replace(Schlag, ",", ".")
        Next Content

        ' Element names are matched exactly, and not all of them carry the "EFPEvent" prefix. A
        ' name that differs from the file's spelling yields no match and fails silently, leaving
        ' the old value in place.
        For Each Content In xml2.Elements("events").Elements("EFPRandomFire").Elements("AverageFrequency").Attributes("value")
            Feuerunklar = Content.Value
            Feuerunklar = Replace(Feuerunklar, ",", ".")
        Next Content


        For Each Content In xml2.Elements("events").Elements("EFPEventCigarette").Elements("AverageFrequency").Attributes("value")
            Zigarette = Content.Value
            Zigarette = Replace(Zigarette, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPArsonist").Elements("AverageFrequency").Attributes("value")
            Brandstifter = Content.Value
            Brandstifter = Replace(Brandstifter, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPEventCivilcarDefect").Elements("AverageFrequency").Attributes("value")
            PKW = Content.Value
            PKW = Replace(PKW, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPGasExplosion").Elements("AverageFrequency").Attributes("value")
            Gas = Content.Value
            Gas = Replace(Gas, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPBombExplosion").Elements("AverageFrequency").Attributes("value")
            Bombe = Content.Value
            Bombe = Replace(Bombe, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPEventShortCircuit").Elements("AverageFrequency").Attributes("value")
            Kurzschluss = Content.Value
            Kurzschluss = Replace(Kurzschluss, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPForestFire").Elements("AverageFrequency").Attributes("value")
            Waldbrand = Content.Value
            Waldbrand = Replace(Waldbrand, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPEventCarAccident").Elements("AverageFrequency").Attributes("value")
            VU = Content.Value
            VU = Replace(VU, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPEventShopLifting").Elements("AverageFrequency").Attributes("value")
            Ladendieb = Content.Value
            Ladendieb = Replace(Ladendieb, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPEventCarTheft").Elements("AverageFrequency").Attributes("value")
            Autodieb = Content.Value
            Autodieb = Replace(Autodieb, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPRabidDog").Elements("AverageFrequency").Attributes("value")
            tollwut = Content.Value
            tollwut = Replace(tollwut, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPRowdy").Elements("AverageFrequency").Attributes("value")
            Raudy = Content.Value
            Raudy = Replace(Raudy, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPBomber").Elements("AverageFrequency").Attributes("value")
            Bombenleger = Content.Value
            Bombenleger = Replace(Bombenleger, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPHostageTaking").Elements("AverageFrequency").Attributes("value")
            Geiselnahme = Content.Value
            Geiselnahme = Replace(Geiselnahme, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPDemonstration").Elements("AverageFrequency").Attributes("value")
            Demo = Content.Value
            Demo = Replace(Demo, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPBankRobbery").Elements("AverageFrequency").Attributes("value")
            Bankraub = Content.Value
            Bankraub = Replace(Bankraub, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPPickpocketing").Elements("AverageFrequency").Attributes("value")
            Taschendieb = Content.Value
            Taschendieb = Replace(Taschendieb, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPEventSuicideTrack").Elements("AverageFrequency").Attributes("value")
            P_Gleise = Content.Value
            P_Gleise = Replace(P_Gleise, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPEventSuicideWindow").Elements("AverageFrequency").Attributes("value")
            P_Fenster = Content.Value
            P_Fenster = Replace(P_Fenster, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPRunningAmok").Elements("AverageFrequency").Attributes("value")
            Amoklauf = Content.Value
            Amoklauf = Replace(Amoklauf, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPBecomingMurderer").Elements("AverageFrequency").Attributes("value")
            Mord = Content.Value
            Mord = Replace(Mord, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPAmokDrive").Elements("AverageFrequency").Attributes("value")
            Amokfahrer = Content.Value
            Amokfahrer = Replace(Amokfahrer, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPSniper").Elements("AverageFrequency").Attributes("value")
            Sniper = Content.Value
            Sniper = Replace(Sniper, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPMissingPerson").Elements("AverageFrequency").Attributes("value")
            Vermiste_P = Content.Value
            Vermiste_P = Replace(Vermiste_P, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPRiotMob").Elements("AverageFrequency").Attributes("value")
            Mob = Content.Value
            Mob = Replace(Mob, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPPunchFest").Elements("AverageFrequency").Attributes("value")
            Punch = Content.Value
            Punch = Replace(Punch, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPHomicide").Elements("AverageFrequency").Attributes("value")
            Mordopfer = Content.Value
            Mordopfer = Replace(Mordopfer, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPEventRailwayCrossingFailure").Elements("AverageFrequency").Attributes("value")
            Bahnschranke = Content.Value
            Bahnschranke = Replace(Bahnschranke, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPBirdFlu").Elements("AverageFrequency").Attributes("value")
            Vogelgrippe = Content.Value
            Vogelgrippe = Replace(Vogelgrippe, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPHail").Elements("AverageFrequency").Attributes("value")
            Hagel = Content.Value
            Hagel = Replace(Hagel, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPTrafficJam").Elements("AverageFrequency").Attributes("value")
            Stau = Content.Value
            Stau = Replace(Stau, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPHydrantDamaged").Elements("AverageFrequency").Attributes("value")
            Hydrant = Content.Value
            Hydrant = Replace(Hydrant, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPEarthquake").Elements("AverageFrequency").Attributes("value")
            Erdbeben = Content.Value
            Erdbeben = Replace(Erdbeben, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPEventTrafficLightFailure").Elements("AverageFrequency").Attributes("value")
            Ampel = Content.Value
            Ampel = Replace(Ampel, ",", ".")
        Next Content

        For Each Content In xml2.Elements("events").Elements("EFPElectricShock").Elements("AverageFrequency").Attributes("value")
            Schaltkasten = Content.Value
            Schaltkasten = Replace(Schaltkasten, ",", ".")
        Next Content

        ' This is the last frequency read, so every event value has been normalised before the
        ' rating limits are taken.
        For Each Content In xml2.Elements("events").Elements("EFPEventSuicideDrowning").Elements("AverageFrequency").Attributes("value")
            Ertrinken = Content.Value
            Ertrinken = Replace(Ertrinken, ",", ".")
        Next Content

        ' Rating limits sit under a Rating element instead of events and are stored exactly as
        ' written, with no comma-to-dot conversion and no suffix, so a limit written as "1,5"
        ' stays "1,5".
        For Each Content In xml2.Elements("Rating").Elements("UpperLimitEasy").Attributes("value")
            leicht = Content.Value
        Next Content

        For Each Content In xml2.Elements("Rating").Elements("UpperLimitMedium").Attributes("value")
            mittel = Content.Value
        Next Content

        For Each Content In xml2.Elements("Rating").Elements("UpperLimitHard").Attributes("value")
            schwer = Content.Value
        Next Content

        ' This entry is logged only after all reads have run, so if it is missing from the log,
        ' the file load threw before this point.
        Oberfläche.Logbox.Items.Add(" Map lesen beendet")
        Oberfläche.log()

        ' Werte is checked against "IST", "STD" and "eSTD" in three independent tests. Since one
        ' string can equal only one of them, at most one branch runs, and a value matching none
        ' skips both the assignment routine and wb_parm_lesen.
        If Werte = "IST" Then
            ' The assignment routine runs before wb_parm_lesen in this branch and in both branches
            ' below, with all file values above already in place.
            IST_zuordnen()
            wb_parm_lesen()
        End If
        If Werte = "STD" Then
            STD_zuordnen()
            wb_parm_lesen()
        End If

        ' "eSTD" is a separate case from "STD" and calls ESTD_zuordnen instead of STD_zuordnen,
        ' while ending with the same wb_parm_lesen call.
        If Werte = "eSTD" Then
            ESTD_zuordnen()
            wb_parm_lesen()
        End If

    End Sub

End Module
