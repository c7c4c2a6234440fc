' Builds a PDF export print panel. Outside its own panel, PoShowGroup creates a unit of work and
' binds the document lookup to tDokladPDFV records. Validator then requires a pick, and
' PripravMainKolekciu narrows the main collection to that one record by Oid. Tlac fills report
' parameters, runs the base print step and the collection preparation, then chooses the report key
' from the tree node's parent index. ChcemPridatVlastne maps the same three indexes to the same
' keys for custom layouts.
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class TlacakPDF

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Always returns True, whatever the base call or collection preparation yields. Parent indexes
    ''' other than 191, 192 and 193 leave typReportu unset and prepare no report.
    ''' </summary>
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        Dim repHelper As New ReportHelperEcoSun(Me, eIDTlacitka.PDF)
        tempDirectory = oAplikaciaWin.AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.TlacPDF, EnumDefDir.Temp)

        Dim oReportParObj As New ReportParObjEcoSun()
        oReportParObj.idTlace = oTlacakTree.ParentIndex
        ' All three handled indexes set identical values here. Only the report key chosen after
        ' the base call differs.
        Select Case oTlacakTree.ParentIndex
            Case 191
                oReportParObj.Pomcriteria = Nothing
                oReportParObj.typReportu = GetType(rptPDFV)

            Case 192, 193
                oReportParObj.Pomcriteria = Nothing
                oReportParObj.typReportu = GetType(rptPDFV)
        End Select
        oReportParObj.RozlozenieReportu = oTlacakTree.NazovRepxVlastne
        oReportParObj.ParamTagRep = Nothing
        oReportParObj.TypDokladu = eUdalostZaznamuTyp.TlacLPJ

        ' If oParamPreTlacak or NazovSuboru is Nothing, the chain yields Nothing, which If treats
        ' as False. So the file name is overridden only by a non-empty supplied name.
        If parentTlacakParam.oParamPreTlacak?.NazovSuboru?.IsNotEmpty() Then
            oReportParObj.NazovSuboru = parentTlacakParam.oParamPreTlacak.NazovSuboru
        End If

        ' A report is prepared only when both the base Tlac and PripravMainKolekciu succeed.
        If MyBase.Tlac(odkial, cotlacim) Then
            If PripravMainKolekciu(odkial) Then
                Select Case oTlacakTree.ParentIndex
                    Case 191
                        PripravReport("RPT_FENREVEL_PDFV", oTlacakTree.NodeNazov, Nothing, Nothing, oReportParObj, repHelper, False)
                    Case 192
                        PripravReport("RPT_FENREVEL_PDFVCM", oTlacakTree.NodeNazov, Nothing, Nothing, oReportParObj, repHelper, False)
                    Case 193
                        PripravReport("RPT_FENREVEL_PDFVEN", oTlacakTree.NodeNazov, Nothing, Nothing, oReportParObj, repHelper, False)
                End Select
            End If
        End If
        Return True
    End Function

    Public Overrides Sub ChcemPridatVlastne()
        ' Custom layouts are registered only for a nonzero TypStav.
        If Not CInt(oTlacakTree.TypStav) = 0 Then
            Select Case oTlacakTree.ParentIndex
                Case 191
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_PDFV")
                Case 192
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_PDFVCM")
                Case 193
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_PDFVEN")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Returns False only when the selected value casts to Nothing. A failed base preparation,
    ''' running in its own panel, or an empty lookup all yield True; in the last two cases the
    ''' collection is left as the base built it.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean
        PripravMainKolekciu = MyBase.PripravMainKolekciu(odkial)
        If PripravMainKolekciu Then
            If Not JeToMojPanel() Then
                If Not BGridLookUpEditRegistracnyList.EditValue Is Nothing Then
                    Dim hlavicka As XPObjectObneDor = CType(BGridLookUpEditRegistracnyList.EditValue, XPObjectObneDor)
                    If Not hlavicka Is Nothing Then
                        Dim filtr As DevExpress.Data.Filtering.CriteriaOperator
                        ' For example, a picked record with Oid 5 gives the filter Oid = 5, so
                        ' MainCollection holds at most that record.
                        filtr = DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", hlavicka.Oid)
                        TypCollection = GetType(ObneDor.EcoSun.Data.tDokladPDFV)
                        MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, filtr)
                    Else
                        PripravMainKolekciu = False
                    End If
                End If
            Else
                PripravMainKolekciu = True
            End If
        Else
            PripravMainKolekciu = True
        End If
    End Function

    ''' <summary>
    ''' Blocks printing with a warning only outside its own panel and only when no document is
    ''' picked.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        If Not JeToMojPanel() Then
            If (Not Fw.Data.DataSpolFun.MaHodnotu(BGridLookUpEditRegistracnyList.EditValue)) Then
                Info.Vystraha("Vyberte doklad, pre ktorý sa bude generovať výstupný súbor.")
                Return False
            End If
        End If
        Return True
    End Function

    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        If Not JeToMojPanel() Then
            ' A new unit of work is created on each show. The lookup source built below and the
            ' later MainCollection both use it.
            Uow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

            Select Case oTlacakTree.ParentIndex
                Case 191
                    ' Shows CisloFa in the editor, with CisloFa and Organizacia.Nazov columns in
                    ' the dropdown. Indexes 192 and 193 use an identical binding.
                    SpolFun.BindXpoGridLookup(BGridLookUpEditRegistracnyList, "CisloFa", New XPServerCollectionSourceSun(Uow, GetType(ObneDor.EcoSun.Data.tDokladPDFV)), "", New String() {"CisloFa", "Organizacia.Nazov"}, Nothing, 0, "")

                Case 192, 193
                    SpolFun.BindXpoGridLookup(BGridLookUpEditRegistracnyList, "CisloFa", New XPServerCollectionSourceSun(Uow, GetType(ObneDor.EcoSun.Data.tDokladPDFV)), "", New String() {"CisloFa", "Organizacia.Nazov"}, Nothing, 0, "")
            End Select
        End If
    End Sub

End Class
End Namespace
