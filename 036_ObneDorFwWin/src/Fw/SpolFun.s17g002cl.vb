Imports System.Runtime.CompilerServices
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors

''' <summary>s17g002cl: the binding helpers called as the editor's own members (002 TlacakKatalog: Edit.BindCheckedComboBox(...),
''' Edit.BindImageComboBoxEditEnum(...)); they hand on to the module's helpers.</summary>
Partial Public Module SpolFun

    <Extension>
    Public Sub BindCheckedComboBox(ByVal lEdit As bCheckedComboBoxEdit, ByVal lDataSource As Object, ByVal lDisplayMember As String, ByVal lValueMember As String,
                                   Optional ByVal lDataMember As String = Nothing, Optional ByVal lEditObject As Object = Nothing)
        BindCheckedComboBox(CType(lEdit, CheckedComboBoxEdit), lDataSource, lDisplayMember, lValueMember, lDataMember, lEditObject)
    End Sub

    <Extension>
    Public Sub BindImageComboBoxEditEnum(ByVal lEdit As ImageComboBoxEdit, ByVal lTypEnum As Type, Optional ByVal lDataMember As String = Nothing,
                                         Optional ByVal lEditObject As Object = Nothing, Optional ByVal lPridatPrazdny As Boolean = False)
        BindImageComboBoxEditEnum(CObj(lEdit), lTypEnum, lDataMember, lEditObject, lPridatPrazdny)
    End Sub

    ''' <summary>
    ''' Exports the panel's grid (narrowed by lFilter when given) to "lNazovSuboru.xlsx" in the user's report folder; with
    ''' lOtvorit the file is opened. False when the export failed (002's FormOdpady, uPanelGridKomisPredaj).
    ''' </summary>
    Public Function ExportToXLS(ByVal lPanel As uPanelGrid, ByVal lNazovSuboru As String, Optional ByVal lFilter As CriteriaOperator = Nothing,
                                Optional ByVal lOtvorit As Boolean = False) As Boolean
        Dim lView = lPanel.GridView
        Dim lPovodnyFilter As CriteriaOperator = lView.ActiveFilterCriteria
        Try
            If lFilter IsNot Nothing Then lView.ActiveFilterCriteria = CriteriaOperator.And(lPovodnyFilter, lFilter)
            Dim lCesta As String = Retazce.AddBs(lPanel.oAplikaciaData.NastaveniaFw.Uzivatel.DajCestuPreZostavy()) & lNazovSuboru & ".xlsx"
            lView.ExportToXlsx(lCesta)
            If lOtvorit Then System.Diagnostics.Process.Start(lCesta)
            Return True
        Catch ex As Exception
            Return False
        Finally
            If lFilter IsNot Nothing Then lView.ActiveFilterCriteria = lPovodnyFilter
        End Try
    End Function

End Module
