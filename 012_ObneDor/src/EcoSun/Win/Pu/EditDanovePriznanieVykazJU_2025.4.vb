' Sets up the edit form for a tDanovePriznanieVykazJU record. InitProperties binds the description
' and XML path fields, then calls one binding method per page, then sets two groups of checkboxes
' from the record's flag and enum values, then calls InitPanels, and finally switches EditMod to
' Zobrazenie when the record's Zamknute flag is True. Each page method ties a control to a record
' property named by a string through the BindXpo* helpers. Some properties are bound to more than
' one control, such as S01r01DIC on pages 01 and 02. Because property names are passed as strings,
' renaming a property on the record is not caught at compile time.
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.Windows.Forms
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Data.Fenrevel
Imports System.IO.Compression
Imports DevExpress.Xpo
Imports System.Security.Cryptography
Imports System.Diagnostics.Eventing
Imports ObneDor.EcoSun.Data.Fenrevel.Reporting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraReports.Printing
Imports DevExpress.XtraSpreadsheet.Commands
Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU_2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Runs its steps in a fixed order: bindings first, then the checkbox states taken from the
    ''' record, then InitPanels, then the lock check. The lock check therefore has the last word on
    ''' EditMod.
    ''' </summary>
    Private Sub InitProperties()
        ' Set before any binding call so it is already in effect while every control below is
        ' bound.
        ErrorProviderDisabled = True
        BindXpoTextEdit(BTextEditPopis, "Popis")
        BindXpoTextEdit(ButtonEditCestaNaUlozenieXML, "CestaNaUlozenieXML")

        ' Page methods run one after another. DPFOBstrana16P1C is called before DPFOBstrana16, and
        ' DPFOBlabely runs only after every page has been bound.
        DPFOBstrana01()
        DPFOBstrana02()
        DPFOBstrana03()
        DPFOBstrana04()
        DPFOBstrana05()
        DPFOBstrana06()
        DPFOBstrana07()
        DPFOBstrana08()
        DPFOBstrana09()
        DPFOBstrana10()
        DPFOBstrana11()
        DPFOBstrana12()
        DPFOBstrana13()
        DPFOBstrana14()
        DPFOBstrana15()
        DPFOBstrana16P1C()
        DPFOBstrana16()
        DPFOBstrana17()
        DPFOBstrana18()
        DPFOBstrana19()
        DPFOBlabely()

        ' The refund checkboxes are set directly here from S13VratitPreplatok and S13sposobPlatby.
        ' When the flag is True, exactly one of the three method boxes is checked, or none if the
        ' method matches none of the three listed values. For example, True with Na_účet checks
        ' only BChs13ziadamUcet. When the flag is not True, all four boxes are cleared whatever
        ' the method holds.
        If CType(EditObject, ObneDor.EcoSun.Data.tDanovePriznanieVykazJU).S13VratitPreplatok = True Then
            BChs13ziadamPreplatok.Checked = True
            ' Each branch assigns all three method boxes, so no box keeps a state left over from
            ' an earlier assignment.
            If CType(EditObject, ObneDor.EcoSun.Data.tDanovePriznanieVykazJU).S13sposobPlatby = eDpfoSposobPlatby.Poštovou_poukážkou Then
                BChs13ziadamPoukazkou.Checked = True
                BChs13ziadamUcet.Checked = False
                BCs13ZiadamUcetZahranicny.Checked = False
            ElseIf CType(EditObject, ObneDor.EcoSun.Data.tDanovePriznanieVykazJU).S13sposobPlatby = eDpfoSposobPlatby.Na_účet Then
                BChs13ziadamPoukazkou.Checked = False
                BChs13ziadamUcet.Checked = True
                BCs13ZiadamUcetZahranicny.Checked = False
            ElseIf CType(EditObject, ObneDor.EcoSun.Data.tDanovePriznanieVykazJU).S13sposobPlatby = eDpfoSposobPlatby.Na_účet_v_zahranici Then
                BChs13ziadamPoukazkou.Checked = False
                BChs13ziadamUcet.Checked = False
                BCs13ZiadamUcetZahranicny.Checked = True
            Else
                BChs13ziadamPoukazkou.Checked = False
                BChs13ziadamUcet.Checked = False
                BCs13ZiadamUcetZahranicny.Checked = False
            End If
        Else
            BChs13ziadamPreplatok.Checked = False
            BChs13ziadamPoukazkou.Checked = False
            BChs13ziadamUcet.Checked = False
            BCs13ZiadamUcetZahranicny.Checked = False
        End If

        ' DruhDanovehoPriznania selects exactly one of the three type boxes, and any other enum
        ' value leaves all three cleared. For example, Opravné_daňové_priznanie checks only
        ' BCheckEditDruhDPopr.
        If CType(EditObject, ObneDor.EcoSun.Data.tDanovePriznanieVykazJU).DruhDanovehoPriznania = eDpfoDruhPriznania.Daňové_priznanie Then
            BCheckEditDruhDP1.Checked = True
            BCheckEditDruhDPopr.Checked = False
            BCheckEditDruhDPdod.Checked = False
        ElseIf CType(EditObject, ObneDor.EcoSun.Data.tDanovePriznanieVykazJU).DruhDanovehoPriznania = eDpfoDruhPriznania.Opravné_daňové_priznanie Then
            BCheckEditDruhDP1.Checked = False
            BCheckEditDruhDPopr.Checked = True
            BCheckEditDruhDPdod.Checked = False
        ElseIf CType(EditObject, ObneDor.EcoSun.Data.tDanovePriznanieVykazJU).DruhDanovehoPriznania = eDpfoDruhPriznania.Dodatočné_daňové_priznanie Then
            BCheckEditDruhDP1.Checked = False
            BCheckEditDruhDPopr.Checked = False
            BCheckEditDruhDPdod.Checked = True
        Else
            BCheckEditDruhDP1.Checked = False
            BCheckEditDruhDPopr.Checked = False
            BCheckEditDruhDPdod.Checked = False
        End If

        ' Called only after both checkbox groups above hold the record's values.
        InitPanels()

        ' Checked last, after all binding and checkbox setup, so a True Zamknute flag switches the
        ' whole form to Zobrazenie mode. A False flag leaves EditMod as it was.
        If CType(EditObject, ObneDor.EcoSun.Data.tDanovePriznanieVykazJU).Zamknute = True Then
            EditMod = ObneDor.Fw.Win.EditMod.Zobrazenie
        End If
    End Sub

    ''' <summary>
    ''' Binds the controls of the first page: identification, the addresses, a second person's name,
    ''' birth number and address, and the contact fields. It mixes text, date and check bindings,
    ''' each tied to one record property.
    ''' </summary>
    Private Sub DPFOBstrana01()
        Dim rok As String = CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Rok()
        ' Rok dane, ciselne, 4
        BindXpoTextEdit(BTextEditRokPriznania, "RokPriznania")

        ' Datum podania Všeobecné údaje 01
        BindXpoDateEdit(BDateEditDatumPriznaniaDodat, "DatumPriznaniaDodat")

        ' DIČ 
        BindXpoTextEdit(BTextEditS01R01DIC, "S01r01DIC")
        ' Rok narodenia
        BindXpoDateEdit(BDateEditS01r02datumNarodenia, "S01r02datumNarodenia")

        ' Hlavna cinnost
        BindXpoTextEdit(BTextEditS01R03SkNaceStr, "S01r03SkNaceStr")
        ' S01r03 is split into two properties, a code string and a text, and each is bound to its
        ' own control.
        BindXpoTextEdit(BTs01r03HlavnaCinnost, "S01r03HlavnaCinnost")

        ' Priezvisko DP Všeobecné údaje 04
        BindXpoTextEdit(BTs01r04priezvisko, "S01r04Priezvisko")

        ' Meno DP Všeobecné údaje 05
        BindXpoTextEdit(BTs01r05Meno, "S01r05Meno")
        ' Titul pred DP Všeobecné údaje 06
        BindXpoTextEdit(BTs01r06TitulPred, "S01r06Titul")
        ' Titul Za  DP Všeobecné údaje 06 - zadanie Titulu za meno.
        BindXpoTextEdit(BTs01r06TitulZa, "s01r06TitulZa")

        ' Ulica  DP Všeobecné údaje 07
        BindXpoTextEdit(BTs01r07ulica, "S01r07Ulica")

        ' Súpisné číslo DP  Všeobecné údaje 08
        BindXpoTextEdit(BTs01R08supisneCislo, "S01r08SupisneCislo")

        ' PSČ DP Všeobecné údaje 09
        BindXpoTextEdit(BTs01R09psc, "S01r09psc")

        ' Obec Všeobecné údaje 10
        BindXpoTextEdit(BTs01r10obecDanovnika, "S01r10obecDanovnika")

        ' stat
        BindXpoTextEdit(BTs01r11stat, "S01r11stat")

        ' Všeobecné údaje 12 
        ' S01_nerezident
        BindXpoCheckEdit(BChs01_nerezident, "S01_nerezident")
        ' S01_r12_od
        BindXpoDateEdit(BT_s01_r12_od, "S01_r12_od")
        ' S01_r12_do
        BindXpoDateEdit(BT_s01_r12_do, "S01_r12_do")
        ' S01_r12_tin
        BindXpoTextEdit(BD_s01_r12_tin, "S01_r12_tin")

        ' S01_prepojenie
        BindXpoCheckEdit(BChs01_prepojenie, "S01_prepojenie")

        ' Všeobecné údaje 14 
        ' Ulica  Zdaňovacie obdobie
        BindXpoTextEdit(BTs01r14ulica, "S01r14Ulica")

        ' Súpisné číslo Všeobecné údaje 15 
        BindXpoTextEdit(BTs01r15supisneCislo, "S01r15SupisneCislo")

        ' PSČ Všeobecné údaje 16 
        BindXpoTextEdit(BTs01r16psc, "S01r16psc")

        ' Obec Všeobecné údaje 17 
        BindXpoTextEdit(BTs01r17obec, "S01r17obec")

        ' Druhý daňovník
        ' Priezvisko:  Všeobecné údaje 18 
        BindXpoTextEdit(BTs01r18priezvisko, "S01r18Priezvisko")

        ' Meno  Všeobecné údaje 19 
        BindXpoTextEdit(BTs01r19meno, "S01r19Meno")

        ' Titul pred Všeobecné údaje 20 
        BindXpoTextEdit(BTs01r20titulPred, "S01r20Titul")


        ' Titul za Všeobecné údaje 20 
        BindXpoTextEdit(BTs01r20titulZa, "s01r20TitulZa")

        ' Rodné číslo Všeobecné údaje 21 
        BindXpoTextEdit(BTs01r21rodneCislo, "S01r21rodneCislo")

        ' Second part of the birth number bound just above, held in its own property.
        BindXpoTextEdit(BTs01r21rodneCisloZa, "s01r21rodneCisloZa")

        ' Ulica Všeobecné údaje 22 
        BindXpoTextEdit(BTs01r22ulica, "S01r22Ulica")

        ' Súpisné číslo Všeobecné údaje 23 
        BindXpoTextEdit(BTs01R23supisneCislo, "S01r23SupisneCislo")

        ' PSČ Všeobecné údaje 24 
        BindXpoTextEdit(BTs01r24psc, "S01r24psc")

        ' Obec Všeobecné údaje 25 
        BindXpoTextEdit(BTs01R25obec, "S01r25obec")

        ' Štát
        BindXpoTextEdit(BTs01r26stat, "S01r26stat")

        ' Telefón 26
        BindXpoTextEdit(BTs02r27telefon, "S01r27telefon")
        ' e-mail 27
        BindXpoTextEdit(BTs02r28email, "S01r28email")

    End Sub
    ''' <summary>
    ''' Binds the second page. It binds the same S01r01DIC property as page 01 through a second
    ''' control, then the pension and spouse fields, four numbered child blocks, and one further
    ''' block of the same shape under S02r34 with extra checks and an amount.
    ''' </summary>
    Private Sub DPFOBstrana02()

        ' DIČ
        BindXpoTextEdit(BTs02dic, "S01r01DIC")

        ' S02r29poberalDochodok
        BindXpoCheckEdit(BCs02r29poberalDochodok, "S02r29poberalDochodok")

        ' The amount is bound through a text editor and then given a display pattern with two
        ' decimal places. The same pattern is reused for the other money fields on this page.
        BindXpoTextEdit(BCs02r30sumaDochodku, "S02r30sumaDochodku")
        BCs02r30sumaDochodku.SetFormat("## ### ### ##0.00")

        ' manzel
        BindXpoTextEdit(BTs02r31manzelMeno, "S02r31manzelMeno")
        BindXpoTextEdit(BTs02r31manzelRC, "S02r31manzelRC")
        BindXpoTextEdit(BTs02r31manzelRCza, "s02r31manzelRCza")

        BindXpoCheckEdit(BCs02r32manzelUplatnujem, "S02r32manzelUplatnujem")

        BindXpoTextEdit(BCs02r32manzelPrijmy, "S02r32manzelPrijmy")
        BCs02r32manzelPrijmy.SetFormat("## ### ### ##0.00")

        ' The month count uses the pattern #0, so it shows as a whole number with at least one
        ' digit and no decimals.
        BindXpoTextEdit(BCs02r32manzelMesiace, "S02r32manzelMesiace")
        BCs02r32manzelMesiace.SetFormat("#0")


        ' Vyzivovane deti
        ' A 01 r 01
        BindXpoTextEdit(BTs02r33_1meno, "S02r33_1meno")
        BindXpoTextEdit(BTs02r33_1RcPred, "S02r33_1RcPred")
        BindXpoTextEdit(BTs02r33_1RcZa, "S02r33_1RcZa")
        BindXpoCheckEdit(BCs02r33_1rok, "S02r33_1Rok")
        BindXpoCheckEdit(BCs02r33_1R01, "S02r33_1R01")
        BindXpoCheckEdit(BCs02r33_1r02, "S02r33_1R02")
        BindXpoCheckEdit(BCs02r33_1r03, "S02r33_1R03")
        BindXpoCheckEdit(BCs02r33_1r04, "S02r33_1R04")
        BindXpoCheckEdit(BCs02r33_1r05, "S02r33_1R05")
        BindXpoCheckEdit(BCs02r33_1r06, "S02r33_1R06")
        BindXpoCheckEdit(BCs02r33_1r07, "S02r33_1R07")
        BindXpoCheckEdit(BCs02r33_1r08, "S02r33_1R08")
        BindXpoCheckEdit(BCs02r33_1r09, "S02r33_1R09")
        BindXpoCheckEdit(BCs02r33_1r10, "S02r33_1R10")
        BindXpoCheckEdit(BCs02r33_1r11, "S02r33_1R11")
        BindXpoCheckEdit(BCs02r33_1r12, "S02r33_1R12")
        ' A 01 r 02
        BindXpoTextEdit(BTs02r33_2meno, "S02r33_2meno")
        BindXpoTextEdit(BTs02r33_2RcPred, "S02r33_2RcPred")
        BindXpoTextEdit(BTs02r33_2RcZa, "S02r33_2RcZa")
        BindXpoCheckEdit(BCs02r33_2rok, "S02r33_2Rok")
        BindXpoCheckEdit(BCs02r33_2R01, "S02r33_2R01")
        BindXpoCheckEdit(BCs02r33_2r02, "S02r33_2R02")
        BindXpoCheckEdit(BCs02r33_2r03, "S02r33_2R03")
        BindXpoCheckEdit(BCs02r33_2r04, "S02r33_2R04")
        BindXpoCheckEdit(BCs02r33_2r05, "S02r33_2R05")
        BindXpoCheckEdit(BCs02r33_2r06, "S02r33_2R06")
        BindXpoCheckEdit(BCs02r33_2r07, "S02r33_2R07")
        BindXpoCheckEdit(BCs02r33_2r08, "S02r33_2R08")
        BindXpoCheckEdit(BCs02r33_2r09, "S02r33_2R09")
        BindXpoCheckEdit(BCs02r33_2r10, "S02r33_2R10")
        BindXpoCheckEdit(BCs02r33_2r11, "S02r33_2R11")
        BindXpoCheckEdit(BCs02r33_2r12, "S02r33_2R12")
        ' A 01 r 03
        BindXpoTextEdit(BTs02r33_3meno, "S02r33_3meno")
        BindXpoTextEdit(BTs02r33_3RcPred, "S02r33_3RcPred")
        BindXpoTextEdit(BTs02r33_3RcZa, "S02r33_3RcZa")
        BindXpoCheckEdit(BCs02r33_3rok, "S02r33_3Rok")
        BindXpoCheckEdit(BCs02r33_3r01, "S02r33_3R01")
        BindXpoCheckEdit(BCs02r33_3r02, "S02r33_3R02")
        BindXpoCheckEdit(BCs02r33_3r03, "S02r33_3R03")
        BindXpoCheckEdit(BCs02r33_3r04, "S02r33_3R04")
        BindXpoCheckEdit(BCs02r33_3r05, "S02r33_3R05")
        BindXpoCheckEdit(BCs02r33_3r06, "S02r33_3R06")
        BindXpoCheckEdit(BCs02r33_3r07, "S02r33_3R07")
        BindXpoCheckEdit(BCs02r33_3r08, "S02r33_3R08")
        BindXpoCheckEdit(BCs02r33_3r09, "S02r33_3R09")
        BindXpoCheckEdit(BCs02r33_3r10, "S02r33_3R10")
        BindXpoCheckEdit(BCs02r33_3r11, "S02r33_3R11")
        BindXpoCheckEdit(BCs02r33_3r12, "S02r33_3R12")
        ' A 01 r 04
        BindXpoTextEdit(BTs02r33_4meno, "S02r33_4meno")
        BindXpoTextEdit(BTs02r33_4RcPred, "S02r33_4RcPred")
        BindXpoTextEdit(BTs02r33_4RcZa, "S02r33_4RcZa")
        BindXpoCheckEdit(BCs02r33_4rok, "S02r33_4Rok")
        BindXpoCheckEdit(BCs02r33_4R01, "S02r33_4R01")
        BindXpoCheckEdit(BCs02r33_4r02, "S02r33_4R02")
        BindXpoCheckEdit(BCs02r33_4r03, "S02r33_4R03")
        BindXpoCheckEdit(BCs02r33_4r04, "S02r33_4R04")
        BindXpoCheckEdit(BCs02r33_4r05, "S02r33_4R05")
        BindXpoCheckEdit(BCs02r33_4r06, "S02r33_4R06")
        BindXpoCheckEdit(BCs02r33_4r07, "S02r33_4R07")
        BindXpoCheckEdit(BCs02r33_4r08, "S02r33_4R08")
        BindXpoCheckEdit(BCs02r33_4r09, "S02r33_4R09")
        BindXpoCheckEdit(BCs02r33_4r10, "S02r33_4R10")
        BindXpoCheckEdit(BCs02r33_4r11, "S02r33_4R11")
        BindXpoCheckEdit(BCs02r33_4r12, "S02r33_4R12")

        ' These two checks are bound outside the four numbered blocks and carry no block digit in
        ' their property names.
        BindXpoCheckEdit(BCs02r33_a, "S02r33_a")
        BindXpoCheckEdit(BCs02r33_uplatnujem, "S02r33_uplatnujem")

        ' S02r34 Udaje o preplatkoch na dani za predchadzajuce zdanovacie obdobie
        BindXpoTextEdit(BTs02r34meno, "S02r34meno")
        BindXpoTextEdit(BTs02r34RcPred, "S02r34RcPred")
        BindXpoTextEdit(BTs02r34RcZa, "S02r34RcZa")
        BindXpoCheckEdit(BCs02r34Rok, "S02r34Rok")
        BindXpoCheckEdit(BCs02r34r01, "S02r34R01")
        BindXpoCheckEdit(BCs02r34r02, "S02r34R02")
        BindXpoCheckEdit(BCs02r34r03, "S02r34R03")
        BindXpoCheckEdit(BCs02r34r04, "S02r34R04")
        BindXpoCheckEdit(BCs02r34r05, "S02r34R05")
        BindXpoCheckEdit(BCs02r34r06, "S02r34R06")
        BindXpoCheckEdit(BCs02r34r07, "S02r34R07")
        BindXpoCheckEdit(BCs02r34r08, "S02r34R08")
        BindXpoCheckEdit(BCs02r34r09, "S02r34R09")
        BindXpoCheckEdit(BCs02r34r10, "S02r34R10")
        BindXpoCheckEdit(BCs02r34r11, "S02r34R11")
        BindXpoCheckEdit(BCs02r34r12, "S02r34R12")
        BindXpoCheckEdit(BCs02r34podalaDP, "S02r34podalaDP")
        BindXpoCheckEdit(BCs02r34rocneZuctovanie, "S02r34rocneZuctovanie")
        BindXpoCheckEdit(BCs02r34zakladDane, "S02r34zakladDane")
        ' The amount property S02r34aZakladDane is a different property from the S02r34zakladDane
        ' check bound just above; only the extra letter a separates the two names.
        BindXpoTextEdit(BCs02r34azakladDane, "S02r34aZakladDane")
        BCs02r34azakladDane.SetFormat("## ### ### ##0.00")

    End Sub
End Class
End Namespace
