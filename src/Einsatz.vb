' Holds program-wide state as public module fields: one String field per named case, then three
' untyped groups reusing those base names with the suffixes _ist, _STD and _eSTD, two XElement
' slots, an XmlDocument, ten tb slots and a few more strings. Because module members are shared,
' every part of the program reads and writes the same single copy of each field. Apart from doc,
' no field is given a value here, so each stays Nothing until some code assigns it.
Imports System.Xml
Imports System.Xml.Linq

Partial Module Einsatz

#Region "Declarings"
    ''' <summary>
    ''' Each of these String fields starts as Nothing rather than an empty string, so a read before
    ''' assignment must handle Nothing.
    ''' </summary>
    Public Fall As String
    Public Schock As String
    Public Kreislauf As String
    Public Vergiftung As String
    Public HI As String
    Public Schlag As String
    Public Feuerunklar As String
    Public Zigarette As String
    Public Brandstifter As String
    Public PKW As String
    Public Gas As String
    Public Bombe As String
    Public Kurzschluss As String
    Public Waldbrand As String
    Public VU As String
    Public Ladendieb As String
    Public Autodieb As String
    Public tollwut As String
    Public Raudy As String
    Public Bombenleger As String
    Public Geiselnahme As String
    Public Demo As String
    Public Bankraub As String
    Public Taschendieb As String
    Public P_Gleise As String
    Public P_Fenster As String
    Public Amoklauf As String
    Public Mord As String
    Public Amokfahrer As String
    Public Sniper As String
    Public Vermiste_P As String
    Public Mob As String
    Public Punch As String
    Public Mordopfer As String
    Public Bahnschranke As String
    Public Vogelgrippe As String
    Public Hagel As String
    Public Stau As String
    Public Hydrant As String
    Public Erdbeben As String
    Public Ampel As String
    Public Schaltkasten As String
    Public Ertrinken As String
    Public Schichtbegin As String
    Public leicht As String
    Public mittel As String
    Public schwer As String


    ''' <summary>
    ''' A field declared without an As clause is typed Object, so it accepts any value and calls on
    ''' it bind at run time. This group repeats the String base names except Vogelgrippe, Hagel,
    ''' Hydrant and Erdbeben.
    ''' </summary>
    Public Fall_ist
    Public Schock_ist
    Public Kreislauf_ist
    Public Vergiftung_ist
    Public HI_ist
    Public Schlag_ist
    Public Feuerunklar_ist
    Public Zigarette_ist
    Public Brandstifter_ist
    Public PKW_ist
    Public Gas_ist
    Public Bombe_ist
    Public Kurzschluss_ist
    Public Waldbrand_ist
    Public VU_ist
    Public Ladendieb_ist
    Public Autodieb_ist
    Public tollwut_ist
    Public Raudy_ist
    Public Bombenleger_ist
    Public Geiselnahme_ist
    Public Demo_ist
    Public Bankraub_ist
    Public Taschendieb_ist
    Public P_Gleise_ist
    Public P_Fenster_ist
    Public Amoklauf_ist
    Public Mord_ist
    Public Amokfahrer_ist
    Public Sniper_ist
    Public Vermiste_P_ist
    Public Mob_ist
    Public Punch_ist
    Public Mordopfer_ist
    Public Bahnschranke_ist
    Public Stau_ist
    Public Ampel_ist
    Public Schaltkasten_ist
    Public Ertrinken_ist
    Public Schichtbegin_ist
    Public leicht_ist
    Public mittel_ist
    Public schwer_ist

    ''' <summary>
    ''' The _STD group only covers the names from Ladendieb through Ertrinken, still without
    ''' Vogelgrippe, Hagel, Hydrant and Erdbeben.
    ''' </summary>
    Public Ladendieb_STD
    Public Autodieb_STD
    Public tollwut_STD
    Public Raudy_STD
    Public Bombenleger_STD
    Public Geiselnahme_STD
    Public Demo_STD
    Public Bankraub_STD
    Public Taschendieb_STD
    Public P_Gleise_STD
    Public P_Fenster_STD
    Public Amoklauf_STD
    Public Mord_STD
    Public Amokfahrer_STD
    Public Sniper_STD
    Public Vermiste_P_STD
    Public Mob_STD
    Public Punch_STD
    Public Mordopfer_STD
    Public Bahnschranke_STD
    Public Stau_STD
    Public Ampel_STD
    Public Schaltkasten_STD
    Public Ertrinken_STD

    ''' <summary>
    ''' Both XElement fields start as Nothing.
    ''' </summary>
    Public wb_parm As XElement
    Public wb_parm1 As XElement

    ''' <summary>
    ''' Option Infer does not apply to module fields, so doc is typed Object while holding an
    ''' XmlDocument created with the module; calls on it bind at run time.
    ''' </summary>
    Public doc = New XmlDocument

    ''' <summary>
    ''' The _eSTD group runs from Ladendieb through schwer and includes Vogelgrippe, Hagel, Hydrant
    ''' and Erdbeben, names that the _ist and _STD groups lack.
    ''' </summary>
    Public Ladendieb_eSTD
    Public Autodieb_eSTD
    Public tollwut_eSTD
    Public Raudy_eSTD
    Public Bombenleger_eSTD
    Public Geiselnahme_eSTD
    Public Demo_eSTD
    Public Bankraub_eSTD
    Public Taschendieb_eSTD
    Public P_Gleise_eSTD
    Public P_Fenster_eSTD
    Public Amoklauf_eSTD
    Public Mord_eSTD
    Public Amokfahrer_eSTD
    Public Sniper_eSTD
    Public Vermiste_P_eSTD
    Public Mob_eSTD
    Public Punch_eSTD
    Public Mordopfer_eSTD
    Public Bahnschranke_eSTD
    Public Vogelgrippe_eSTD
    Public Hagel_eSTD
    Public Stau_eSTD
    Public Hydrant_eSTD
    Public Erdbeben_eSTD
    Public Ampel_eSTD
    Public Schaltkasten_eSTD
    Public Ertrinken_eSTD
    Public Schichtbegin_eSTD
    Public leicht_eSTD
    Public mittel_eSTD
    Public schwer_eSTD

    ''' <summary>
    ''' tb0 to tb9 are ten untyped Object slots.
    ''' </summary>
    Public tb0
    Public tb1
    Public tb2
    Public tb3
    Public tb4
    Public tb5
    Public tb6
    Public tb7
    Public tb8
    Public tb9

#End Region

    Public test1 As String
    Public test2 As String


    Public track As String
    Public fp_Pfad_speichern As String

End Module
