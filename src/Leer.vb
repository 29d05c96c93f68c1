''' <summary>
''' Setzt die Einsatzwerte, die Einsatz_lesen füllt, vor dem Lesen einer Map zurück, damit ein
''' Einsatz, der in der neuen Map fehlt, nicht den Wert der vorigen Map zeigt.
''' </summary>
Module Leer
    ''' <summary>
    ''' Assigning Nothing gives each field the default value of its type, such as 0 for numbers or
    ''' Nothing for strings. A field of Einsatz that is not listed here keeps the value from the
    ''' previously read map. Any new value that Einsatz_lesen fills must therefore be added to this
    ''' list as well.
    ''' </summary>
    Sub Einsatz_leer()
        Einsatz.Fall = Nothing
        Einsatz.Schock = Nothing
        Einsatz.Kreislauf = Nothing
        Einsatz.Vergiftung = Nothing
        Einsatz.HI = Nothing
        Einsatz.Schlag = Nothing
        Einsatz.Feuerunklar = Nothing
        Einsatz.Zigarette = Nothing
        Einsatz.Brandstifter = Nothing
        Einsatz.PKW = Nothing
        Einsatz.Gas = Nothing
        Einsatz.Bombe = Nothing
        Einsatz.Kurzschluss = Nothing
        Einsatz.Waldbrand = Nothing
        Einsatz.VU = Nothing
        Einsatz.Ladendieb = Nothing
        Einsatz.Autodieb = Nothing
        Einsatz.tollwut = Nothing
        Einsatz.Raudy = Nothing
        Einsatz.Bombenleger = Nothing
        Einsatz.Geiselnahme = Nothing
        Einsatz.Demo = Nothing
        Einsatz.Bankraub = Nothing
        Einsatz.Taschendieb = Nothing
        Einsatz.P_Gleise = Nothing
        Einsatz.P_Fenster = Nothing
        Einsatz.Amoklauf = Nothing
        Einsatz.Mord = Nothing
        Einsatz.Amokfahrer = Nothing
        Einsatz.Sniper = Nothing
        Einsatz.Vermiste_P = Nothing
        Einsatz.Mob = Nothing
        Einsatz.Punch = Nothing
        Einsatz.Mordopfer = Nothing
        Einsatz.Bahnschranke = Nothing
        Einsatz.Vogelgrippe = Nothing
        Einsatz.Hagel = Nothing
        Einsatz.Stau = Nothing
        Einsatz.Hydrant = Nothing
        Einsatz.Erdbeben = Nothing
        Einsatz.Ampel = Nothing
        Einsatz.Schaltkasten = Nothing
        Einsatz.Ertrinken = Nothing
        Einsatz.Schichtbegin = Nothing
        ' leicht, mittel and schwer are cleared along with the incident entries above, so a map
        ' that lacks them also starts from the default.
        Einsatz.leicht = Nothing
        Einsatz.mittel = Nothing
        Einsatz.schwer = Nothing
    End Sub
End Module
