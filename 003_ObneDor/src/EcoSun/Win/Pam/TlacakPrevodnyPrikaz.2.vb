' Prepares a sectional report for the application's current month and year. The constructor
' creates the unit of work. Load then fixes the period fields to the current period, builds a
' query on that unit of work and fills in the order values. `Validator` requires a nonzero month
' and year, except when printing from an overview window. `PripravMainKolekciuPodlaTypu` builds
' the main collection from the same unit of work, sorted by employee parameter number.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports System.Drawing.Printing
Imports System.Drawing.Design
Namespace EcoSun.Win.Pam
Partial Public Class TlacakPrevodnyPrikaz
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun


    ''' <summary>
    ''' Read from `oAplikaciaWin` when the instance is created, before either constructor body runs.
    ''' </summary>
    Dim AplikaciaData As ObneDor.Fw.Data.AplikaciaData = oAplikaciaWin.AplikaciaData

    Public ReadOnly Property PamNastaveniaGlobal As tNastaveniaPamGlobal
        Get
            ' Throws `InvalidCastException` if the application data is not `AplikaciaDataEcosun`.
            Return CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalPam
        End Get
    End Property


    Public Sub New()

        InitializeComponent()
    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)

        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        InitializeComponent()

        TypTlacenia = eTypTlaceniaTlacak.SekciovyTlacak
        ' `Uow` must exist before Load, because both `dc1` and `MainCollection` are built on it;
        ' the parameterless constructor leaves it unset.
        Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

        lMesiac = AplikaciaData.ROT.Obdobie
        lRok = AplikaciaData.ROT.AppRok.Rok
        If lInfoList IsNot Nothing Then
            lInfoList.CloseWindow()
            lInfoList = Nothing
        End If

    End Sub

    Public lMesiac As Integer = 0
    Public lRok As Integer = 0

    Public Overrides Function Validator() As Boolean
        ' From the overview window's buttons, the month and year checks are skipped and the base
        ' validator decides.
        If Me.OdkialTlacim = eGroupNastavenieTlace.TlacidlaVOknePrehladuNoveInakosti Then
            Return MyBase.Validator()
        End If
        ' `CDec` of an empty (`Nothing`) value gives 0, so a blank field also fails here.
        If CDec(BCalcEditMesiac.EditValue) = 0 Then
            Info.Vystraha("Zadajte hodnotu mesiac !")
            Return False
        End If

        If CDec(BCalcEditRok.EditValue) = 0 Then
            Info.Vystraha("Zadajte hodnotu rok !")
            Return False
        End If

        Return True
    End Function

    Public Overrides Sub PripravParametreReportu(ByVal odkial As eGroupNastavenieTlace, ByVal lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)

        Me.oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = oTlacakTree.OknoNadpis
    End Sub


    Dim lPocitadlo As Integer = 1
    Dim lPrebiehaNacitanie As Boolean = False

    Public Overrides Function PripravMainKolekciuPodlaTypu(ByVal odkial As Integer, ByVal lTypCollection As System.Type) As Boolean

        Dim svv As New DevExpress.Xpo.SortingCollection
        ' Sorts ascending by the path `PracPomer.Parametre.HS.Cislo`.
        svv.Add(New DevExpress.Xpo.SortProperty(String.Format("{0}.{1}.{2}.{3}", "PracPomer", "Parametre", "HS", "Cislo"), DevExpress.Xpo.DB.SortingDirection.Ascending))

        Dim lSortCollection As DevExpress.Xpo.SortingCollection = svv
        Dim lCriteriaOperator As DevExpress.Data.Filtering.CriteriaOperator = Nothing

        ' Returns True in every case, and the collection is only built when the base succeeds and
        ' both period fields are nonzero.
        If MyBase.PripravMainKolekciuPodlaTypu(odkial, lTypCollection) Then
            If CDec(Me.BCalcEditMesiac.EditValue) <> 0 AndAlso CDec(Me.BCalcEditRok.EditValue) <> 0 Then
                ' With a `Nothing` criteria, no filter is applied, so every object of
                ' `lTypCollection` in `Uow` is loaded.
                MainCollection = New ObneDor.Fw.Data.XPCollectionSunDisplay(CType(Uow, DevExpress.Xpo.Session), lTypCollection, lCriteriaOperator)
                MainCollection.Sorting.Add(lSortCollection)
            End If
        Else
            Return True
        End If
        Return True
    End Function



    Private Sub TlacakVykazySP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        BCalcEditMesiac.EditValue = AplikaciaData.ROT.Obdobie
        ' Disabled, so the user cannot change the period, and `Validator` fails only if the
        ' current period itself is zero.
        BCalcEditMesiac.Enabled = False
        BCalcEditRok.EditValue = AplikaciaData.ROT.AppRok.Rok
        BCalcEditRok.Enabled = False


        dc1 = New DevExpress.Xpo.XPQuery(Of tPrikazPolozka)(Uow)

        BDateEditDatumUhrady.EditValue = Now

        BCalcEditSpolu.Properties.DisplayFormat.FormatString = "n2"

        ' Called last, after the query, payment date and number format are in place.
        NacitajHodnotyNaPrikaz()

    End Sub

End Class
End Namespace
