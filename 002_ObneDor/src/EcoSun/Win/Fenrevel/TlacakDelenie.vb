Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Public Class TlacakDelenie
    Inherits Win.TlacakEcoSunZGridu

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overloads Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        If MyBase.PredTlac(odkial, cotlacim) Then
            Select Case oTlacakTree.ParentIndex
                ' Only node 830 prints anything; the result is True whatever PredTlac returns.
                Case 830 : PripravReport("rptDelenie", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, True)
            End Select
        End If

        Return True
    End Function

    Public Overloads Overrides Sub ChcemPridatVlastne()
        ' A custom layout is added only for node 830 in the Vlastne state.
        If oTlacakTree.TypStav = eTypStav.Vlastne Then
            Select Case oTlacakTree.ParentIndex
                Case 830
                    MyBase.PridajVlastne(oTlacakTree, "rptDelenie")
            End Select
        End If
    End Sub

End Class
End Namespace
