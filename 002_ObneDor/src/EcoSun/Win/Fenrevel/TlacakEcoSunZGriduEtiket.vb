' A print form for label reports that turns the tree item's ParentIndex into a report key. Tlac
' first refuses indices 305 to 309 unless the application's shared AZ flag is set. It then builds
' a ReportParObjEcoSun for rptEtikety, using the tree item's custom layout, and calls
' PripravReport with the mapped key once PredTlac agrees. ChcemPridatVlastne maps the same indices
' to the same keys for items with their own layouts, so a new label report must be added to both
' Select blocks.
Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakEcoSunZGriduEtiket
    Inherits TlacakEcoSunZGridu

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
        ' The extra constructor also preselects DlgtTypTlace in the radio group, which the
        ' parameterless constructor leaves unset.
        BRadioGroupBase.EditValue = ObneDor.Fw.Win.eAkeZaznamyGridu.DlgtTypTlace
    End Sub

    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        ' Indices 305 to 309 share one gate, so each AZ report index is checked here before
        ' anything is prepared.
        If oTlacakTree.ParentIndex = 305 OrElse oTlacakTree.ParentIndex = 306 OrElse oTlacakTree.ParentIndex = 307 OrElse oTlacakTree.ParentIndex = 308 OrElse oTlacakTree.ParentIndex = 309 Then
            If Not CType(oAplikaciaWin, ObneDor.Fw.Win.AplikaciaWin).AplikaciaData.SpolocneAppData.AZ Then
                ObneDor.Fw.Win.Info.Zakaz("Táto tlačová zostava je dostupná iba pre A-Z.")
                ' Returning False here is the only way Tlac reports failure.
                Return False
            End If
        End If

        Dim ParObj As New ReportParObjEcoSun
        ParObj.typReportu = GetType(ObneDor.EcoSun.Win.Fenrevel.rptEtikety)
        ParObj.RozlozenieReportu = oTlacakTree.NazovRepxVlastne

        ParObj.ParamTagRep = Nothing

        ' When PredTlac declines, or the index matches no Case (for example 304), no report is
        ' prepared, yet the method still returns True.
        If PredTlac(odkial, cotlacim) Then
            Select Case oTlacakTree.ParentIndex
                Case 301 : PripravReport("RPT_FENREVEL_Etikety", oTlacakTree.NodeNazov, Nothing, Nothing, ParObj, Nothing, False)
                Case 302 : PripravReport("RPT_FENREVEL_EtiketyPaska", oTlacakTree.NodeNazov, Nothing, Nothing, ParObj, Nothing, False)
                Case 305 : PripravReport("RPT_FENREVEL_Etikety_AZ1", oTlacakTree.NodeNazov, Nothing, Nothing, ParObj, Nothing, False)
                Case 306 : PripravReport("RPT_FENREVEL_Etikety_AZ2", oTlacakTree.NodeNazov, Nothing, Nothing, ParObj, Nothing, False)
                Case 307 : PripravReport("RPT_FENREVEL_Etikety_AZ3", oTlacakTree.NodeNazov, Nothing, Nothing, ParObj, Nothing, False)
                Case 308 : PripravReport("RPT_FENREVEL_Etikety_AZ4", oTlacakTree.NodeNazov, Nothing, Nothing, ParObj, Nothing, False)
                Case 309 : PripravReport("RPT_FENREVEL_Etikety_AZ5", oTlacakTree.NodeNazov, Nothing, Nothing, ParObj, Nothing, False)
                Case 303 : PripravReport("RPT_FENREVEL_EtiketyQR", oTlacakTree.NodeNazov, Nothing, Nothing, ParObj, Nothing, False)
            End Select
        End If
        Return True
    End Function

    Public Overrides Sub ChcemPridatVlastne()
        ' Only tree items whose TypStav is MaVlastne get their own layouts registered; all other
        ' items leave at once.
        If oTlacakTree.TypStav <> eTypStav.MaVlastne Then Return
        Select Case oTlacakTree.ParentIndex
            Case 301 : PridajVlastne(oTlacakTree, "RPT_FENREVEL_Etikety")
            Case 302 : PridajVlastne(oTlacakTree, "RPT_FENREVEL_EtiketyPaska")
            Case 305 : PridajVlastne(oTlacakTree, "RPT_FENREVEL_Etikety_AZ1")
            Case 306 : PridajVlastne(oTlacakTree, "RPT_FENREVEL_Etikety_AZ2")
            Case 307 : PridajVlastne(oTlacakTree, "RPT_FENREVEL_Etikety_AZ3")
            Case 308 : PridajVlastne(oTlacakTree, "RPT_FENREVEL_Etikety_AZ4")
            Case 309 : PridajVlastne(oTlacakTree, "RPT_FENREVEL_Etikety_AZ5")
            Case 303 : PridajVlastne(oTlacakTree, "RPT_FENREVEL_EtiketyQR")
        End Select
    End Sub

End Class

End Namespace
