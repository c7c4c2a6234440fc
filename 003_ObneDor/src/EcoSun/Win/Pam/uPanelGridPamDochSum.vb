' Summarizes a month's attendance per employment into evaluation records, turns those evaluations
' into meal-allowance deviation records, and fills in missing arrival, departure and break times
' on attendance rows. Each toolbar handler first copies the current period from the application's
' ROT into the Mesiac and Rok fields, and the queries filter on those fields. Deviations are built
' from the StravneZamestnanec and StravneZamestnavatel values of the tPamDochVyhodnotenie rows
' bound to the grid, which KontrolaVyhodnotenia creates and fills. Every handler writes through
' the panel's unit of work and commits it itself.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.Tools
Imports ObneDor.Fw.Win.DevEx
Imports ObneDor.Fw.Win.DevEx.Tabulka
Imports ObneDor.Fw.Data.Tools
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.FunkciaData
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Spreadsheet.Model
Imports DevExpress.XtraEditors
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports Fw.Data

Namespace EcoSun.Win.Pam
Public Class uPanelGridPamDochSum
    Inherits uPanelGrid

    ''' <summary>
    ''' Period (month and year) that the queries in this class filter on; each handler sets both
    ''' from ROT.Obdobie and ROT.AppRok.Rok before doing any work.
    ''' </summary>
    Private Mesiac As Integer
    Private Rok As Integer

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Overrides Sub PredInit()
        MyBase.PredInit()
        WordWrapStlpce = True
    End Sub

    Private Sub BarButtonItemOpakovaneNacitanie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOpakovaneNacitanie.ItemClick
        ' Must be set before the call below, because KontrolaVyhodnotenia filters its attendance
        ' queries on these fields.
        Mesiac = CType(Uow.AplikaciaData, AplikaciaBase).ROT.Obdobie
        Rok = CInt(CType(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok)
        KontrolaVyhodnotenia(CType(Uow, UnitOfWorkEcoSun), Mesiac, Rok)
    End Sub

    ''' <summary>
    ''' Rebuilds one tPamDochVyhodnotenie per employment for the period from the summed
    ''' tPamDochadzka hours, links it to that employment's payroll calculation, derives the days for
    ''' meal allowance, then commits and refreshes the grid. The attendance queries read the Mesiac
    ''' and Rok fields, so callers must set them first.
    ''' </summary>
    Public Sub KontrolaVyhodnotenia(lUow As UnitOfWorkEcoSun, lMesiac As Integer, lRok As Integer)
        Fw.Win.Info.Cakaj(True, "Načítanie dochádzky")
        Dim oVyhodnotenie As tPamDochVyhodnotenie = Nothing
        Dim oMzdyVypocet As tPamMzdyVypocet = Nothing
        Dim SmenyNAH As PoctyPrDni
        Dim tNastaveniaGlobal As tNastaveniaPamGlobal

        '================================================================================================
        'Vyhodnotenie dochadzky pre vsetky pracovne pomery a vyhodnotenie ich dochadzky
        '================================================================================================
        Dim Uow1 As New XPQuery(Of tPamDochadzka)(lUow)
        Dim Uow2 As New XPQuery(Of tPamPracovnyPomer)(lUow)
        ' Groups all attendance rows of the period by employment and sums each hour category. The
        ' 60, 80 and 100 percent ordered-leave sums are added together into the single
        ' NariadVolno60PercZamtel field of ZozDoch.
        Dim UowGrup = (From a In Uow1 Where a.Mesiac = Mesiac And a.Rok = Rok
                       Group a By a.PracPomer Into PlanovanyFond = Sum(a.PlanovanyFond), Nemoc = Sum(a.Nemoc), Osetrovne = Sum(a.Osetrovne), OsetrovneOd11dna = Sum(a.OsetrovneOd11dna), NepracovnyUraz = Sum(a.NepracovnyUraz),
                        PracovnyUraz = Sum(a.PracovnyUraz), Materske = Sum(a.Materske), RodicovskaDovolenka = Sum(a.RodicovskaDovolenka), RiadnaDovolenka = Sum(a.RiadnaDovolenka),
                        PracovneVolnoSnahradou = Sum(a.PracovneVolnoSnahradou), PVsNahradouNesledovane = Sum(a.PVsNahradouNesledovane), PVodboryAzamestnaneckaRada = Sum(a.PVodboryAzamestnaneckaRada), PracovneVolnoBezNahrady = Sum(a.PracovneVolnoBezNahrady),
                        SprevadzanieClenaRodiny = Sum(a.SprevadzanieClenaRodiny), NahradneVolno = Sum(a.NahradneVolno), SkolskeVolno = Sum(a.SkolskeVolno),
                        KlzaveVolno = Sum(a.KlzaveVolno), NeplateneVolno = Sum(a.NeplateneVolno), NariadVolno60PercZamtel = Sum(a.NariadVolno60PercZamtel), NariadVolno80PercZamtel = Sum(a.NariadVolno80PercZamtel), NariadVolno100PercZamtel = Sum(a.NariadVolno100PercZamtel), Strajk = Sum(a.Strajk),
                        VykonFunkcie = Sum(a.VykonFunkcie), Vazba = Sum(a.Vazba), PoveternostneVplyvy = Sum(a.PoveternostneVplyvy), Absencia = Sum(a.Absencia),
                        AbsenciaBezKratDov = Sum(a.AbsenciaBezKratDov), AbsenciaKratDov2Dni = Sum(a.AbsenciaKratDov2Dni), ZanikPodpornehoObdobia = Sum(a.ZanikPodpornehoObdobia), Nepritomny = Sum(a.Nepritomny), PocetSmien = Count()
                       Select New ZozDoch With {.PracPomer = PracPomer, .Mesiac = Mesiac, .Rok = Rok, .PlanovanyFond = PlanovanyFond, .Nemoc = Nemoc, .Osetrovne = Osetrovne,
                                              .OsetrovneOd11dna = OsetrovneOd11dna, .NepracovnyUraz = NepracovnyUraz, .PracovnyUraz = PracovnyUraz, .Materske = Materske,
                                              .RodicovskaDovolenka = RodicovskaDovolenka, .RiadnaDovolenka = RiadnaDovolenka, .PracovneVolnoSnahradou = PracovneVolnoSnahradou,
                                              .PVsNahradouNesledovane = PVsNahradouNesledovane, .PVodboryAzamestnaneckaRada = PVodboryAzamestnaneckaRada, .PracovneVolnoBezNahrady = PracovneVolnoBezNahrady, .SprevadzanieClenaRodiny = SprevadzanieClenaRodiny,
                                              .NahradneVolno = NahradneVolno, .SkolskeVolno = SkolskeVolno, .KlzaveVolno = KlzaveVolno, .NeplateneVolno = NeplateneVolno,
                                              .NariadVolno60PercZamtel = NariadVolno60PercZamtel + NariadVolno80PercZamtel + NariadVolno100PercZamtel, .Strajk = Strajk, .VykonFunkcie = VykonFunkcie, .Vazba = Vazba, .PoveternostneVplyvy = PoveternostneVplyvy,
                                              .Absencia = Absencia, .AbsenciaBezKratDov = AbsenciaBezKratDov, .AbsenciaKratDov2Dni = AbsenciaKratDov2Dni, .ZanikPodpornehoObdobia = ZanikPodpornehoObdobia, .Nepritomny = Nepritomny}).ToList
        ' Per employment, counts the attendance rows that have planned hours and are not holidays.
        Dim bbb = (From a In Uow1 Where a.Mesiac = Mesiac And a.Rok = Rok And a.PlanovanyFond <> 0 And a.Sviatok = 0
                   Group a By a.PracPomer Into PocetSmien = Count()
                   Select New PoctyPrDni With {.PracPomer = PracPomer, .Mesiac = Mesiac, .Rok = Rok, .PocetSmien = PocetSmien}).ToList

        ' The global PAM settings for the period supply the meal voucher prices and the holiday
        ' rule. Without them nothing is evaluated.
        tNastaveniaGlobal = lUow.FindObject(Of tNastaveniaPamGlobal)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(tNastaveniaPamGlobal.Mesiac), NameOf(tNastaveniaPamGlobal.Rok)), CType(lUow.AplikaciaData, AplikaciaBase).ROT.Obdobie, CInt(CType(lUow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok)))
        If tNastaveniaGlobal Is Nothing Then
            Info.Vystraha("Chýba globálne nastavenie PAM!")
            ' The wait dialog is closed here because the normal close after the commit is never
            ' reached on this path.
            Info.Cakaj(False, "Pracujem")
            Exit Sub
        End If

        Dim Sviatky As Integer = 0
        For Each asl In UowGrup
            ' Reset for each employment, so an employment without a planning calendar subtracts no
            ' holidays.
            Sviatky = 0
            ' Reuses an existing evaluation for the employment and period, so rerunning updates
            ' records rather than duplicating them.
            oVyhodnotenie = lUow.FindObject(Of tPamDochVyhodnotenie)(CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", NameOf(tPamDochVyhodnotenie.PracPomer), NameOf(tPamPracovnyPomer.Oid), NameOf(tPamDochVyhodnotenie.Mesiac), NameOf(tPamDochVyhodnotenie.Rok)), asl.PracPomer.Oid, asl.Mesiac, asl.Rok))
            SmenyNAH = bbb.Find(Function(x) x.PracPomer.Oid = asl.PracPomer.Oid)

            If asl.PracPomer Is Nothing Then Continue For
            'VYTVORENIE NOVEHO VYHODNOTENIA
            If oVyhodnotenie Is Nothing Then
                oVyhodnotenie = New tPamDochVyhodnotenie(lUow) With {.PracPomer = asl.PracPomer, .Mesiac = asl.Mesiac, .Rok = asl.Rok}
            End If
            If oVyhodnotenie.PracPomer Is Nothing Then
                oVyhodnotenie.Delete()
                Continue For
            End If

            ' An evaluation is kept only when a payroll calculation exists for the same employment
            ' and period. Otherwise the evaluation is deleted below, including one created just
            ' above in this pass.
            oVyhodnotenie.MzdyVypocet = CType(lUow.FindObject(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", NameOf(tPamMzdyVypocet.PracPomer), NameOf(tPamPracovnyPomer.Oid), NameOf(tPamMzdyVypocet.Mesiac), NameOf(tPamMzdyVypocet.Rok)), oVyhodnotenie.PracPomer.Oid, Mesiac, Rok)), tPamMzdyVypocet)
            If oVyhodnotenie.MzdyVypocet Is Nothing Then
                oVyhodnotenie.Delete()
                Continue For
            End If

            If Not (oVyhodnotenie.MzdyVypocet.PracPomer.Parametre.PlanovaciKalendar Is Nothing) Then
                ' Number of holidays falling on working days, taken from the employment's planning
                ' calendar.
                Sviatky = oVyhodnotenie.MzdyVypocet.PracPomer.Parametre.PlanovaciKalendar.SviatkyPracDni
            End If

            ' The three absence kinds are stored as one total in the evaluation.
            oVyhodnotenie.Absencia = asl.Absencia + asl.AbsenciaBezKratDov + asl.AbsenciaKratDov2Dni
            oVyhodnotenie.KlzaveVolno = asl.KlzaveVolno
            oVyhodnotenie.Materske = asl.Materske
            oVyhodnotenie.NahradneVolno = asl.NahradneVolno
            oVyhodnotenie.NariadVolno60PercZamtel = asl.NariadVolno60PercZamtel
            ' Sickness, both care categories, non-work and work injury and ZanikPodpornehoObdobia
            ' are all merged into the single Nemoc total.
            oVyhodnotenie.Nemoc = asl.Nemoc + asl.NepracovnyUraz + asl.Osetrovne + asl.OsetrovneOd11dna + asl.PracovnyUraz + asl.ZanikPodpornehoObdobia
            oVyhodnotenie.NeplateneVolno = asl.NeplateneVolno
            oVyhodnotenie.Nepritomny = asl.Nepritomny
            oVyhodnotenie.PlanovanyFond = asl.PlanovanyFond
            oVyhodnotenie.PoveternostneVplyvy = asl.PoveternostneVplyvy
            oVyhodnotenie.PracovneVolnoBezNahrady = asl.PracovneVolnoBezNahrady
            ' Tracked and untracked paid leave are merged into one value.
            oVyhodnotenie.PracovneVolnoSnahradou = asl.PracovneVolnoSnahradou + asl.PVsNahradouNesledovane
            oVyhodnotenie.PVodboryAzamestnaneckaRada = asl.PVodboryAzamestnaneckaRada
            oVyhodnotenie.RiadnaDovolenka = asl.RiadnaDovolenka
            oVyhodnotenie.RodicovskaDovolenka = asl.RodicovskaDovolenka
            oVyhodnotenie.SkolskeVolno = asl.SkolskeVolno
            oVyhodnotenie.SprevadzanieClenaRodiny = asl.SprevadzanieClenaRodiny
            oVyhodnotenie.Strajk = asl.Strajk
            oVyhodnotenie.Vazba = asl.Vazba
            oVyhodnotenie.VykonFunkcie = asl.VykonFunkcie
            If oVyhodnotenie.MzdyVypocet IsNot Nothing Then
                ' Attendance days come from the payroll calculation's worked days, not from
                ' counting attendance rows.
                oVyhodnotenie.PocetDniDoch = oVyhodnotenie.MzdyVypocet.OdpracovaneDni
                ' Employments whose DruhZamestnania code is "009" get no meal-allowance days
                ' filled here.
                If asl.PracPomer.DruhZamestnania.DruhZamestnania <> "009" Then
                    ' Filled only while still zero, so a value already present on an existing
                    ' evaluation survives a rerun.
                    If oVyhodnotenie.DniPreStravne = 0 Then
                        oVyhodnotenie.DniPreStravne = oVyhodnotenie.PocetDniDoch
                        ' For hourly employment, when the global setting does not pay holidays,
                        ' holidays on working days are subtracted, floored at zero. Example: 20
                        ' worked days and 2 holidays give 18; 1 worked day and 2 holidays give -1,
                        ' clamped to 0.
                        If oVyhodnotenie.MzdyVypocet.PracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Hodinovy Then
                            If tNastaveniaGlobal.PreplacatSviatMesMzd = False Then
                                oVyhodnotenie.DniPreStravne -= Sviatky
                                If oVyhodnotenie.DniPreStravne < 0 Then
                                    oVyhodnotenie.DniPreStravne = 0
                                End If
                            End If
                        End If

                    End If
                End If

                ' Prices are copied onto every kept evaluation from the global settings of the
                ' period.
                oVyhodnotenie.CenaZamestnanec = tNastaveniaGlobal.DoplatokStravnyListok
                oVyhodnotenie.CenaZamestnavatel = tNastaveniaGlobal.PrispNaStravuZamtel
            End If


        Next

        ' A single commit covers all created, updated and deleted evaluations.
        lUow.CommitChanges()
        Fw.Win.Info.Cakaj(False, "Pracujem")
        RefreshGrid()

    End Sub

    ''' <summary>
    ''' Regenerates the program-created deviations with codes 972 and 2288 for the period from the
    ''' evaluation rows in the grid. Existing ones are zeroed first, refreshed where the grid row
    ''' has a positive amount, and any still at zero are deleted afterwards.
    ''' </summary>
    Private Sub BarButtonItemOdchylky_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOdchylky.ItemClick
        Fw.Win.Info.Cakaj(True, "Generovanie odchýlok stravného")
        Mesiac = CType(Uow.AplikaciaData, AplikaciaBase).ROT.Obdobie
        Rok = CInt(CType(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok)
        ' Zeroing marks every existing PLC deviation of these two codes as stale. TestOdchylky
        ' overwrites the ones still needed.
        Dim lColl1 As New XPCollection(Of tPamOdchylky)(Uow, CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}.{3} IN ('972','2288') And {4}=?", NameOf(tPamOdchylky.Mesiac), NameOf(tPamOdchylky.Rok), NameOf(tPamOdchylky.Odchylka), NameOf(tDefiniciaMzdovaPolozka.Kod), NameOf(tPamOdchylky.SposobZadania)), Mesiac, Rok, enumSposobZadania.PLC))
        For Each asl In lColl1
            asl.Hodnota1 = 0
        Next

        Dim novaOdchylka As tPamOdchylky = Nothing
        ' Definitions are looked up once here and passed in; TestOdchylky attaches them only when
        ' it creates a new deviation.
        Dim lOdchylka As tDefiniciaMzdovaPolozka = Uow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse(String.Format("{0}=?", "Kod"), "972"))
        Dim lOdchylka2 As tDefiniciaMzdovaPolozka = Uow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse(String.Format("{0}=?", "Kod"), "2288"))

        Dim lKodOdchylky = "972"
        Dim lKodOdchylky2 = "2288"

        ' Iterates the grid's data source, so only the evaluations currently bound to the grid are
        ' processed.
        For Each asl As tPamDochVyhodnotenie In GridView.DataSource
            TestOdchylky(asl, novaOdchylka, lOdchylka, lKodOdchylky, asl.StravneZamestnanec)
            TestOdchylky(asl, novaOdchylka, lOdchylka2, lKodOdchylky2, asl.StravneZamestnavatel)
        Next
        ' Commits first so the follow-up query sees the refreshed Hodnota1 values.
        Uow.CommitChanges()
        ' Selects the deviations left at zero, meaning their grid row had no positive amount this
        ' run, and deletes them.
        Dim lColl As New XPCollection(Of tPamOdchylky)(Uow, CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}.{3} IN ('972','2288') And {4}=? And {5}=?", NameOf(tPamOdchylky.Mesiac), NameOf(tPamOdchylky.Rok), NameOf(tPamOdchylky.Odchylka), NameOf(tDefiniciaMzdovaPolozka.Kod), NameOf(tPamOdchylky.SposobZadania), NameOf(tPamOdchylky.Hodnota1)), Mesiac, Rok, enumSposobZadania.PLC, 0))
        Uow.Delete(lColl)
        Uow.CommitChanges()
        Info.Cakaj(False, "Pracujem")
        Info.Oznam("Generovnie odchýlok stravného ukončené!")
    End Sub

    ''' <summary>
    ''' Creates or updates one PLC deviation with the given code for the row's employment and
    ''' period, setting Hodnota1 to the amount. The shared lnovaOdchylka variable is overwritten on
    ''' every call with a positive amount.
    ''' </summary>
    Private Sub TestOdchylky(ByRef lRiadok As tPamDochVyhodnotenie, ByRef lnovaOdchylka As tPamOdchylky, ByRef lOdchylka As tDefiniciaMzdovaPolozka, lKodOdchylky As String, lHodnota As Decimal)
        ' Zero or negative amounts do nothing, so a previously zeroed deviation stays at zero and
        ' is removed by the caller.
        If lHodnota > 0 Then
            lnovaOdchylka = CType(Uow.FindObject(GetType(tPamOdchylky), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}=? And {5}.{6}=?", NameOf(tPamOdchylky.PracPomer), NameOf(tPamPracovnyPomer.Oid), NameOf(tPamOdchylky.Mesiac), NameOf(tPamOdchylky.Rok), NameOf(tPamOdchylky.SposobZadania), NameOf(tPamOdchylky.Odchylka), NameOf(tDefiniciaMzdovaPolozka.Kod)), lRiadok.PracPomer.Oid, Mesiac, Rok, enumSposobZadania.PLC, lKodOdchylky)), tPamOdchylky)
            If lnovaOdchylka Is Nothing Then
                ' New records are flagged as generated by the program and not imported from
                ' attendance.
                lnovaOdchylka = New tPamOdchylky(CType(Uow, UnitOfWorkEcoSun)) With {.PracPomer = lRiadok.PracPomer, .Odchylka = lOdchylka, .Mesiac = Mesiac, .Rok = Rok,
                                                     .SposobZadania = enumSposobZadania.PLC,
                                                     .ImportDochadzky = False, .GenerovanaProgramom = True
                                                        }
            End If
            lnovaOdchylka.Hodnota1 = lHodnota
            lnovaOdchylka.Save()
        End If
    End Sub

    ''' <summary>
    ''' Hides the print, new and copy commands and disables creating rows in this panel.
    ''' </summary>
    Private Sub uPanelGridPamDochSum_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarButtonItemNovy.Enabled = False
        BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        NovyDisabled = True
        BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' One grouped row of summed attendance hours per employment and period, produced by the query
    ''' in KontrolaVyhodnotenia.
    ''' </summary>
    Public Structure ZozDoch
        Public PracPomer As tPamPracovnyPomer
        Public Mesiac As Integer
        Public Rok As Integer
        Public PlanovanyFond As Decimal
        Public Nemoc As Decimal
        Public Osetrovne As Decimal
        Public OsetrovneOd11dna As Decimal
        Public NepracovnyUraz As Decimal
        Public PracovnyUraz As Decimal
        Public Materske As Decimal
        Public RodicovskaDovolenka As Decimal
        Public RiadnaDovolenka As Decimal
        Public PracovneVolnoSnahradou As Decimal
        Public PVsNahradouNesledovane As Decimal
        Public PVodboryAzamestnaneckaRada As Decimal
        Public PracovneVolnoBezNahrady As Decimal
        Public SprevadzanieClenaRodiny As Decimal
        Public NahradneVolno As Decimal
        Public SkolskeVolno As Decimal
        Public KlzaveVolno As Decimal
        Public NeplateneVolno As Decimal
        ''' <summary>
        ''' Holds the sum of the 60, 80 and 100 percent ordered-leave hours.
        ''' </summary>
        Public NariadVolno60PercZamtel As Decimal
        Public Strajk As Decimal
        Public VykonFunkcie As Decimal
        Public Vazba As Decimal
        Public PoveternostneVplyvy As Decimal
        Public Absencia As Decimal
        Public AbsenciaBezKratDov As Decimal
        Public AbsenciaKratDov2Dni As Decimal
        Public ZanikPodpornehoObdobia As Decimal
        Public Nepritomny As Decimal

    End Structure
    Private XpcollDochadz As XPCollectionSun = Nothing
    'Poctyprdni 
    Public Structure PoctyPrDni
        Public PracPomer As tPamPracovnyPomer
        Public Mesiac As Integer
        Public Rok As Integer
        Public PocetSmien As Integer

    End Structure


    ''' <summary>
    ''' Fills arrival, departure and break times for every attendance row of the period that has no
    ''' arrival yet. Start times come from the shift's planning calendar or the global settings, and
    ''' hours are shortened by absences that, per the settings, exclude the meal allowance.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDoplnPrichOdch.ItemClick

        ' These settings come from the application data, not from a lookup by period as in
        ' KontrolaVyhodnotenia.
        Dim lNastav As tNastaveniaPamGlobal = CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam

        Mesiac = CType(Uow.AplikaciaData, AplikaciaBase).ROT.Obdobie
        Rok = CInt(CType(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok)

        Dim XpcollDochadz As New XPCollectionSun(CType(Uow, UnitOfWorkEcoSun), GetType(tPamDochadzka), CriteriaOperator.Parse("Mesiac=? And Rok=?", Me.Mesiac, Me.Rok))
        If XpcollDochadz.Count() > 0 Then
            For Each lData As tPamDochadzka In XpcollDochadz
                ' Rows with an arrival already set are left untouched, so rerunning only fills
                ' rows that are still empty.
                If lData.Prichod <> Date.MinValue Then
                    Continue For
                End If

                ' Nothing here is DateTime.MinValue, so it keeps that value when the calendar has
                ' no start time, and the fallback break after four hours is used.
                Dim PrestavkaOD As DateTime = Nothing


                ' There is no Case Else; any other shift type leaves Prichod unset, and it later
                ' defaults to 07:00.
                Select Case lData.Smena
                    Case enumDruhSmeny.Ranna
                        If lData.PracPomer.Parametre.PlanovaciKalendar.ZaciatokRanna <> Nothing Then
                            ' Combines the attendance date with only the hour and minute of the
                            ' calendar time. Seconds are dropped.
                            lData.Prichod = New DateTime(lData.Datum.Year, lData.Datum.Month, lData.Datum.Day, lData.PracPomer.Parametre.PlanovaciKalendar.ZaciatokRanna.Hour, lData.PracPomer.Parametre.PlanovaciKalendar.ZaciatokRanna.Minute, 0)
                            PrestavkaOD = New DateTime(lData.Datum.Year, lData.Datum.Month, lData.Datum.Day, lData.PracPomer.Parametre.PlanovaciKalendar.ZaciatokPrestRanna.Hour, lData.PracPomer.Parametre.PlanovaciKalendar.ZaciatokPrestRanna.Minute, 0)
                        Else
                            ' The settings value is used as it is, without rebuilding its date
                            ' from the attendance date.
                            lData.Prichod = lNastav.ZaciatokSmeny0
                        End If
                    Case enumDruhSmeny.Odpoludnajsia
                        If lData.PracPomer.Parametre.PlanovaciKalendar.ZaciatokPoobedna <> Nothing Then
                            lData.Prichod = New DateTime(lData.Datum.Year, lData.Datum.Month, lData.Datum.Day, lData.PracPomer.Parametre.PlanovaciKalendar.ZaciatokPoobedna.Hour, lData.PracPomer.Parametre.PlanovaciKalendar.ZaciatokPoobedna.Minute, 0)
                            PrestavkaOD = New DateTime(lData.Datum.Year, lData.Datum.Month, lData.Datum.Day, lData.PracPomer.Parametre.PlanovaciKalendar.ZaciatokPrestPoobedna.Hour, lData.PracPomer.Parametre.PlanovaciKalendar.ZaciatokPrestPoobedna.Minute, 0)
                        Else
                            lData.Prichod = lNastav.ZaciatokSmeny1
                        End If
                    Case enumDruhSmeny.Nocna
                        If lData.PracPomer.Parametre.PlanovaciKalendar.ZaciatokNocna <> Nothing Then
                            lData.Prichod = New DateTime(lData.Datum.Year, lData.Datum.Month, lData.Datum.Day, lData.PracPomer.Parametre.PlanovaciKalendar.ZaciatokNocna.Hour, lData.PracPomer.Parametre.PlanovaciKalendar.ZaciatokNocna.Minute, 0)
                            PrestavkaOD = New DateTime(lData.Datum.Year, lData.Datum.Month, lData.Datum.Day, lData.PracPomer.Parametre.PlanovaciKalendar.ZaciatokPrestNocna.Hour, lData.PracPomer.Parametre.PlanovaciKalendar.ZaciatokPrestNocna.Minute, 0)
                        Else
                            lData.Prichod = lNastav.ZaciatokSmeny2
                        End If

                    Case enumDruhSmeny.Denna
                        If lData.PracPomer.Parametre.PlanovaciKalendar.ZaciatokDenna <> Nothing Then
                            lData.Prichod = New DateTime(lData.Datum.Year, lData.Datum.Month, lData.Datum.Day, lData.PracPomer.Parametre.PlanovaciKalendar.ZaciatokDenna.Hour, lData.PracPomer.Parametre.PlanovaciKalendar.ZaciatokDenna.Minute, 0)
                            PrestavkaOD = New DateTime(lData.Datum.Year, lData.Datum.Month, lData.Datum.Day, lData.PracPomer.Parametre.PlanovaciKalendar.ZaciatokPrestDenna.Hour, lData.PracPomer.Parametre.PlanovaciKalendar.ZaciatokPrestDenna.Minute, 0)
                        Else
                            lData.Prichod = lNastav.ZaciatokSmeny3
                        End If
                End Select

                ' Sums the hours that are not worked on this day. The categories below are always
                ' counted, and those guarded by a PrispNaStravu flag count only when that flag is
                ' False.
                Dim Abs As Decimal = lData.Absencia

                Abs += lData.AbsenciaBezKratDov
                Abs += lData.AbsenciaKratDov2Dni
                Abs += lData.NepracovnyUraz
                Abs += lData.Materske
                Abs += lData.RodicovskaDovolenka
                Abs += lData.Strajk
                ' When the flag is True, these hours are treated as worked time and lengthen the
                ' shift.
                If lNastav.PrispNaStravuPVsNahrNesl = False Then
                    Abs += lData.PVsNahradouNesledovane
                End If
                Abs += lData.PVodboryAzamestnaneckaRada
                Abs += lData.NeplateneVolno
                Abs += lData.VykonFunkcie
                Abs += lData.Vazba
                Abs += lData.PoveternostneVplyvy
                Abs += lData.ZanikPodpornehoObdobia
                Abs += lData.SluzobnaCesta
                Abs += lData.NariadVolno60PercZamtel
                Abs += lData.NariadVolno80PercZamtel
                Abs += lData.NariadVolno100PercZamtel
                'Nariadvolnokurz
                Abs += lData.NariadVolnoKurzArbeit
                Abs += lData.NariadVolnoKurzArbeit80
                If (lNastav.PrispNaStravuDovolenka = False) Then
                    Abs += lData.RiadnaDovolenka
                End If
                If (lNastav.PrispNaStravuPVsNahradou = False) Then
                    Abs += lData.PracovneVolnoSnahradou
                End If

                If (lNastav.PrispNaStravuSprevClenaRod = False) Then
                    Abs += lData.SprevadzanieClenaRodiny
                End If
                If (lNastav.PrispNaStravuNemoc = False) Then
                    Abs += lData.Nemoc
                End If
                If (lNastav.PrispNaStravuOCR14 = False) Then
                    Abs += lData.Osetrovne14Dni
                End If
                If (lNastav.PrispNaStravuOCR90 = False) Then
                    Abs += lData.Osetrovne90Dni
                End If
                If (lNastav.PrispNaStravuOCRBezObmedz = False) Then
                    Abs += lData.OsetrovneBezObmedzenia
                End If
                If (lNastav.PrispNaStravuPracUraz = False) Then
                    Abs += lData.PracovnyUraz
                End If
                If (lNastav.PrispNaStravuNemBezNahr = False) Then
                    Abs += lData.NemocBezNP
                End If
                If (lNastav.PrispNaStravuNahrVolno = False) Then
                    Abs += lData.NahradneVolno
                End If
                If (lNastav.PrispNaStravuNahVolBezNah = False) Then
                    Abs += lData.PracovneVolnoBezNahrady
                End If
                If (lNastav.PrispNaStravuSkolskeVolno = False) Then
                    Abs += lData.SkolskeVolno
                End If
                If (lNastav.PrispNaStravuKlzaveVolno = False) Then
                    Abs += lData.KlzaveVolno
                End If


                ' Any nonzero holiday hours mark the day as a holiday.
                Dim boSviatok As Boolean = CBool(IIf(lData.SviatokHodiny <> 0, True, False))


                ' A day fully covered by absence, or a holiday outside continuous operation, gets
                ' no times. Example: planned 8 with 8 hours of absence gives 8 >= 8, so the row is
                ' skipped.
                If Abs >= lData.PlanovanyFond OrElse (boSviatok AndAlso lData.PracPomer.Parametre.PlanovaciKalendar.NepretrzitaPrevadzka <> True) Then
                    ' Reset to MinValue so the row still counts as unfilled on the next run.
                    lData.Prichod = Nothing
                    Continue For
                End If


                If lData.Prichod = Nothing Then
                    ' Fallback when neither the calendar nor the settings gave a start time: 07:00
                    ' on the attendance date.
                    lData.Prichod = lData.Datum.AddHours(7)
                End If


                If lData.Prichod <> Nothing Then
                    ' Departure is arrival plus the remaining hours. Example: planned 8, absence
                    ' 2, arrival 06:00 give departure 12:00.
                    lData.Odchod = lData.Prichod.AddHours(lData.PlanovanyFond - Abs)
                    ' Six or more remaining hours also pass this test, so departure moves 30
                    ' minutes later and a 30-minute break is recorded. Example: arrival 06:00, 8
                    ' hours, no calendar break give departure 14:30 and a break from 10:00 to
                    ' 10:30. With 3 hours left there is no break.
                    If (lData.PlanovanyFond - Abs) >= 4 Then
                        lData.Odchod = lData.Odchod.AddMinutes(30)
                        ' A break start taken from the calendar wins over the fallback; Continue
                        ' For skips the fallback lines below.
                        If PrestavkaOD <> Nothing Then
                            lData.PrestavkaOD = PrestavkaOD
                            lData.PrestavkaDO = PrestavkaOD.AddMinutes(30)

                            Continue For
                        End If
                        ' Fallback break starts four hours after arrival.
                        lData.PrestavkaOD = lData.Prichod.AddHours(4)
                        lData.PrestavkaDO = lData.PrestavkaOD.AddMinutes(30)
                    End If

                End If


            Next

            ' Changes are committed only when the period has attendance rows; the grid data is
            ' then redrawn.
            Uow.CommitChanges()
            GridView.RefreshData()
        End If
    End Sub

End Class
End Namespace
