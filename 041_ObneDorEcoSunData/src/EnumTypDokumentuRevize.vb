' Declares enumerations for report text sections, reward rounding modes, inspection kinds, and
' kinds of devices, insulation, traction and switchboard items. Most members carry a
' System.ComponentModel Description attribute that holds readable display text, which code can
' fetch through reflection. Every value is written out explicitly, so reordering members leaves
' their numbers unchanged.
Option Strict On
Imports System.ComponentModel
''' <summary>
''' Values 0 to 10 follow member order, and for chapters 1 to 8 the number in each Description
''' equals the member's value.
''' </summary>
Public Enum EnumDruhTextu
    <Description("Hlavička - Úvod")>
    Hlavicka_Uvod = 0

    <Description("Kapitola1 - Popis zariadenia")>
    Kapitola1_PopisZariadenia = 1

    <Description("Kapitola2 - Rozsah skúšky")>
    Kapitola2_RozsahSkusky = 2

    <Description("Kapitola3 - Technická dokumentácia")>
    Kapitola3_TechnickaDokumentacia = 3

    <Description("Kapitola4 - Merania")>
    Kapitola4_Merania = 4

    <Description("Kapitola5 - Nedostatky")>
    Kapitola5_Nedostatky = 5

    <Description("Kapitola6 - Odstránenie nedostatkov")>
    Kapitola6_OdstranenieNedostatkov = 6

    <Description("Kapitola7 - Predchádzajúce nedostatky")>
    Kapitola7_PredchadzajuceNedostatky = 7

    <Description("Kapitola8 - Nasledujúce prehliadky")>
    Kapitola8_NasledujucePrehliadky = 8

    <Description("Záver")>
    Zaver = 9

    <Description("Finálna revízna správa")>
    FinalnaSprava = 10
End Enum

''' <summary>
''' Hore (3) is marked Browsable(False), so designers and property grids that honour that attribute
''' hide it, while code can still assign it.
''' </summary>
Public Enum AkoZaokruhlitOdmeny
    Celé_číslo = 0
    Desatiny = 1
    Stotiny = 2
    <System.ComponentModel.Browsable(False)> Hore = 3 ' 003 (s15 g003h) uPanelGridPamOdmenyObdobie: another version's rounding up (it adds 0.00499999 first)
End Enum

''' <summary>
''' Values step by 10 up to 40, then jump to 80, and none of these members has a Description
''' attribute.
''' </summary>
Public Enum EnumDruhPrehliadky
    Úradná_skúška = 10
    Vonkajšia_prehliadka = 20
    Vnútorná_prehliadka = 30
    Tlaková_skúška = 40
    Odborná_prehliadka = 80
    Odborná_skúška = 90
    Pravidelná_prehliadka = 100
    Pravidelná_kontrola = 110
    Preventívna_údržba = 120
    Iná_prehliadka = 130
    Porucha = 140
    Servis = 150
End Enum

''' <summary>
''' ZARIADENIA PRE ZVISLÚ PREPRAVU OSÔB A NÁKLADOV - Druh zariadenia
''' </summary>
Public Enum EnumDruhTrakcieVozika
    <Description("-")>
    Žiadny = 10

    <Description("Hydraulický")>
    Hydraulický = 20

    <Description("Elektrický")>
    Elektrický = 30
End Enum

''' <summary>
''' ÚŽP - Druh izolácie
''' </summary>
Public Enum EnumDruhIzolacie
    ''' <summary>
    ''' Numbering starts at 1, so the default value of this type, 0, matches no named member.
    ''' </summary>
    <Description("PVC - Polyvinylchlorid")>
    PVC = 1

    <Description("Guma")>
    Guma = 2

    <Description("Textil")>
    Textil = 3
End Enum

Public Enum EnumDruhTlakovehoZariadeniaUtz
    <Description("Kotol")>
    Kotol = 10

    <Description("Tlaková nádoba")>
    Tlaková_nádoba = 20

    <Description("Nádržkový vozeň, nádržkový kontajner, vymeniteľná nadstavba pre nebezpečné látky")>
    Nádržkový_vozeň_nádržkový_kontajner_vymeniteľná_nadstavba_pre_nebezpečné_látky = 30
End Enum

Public Enum EnumDruhElektrickehoZariadeniaUtz
    <Description("Elektrický rozvod")>
    Elektrický_rozvod = 10

    <Description("Atmosferická elektrina (Bleskozvod)")>
    Bleskozvod = 20

    <Description("Elektrický spotrebič")>
    Elektrický_spotrebič = 30

    <Description("Statická elektrina")>
    Statická_elektrina = 40

    <Description("Ručné náradie")>
    Ručné_náradie = 50

    <Description("Slaboprúdové zariadenie")>
    Slaboprúdové_zariadenie = 60

    <Description("Technologické zariadenie")>
    Technologické_zariadenie = 70
    ' r5c: kinds ImportExcelVTZ (014) reads from the sheet
    Pevna_Pripojka = 80
    ''' <summary>
    ''' The last three members, 80 to 100, lack a Description attribute, so a description lookup
    ''' finds none for them.
    ''' </summary>
    Rozvadzac = 90
    InverterovyZvaraciAgregat = 100
End Enum

''' <summary>
''' Typy položiek rozvádzačov
''' </summary>
Public Enum EnumDruhPolozkyRozvadzaca
    <Description("Istič")>
    Istič = 1

    <Description("Prúdový chránič")>
    Prúdový_chránič = 2

    <Description("Prúdový chránič s ističom")>
    Prúdový_chránič_s_ističom = 3

    <Description("Poistka")>
    Poistka = 4

    ''' <summary>
    ''' Iné takes 9, leaving 5 to 8 unused.
    ''' </summary>
    <Description("Iné")>
    Iné = 9
End Enum
