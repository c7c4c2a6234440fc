Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Data


Namespace EcoSun.Win.Fenrevel
Public Class TlacakKatalogCennik
    Inherits TlacakEcoSunZGridu


#Region " zona konstruktorov"
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        'This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub
#End Region 'zona konstruktorov


#Region " zona tlac"

    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        Dim lReportParObjEcoSunFenrevel As New ReportParObjEcoSun With {
            .RozlozenieReportu = oTlacakTree.NazovRepxVlastne,
            .ParamTagRep = Nothing, 'povie, ze nebude mat ziadne odfiltrovane polozky z gridu, ale ich spocitana vsetkych vo vybranej DataSource grid
            .typReportu = GetType(rptKatalogCennik)}

        ' Exiting here or in Case Else leaves the function's default False, so the caller learns
        ' nothing was printed.
        If Not Me.PredTlac(odkial, cotlacim) Then Exit Function

        Select Case oTlacakTree.ParentIndex
            Case 303
                ' This built-in layout name must match the one in ChcemPridatVlastne, or a user's
                ' variant would attach to a different report.
                Me.PripravReport(lreportName:="RPT_FENREVEL_KatalogCennik",
                                 lreportTitle:=oTlacakTree.NodeNazov,
                                 lReportParObj:=lReportParObjEcoSunFenrevel)

            Case Else
                Exit Function
        End Select


        Return True
    End Function

    Public Overrides Sub ChcemPridatVlastne()

        If oTlacakTree.TypStav = 0 Then Exit Sub 'prva plus polozka je vzdy no

        ' Only parent node 303 can get a user's own variant; any other node is ignored without
        ' notice.
        Select Case oTlacakTree.ParentIndex
            Case 303
                Me.PridajVlastne(Me.oTlacakTree, akyreport:="RPT_FENREVEL_KatalogCennik")

            Case Else
                Exit Sub

        End Select

    End Sub

#End Region 'zona tlac

End Class
End Namespace
