' Imports rows from older DBF tables into EcoSun objects, one row per call: global accounting
' settings, VAT coefficients, asset settings, bank posting templates and fiscal years. Most
' methods first turn the DataRow into a typed record with DajVfpDbf. They then find or create the
' target object, copy the fields across and commit. The fiscal-year import reads the row's columns
' directly and commits nothing, so its new year is saved only when the caller's uow is committed.
' The enum lists the import kinds, and the nested class adds one setting to the shared import
' parameters.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Imports ObneDor.EcoSun.Dbf.Import

Imports ObneDor.EcoSun.Data

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Partial Public Class ImportVfpPU
    Inherits ImportVfpEcosun

#Region "Enumy pre import PU"
    '0.4.4
    Public Enum eImportVfpPU
        ''' <summary>
        ''' Every value is set explicitly and the numbering has gaps (16–19, 23–29), so these values
        ''' can't be treated as one contiguous range.
        ''' </summary>
        Dennik = 1
        Pokladna = 2 'import hlavicky pokladna
        PokladnaPar = 3 'import polozky pokladna

        Banka = 4 'import hlavicky banka
        Uzivatelov = 5

        BankaPar = 6 'import polozky banka
        PokladnaDok = 7 'import dokladov pokladna
        BankaDok = 8 'import dokladov banka

        Predkontacie = 9
        PredkontacieHB = 10

        Zakazky = 11
        DphDbf = 12
        Vykazy = 13
        DennikPS = 14
        Dennik09 = 15

        '' Modul Majetok(EM)
        'ciselnik odpisovania(EM)
        CiselnikyEM = 20
        'Odpisovaný majetok(EM)
        OdpisovanyEM = 21
        'Ostatný majetok(EM)
        OstatnyEM = 22

        'Zalozenie firmy
        Par_dph = 30
    End Enum 'eImportVfpPU
#End Region

