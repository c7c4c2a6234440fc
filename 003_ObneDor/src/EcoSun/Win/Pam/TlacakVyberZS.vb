' Prints a report of employment records filtered by the employee health-state option chosen in a
' radio group, for the month and year of the application's current period. Load fills both period
' editors from the application data and disables them. Tlac runs the base print step, rebuilds
' MainCollection through PripravMainKolekciuPodlaTypu on the form's unit of work, and sets the
' main heading to the tree node name plus the selected option's description. It then prepares the
' report "RPT_ZamestnanciPodlaZS". Validator checks month and year only when printing does not
' come from the default settings group.
Imports System.Resources
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Pam

Public Class TlacakVyberZS

    Inherits TlacakEcoSun

    ''' <summary>
    ''' Application data taken from the inherited oAplikaciaWin; Load reads the current period (ROT)
    ''' from it.
    ''' </summary>
    Private AplikaciaData As AplikaciaData = Me.oAplikaciaWin.AplikaciaData

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        TypTlacenia = eTypTlaceniaTlacak.ES

        ' MainCollection is created on this unit of work, so the fetched records belong to the
        ' form's own session.
        Uow = New UnitOfWorkEcoSun(Me.oAplikaciaWin.AplikaciaData)

    End Sub

#Region "Own Functions"

    ''' <summary>
    ''' The default settings group is left entirely to the base validation; other groups get the
    ''' month and year checks below.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        If OdkialTlacim = eGroupNastavenieTlace.Default Then
            Return MyBase.Validator()
        Else
            'Hodnotove filtre
            If Not DataSpolFun.MaHodnotu(Me.BCalcEditMesiac.EditValue) AndAlso CType(Me.BCalcEditMesiac.EditValue, Integer) = 0 Then
                Info.Vystraha("Zadajte hodnotu mesiac !")
                Return False
            End If

            If Not DataSpolFun.MaHodnotu(Me.BCalcEditRok.EditValue) AndAlso CType(Me.BCalcEditRok.EditValue, Integer) = 0 Then
                Info.Vystraha("Zadajte hodnotu rok !")
                Return False
            End If

            Return True
        End If
    End Function

    ''' <summary>
    ''' The tree node name is used as the main heading only when the base preparation left it empty.
    ''' </summary>
    Public Overrides Sub PripravParametreReportu(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)
        If String.IsNullOrEmpty(Me.oMemoryParametreRpt.otPrametreRPT.NadpisHlavny) Then
            Me.oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = Me.oTlacakTree.NodeNazov
        End If

    End Sub

    ''' <summary>
    ''' Base common filters run first. When they fail, ret is forced to True and no collection is
    ''' built here. Otherwise a criteria is built only if month and year are both non-zero. The
    ''' radio index 0–5 picks the health-state value: Zamestnanec, MaterskaDovolenka, OcrPnb, Pn,
    ''' MaterskaSocHod or Preruseny_Pomer_Dohoda. Any other index leaves oFiltreBase Nothing, so the
    ''' collection is built with no criteria.
    ''' </summary>
    Public Overrides Function PripravMainKolekciuPodlaTypu(odkial As Integer, lTypCollection As Type) As Boolean
        Dim ret As Boolean = False
        ret = MyBase.PripravMainKolekciuPodlaTypu(odkial, lTypCollection)
        Dim oFiltreBase As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim sort As DevExpress.Xpo.SortProperty

        'Ak neboli vopnalne common filtre
        If ret Then
            '------------------------------
            'Hodnotove filtre
            If DataSpolFun.MaHodnotu(Me.BCalcEditMesiac.EditValue) AndAlso CType(Me.BCalcEditMesiac.EditValue, Integer) <> 0 AndAlso CType(Me.BCalcEditRok.EditValue, Integer) <> 0 Then

                ' First day of the chosen month. For Rok R and Mesiac 3 this is day 1 of month 3
                ' of R. Records with no Koniec, or a Koniec on or after that day, still count as
                ' active in the period.
                Dim datvypoctDate As New Date(CType(Me.BCalcEditRok.EditValue, Integer), CType(Me.BCalcEditMesiac.EditValue, Integer), 1)

                ' Rows are ordered by employee surname, ascending.
                sort = New DevExpress.Xpo.SortProperty("Zamestnanec.Priezvisko", DevExpress.Xpo.DB.SortingDirection.Ascending)

                Select Case Me.BRadioGroupZS.SelectedIndex

                    Case 0

                        '------------------------------
                        'Fetch dat
                        oFiltreBase = CriteriaOperator.Parse("Zamestnanec.PamKmenParametre.ZdravotnyStav = ? And (Koniec IS NULL Or Koniec >= ?)", enumZdravotnyStav.Zamestnanec, datvypoctDate)

                    Case 1

                        '------------------------------
                        'Fetch dat
                        oFiltreBase = CriteriaOperator.Parse("Zamestnanec.PamKmenParametre.ZdravotnyStav = ? And (Koniec IS NULL Or Koniec >= ?)", enumZdravotnyStav.MaterskaDovolenka, datvypoctDate)

                    Case 2

                        '------------------------------
                        'Fetch dat
                        oFiltreBase = CriteriaOperator.Parse("Zamestnanec.PamKmenParametre.ZdravotnyStav = ? And (Koniec IS NULL Or Koniec >= ?)", enumZdravotnyStav.OcrPnb, datvypoctDate)

                    Case 3

                        '------------------------------
                        'Fetch dat
                        oFiltreBase = CriteriaOperator.Parse("Zamestnanec.PamKmenParametre.ZdravotnyStav = ? And (Koniec IS NULL Or Koniec >= ?)", enumZdravotnyStav.Pn, datvypoctDate)

                    Case 4

                        '------------------------------
                        'Fetch dat
                        oFiltreBase = CriteriaOperator.Parse("Zamestnanec.PamKmenParametre.ZdravotnyStav = ? And (Koniec IS NULL Or Koniec >= ?)", enumZdravotnyStav.MaterskaSocHod, datvypoctDate)

                    Case 5

                        '------------------------------
                        'Fetch dat
                        oFiltreBase = CriteriaOperator.Parse("Zamestnanec.PamKmenParametre.ZdravotnyStav = ? And (Koniec IS NULL Or Koniec >= ?)", enumZdravotnyStav.Preruseny_Pomer_Dohoda, datvypoctDate)

                End Select


                '---------------------------------------------------------

                Me.MainCollection = New XPCollectionSunDisplay(Uow, lTypCollection, oFiltreBase, sort)

            End If
        Else
            ret = True
        End If

        Return ret

    End Function
#End Region

#Region "Controls events"

    Private Sub TlacakVyberES_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Me.oTlacakParametreEcoSun.Panel Is Nothing Then

        End If

        ' Both editors take the current period and are disabled, so the filter follows the
        ' application's open month and year.
        Me.BCalcEditMesiac.EditValue = Me.AplikaciaData.ROT.Obdobie
        Me.BCalcEditMesiac.Enabled = False

        Me.BCalcEditRok.EditValue = Me.AplikaciaData.ROT.AppRok.Rok
        Me.BCalcEditRok.Enabled = False

    End Sub

#End Region

    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean

        If MyBase.Tlac(OdkialTlacim, cotlacim) Then

            ' The collection is always built over tPamPracovnyPomer records; the Boolean result is
            ' not used.
            Me.PripravMainKolekciuPodlaTypu(odkial, GetType(tPamPracovnyPomer))

            Dim nadpis As String = String.Empty
            Dim widx As Integer = 0

            widx = Me.BRadioGroupZS.SelectedIndex
            ' SelectedIndex is used directly as an index into the radio items, so an option must
            ' be selected before printing.
            nadpis = Me.BRadioGroupZS.Properties.Items(widx).Description

            If String.IsNullOrEmpty(nadpis) Then
                Me.parentTlacakParam.objtParametreReport.NadpisHlavny = Me.oTlacakTree.NodeNazov
            Else
                ' With a description, the heading becomes "node name - description"; otherwise it
                ' is just the node name.
                Me.parentTlacakParam.objtParametreReport.NadpisHlavny = Me.oTlacakTree.NodeNazov & " - " & nadpis
            End If

            Me.PripravReport("RPT_ZamestnanciPodlaZS", Me.oTlacakTree.NodeNazov)


        End If
        Return True
    End Function


End Class
End Namespace
