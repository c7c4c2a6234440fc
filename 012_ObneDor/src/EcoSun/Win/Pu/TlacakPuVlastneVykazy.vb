' Prints the selected tUctZavVykaz record through one of three report templates, chosen by the
' print tree node's ParentIndex. PoShowGroup fills the EditDoklad lookup from the shared unit of
' work. PripravMainKolekciu narrows the main collection to the record picked there. Tlac runs the
' base print first and prepares a report only if that print and the collection step both succeed.
' UpravDataSource then passes the itemized option on to the report parameters.
Option Strict On

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class TlacakPuVlastneVykazy

    Sub New()
        MyBase.New()

        ' The unit of work is created before InitializeComponent, so it exists for the lookup and
        ' collections built on it later.
        Uow = New UnitOfWorkEcoSun(CType(oAplikaciaWin, AplikaciaWin).AplikaciaData)

        ' Call to the designer-generated code.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        Uow = New UnitOfWorkEcoSun(CType(oAplikaciaWin, AplikaciaWin).AplikaciaData)

        ' Call to the designer-generated code.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' odkial is not used; a False result means nothing is selected in EditDoklad.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean
        TypCollection = GetType(tUctZavVykaz)

        Dim lVykaz As tUctZavVykaz = CType(EditDoklad.EditValue, tUctZavVykaz)
        If lVykaz IsNot Nothing Then
            ' The "Oid = ?" criterion limits the collection to the selected record alone.
            MainCollection = New XPCollectionSunDisplay(Uow, GetType(tUctZavVykaz), DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lVykaz.Oid))
        Else
            Return False
        End If

        Return True
    End Function

    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal lcotlacim As eTypTlace) As Boolean
        ' If the base print returns False, nothing further is prepared.
        Dim reZultat As Boolean = MyBase.Tlac(odkial, lcotlacim)
        ''nazov reportu sa zatial urci priamo, mohlo by sa to urcovat v .tlaceforms 
        Dim lNazovrptString As String
        If reZultat Then
            If PripravMainKolekciu(CInt(odkial)) Then
                ' A ParentIndex other than 670, 680 or 690 prepares no report, but the base result
                ' is still returned. This mapping must match the one in ChcemPridatVlastne.
                Select Case oTlacakTree.ParentIndex
                    Case 670
                        lNazovrptString = "RPT_PU_VlastnyVykazSysaren"
                        PripravReport(lNazovrptString, oTlacakTree.NodeNazov)
                    Case 680
                        lNazovrptString = "RPT_PU_VlastnyVykazSysarenPolozkovo"
                        PripravReport(lNazovrptString, oTlacakTree.NodeNazov)
                    Case 690
                        lNazovrptString = "RPT_PU_VlastnyVykazVelviVik"
                        PripravReport(lNazovrptString, oTlacakTree.NodeNazov)
                End Select
            End If
        End If
        Return reZultat
    End Function

    Public Overrides Sub ChcemPridatVlastne()
        Dim lNazovrptString As String
        ' Only nodes in the MaVlastne state register a custom report.
        If oTlacakTree.TypStav = eTypStav.MaVlastne Then
            Select Case oTlacakTree.ParentIndex
                Case 670
                    lNazovrptString = "RPT_PU_VlastnyVykazSysaren"
                    PridajVlastne(oTlacakTree, lNazovrptString)
                Case 680
                    lNazovrptString = "RPT_PU_VlastnyVykazSysarenPolozkovo"
                    PridajVlastne(oTlacakTree, lNazovrptString)
                Case 690
                    lNazovrptString = "RPT_PU_VlastnyVykazVelviVik"
                    PridajVlastne(oTlacakTree, lNazovrptString)
            End Select
        End If
    End Sub

    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()

        ' The lookup lists records of the same type on the same Uow, so its EditValue casts
        ' cleanly in PripravMainKolekciu.
        ObneDor.Fw.Win.SpolFun.BindXpoLookup(EditDoklad, "Popis", New XPServerCollectionSourceSun(Uow, GetType(tUctZavVykaz)),
                                             Nothing, {"Popis", "ObdobieOd", "ObdobieDo"}, Nothing, 0)
    End Sub

    Public Overrides Sub UpravDataSource()
        MyBase.UpravDataSource()
        ' When the itemized option is checked, the report header is turned off.
        oMemoryParametreRpt.otPrametreRPT.VypnutHlavicku = CBool(EditPolozkovite.EditValue)
    End Sub


End Class
End Namespace