#Region "Ostatne triedy pre Import PU"

    ''' <summary>
    ''' The base import parameters plus a starting number used by the asset import.
    ''' </summary>
    Public Class ImportVfpEcosunPUParametre
        Inherits ImportVfpEcosunParametre

        'PU.5.6.0
        'čislo, na ktorom sa začína pre import Majetok:
        Public Property CisloPreImportMajetok As Long

    End Class 'ImportVfpEcosunPUParametre

#End Region

End Class 'ImportVfpPU

Partial Class ImportVfpPU
#Region "Private Metody ImportVfpPU"
    '------------------------------------------------------------------------------
    Private Sub ImportNastaveniaPU(ByVal row As DataRow, uow As UnitOfWorkEcoSun)
        Dim mpariaci As ObneDor.EcoSun.Dbf.Import.Paruc = DajVfpDbf(Of ObneDor.EcoSun.Dbf.Import.Paruc)(row)

        ' The settings object comes from the application data reached through uow, but the commit
        ' below goes through the settings object's own Uow.
        Dim [Global] As tNastaveniaPuGlobal
        'vytvoria sa pri preklikaní
        [Global] = uow.AplikaciaDataEcoSun.Nastavenia.GlobalPu

        'zisk
        [Global].UcetHV = DajObjekt(Of tUcetAnalytika)("Ucet", mpariaci.ziskucet, [Global].Uow, True)
        'previerka
        [Global].UcetPriebeznejZavierky = DajObjekt(Of tUcetAnalytika)("Ucet", mpariaci.vschucet, [Global].Uow, True)

        'strana 1
        [Global].UcetSuvahovyZaciatocny = DajObjekt(Of tUcetAnalytika)("Ucet", mpariaci.suvzucet, [Global].Uow, True)
        [Global].UcetSuvahovyKonecny = DajObjekt(Of tUcetAnalytika)("Ucet", mpariaci.suvkucet, [Global].Uow, True)

        'ulozi nastavania
        [Global].Uow.CommitChanges()

    End Sub 'ImportNastaveniaPU
    '------------------------------------------------------------------------------
    Private Sub ImportNastaveniaPar_dph(ByVal row As DataRow, uow As UnitOfWorkEcoSun)
        Dim mpar_dph As ObneDor.EcoSun.Dbf.Import.Par_dph = DajVfpDbf(Of ObneDor.EcoSun.Dbf.Import.Par_dph)(row)

        Dim [Global] As tNastaveniaEcoSunGlobalRocna
        'vytvoria sa pri preklikaní
        [Global] = uow.AplikaciaDataEcoSun.Nastavenia.GlobalRocna(oAplikaciaData)

        ' The three coefficients are copied unchanged, with no conversion or range check.
        [Global].KoeficientUseknutNaStotiny = mpar_dph.koef_zaok

        [Global].KoeficientPriebezny = mpar_dph.koef_akt

        [Global].KoeficientKoncorocny = mpar_dph.koef_kon

        'ulozi nastavania
        [Global].Uow.CommitChanges()

    End Sub 'ImportNastaveniaPar_dph
    '------------------------------------------------------------------------------
    Private Sub ImportNastaveniaMajetok(ByVal row As DataRow, uow As UnitOfWorkEcoSun)
        Dim mparem As ObneDor.EcoSun.Dbf.Import.Parem = DajVfpDbf(Of ObneDor.EcoSun.Dbf.Import.Parem)(row)

        Dim [Global] As tNastaveniaPuGlobal
        'vytvoria sa pri preklikaní
        [Global] = uow.AplikaciaDataEcoSun.Nastavenia.GlobalPu

        'ci sa pouziva Majetok v ucovnictve
        [Global].UctovanieMajetku = mparem.zapu
        'ako sa zaokruhlue
        If mparem.zaok_odp = 0 Then
            [Global].ZaokruhlenieUctovnychOdpisov = eMajetokZaokruhlovanie.NaStotiny
        Else
            [Global].ZaokruhlenieUctovnychOdpisov = eMajetokZaokruhlovanie.NaCele
        End If

        'ulozi nastavania
        [Global].Uow.CommitChanges()
    End Sub 'ImportNastaveniaMajetok

    '------------------------------------------------------------------------------
    Private Sub ImportPredkontaciaHB(ByVal row As DataRow, uow As UnitOfWorkEcoSun)
        Dim mPredk_Hb As ObneDor.EcoSun.Dbf.Import.Predk_hb = DajVfpDbf(Of ObneDor.EcoSun.Dbf.Import.Predk_hb)(row)

        Dim nazpkhb = mPredk_Hb.nazpkhb

        ' The template is matched on its statement text, so a row whose text already exists
        ' updates that template instead of creating a second one.
        Dim Predkontacia = uow.FindObject(Of tPredkontaciaHB)(CriteriaOperator.Parse(String.Format("{0} =?", "TextNaVypise"), mPredk_Hb.nazpkhb))

        If Predkontacia Is Nothing Then
            Predkontacia = New tPredkontaciaHB(uow)
            '3.2.4
            lOrginalOID.PridelVlastnikaZaznamu(Predkontacia)

            Predkontacia.TextNaVypise = mPredk_Hb.nazpkhb
        End If

        ' The linked posting template is matched on VfpKod. If none exists, a new one is created
        ' that uses the source code both as its Kod and as its VfpKod, and takes its name from the
        ' statement text.
        Predkontacia.PredkontaciaPU = DajObjekt(Of tPredkontaciaPU)("VfpKod", mPredk_Hb.pk, uow, True)
        If Predkontacia.PredkontaciaPU Is Nothing Then
            Dim predkontaciaPU As New tPredkontaciaPU(uow)
            predkontaciaPU.WriteLog = False
            predkontaciaPU.Kod = mPredk_Hb.pk
            predkontaciaPU.VfpKod = mPredk_Hb.pk
            predkontaciaPU.Nazov = mPredk_Hb.nazpkhb
            Predkontacia.PredkontaciaPU = predkontaciaPU

        End If

        Predkontacia.PlatnostPreBanku = mPredk_Hb.kod_ban

        'vsbanka

        Predkontacia.VS = mPredk_Hb.vs
        Predkontacia.SS = mPredk_Hb.ss
        Predkontacia.KS = mPredk_Hb.ks

        Predkontacia.ZlucitPolozky = mPredk_Hb.sumuj
        'zdrojovy ucet!
        If (Not mPredk_Hb.vlbucet Is Nothing AndAlso Not mPredk_Hb.banka Is Nothing) Then
            'prepočíta kod banky na IBAN SK
            Predkontacia.VlastnyIBAN = Fw.Base.IbanUctu.VratIbanUctuSK("000000", mPredk_Hb.vlbucet, mPredk_Hb.banka, False, String.Empty)
        Else
            'nedáva zmysel .Je to v pohode
        End If

        'cielovy ucet!
        If (Not mPredk_Hb.protiu Is Nothing AndAlso Not mPredk_Hb.protikbu Is Nothing) Then
            Predkontacia.ProtiIBAN = Fw.Base.IbanUctu.VratIbanUctuSK("000000", mPredk_Hb.protiu, mPredk_Hb.protikbu, False, String.Empty)
        Else
            'nedáva zmysel  to je v pohode
        End If

        ' Each row is committed on its own, so a later failing row doesn't undo the templates
        ' already saved.
        uow.CommitChanges()
    End Sub 'ImportPredkontaciaHB

    '------------------------------------------------------------------------------
    Private Sub ImportUctovnyRok(ByVal row As DataRow, uow As UnitOfWorkEcoSun)

        ' The year name is trimmed because it is matched by exact text, both to find an existing
        ' year and to find the neighbouring years.
        Dim pomrok As String = row("rok").ToString.Trim
        Dim datzac As Date = CDate(row("Rok_zac"))
        Dim datkon As Date = CDate(row("Rok_kon"))

        'riadky v hlavicke

        'rok 
        ' 1.23
        ' zisti či rok existuje
        ' za pridanie objektu
        Dim Rok As tUctovnyRok

        Rok = uow.FindObject(Of tUctovnyRok)(CriteriaOperator.Parse(String.Format("{0}=?",
                                                                     tUctovnyRok.Fields.Nazov.PropertyName), pomrok))


        ' An existing year is left untouched, including its dates and links.
        If Not Rok Is Nothing Then
            'rok existuje
            Return 'nemusí sa pridavat
        End If

        Rok = New tUctovnyRok(uow)
        Rok.WriteLog = False 'PU.5.7.0 nie je teraz potrebný log
        Rok.Nazov = pomrok

        Rok.Zaciatok = datzac
        Rok.Koniec = datkon

        'analytika
        '1.analytika
        Dim rokpr As Integer = CType(pomrok, Integer) - 1
        Dim nasRok As tUctovnyRok = uow.FindObject(Of tUctovnyRok)(CriteriaOperator.Parse(String.Format("{0}=?",
                                                                      tUctovnyRok.Fields.Nazov.PropertyName), rokpr))

        If Not nasRok Is Nothing Then
            ' Only the new year's own links are set here; the neighbouring years are not changed.
            Rok.Predosly = nasRok
        End If


        '2.analytika
        rokpr = CType(pomrok, Integer) + 1
        nasRok = uow.FindObject(Of tUctovnyRok)(CriteriaOperator.Parse(String.Format("{0}=?",
                                                                       tUctovnyRok.Fields.Nazov.PropertyName), rokpr))
        If Not nasRok Is Nothing Then
            Rok.Nasledujuci = nasRok
        End If

    End Sub 'ImportUctovnyRok

#End Region

End Class 'ImportVfpPU
