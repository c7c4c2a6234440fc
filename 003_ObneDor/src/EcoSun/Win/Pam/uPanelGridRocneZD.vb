' Lists annual tax settlement records in a grid and turns the settlements completed in the current
' application period into payroll deviation records. Row colouring is added on top of the base
' grid style through the SetRowStyle override. The create button reads the year and month from the
' application data and finds the settlements completed in that month. For each one, it replaces
' four kinds of deviations on the employment chosen for settling tax. All of these changes are
' committed in one call on the shared unit of work. A second button computes incomes for the year
' before the application year and then refreshes the grid.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid
Imports ObneDor.EcoSun.Win.Pu

Namespace EcoSun.Win.Pam
Public Class uPanelGridRocneZD
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Runs the base styling first, then appends the row colour conditions so they are added
    ''' alongside the base conditions.
    ''' </summary>
    Public Overrides Sub SetRowStyle()
        MyBase.SetRowStyle()
        Call SetRowColors()
    End Sub
    ''' <summary>
    ''' Both conditions apply to the whole row and test VykonatRZD. Rows where it is false are grey,
    ''' and rows where it is true are black.
    ''' </summary>
    Private Sub SetRowColors()
        Dim s As New bStyleFormatConditionStatic
        s.ApplyToRow = True
        With s
            .Appearance.ForeColor = System.Drawing.Color.DarkGray
            .Appearance.Options.UseForeColor = True
            .Condition = FormatConditionEnum.Expression
            .Expression = "[VykonatRZD] = false"
        End With
        MyBase.AddFormatCondition(s)
        Dim sk As New bStyleFormatConditionStatic
        sk.ApplyToRow = True
        sk.Appearance.ForeColor = System.Drawing.Color.Black
        sk.Appearance.Options.UseForeColor = True
        sk.Condition = FormatConditionEnum.Expression
        sk.Expression = "[VykonatRZD] = true"
        MyBase.AddFormatCondition(sk)

    End Sub

    ''' <summary>
    ''' Regenerates deviations for the current period from settlements whose completion date falls
    ''' in that month. Older deviations are deleted before new ones are written, so running it again
    ''' does not create duplicates.
    ''' </summary>
    Private Sub BarButtonItemVytvorOdchylky_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVytvorOdchylky.ItemClick
        Dim rok, obd As Integer
        rok = Me.oAplikaciaData.ROT.AppRok.Rok
        obd = Me.oAplikaciaData.ROT.Obdobie
        Dim dStart, dStop As Date
        ' The period is treated as a month number. For period 3, the range runs from the first day
        ' of month 3 up to, but not including, the first day of month 4, matching the >= and < in
        ' the criteria below.
        dStart = New Date(rok, obd, 1)
        dStop = dStart.AddMonths(1)
        Dim uplatniDanAk5Eur As Boolean = True
        ' The user's answer replaces the default True. It only matters for underpayments above
        ' zero and up to 5.
        uplatniDanAk5Eur = Fw.Win.Info.Yn("Do odchýlok ročného zúčtovania dane zaradiť", "aj nedoplatok na dani do výšky 5,00 EUR?")
        Dim XpCol As New XPCollectionSun(Me.Uow, GetType(tPamRocneZD), CriteriaOperator.Parse(String.Format("{0}=? And ({1}>=? And {2}<?)", "VykonatRZD", "DatumVykonaniaRZD", "DatumVykonaniaRZD"), True, dStart, dStop))
        If XpCol.Count > 0 Then
            Dim oOdchylka As tPamOdchylky = Nothing
            Dim oDMP_DanZNedo, oDMP_dan2583, oDMP_dan2584, oDMP_dan2585 As tDefiniciaMzdovaPolozka
            ' The four payroll items are looked up once by code before the loop. Each lookup must
            ' find an item, because its Kod is read for every settlement.
            oDMP_DanZNedo = Me.Uow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse(String.Format("{0}=?", "Kod"), "964"))
            oDMP_dan2583 = Me.Uow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse(String.Format("{0}=?", "Kod"), "2964"))
            oDMP_dan2584 = Me.Uow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse(String.Format("{0}=?", "Kod"), "2965"))
            oDMP_dan2585 = Me.Uow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse(String.Format("{0}=?", "Kod"), "2966"))
            For Each o As tPamRocneZD In XpCol
                Dim zapisat As Boolean = True
                ' A settlement with no employment chosen for settling tax is reported to the user
                ' and skipped. None of its deviations are touched.
                If IsNothing(o.VyrovnatDanNaPP) Then
                    Fw.Win.Info.Oznam(String.Format("Zamestnanec {0} nemá uvedený pracovný pomer na vyrovnanie dane!", o.Zamestnanec.CeleMenoBezFunkcie))
                    Continue For
                End If
                'Odchlylka ZamNedoplatok
                oOdchylka = Me.Uow.FindObject(Of tPamOdchylky)(CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}.{5}=?", "PracPomer", "Oid", "Mesiac", "SposobZadania", "Odchylka", "Kod"), o.VyrovnatDanNaPP.Oid, obd, enumSposobZadania.RozvrhPlanudoPos, oDMP_DanZNedo.Kod))
                ' Any existing deviation for the same employment, month, entry mode and item code
                ' is deleted before a new one may be created.
                If Not IsNothing(oOdchylka) Then
                    oOdchylka.Delete()
                    oOdchylka.Save()
                End If
                ' Hodnota1 is the underpayment minus the overpayment. For example, an overpayment
                ' of 30 with no underpayment gives -30.
                If o.PreplatokDane > 0 Then
                    oOdchylka = New tPamOdchylky(Me.Uow) With {.Odchylka = oDMP_DanZNedo, .Mesiac = obd, .Rok = rok, .PracPomer = o.VyrovnatDanNaPP,
                    .SposobZadania = enumSposobZadania.RozvrhPlanudoPos, .Hodnota1 = o.NedoplatokDane - (o.PreplatokDane)}
                    oOdchylka.Save()
                Else
                    ' An underpayment of, for example, 3 is left out only when the user answered
                    ' no and Poukazuje2Percenta is false. In every other case zapisat stays True.
                    If o.NedoplatokDane > 0 AndAlso o.NedoplatokDane <= 5 Then 'za urcitych okolnosti vypocitany nedoplatok do 5Eur sa nevymahava a neuplatnuje v odchylke ak vysvetlenie v poznamke odchylky
                        If Not uplatniDanAk5Eur AndAlso Not o.Poukazuje2Percenta AndAlso Not o.Poukazuje2Percenta Then
                            zapisat = False
                        End If
                    End If

                    If zapisat = True Then
                        oOdchylka = New tPamOdchylky(Me.Uow) With {.Odchylka = oDMP_DanZNedo, .Mesiac = obd, .Rok = rok, .PracPomer = o.VyrovnatDanNaPP,
                                .SposobZadania = enumSposobZadania.RozvrhPlanudoPos, .Hodnota1 = o.NedoplatokDane - (o.PreplatokDane)}
                        oOdchylka.Save()
                    End If

                End If
                'odchlylka ostatnych bonusov D
                oOdchylka = Me.Uow.FindObject(Of tPamOdchylky)(CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}.{5}=?", "PracPomer", "Oid", "Mesiac", "SposobZadania", "Odchylka", "Kod"), o.VyrovnatDanNaPP.Oid, obd, enumSposobZadania.RozvrhPlanudoPos, oDMP_dan2583.Kod))
                If Not IsNothing(oOdchylka) Then
                    oOdchylka.Delete()
                    oOdchylka.Save()
                End If
                ' The test uses the sum of the two bonus amounts, but the stored value is their
                ' difference. For example, 40 to pay out and 10 to collect gives a sum of 50 and a
                ' stored value of 30.
                If o.DBonusNaVyplatenie + o.DBonusNaVybratie > 0 Then
                    oOdchylka = New tPamOdchylky(Me.Uow) With {.Odchylka = oDMP_dan2583, .Mesiac = obd, .Rok = rok, .PracPomer = o.VyrovnatDanNaPP,
                    .SposobZadania = enumSposobZadania.RozvrhPlanudoPos, .Hodnota1 = o.DBonusNaVyplatenie - (o.DBonusNaVybratie)}
                    oOdchylka.Save()
                End If
                'odchlylka zamestnaneckaPremia
                oOdchylka = Me.Uow.FindObject(Of tPamOdchylky)(CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}.{5}=?", "PracPomer", "Oid", "Mesiac", "SposobZadania", "Odchylka", "Kod"), o.VyrovnatDanNaPP.Oid, obd, enumSposobZadania.RozvrhPlanudoPos, oDMP_dan2584.Kod))
                If Not IsNothing(oOdchylka) Then
                    oOdchylka.Delete()
                    oOdchylka.Save()
                End If
                ' The deviation is written only for a positive premium, and it stores the premium
                ' unchanged.
                If o.ZamestnaneckaPremia > 0 Then
                    oOdchylka = New tPamOdchylky(Me.Uow) With {.Odchylka = oDMP_dan2584, .Mesiac = obd, .Rok = rok, .PracPomer = o.VyrovnatDanNaPP,
                    .SposobZadania = enumSposobZadania.RozvrhPlanudoPos, .Hodnota1 = o.ZamestnaneckaPremia}
                    oOdchylka.Save()
                End If
                'odchlylka bonusu na uroky
                oOdchylka = Me.Uow.FindObject(Of tPamOdchylky)(CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=? And {4}.{5}=?", "PracPomer", "Oid", "Mesiac", "SposobZadania", "Odchylka", "Kod"), o.VyrovnatDanNaPP.Oid, obd, enumSposobZadania.RozvrhPlanudoPos, oDMP_dan2585.Kod))
                If Not IsNothing(oOdchylka) Then
                    oOdchylka.Delete()
                    oOdchylka.Save()
                End If
                ' The deviation is written only for a positive entitlement, and it stores that
                ' amount directly.
                If o.NarokNaBonusNaUroky > 0 Then
                    oOdchylka = New tPamOdchylky(Me.Uow) With {.Odchylka = oDMP_dan2585, .Mesiac = obd, .Rok = rok, .PracPomer = o.VyrovnatDanNaPP,
                    .SposobZadania = enumSposobZadania.RozvrhPlanudoPos, .Hodnota1 = o.NarokNaBonusNaUroky}
                    oOdchylka.Save()
                End If
            Next
            ' One commit saves every deletion and creation made for all processed settlements.
            ' When no settlement matches, nothing is committed.
            Me.Uow.CommitChanges()
        Else
            ' This message shows the start and end of the month range that was searched.
            Fw.Win.Info.Oznam(String.Format("V období od {0} do {1} nie je vykonané RZD!", dStart, dStop))
        End If
        Fw.Win.Info.Oznam("Vytvorenie odchýlok RZD je dokončené.")
    End Sub

    ''' <summary>
    ''' The print submenu is hidden and also disabled when the panel loads.
    ''' </summary>
    Private Sub uPanelGridRocneZD_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarSubItemTlac.Enabled = False
    End Sub

    Private Sub BarButtonItemNacitajPrijmy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNacitajPrijmy.ItemClick
        Fw.Win.Info.Cakaj(True, "Načítanie údajov pre potvrdenie na RZD")
        Dim potvrdeniePreRZD As New PotvrdeniePreRZD(Me.Uow)
        ' Incomes are computed for the year before the application year. The wait indicator stays
        ' on until the computation returns, and then the grid is refreshed to show the results.
        potvrdeniePreRZD.SpocitajPrijmyPreZam(Me.ParentbXtraForm.AplikaciaData.ROT.AppRok.Rok - 1)
        Fw.Win.Info.Cakaj(False, "Pracujem")
        RefreshGrid()
    End Sub

End Class
End Namespace
