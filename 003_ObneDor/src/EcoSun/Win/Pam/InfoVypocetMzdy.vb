' Computes monthly net pay from gross pay, and finds gross pay for a target net pay by search,
' showing the health, social and tax amounts on the form. When the form is first shown, the year's
' monthly tax bands, the non-taxable amount and the health and social contribution records for the
' first day of the period are loaded into fields. The calculation methods read only those fields
' and the check boxes. Net pay is gross minus health insurance, minus four social parts, minus
' banded tax on what remains. The gross search reruns the net calculation one cent at a time until
' the net matches.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Win.Pu
Namespace EcoSun.Win.Pam
Public Class InfoVypocetMzdy
    Inherits bXtraForm

    ''' <summary>
    ''' Casts AplikaciaData to AplikaciaDataEcosun; NastavDane reads OdpocitatelneMinimum from it.
    ''' </summary>
    Public ReadOnly Property PamNastaveniaGlobal() As tNastaveniaPamGlobal
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
        End Get
    End Property

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)


        InitializeComponent()
        ' In VB, field initializers run right after MyBase.New, so UOW already exists here. Rok
        ' and Mesiac fix the period that all rate lookups use. The rates themselves are loaded
        ' only in the Shown handler.
        Rok = CType(UOW.AplikaciaData, AplikaciaDataEcosun).ROT.AppRok.Rok.ToInteger
        Mesiac = CType(UOW.AplikaciaData, AplikaciaDataEcosun).ROT.Obdobie
        If Not Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub
    ''' <summary>
    ''' This is the non-taxable amount. NastavDane sets it; DajDan subtracts it from the tax base
    ''' when BCheckEditNCZD is checked.
    ''' </summary>
    Dim NCZD As Decimal = 0

    Private Sub InitProperties()

    End Sub

    Dim UOW As New UnitOfWorkEcoSun(AplikaciaData)
    ''' <summary>
    ''' This array and lLimityDane are parallel, one entry per monthly band in ascending
    ''' ZakladDaneDo order. lSadzbaDane holds the percentage and lLimityDane holds the band width.
    ''' </summary>
    Private lSadzbaDane() As Decimal
    Dim lLimityDane() As Decimal
    Private Rok As Integer
    Private Mesiac As Integer
    ''' <summary>
    ''' These stay Nothing until the Shown handler runs. The health one also stays Nothing if no
    ''' insurer has code "25".
    ''' </summary>
    Private lOdvodyDoZdravPoistovne As tZdravPoistovnaOdvody = Nothing
    Private lOdvodyDoSocPoistovne As tSocPoistovnaOdvody = Nothing
    Private Sub NastavSocialneOdvody()
        Dim lSocPoistovna As tSocPoistovna = CType(UOW.FindObject(GetType(tSocPoistovna), CriteriaOperator.Parse(String.Format("{0}.{1}=?", "StatPoistovne", "StatKod"), "703")), tSocPoistovna)
        ' The query uses the first day of Rok/Mesiac and filters on the Oid of the insurer's
        ' country.
        lOdvodyDoSocPoistovne = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tSocPoistovnaOdvody), UOW, New Date(Rok, Mesiac, 1), CriteriaOperator.Parse(String.Format("{0}.{1}=?", "OdvodPreStat", "Oid"), lSocPoistovna.StatPoistovne.Oid), Nothing), tSocPoistovnaOdvody)
        If lOdvodyDoSocPoistovne Is Nothing Then
            ' If no record comes back, a new one is created in UOW for the same country, dated the
            ' first of the month.
            lOdvodyDoSocPoistovne = New tSocPoistovnaOdvody(UOW)
            lOdvodyDoSocPoistovne.PlatnostOd = New Date(Rok, Mesiac, 1)
            lOdvodyDoSocPoistovne.OdvodPreStat = lSocPoistovna.StatPoistovne
        End If
    End Sub
    Private Sub NastavZdravotneOdvody()
        Dim lZdravPoistovna As tZdravPoistovna = Nothing
        lZdravPoistovna = CType(UOW.FindObject(GetType(tZdravPoistovna), CriteriaOperator.Parse(String.Format("{0}=?", "ZpKodPoistovne"), "25")), tZdravPoistovna)
        If lZdravPoistovna IsNot Nothing Then
            lOdvodyDoZdravPoistovne = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tZdravPoistovnaOdvody), UOW, New Date(Rok, Mesiac, 1), CriteriaOperator.Parse(String.Format("{0}.{1}=?", "OdvodPreStat", "Oid"), lZdravPoistovna.StatPoistovne.Oid), Nothing), tZdravPoistovnaOdvody)
            If lOdvodyDoZdravPoistovne Is Nothing Then
                lOdvodyDoZdravPoistovne = New tZdravPoistovnaOdvody(UOW)
                lOdvodyDoZdravPoistovne.PlatnostOd = New Date(Rok, Mesiac, 1)
                lOdvodyDoZdravPoistovne.OdvodPreStat = lZdravPoistovna.StatPoistovne
            End If
        End If

    End Sub
    Private Sub NastavDane()
        Dim lSorting As New SortingCollection
        lSorting.Add(New SortProperty("ZakladDaneDo", DevExpress.Xpo.DB.SortingDirection.Ascending))
        Dim lSadzby As XPCollectionSun = New XPCollectionSun(UOW, GetType(tPamDanSadzba), CriteriaOperator.Parse("Rok=? And TypDane=?", Rok, EnumTypDane.Mesačná))
        lSadzby.Sorting = lSorting

        ' With no bands, both arrays are empty, and DajDan then returns 0.
        ReDim lSadzbaDane(lSadzby.Count - 1)
        ReDim lLimityDane(lSadzby.Count - 1)
        NCZD = PamNastaveniaGlobal.OdpocitatelneMinimum

        Dim i As Integer = 0
        For Each lSadzba As tPamDanSadzba In lSadzby
            lSadzbaDane(i) = lSadzba.PercentoDane
            ' The width includes both ends to the cent. For example, Od 0 and Do 2999.99 give a
            ' width of 3000.00.
            lLimityDane(i) = lSadzba.ZakladDaneDo - lSadzba.ZakladDaneOd + 0.01D
            i = i + 1
        Next

    End Sub

    Private Sub BSimpleButtonKoniec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonKoniec.Click
        Close()
    End Sub

    Private Sub BSimpleButtonCistaMzda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonCistaMzda.Click
        VypocitajCistuMzdu(BCalcEditHrubaMzda.EditValue)
    End Sub

    Private Function DajZdravotnePoistenie(ByVal in_HrubaMzda As Decimal) As Decimal
        Dim lPoistenie As Decimal = 0
        If BCheckEditZPzniz.Checked Then
            ' The base is capped at MaximalnyVZ only when that cap is positive. The rate is a
            ' percentage, either the reduced or the normal one.
            lPoistenie = ((If(lOdvodyDoZdravPoistovne.MaximalnyVZ > 0 AndAlso in_HrubaMzda > lOdvodyDoZdravPoistovne.MaximalnyVZ, lOdvodyDoZdravPoistovne.MaximalnyVZ, in_HrubaMzda)) * lOdvodyDoZdravPoistovne.OdvodZamestnanecZnizeny)
        Else
            lPoistenie = ((If(lOdvodyDoZdravPoistovne.MaximalnyVZ > 0 AndAlso in_HrubaMzda > lOdvodyDoZdravPoistovne.MaximalnyVZ, lOdvodyDoZdravPoistovne.MaximalnyVZ, in_HrubaMzda)) * lOdvodyDoZdravPoistovne.OdvodZamestnanec)
        End If
        ' Flooring base×percent and then dividing by 100 truncates to whole cents. For example,
        ' 1234.56 × 4 = 4938.24, which floors to 4938 and gives 49.38.
        lPoistenie = Math.Floor(lPoistenie) / 100
        Return lPoistenie
    End Function

    Private Sub VypocitajCistuMzdu(ByVal in_HrubaMzda As Decimal)
        Dim ZdravotnePoistenie As Decimal = 0
        Dim SocialnePositenie As Decimal = 0
        Dim Dan As Decimal = 0
        ' When BCheckEditZP is unchecked, health insurance stays 0 and the tax base is not reduced
        ' by it.
        If BCheckEditZP.Checked Then
            ZdravotnePoistenie = DajZdravotnePoistenie(in_HrubaMzda)
        End If
        SocialnePositenie = DajSocialnePoistenie(in_HrubaMzda)
        Dan = DajDan(ZdravotnePoistenie, SocialnePositenie, in_HrubaMzda)
        BCalcEditCistaMzda.EditValue = in_HrubaMzda - ZdravotnePoistenie - SocialnePositenie - Dan
        BCalcEditSumaDan.EditValue = Dan
        BCalcEditSumaZP.EditValue = ZdravotnePoistenie
        BCalcEditSumaSP.EditValue = SocialnePositenie
    End Sub

    Private Function DajDan(ByVal lZdravotnePoistenie As Decimal, ByVal lSocialnePositenie As Decimal, ByVal in_HrubaMzda As Decimal) As Decimal
        Dim lDanSuma As Decimal = 0
        Dim lDan(0 To lSadzbaDane.Length - 1) As Decimal
        ' The tax base is gross minus both insurances. With NCZD applied, a negative base means no
        ' tax.
        Dim lZaklad As Decimal = in_HrubaMzda - lZdravotnePoistenie - lSocialnePositenie
        If BCheckEditNCZD.Checked Then
            lZaklad = lZaklad - NCZD
            If lZaklad < 0 Then
                lZaklad = 0
                DajDan = 0
                Exit Function
            End If
        End If
        ' This loop fills each band, in order, with its share of the base. For example, with
        ' widths 3000 and 10000, a base of 5000 gives lDan = {3000, 2000}. Bands that are not
        ' reached keep 0.
        For i As Integer = 0 To lSadzbaDane.Length - 1
            If lZaklad > lLimityDane(i) Then
                lZaklad = lZaklad - lLimityDane(i)
                lDan(i) = lLimityDane(i)
            Else
                lDan(i) = lZaklad
                Exit For
            End If
        Next
        ' Both branches add lDan(i) times that band's percentage. The total is therefore each
        ' band's share taxed at its own rate. With rates 19 and 25, that is 570 + 500 = 1070.
        For i As Integer = 0 To lSadzbaDane.Length - 1
            If lZaklad > lDan(i) Then
                lZaklad = lZaklad - lDan(i)
                lDanSuma = lDanSuma + lDan(i) * lSadzbaDane(i) / 100
                lDan(i) = 0
            Else
                lDanSuma = lDanSuma + lDan(i) * lSadzbaDane(i) / 100
                lDan(i) = lDan(i) - lZaklad
                lZaklad = 0
            End If
        Next
        ' Int truncates the positive sum to whole cents.
        lDanSuma = Int(lDanSuma * 100) / 100
        Return lDanSuma
    End Function


    Private Function DajSocialnePoistenie(ByVal in_HrubaMzda As Decimal) As Decimal
        Dim nemocenske As Decimal = 0
        Dim starobne As Decimal = 0
        Dim invalidne As Decimal = 0
        Dim nezamestnanost As Decimal = 0
        If BCheckEditNP.Checked Then
            ' Each of the four parts is capped at its own positive maximum base and truncated to
            ' cents on its own before summing. Each part can be switched off by its check box.
            nemocenske = ((If(in_HrubaMzda > lOdvodyDoSocPoistovne.NpMaximalnyVZ And lOdvodyDoSocPoistovne.NpMaximalnyVZ > 0, lOdvodyDoSocPoistovne.NpMaximalnyVZ, in_HrubaMzda)) * lOdvodyDoSocPoistovne.NpOdvodZamestnanec)
            nemocenske = Math.Floor(nemocenske) / 100
        End If
        If BCheckEditSP.Checked Then
            starobne = ((If(in_HrubaMzda > lOdvodyDoSocPoistovne.SpMaximalnyVZ And lOdvodyDoSocPoistovne.SpMaximalnyVZ > 0, lOdvodyDoSocPoistovne.SpMaximalnyVZ, in_HrubaMzda)) * lOdvodyDoSocPoistovne.SpOdvodZamestnanec)
            starobne = Math.Floor(starobne) / 100
        End If
        If BCheckEditIP.Checked Then
            invalidne = ((If(in_HrubaMzda > lOdvodyDoSocPoistovne.IpMaximalnyVZ And lOdvodyDoSocPoistovne.IpMaximalnyVZ > 0, lOdvodyDoSocPoistovne.IpMaximalnyVZ, in_HrubaMzda)) * lOdvodyDoSocPoistovne.IpOdvodZamestnanec)
            invalidne = Math.Floor(invalidne) / 100
        End If
        If BCheckEditPvN.Checked Then
            nezamestnanost = ((If(in_HrubaMzda > lOdvodyDoSocPoistovne.PvnMaximalnyVZ And lOdvodyDoSocPoistovne.PvnMaximalnyVZ > 0, lOdvodyDoSocPoistovne.PvnMaximalnyVZ, in_HrubaMzda)) * lOdvodyDoSocPoistovne.PvnOdvodZamestnanec)
            nezamestnanost = Math.Floor(nezamestnanost) / 100
        End If
        Return nemocenske + starobne + invalidne + nezamestnanost
    End Function
    Private Sub InfoVypocetMzdy_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The order does not matter, since each method fills separate fields. All three must run
        ' before any calculation button is used.
        NastavDane()
        NastavZdravotneOdvody()
        NastavSocialneOdvody()
    End Sub

    Private Sub BCheckEditNCZD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCheckEditNCZD.CheckedChanged
        If BCheckEditNCZD.Checked Then
            SimpleLabelItemNCZD.Text = NCZD.ToString
        Else
            ' This is fixed text, not formatted from NCZD.
            SimpleLabelItemNCZD.Text = "0,00"
        End If
    End Sub

    Private Sub BSimpleButtonHrubaMzda_Click(sender As Object, e As EventArgs) Handles BSimpleButtonHrubaMzda.Click
        VypocitajHrubuMzdu()
    End Sub

    Private Sub VypocitajHrubuMzdu()
        Dim pomHrubaMzda As Decimal = 0
        ' The target is converted to whole cents so the loop can step one cent at a time. For
        ' example, a target net of 800.00 searches gross values from 800.00 to 1200.00.
        Dim pomCistaMzda As Decimal = CDec(BCalcEditCistaMzda.EditValue) * 100
        Dim hmax As Decimal = pomCistaMzda * 1.5D
        Dim ZP As Decimal = 0
        Dim SP As Decimal = 0
        Dim Dan As Decimal = 0
        ' The loop counter is Decimal with the default step of 1, meaning one cent. The search
        ' assumes gross lies between the net and 1.5 times the net.
        For i As Decimal = pomCistaMzda To hmax
            If BCheckEditZP.Checked Then
                ZP = DajZdravotnePoistenie(i / 100)
            End If
            SP = DajSocialnePoistenie((i / 100))
            Dan = DajDan(ZP, SP, i / 100)
            pomHrubaMzda = i / 100 - ZP - SP - Dan
            ' Only an exact match to the cent stops the search. The deduction fields are then
            ' filled from that gross value's run.
            If pomHrubaMzda = CDec(BCalcEditCistaMzda.EditValue) Then
                pomHrubaMzda = i / 100
                Exit For
            End If
        Next
        BCalcEditHrubaMzda.EditValue = pomHrubaMzda
        BCalcEditSumaDan.EditValue = Dan
        BCalcEditSumaZP.EditValue = ZP
        BCalcEditSumaSP.EditValue = SP
    End Sub
End Class
End Namespace
