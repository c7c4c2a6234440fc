' Prints a report for one tree node. Both overrides branch on the tree item's ParentIndex, and
' only the VydajZakazky_150 case maps to report "RPT_FENREVEL_VydajZakazky", which is used both
' for printing and for adding custom entries.
Namespace EcoSun.Win.Fenrevel
Public Class TlacakVydajZakazky
    Inherits TlacakEcoSun

    Public Sub New()
        Call MyBase.New()

        'This call is required by Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(byval lParamParEcoSun as TlacakParametreEcoSun, byval lstruTlacakTree as TlacakForm.TlacakTreeItem, byval lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        Call MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        'This call is required by Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.


    End Sub

     Overrides Function Tlac(byval odkial As eGroupNastavenieTlace, byval cotlacim as eTypTlace) As Boolean

        ' The report is prepared only when the base print returns True, yet the function returns
        ' True in every case.
        If MyBase.Tlac(odkial, cotlacim) Then
             Me.OdkialTlacim = 0
             Select Case oTlacakTree.ParentIndex
                 Case eTreeReport.VydajZakazky_150
                     PripravReport("RPT_FENREVEL_VydajZakazky", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

             End Select


         End If

        Return True
    End Function

    Public Overrides Sub ChcemPridatVlastne()

        ' Custom entries are added only for nodes whose state is Report.
        If Me.oTlacakTree.TypStav = eTypStav.Report Then
            Select Case oTlacakTree.ParentIndex
                Case eTreeReport.VydajZakazky_150
                    Call MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_VydajZakazky")
            End Select
        End If
    End Sub
End Class
End Namespace
