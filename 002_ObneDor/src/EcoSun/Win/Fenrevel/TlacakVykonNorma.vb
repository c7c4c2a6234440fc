' Prints a report of tVykonovaNorma records from a grid. The parameterized constructor hands its
' arguments to the base class, registers this instance as the grid print target and creates the
' unit of work the collection is loaded through. Tlac calls PredTlac, then PripravMainKolekciu,
' then PripravReport for tree index 401. ChcemPridatVlastne registers the same report layout as a
' custom one for index 343.
Namespace EcoSun.Win.Fenrevel
Public Class TlacakVykonNorma
    Inherits TlacakEcoSunZGridu

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem _
                   , ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Sets this instance as the grid print target. It then creates the unit of work that
        ' PripravMainKolekciu later passes to the collection, so Uow must exist before any
        ' printing.
        oTlacakEcoSunZGridu = Me
        Uow = New Data.UnitOfWorkEcoSun(lAplikaciaWinEcoSun.AplikaciaData)
    End Sub

    Public Overrides Function Tlac(ByVal odkial As ObneDor.EcoSun.Win.eGroupNastavenieTlace, ByVal cotlacim As ObneDor.EcoSun.Win.eTypTlace) As Boolean
        Dim oReportHelper As New ReportHelperEcoSun(Me, {Fw.Win.eIDTlacitka.TlacPr_Naspat})
        tempDirectory = oAplikaciaWin.AplikaciaData.Cesty.DefaultDir(Fw.Base.Cesty.eTypDefault.DefTlaceRep, Fw.Base.EnumDefDir.Predvoleny)
        Dim lPR As New ReportParObjEcoSun
        lPR.idTlace = oTlacakTree.ParentIndex
        lPR.RozlozenieReportu = oTlacakTree.NazovRepxVlastne
        lPR.ParamTagRep = Nothing
        ' If PredTlac declines, nothing is printed but the function still returns True. False
        ' comes only from a failed collection or an unknown tree index.
        If (PredTlac(odkial, cotlacim)) Then
            If (PripravMainKolekciu(odkial)) Then
                Select Case oTlacakTree.ParentIndex
                    Case 401
                        lPR.Pomcriteria = Nothing
                        PripravReport("RPT_FENREVEL_VykonNorma", oTlacakTree.NodeNazov,,, lPR, oReportHelper)
                    Case Else
                        Return False
                End Select
            Else
                Return False
            End If
        End If
        Return True
    End Function

    Public Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean
        PripravMainKolekciu = MyBase.PripravMainKolekciu(odkial)
        ' A False from the base also yields True here, which skips the panel setup below.
        If (PripravMainKolekciu = True) Then
        Else
            Return True
        End If

        If (JeToMojPanel()) Then
            Select Case oTlacakTree.ParentIndex
                Case 401
                    ' Only index 401 builds a collection. Other indexes return True without
                    ' setting MainCollection.
                    TypCollection = GetType(Data.tVykonovaNorma)
                    MainCollection = New Fw.Data.XPCollectionSunDisplay(Uow, TypCollection, False)
                Case Else
                    Return True
            End Select
            PripravMainKolekciu = True
        End If

    End Function

    Public Overrides Sub ChcemPridatVlastne()
        Select Case oTlacakTree.TypStav
            ' Group nodes register no custom layout.
            Case Is <> eTypStavTreea.Group
                Select Case oTlacakTree.ParentIndex
                    Case 343
                        PridajVlastne(oTlacakTree, "RPT_FENREVEL_VykonNorma")
                    Case Else
                        Return
                End Select
        End Select
    End Sub

End Class
End Namespace
