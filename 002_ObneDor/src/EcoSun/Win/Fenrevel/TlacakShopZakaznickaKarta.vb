' Prints the shop customer card report through the base print class, which receives the parameter,
' tree-item and application objects. Tlac puts the tree item's custom layout name into the report
' parameters and runs PredTlac. Only when the node's ParentIndex is shopZakaznickaKarta does it
' prepare RPT_SHOP_ZakaznickaKarta. ChcemPridatVlastne registers a custom layout under that same
' report name when the node's TypStav is set.
Imports DevExpress.XtraReports.Parameters
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Fenrevel
Public Class TlacakShopZakaznickaKarta

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(lParamParEcoSun As ObneDor.EcoSun.Win.TlacakParametreEcoSun, _
                   lstruTlacakTree As ObneDor.EcoSun.Win.TlacakForm.TlacakTreeItem, _
                      lAplikaciaWinEcoSun As ObneDor.EcoSun.Win.AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Returns True in every case, even when PredTlac fails or the node matches no case.
    ''' </summary>
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        Dim paramRpt As New ReportParObjEcoSun
        ' The layout name is set before PredTlac runs, so it is already in place when
        ' PripravReport receives paramRpt.
        paramRpt.RozlozenieReportu = oTlacakTree.NazovRepxVlastne
        paramRpt.ParamTagRep = Nothing
        If PredTlac(odkial, cotlacim) Then
            Select Case oTlacakTree.ParentIndex
                Case = ii_R.shopZakaznickaKarta
                    PripravReport("RPT_SHOP_ZakaznickaKarta", oTlacakTree.NodeNazov, Nothing, Nothing, paramRpt, Nothing, False)

            End Select
        End If
        Return True
    End Function

    Public Overrides Sub ChcemPridatVlastne()


        If oTlacakTree.TypStav Then
            Select Case oTlacakTree.ParentIndex
                Case = ii_R.shopZakaznickaKarta
                    MyBase.PridajVlastne(oTlacakTree, "RPT_SHOP_ZakaznickaKarta")
            End Select

        End If
    End Sub

    Public Overrides Sub UpravDataSource()

        If rpt?.rpt?.XpCollectionSun1 IsNot Nothing Then
            If rpt.rpt.XpCollectionSun1.Count > 0 Then
            End If
        End If
    End Sub

End Class
End Namespace
