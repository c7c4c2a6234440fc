' Generates the accounting batch for the year-end coefficient and also calculates that
' coefficient. The constructor fixes the date at the end of the application year, binds the
' coefficient, document type and accounts to the settings, and proposes the next document number.
' Kontrola and OK both run GenerujDavkuKK on the shared gdo generator, the first without writing
' and the second with a commit, and then show the batch in GridDavka. The coefficient calculation
' uses its own unit of work, stores the ratio in the yearly settings, recomputes DphVykazKK on
' flagged VAT rows and fills the following year's running coefficient.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Namespace EcoSun.Win.Pu
Public Class FormGenerDokladKK
    Inherits ObneDor.Fw.Win.bXtraForm

    Private CisloDokladu As Long = 0
    ''' <summary>
    ''' Unit of work that feeds the lookup views and lives as long as the form.
    ''' </summary>
    Private uow As UnitOfWorkEcoSun
    Private datum As Date
    Private ZoznamKR As XPCollectionSun(Of EcoSun.Data.tSaldoPol)
    ''' <summary>
    ''' Generator shared by every Kontrola and OK run; each run ends with ReleaseUow.
    ''' </summary>
    Private gdo As EcoSun.Data.GenerovanieDavkyPu

    Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        gdo = New EcoSun.Data.GenerovanieDavkyPu(CType(AplikaciaData, AplikaciaDataEcosun))
        lblRok.Text = $"Pre rok {AplikaciaData.Rok}"
        ' For a calendar year the date is 31 December of Rok; otherwise it is the year's own end
        ' date RokuKoniec.
        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            datum = New Date(CInt(AplikaciaData.Rok), 12, 31)
        Else
            datum = AplikaciaData.ROT.AppRok.RokuKoniec
        End If

        uow = New UnitOfWorkEcoSun(AplikaciaData)
        Dim Nastavenia As tNastaveniaPuGlobal = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu
        Dim NastaveniaROk As tNastaveniaEcoSunGlobalRocna = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalRocna(CType(AplikaciaData, AplikaciaDataEcosun))
        SpolFun.BindXpoTextEdit(BCalcEditKK, NameOf(tNastaveniaEcoSunGlobalRocna.KoeficientKoncorocny), NastaveniaROk, NastaveniaROk, False)

        ' The document type lookup writes to KoeficientDruhDokladu of the global Pu settings and
        ' shows the Druh and Nazov columns.
        SpolFun.BindXpoLookupView(BLookUpEditDruhKK, NameOf(tDruhUctDokladu.Druh), DataSpolFun.GetView(Of tDruhUctDokladu)(uow, Nothing, Nothing), _frmEditDetail.BindProperty("KoeficientDruhDokladu"),
                                   {tDruhUctDokladu.Fields.Druh.PropertyName, tDruhUctDokladu.Fields.Nazov.PropertyName}, Nastavenia, 0, -1, "EditValueObject")
        SpolFun.BindXpoLookupView(BLookUpEditUcetVynosKK, NameOf(tSaldoPol.Ucet), DataSpolFun.GetView(Of tUcetAnalytika)(uow, DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing),
                                  _frmEditDetail.BindProperty("KoeficientUcetVynosovy"), {"Ucet", "Nazov"}, Nastavenia, 0, -1, "EditValueObject")
        SpolFun.BindXpoLookupView(BLookUpEditUcetNakladKK, NameOf(tSaldoPol.Ucet), DataSpolFun.GetView(Of tUcetAnalytika)(uow, DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing),
                                   _frmEditDetail.BindProperty("KoeficientUcetNakladovy"), {"Ucet", "Nazov"}, Nastavenia, 0, -1, "EditValueObject")

        ' The date and both accounts are read-only here; they come from the settings that
        ' BSimpleButtonParUct opens.
        BLookUpEditDruhKK.VypniTriBodkyTlacitka = True
        BLookUpEditUcetNakladKK.ReadOnly = True
        BLookUpEditUcetNakladKK.VypniTriBodkyTlacitka = True
        BLookUpEditUcetVynosKK.ReadOnly = True
        BLookUpEditUcetVynosKK.VypniTriBodkyTlacitka = True

        BDateEditKK.ReadOnly = True

        ' The number stays 0 when no document type is set; otherwise the type is reloaded first,
        ' so DajDalsieCislo counts from current data for the year-end date.
        Dim cd As Long = 0
        If Nastavenia.KoeficientDruhDokladu IsNot Nothing Then
            Nastavenia.KoeficientDruhDokladu.DeepReloadBezKolekcii()
            cd = Nastavenia.KoeficientDruhDokladu.DajDalsieCislo(datum, -1)
        End If
        BCalcEditCisloDokladu.EditValue = cd

        BDateEditKK.EditValue = datum
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    Private Sub BoloStlaceneEsc(ByRef VyprazdnitBuffer As Boolean)
        VyprazdnitBuffer = True

        BSimpleButtonZrusit.PerformClick()
    End Sub

    ''' <summary>
    ''' Escape clicks Zrusit, which closes the form, and then the original key message is replaced
    ''' by an empty one before the base class handles it.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.Escape
                Dim VyprazdnitBuffer As Boolean = False
                BoloStlaceneEsc(VyprazdnitBuffer)
                If VyprazdnitBuffer Then
                    msg = New Message
                End If
        End Select

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BSimpleButtonParUct_Click(sender As Object, e As EventArgs) Handles BSimpleButtonParUct.Click
        Me.AplikaciaWin.OtvorNastavenia(3, Nothing)
    End Sub

    Private Sub FormZavierkoveKrFa_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub BSimpleButtonKontrola_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKontrola.Click
        GenerujDavkuKK(False)
    End Sub

    ''' <summary>
    ''' The form closes only after the batch grid dialog opened by GenerujDavkuKK has been closed.
    ''' </summary>
    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        GenerujDavkuKK(True)
        Me.Close()
    End Sub

    Private Sub GenerujDavkuKK(zapis As Boolean)
        ' Pushes any pending edits of controls bound to gdo into it before generation reads its
        ' properties.
        Me.BindingContext(gdo).EndCurrentEdit()

        Dim cbPorusenoPravidla As Boolean = False
        Dim Nastavenia As tNastaveniaPuGlobal = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu

        ' The progress handler is attached only for this run and removed afterwards, so repeated
        ' runs do not stack handlers.
        AddHandler gdo.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        gdo.KoncorocnyKoeficient = True

        gdo.CisloDokladuOdpisy = CLng(BCalcEditCisloDokladu.EditValue)
        gdo.DruhDokladuOdpisy = Nastavenia.KoeficientDruhDokladu

        ' Same year-end date rule as in the constructor.
        If uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            gdo.DatumOd = New Date(CInt(uow.AplikaciaData.Rok), 12, 31)
        Else
            gdo.DatumOd = uow.AplikaciaData.ROT.AppRok.RokuKoniec
        End If

        gdo.Zapis = zapis
        gdo.GenerovanieUctovnejDavky()

        RemoveHandler gdo.Priebeh, AddressOf AplikaciaWin.AktualizujProgress

        If zapis Then
            ' When the commit fails, the violated rules are listed and the flag turns on
            ' FunkcieNaUPanelGrideVisibility of the grid below.
            If Not gdo.Commit() Then
                ObneDor.Fw.Win.SpolFun.ZobrazitZoznamPorusenychPravidiel(gdo.PorusenePravidla, "Dávka obsahuje záznamy s porušenými pravidlami")
                cbPorusenoPravidla = True
            End If
        End If

        ' Only when writing and only if documents were returned from the journal into the batch:
        ' their items are completed and the user is warned.
        If zapis And Not gdo.VrateneDoDavkyText.IsEmpty Then
            gdo.DoplnPolozkyDokladov()
            Info.Vystraha({"Pri generovaní dávky boli zlúčené podľa druhu dokladu a čísla", "účtovné doklady so zaúčtovanými dokladmi.", "Do dávky boli z denníka vrátené nasledovné účtovné doklady:", gdo.VrateneDoDavkyText})
        End If

        ' After writing, the grid opens in Uloz mode; a check run opens it in
        ' Generovanie_bezne_ulozenia mode.
        Dim Dennik_eRezimDennika As eRezimDennika = If(zapis, eRezimDennika.Uloz, eRezimDennika.Generovanie_bezne_ulozenia)
        Dim f As GridDavka = New GridDavka(AplikaciaWin, gdo.Davka, Dennik_eRezimDennika, gdo.CisloDavky)
        f.FunkcieNaUPanelGrideVisibility = cbPorusenoPravidla
        f.ShowDialog()

        ' Runs after the grid dialog closes, because the grid displays gdo.Davka.
        gdo.ReleaseUow()
    End Sub
    Private Sub BSimpleButtonVypocetKK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVypocetKK.Click
        VypocetKoncorocnehoKoeficientu()
    End Sub

    Private Sub VypocetKoncorocnehoKoeficientu()
        Dim aplData As AplikaciaDataEcosun = CType(AplikaciaWin.AplikaciaData, AplikaciaDataEcosun)
        ' If the user says No, nothing is calculated or changed.
        If Not Info.Yn("Vypočítať koncoročný koeficient") Then Exit Sub
        Dim cRok As String = ""

        Using uow As New EcoSun.Data.UnitOfWorkEcoSun(aplData)
            ' Refuses to calculate while any VAT report is still marked for recalculation.
            If (From d In uow.Query(Of tDphVykaz)() Where d.PotrebnyPrepocet).Any Then
                Info.Zakaz({"Všetky výkazy DPH musia byť prepočítané"})
                Exit Sub
            End If
            ' VAT rows with a document that is FA and whose movement type code is neither 202 nor
            ' 204.
            Dim dphFa As IQueryable(Of tDph) = From d In uow.Query(Of tDph)()
                                               Where d.DokladFS IsNot Nothing AndAlso d.DokladFS.FA And
                                                     d.DokladFS.Typ.TypPohybu.Kod <> 202 And
                                                     d.DokladFS.Typ.TypPohybu.Kod <> 204
            Dim bny As String() = {"N03", "TO01", "VEU01", "VEU02", "VEU04", "VEU05", "VEU07", "VT04", "VT05", "VT06", "VTS01", "VZ01", "VZ03"}
            ' The numerator sums ZakladVykaz for the first code list. The denominator uses the
            ' same list plus VT01, so it equals the numerator plus the VT01 bases.
            Dim cz As Decimal = (From d In dphFa
                                 Where bny.Contains(d.DphPlnenie.Kod)
                            ).Sum(Function(x) x.ZakladVykaz)

            Dim bnz As String() = {"N03", "TO01", "VEU01", "VEU02", "VEU04", "VEU05", "VEU07", "VT04", "VT05", "VT06", "VTS01", "VZ01", "VZ03", "VT01"}

            Dim cm As Decimal = (From d In dphFa
                                 Where bnz.Contains(d.DphPlnenie.Kod)
                                 ).Sum(Function(x) x.ZakladVykaz)

            ' A zero denominator ends the calculation with nothing stored, which also avoids
            ' division by zero. Example: a numerator of 800 and VT01 bases of 200 give 800 / 1000
            ' = 0.8.
            If cm = 0 Then
                Exit Sub
            End If
            Dim kk As Decimal = cz / cm
            aplData.Nastavenia.GlobalRocna(aplData).KoeficientKoncorocny = kk
            ' Committed through the settings object's own unit of work, not the local uow.
            CType(aplData.Nastavenia.GlobalRocna(aplData), EcoSun.Data.XpoEcoSun).Uow.CommitChanges()
            Dim dd As List(Of tDph) = (From d In uow.Query(Of tDph)()
                                       Where d.Koeficient
                                       Select d).ToList

            ' Each flagged row gets Dph × kk rounded to 2 decimals away from zero (10.05 × 0.5 =
            ' 5.025 → 5.03). Application logic is switched off before each row is committed
            ' separately.
            For Each d As tDph In dd
                Dim c As Decimal = Math.Round(d.Dph * kk, 2, MidpointRounding.AwayFromZero)
                d.DphVykazKK = c
                d.AplikacnaLogikaVypnuta = True
                uow.CommitChanges()
            Next

            ' cRok stays empty when the current year has no record or no following year, and then
            ' the next-year step is skipped.
            Dim rr As tUctovnyRok = (From r In uow.Query(Of tUctovnyRok)() Where r.Nazov = aplData.Rok() Select r).FirstOrDefault

            If rr IsNot Nothing Then
                cRok = rr.Nasledujuci?.Nazov
            End If

            If cRok.IsNotEmpty Then
                Using uow2 As UnitOfWorkSun = EcoSun.Data.DatoveFunkcieEcosun.DajUowRoka(cRok, uow, False, "1")
                    Dim aplData2 As AplikaciaDataEcosun = CType(uow2.AplikaciaData, AplikaciaDataEcosun)
                    ' A zero running coefficient in the next year is overwritten silently; any
                    ' other value is replaced only after the user confirms. The commit runs either
                    ' way.
                    If aplData2.Nastavenia.GlobalRocna(aplData2).KoeficientPriebezny = 0 Then
                        aplData2.Nastavenia.GlobalRocna(aplData2).KoeficientPriebezny = kk
                    Else
                        If Info.Yn($"Prepísať priebežný koeficient pre rok {cRok}?") Then
                            aplData2.Nastavenia.GlobalRocna(aplData2).KoeficientPriebezny = kk
                        End If
                    End If
                    uow2.CommitChanges()
                End Using
            End If
        End Using
    End Sub
End Class
End Namespace
