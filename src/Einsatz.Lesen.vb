Partial Module Einsatz

    ''' <summary>
    ''' Each setting is taken from a loop over the matching attributes, so a duplicated element
    ''' leaves the last one's value in effect. A missing element or attribute leaves the variable
    ''' with whatever it held before this call, because nothing here resets it.
    ''' </summary>
    Public Sub Einsatz_lesen()

        Oberfläche.Logbox.Items.Add(" Einsatzwerte lesen")
        Oberfläche.log()

        ' XElement.Load throws if the file at fp_Pfad is missing or is not well-formed XML.
        ' Nothing here catches that, so the start message has already been logged and no values
        ' are changed when it fails.
        Dim xml2 As XElement = XElement.Load(fp_Pfad)

        ' xml2 is the root element, so Elements looks only at its direct children. A starttime
        ' element nested deeper is not found. The " Uhr" suffix is appended to the raw text, so
        ' "8" becomes "8 Uhr" and an empty attribute gives " Uhr".
        Dim Starttm = xml2.Elements("starttime").Attributes("value")
        For Each Content In Starttm
            Schichtbegin = Content.Value & " Uhr"
        Next Content

        ' Every event frequency is read from events/<event element>/AverageFrequency/@value. Its
        ' decimal comma is turned into a point, so "0,25" becomes "0.25". All commas are replaced,
        ' so "1,000,5" becomes "1.000.5". No numeric check is made and the value stays a string.
        Dim Frq = xml2.Elements("events").Elements("EFPEventFall").Elements("AverageFrequency").Attributes("value")
        For Each Content In Frq
            Fall = Content.Value
            Fall = Replace(Fall, ",", ".")
        Next Content

        ' This uses the same path and comma rule as the fall event. Each event below differs only
        ' in its element name and its target variable.
        Dim shck = xml2.Elements("events").Elements("EFPEventShock").Elements("AverageFrequency").Attributes("value")
        For Each Content In shck
            Schock = Content.Value
            Schock = Replace(Schock, ",", ".")
        Next Content

        Dim Kreisl = xml2.Elements("events").Elements("EFPEventCirculatoryCollapse").Elements("AverageFrequency").Attributes("value")
        For Each Content In Kreisl
            Kreislauf = Content.Value
            Kreislauf = Replace(Kreislauf, ",", ".")
        Next Content

        Dim Food = xml2.Elements("events").Elements("EFPEventFoodPoisoning").Elements("AverageFrequency").Attributes("value")
        For Each Content In Food
            Vergiftung = Content.Value
            Vergiftung = Replace(Vergiftung, ",", ".")
        Next Content

        Dim hrta = xml2.Elements("events").Elements("EFPEventHeartAttack").Elements("AverageFrequency").Attributes("value")
        For Each Content In hrta
            HI = Content.Value
            HI = Replace(HI, ",", ".")
        Next Content


        Dim Strk = xml2.Elements("events").Elements("EFPEventStroke").Elements("AverageFrequency").Attributes("value")
        For Each Content In Strk
            Schlag = Content.Value
            Schlag = Replace(Schlag, ",", ".")
        Next Content

        Dim fire = xml2.Elements("events").Elements("EFPRandomFire").Elements("AverageFrequency").Attributes("value")
        For Each Content In fire
            Feuerunklar = Content.Value
            Feuerunklar = Replace(Feuerunklar, ",", ".")
        Next Content


        Dim Zig = xml2.Elements("events").Elements("EFPEventCigarette").Elements("AverageFrequency").Attributes("value")
        For Each Content In Zig
            Zigarette = Content.Value
            Zigarette = Replace(Zigarette, ",", ".")
        Next Content

        Dim Bra = xml2.Elements("events").Elements("EFPArsonist").Elements("AverageFrequency").Attributes("value")
        For Each Content In Bra
            Brandstifter = Content.Value
            Brandstifter = Replace(Brandstifter, ",", ".")
        Next Content

        Dim Acci = xml2.Elements("events").Elements("EFPEventCivilcarDefect").Elements("AverageFrequency").Attributes("value")
        For Each Content In Acci
            PKW = Content.Value
            PKW = Replace(PKW, ",", ".")
        Next Content

        Dim Exp = xml2.Elements("events").Elements("EFPGasExplosion").Elements("AverageFrequency").Attributes("value")
        For Each Content In Exp
            Gas = Content.Value
            Gas = Replace(Gas, ",", ".")
        Next Content

        Dim Bomb = xml2.Elements("events").Elements("EFPBombExplosion").Elements("AverageFrequency").Attributes("value")
        For Each Content In Bomb
            Bombe = Content.Value
            Bombe = Replace(Bombe, ",", ".")
        Next Content

        ' Short is a Visual Basic keyword, so the brackets are needed to use it as a variable
        ' name.
        Dim [Short] = xml2.Elements("events").Elements("EFPEventShortCircuit").Elements("AverageFrequency").Attributes("value")
        For Each Content In [Short]
            Kurzschluss = Content.Value
            Kurzschluss = Replace(Kurzschluss, ",", ".")
        Next Content

        Dim Wald = xml2.Elements("events").Elements("EFPForestFire").Elements("AverageFrequency").Attributes("value")
        For Each Content In Wald
            Waldbrand = Content.Value
            Waldbrand = Replace(Waldbrand, ",", ".")
        Next Content

        Dim Traw = xml2.Elements("events").Elements("EFPEventCarAccident").Elements("AverageFrequency").Attributes("value")
        For Each Content In Traw
            VU = Content.Value
            VU = Replace(VU, ",", ".")
        Next Content

        Dim Dieb = xml2.Elements("events").Elements("EFPEventShopLifting").Elements("AverageFrequency").Attributes("value")
        For Each Content In Dieb
            Ladendieb = Content.Value
            Ladendieb = Replace(Ladendieb, ",", ".")
        Next Content

        Dim Auto = xml2.Elements("events").Elements("EFPEventCarTheft").Elements("AverageFrequency").Attributes("value")
        For Each Content In Auto
            Autodieb = Content.Value
            Autodieb = Replace(Autodieb, ",", ".")
        Next Content

        Dim Verw = xml2.Elements("events").Elements("EFPRabidDog").Elements("AverageFrequency").Attributes("value")
        For Each Content In Verw
            tollwut = Content.Value
            tollwut = Replace(tollwut, ",", ".")
        Next Content

        Dim Fangen = xml2.Elements("events").Elements("EFPRowdy").Elements("AverageFrequency").Attributes("value")
        For Each Content In Fangen
            Raudy = Content.Value
            Raudy = Replace(Raudy, ",", ".")
        Next Content

        Dim Gewalt = xml2.Elements("events").Elements("EFPBomber").Elements("AverageFrequency").Attributes("value")
        For Each Content In Gewalt
            Bombenleger = Content.Value
            Bombenleger = Replace(Bombenleger, ",", ".")
        Next Content

        Dim Gconf = xml2.Elements("events").Elements("EFPHostageTaking").Elements("AverageFrequency").Attributes("value")
        For Each Content In Gconf
            Geiselnahme = Content.Value
            Geiselnahme = Replace(Geiselnahme, ",", ".")
        Next Content

        Dim Demos = xml2.Elements("events").Elements("EFPDemonstration").Elements("AverageFrequency").Attributes("value")
        For Each Content In Demos
            Demo = Content.Value
            Demo = Replace(Demo, ",", ".")
        Next Content

        Dim Geld = xml2.Elements("events").Elements("EFPBankRobbery").Elements("AverageFrequency").Attributes("value")
        For Each Content In Geld
            Bankraub = Content.Value
            Bankraub = Replace(Bankraub, ",", ".")
        Next Content

        Dim Pick = xml2.Elements("events").Elements("EFPPickpocketing").Elements("AverageFrequency").Attributes("value")
        For Each Content In Pick
            Taschendieb = Content.Value
            Taschendieb = Replace(Taschendieb, ",", ".")
        Next Content

        Dim Gleis = xml2.Elements("events").Elements("EFPEventSuicideTrack").Elements("AverageFrequency").Attributes("value")
        For Each Content In Gleis
            P_Gleise = Content.Value
            P_Gleise = Replace(P_Gleise, ",", ".")
        Next Content

        Dim Fenster = xml2.Elements("events").Elements("EFPEventSuicideWindow").Elements("AverageFrequency").Attributes("value")
        For Each Content In Fenster
            P_Fenster = Content.Value
            P_Fenster = Replace(P_Fenster, ",", ".")
        Next Content

        Dim Dyn = xml2.Elements("events").Elements("EFPRunningAmok").Elements("AverageFrequency").Attributes("value")
        For Each Content In Dyn
            Amoklauf = Content.Value
            Amoklauf = Replace(Amoklauf, ",", ".")
        Next Content

        Dim XMord = xml2.Elements("events").Elements("EFPBecomingMurderer").Elements("AverageFrequency").Attributes("value")
        For Each Content In XMord
            Mord = Content.Value
            Mord = Replace(Mord, ",", ".")
        Next Content

        Dim Ramm = xml2.Elements("events").Elements("EFPAmokDrive").Elements("AverageFrequency").Attributes("value")
        For Each Content In Ramm
            Amokfahrer = Content.Value
            Amokfahrer = Replace(Amokfahrer, ",", ".")
        Next Content

        Dim XSniper = xml2.Elements("events").Elements("EFPSniper").Elements("AverageFrequency").Attributes("value")
        For Each Content In XSniper
            Sniper = Content.Value
            Sniper = Replace(Sniper, ",", ".")
        Next Content

        Dim Verm = xml2.Elements("events").Elements("EFPMissingPerson").Elements("AverageFrequency").Attributes("value")
        For Each Content In Verm
            Vermiste_P = Content.Value
            Vermiste_P = Replace(Vermiste_P, ",", ".")
        Next Content

        Dim XMob = xml2.Elements("events").Elements("EFPRiotMob").Elements("AverageFrequency").Attributes("value")
        For Each Content In XMob
            Mob = Content.Value
            Mob = Replace(Mob, ",", ".")
        Next Content

        Dim Prgl = xml2.Elements("events").Elements("EFPPunchFest").Elements("AverageFrequency").Attributes("value")
        For Each Content In Prgl
            Punch = Content.Value
            Punch = Replace(Punch, ",", ".")
        Next Content

        Dim XMordopfer = xml2.Elements("events").Elements("EFPHomicide").Elements("AverageFrequency").Attributes("value")
        For Each Content In XMordopfer
            Mordopfer = Content.Value
            Mordopfer = Replace(Mordopfer, ",", ".")
        Next Content

        Dim Schranke = xml2.Elements("events").Elements("EFPEventRailwayCrossingFailure").Elements("AverageFrequency").Attributes("value")
        For Each Content In Schranke
            Bahnschranke = Content.Value
            Bahnschranke = Replace(Bahnschranke, ",", ".")
        Next Content

        ' The preset and the parameter reading further down see every event value only after these
        ' assignments. A new event has to be read above the preset step to be included.
        Dim Vogel = xml2.Elements("events").Elements("EFPBirdFlu").Elements("AverageFrequency").Attributes("value")
        For Each Content In Vogel
            Vogelgrippe = Content.Value
            Vogelgrippe = Replace(Vogelgrippe, ",", ".")
        Next Content

        Dim Schnee = xml2.Elements("events").Elements("EFPHail").Elements("AverageFrequency").Attributes("value")
        For Each Content In Schnee
            Hagel = Content.Value
            Hagel = Replace(Hagel, ",", ".")
        Next Content

        Dim XStau = xml2.Elements("events").Elements("EFPTrafficJam").Elements("AverageFrequency").Attributes("value")
        For Each Content In XStau
            Stau = Content.Value
            Stau = Replace(Stau, ",", ".")
        Next Content

        Dim XHydr = xml2.Elements("events").Elements("EFPHydrantDamaged").Elements("AverageFrequency").Attributes("value")
        For Each Content In XHydr
            Hydrant = Content.Value
            Hydrant = Replace(Hydrant, ",", ".")
        Next Content

        Dim XEarth = xml2.Elements("events").Elements("EFPEarthquake").Elements("AverageFrequency").Attributes("value")
        For Each Content In XEarth
            Erdbeben = Content.Value
            Erdbeben = Replace(Erdbeben, ",", ".")
        Next Content

        Dim XAmpel = xml2.Elements("events").Elements("EFPEventTrafficLightFailure").Elements("AverageFrequency").Attributes("value")
        For Each Content In XAmpel
            Ampel = Content.Value
            Ampel = Replace(Ampel, ",", ".")
        Next Content

        Dim XSkast = xml2.Elements("events").Elements("EFPElectricShock").Elements("AverageFrequency").Attributes("value")
        For Each Content In XSkast
            Schaltkasten = Content.Value
            Schaltkasten = Replace(Schaltkasten, ",", ".")
        Next Content

        Dim XErtrink = xml2.Elements("events").Elements("EFPEventSuicideDrowning").Elements("AverageFrequency").Attributes("value")
        For Each Content In XErtrink
            Ertrinken = Content.Value
            Ertrinken = Replace(Ertrinken, ",", ".")
        Next Content

        ' The difficulty limits are copied exactly as written in the file. Unlike the event
        ' frequencies, a decimal comma here is kept, so "2,5" stays "2,5".
        Dim Klass = xml2.Elements("Rating").Elements("UpperLimitEasy").Attributes("value")
        For Each Content In Klass
            leicht = Content.Value
        Next Content

        Dim Mittler = xml2.Elements("Rating").Elements("UpperLimitMedium").Attributes("value")
        For Each Content In Mittler
            mittel = Content.Value
        Next Content

        Dim Bei = xml2.Elements("Rating").Elements("UpperLimitHard").Attributes("value")
        For Each Content In Bei
            schwer = Content.Value
        Next Content

        ' This message is logged before the preset and the follow-up parameters are loaded, so it
        ' does not show that those steps succeeded.
        Oberfläche.Logbox.Items.Add(" Map lesen beendet")
        Oberfläche.log()

        ' Only the exact strings "IST", "STD" and "eSTD" apply a preset. Any other value of Werte,
        ' including an empty one, skips the preset and also skips wb_parm.wb_parm_lesen. The three
        ' tests are independent If blocks, but the strings differ, so at most one branch runs and
        ' wb_parm_lesen is called at most once. Both steps run only after every frequency and
        ' limit above has been read.
        If Werte = "IST" Then
            IST_zuordnen()
            wb_parm_lesen()
        End If
        If Werte = "STD" Then
            STD_zuordnen()
            wb_parm_lesen()
        End If

        If Werte = "eSTD" Then
            ESTD_zuordnen()
            wb_parm_lesen()
        End If

    End Sub

End Module
