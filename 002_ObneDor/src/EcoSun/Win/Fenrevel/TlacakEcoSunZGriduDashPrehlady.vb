' Prints a dashboard. It fills shared collection and filter fields, then passes them to the
' builder chosen by the tree item's parent index. The data comes either from the current panel's
' grid or, for parent index 134, from a new query.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Directory


Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win


Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Data
Namespace EcoSun.Win.Fenrevel
Public Class TlacakEcoSunZGriduDashPrehlady

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()

    End Sub


    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        ' The caller's choice is overwritten, so output is always taken as grid-based.
        odkial = eGroupNastavenieTlace.PodlaGridu
        Dim lBool As Boolean = MyBase.Tlac(odkial, cotlacim)
        ' A false base result ends printing quietly; both exits return True.
        If lBool = False Then Return True
        PripravMainKolekciu(odkial)

        Dim _ParentIndex As Integer = oTlacakTree.ParentIndex

        Select Case _ParentIndex
            Case 134
                PripravDashBoard(DashBoardCollection, DashBoardFiltering, "DASHBDoklVE01", "DokladVE", "Doklady VE")
        End Select
        Return True
    End Function

    Public Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean

        Dim llRet As Boolean = False
        ' When the panel is this form's own, its grid data source and filter-panel text are reused
        ' as they stand.
        If JeToMojPanel() Then

            DashBoardFiltering = oTlacakParametreEcoSun.Panel.GridView.FilterPanelText
            DashBoardCollection = oTlacakParametreEcoSun.Panel.DataSource

            llRet = True
            Return llRet
        End If

        Dim _ParentIndex As Integer = oTlacakTree.ParentIndex

        Select Case _ParentIndex

            Case 134
                llRet = True
                Uow = New UnitOfWorkEcoSun(CType(oAplikaciaWin, AplikaciaWin).AplikaciaData)
                ' The positional parameter is bound to True, so only records whose FA is true are
                ' kept; the criterion's text becomes the pivot filter.
                Dim loKriterium As CriteriaOperator = CriteriaOperator.Parse("FA = ?", True)
                PivotCollection = New XPCollectionSun(Uow, GetType(tDokladVE), loKriterium)
                PivotFiltering = loKriterium.ToString()
        End Select

        Return llRet
    End Function

End Class
End Namespace
