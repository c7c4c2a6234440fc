' Print panel for VEVY documents that prints one chosen document. PoShowGroup fills the document
' lookup with tDokladVE records that have FA set. PripravMainKolekciu later turns the selected
' record into a MainCollection filtered by its Oid, so the lookup must already be bound. Tlac
' builds PDF parameters, then picks a report name from ParentIndex (143, 144 or 1411) and prepares
' it, but only after the base Tlac and the collection step both succeed. ChcemPridatVlastne
' registers the same three report names for custom layouts, and CheckDataSource accepts only a
' non-empty display collection.
Option Explicit On
Option Strict On

Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.base.Cesty
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class TlacakVEVY


#Region " Konstruktory "

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
    End Sub

#End Region

#Region " Zdedene metody "
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        Dim lNajdiReportHelper As New ReportHelperEcoSun(Me, New eIDTlacitka() {eIDTlacitka.PDF})
        Dim lReportParPDF As ReportParObjEcoSun
        Dim lMainColl As String

        ' The temp directory is resolved again from the application's configured paths on every
        ' print.
        Me.tempDirectory = Me.oAplikaciaWin.AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.DefaultTempDir, EnumDefDir.Custom)

        lReportParPDF = New ReportParObjEcoSun
        With lReportParPDF
            .idTlace = Me.oTlacakTree.ParentIndex
            .typReportu = GetType(rptVEVY)
            .RozlozenieReportu = Me.oTlacakTree.NazovRepxVlastne
            .ParamTagRep = Nothing
            .NeotvaratExportTlace = CBool(Me.parentTlacakParam?.NeotvaratExportTlace)
        End With

        ' The custom PDF location is used only when both the folder and the file name are
        ' non-empty; otherwise the report parameters keep their defaults.
        If String.IsNullOrEmpty(Me.parentTlacakParam?.oParamPreTlacak?.CestaPreGenerovaniePDF) =
              False AndAlso String.IsNullOrEmpty(Me.parentTlacakParam?.oParamPreTlacak?.NazovSuboru) = False Then
            lReportParPDF.CestaPreGenerovaniePDF = Retazce.AddBs(Me.parentTlacakParam.oParamPreTlacak.CestaPreGenerovaniePDF)
            lReportParPDF.NazovSuboru = Me.parentTlacakParam.oParamPreTlacak.NazovSuboru
        End If


        ' No report is prepared unless the base print step and the main collection preparation
        ' both return True.
        If MyBase.Tlac(odkial, cotlacim) Then
            If PripravMainKolekciu(odkial) Then

                ' Parent indices other than 143, 144 and 1411 prepare no report.
                Select Case Me.oTlacakTree.ParentIndex

                    Case 143
                        lMainColl = "RPT_FENREVEL_VEVY"
                        Me.PripravReport(lMainColl, Me.oTlacakTree.NodeNazov, Nothing, Nothing, lReportParPDF, lNajdiReportHelper, False)

                    Case 144
                        lMainColl = "RPT_FENREVEL_VEVY_A5_NaSirku"
                        Me.PripravReport(lMainColl, Me.oTlacakTree.NodeNazov, Nothing, Nothing, lReportParPDF, lNajdiReportHelper, False)

                    Case 1411    '-- Stitky QR--'
                        lMainColl = "RPT_FENREVEL_StitkyQR"
                        Me.PripravReport(lMainColl, Me.oTlacakTree.NodeNazov, Nothing, Nothing, lReportParPDF, lNajdiReportHelper, False)

                End Select
            End If
        End If


        ' Returns True whether or not a report was prepared.
        Return True

    End Function

    Public Overrides Sub ChcemPridatVlastne()
        ' The report names here must match those used in Tlac for the same parent index, so a
        ' custom layout attaches to the same report.
        If Me.oTlacakTree.TypStav <> eTypStav.Vlastny Then Return
        Select Case Me.oTlacakTree.ParentIndex
            Case 143
                PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_VEVY")
            Case 144
                PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_VEVY_A5_NaSirku")
            Case 1411
                PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_StitkyQR")
        End Select
    End Sub

    Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean
        Dim lPripravKolekciu As Boolean = MyBase.PripravMainKolekciu(odkial)

        If lPripravKolekciu Then

            Dim cCriteria As CriteriaOperator = Nothing

            If JeToMojPanel() = False Then
                ' If no document is selected, MainCollection is left as the base prepared it and
                ' the result stays True.
                If BGridLookUpEditXnoDoklad.EditValue IsNot Nothing Then
                    ' DirectCast throws if the lookup holds anything other than an
                    ' XPObjectObneDor.
                    Dim lDoklad As XPObjectObneDor = DirectCast(BGridLookUpEditXnoDoklad.EditValue, XPObjectObneDor)
                    If lDoklad IsNot Nothing Then
                        ' The Oid filter limits the collection to the single selected document;
                        ' TypCollection is set first because the collection is built from it.
                        cCriteria = CriteriaOperator.Parse("Oid = ?   ", lDoklad.Oid)
                        TypCollection = GetType(tDokladVE)
                        Me.MainCollection = New XPCollectionSunDisplay(Me.UoW, TypCollection, cCriteria)
                    Else
                        lPripravKolekciu = False
                    End If
                End If

            Else
                lPripravKolekciu = True

            End If
        Else
            lPripravKolekciu = True
        End If
        Return lPripravKolekciu

    End Function

    Public Overrides Sub PoShowGroup()
        Dim lColl As XPServerCollectionSourceSun = Nothing
        Dim cCriteria As CriteriaOperator = Nothing

        MyBase.PoShowGroup()

        If JeToMojPanel() = False Then
            ' The lookup gets its own new unit of work each time the panel is shown while
            ' JeToMojPanel returns False.
            Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

            '' Vysvietime len povodne fakturu
            cCriteria = CriteriaOperator.Parse("FA = ?", True)
            lColl = New XPServerCollectionSourceSun(UoW, GetType(tDokladVE), cCriteria, False)

            ' The lookup stores the document object and shows its Cislo and the organization name
            ' as columns.
            ObneDor.Fw.Win.SpolFun.BindXpoGridLookup(BGridLookUpEditXnoDoklad, "Cislo", lColl, "", New String() {"Cislo", "Organizacia.Nazov"}, Nothing, 0, "")
        End If

    End Sub

    ''' <summary>
    ''' Returns False for any other data source type or an empty collection, e.g. an Oid filter that
    ''' matches no row gives Count 0 and therefore False.
    ''' </summary>
    Protected Overrides Function CheckDataSource(lDataSource As Object) As Boolean
        If TypeOf lDataSource Is XPCollectionSunDisplay Then
            If (CType(lDataSource, XPCollectionSunDisplay)).Count > 0 Then
                Return True
            End If
        End If
        Return False
    End Function

#End Region

End Class
End Namespace
