' Prints the rptStitokSkladovaPozicia report for tree nodes whose ParentIndex is 411, using a
' display collection of EcoSun.Data.tSkladovaPozicia objects. Tlac runs the base print step first.
' PripravMainKolekciu then fills TypCollection and MainCollection, and only after that is the
' report prepared, titled with the node name.
Namespace EcoSun.Win.Fenrevel
Public Class TlacakSkladovaPozicia
    Inherits TlacakEcoSun

    Public Sub New()
        MyBase.New()

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().

    End Sub

    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().

    End Sub

#Region "Virtualne subrutiny"


    ''' <summary>
    ''' Each step depends on the one before it, so no collection is built when the base step fails,
    ''' and no report is prepared for any ParentIndex other than 411.
    ''' </summary>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        If MyBase.Tlac(odkial, cotlacim) Then
            If PripravMainKolekciu(odkial) Then
                Select Case oTlacakTree.ParentIndex
                    Case 411
                        PripravReport("rptStitokSkladovaPozicia", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    Case Else
                End Select
            End If
        End If
        Return True
    End Function


    ''' <summary>
    ''' The report is registered as a custom one only for nodes in the Vlastne state.
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()
        If oTlacakTree.TypStav <> eTypStav.Vlastne Then Exit Sub

        Select Case oTlacakTree.ParentIndex
            Case 411
                PridajVlastne(oTlacakTree, "rptStitokSkladovaPozicia")
        End Select
    End Sub

#Region "Pripravenie Main kolekcie a tlac"

    ''' <summary>
    ''' When JeToMojPanel is False, the method ends with the base result already stored in its name.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean
        PripravMainKolekciu = MyBase.PripravMainKolekciu(odkial)

        If PripravMainKolekciu = True Then
            If JeToMojPanel() = True Then
                Select Case oTlacakTree.ParentIndex
                    Case 411
                        TypCollection = GetType(EcoSun.Data.tSkladovaPozicia)
                        MainCollection = New fw.Data.XPCollectionSunDisplay(Uow, TypCollection)
                    Case Else
                End Select
                Return True
            End If
        Else
            Return True
        End If

    End Function

#End Region

#End Region

End Class
End Namespace
