' Shows workflow steps in a grid, with the Stav enum column drawn as images and approved or
' rejected rows coloured by state. Two toolbar actions work on the focused tWfs object: one starts
' approval by generating a first step and committing its unit of work, and the other runs the
' definition's process check and reports the result.
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Text
Imports DevExpress.XtraDiagram
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSpreadsheet
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

''' <summary>
''' Panel - worfklow kroky
''' </summary>
''' <remarks>
''' </remarks>
Partial Public Class uPanelGridWfsKrok
    Inherits uPanelGrid

    ''' <summary>
    ''' Initializácia objeku
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Public Overrides Sub PoInit()
        MyBase.PoInit()
        ' In the designer the method stops after base initialisation, so no image column or mode
        ' changes are applied there.
        If Systemove.IsDesignMode Then Exit Sub
        Me.AddImageComboPicturesInColumnEnum("Stav", GetType(eWfsStav), {"prior0", "Action_Grant", "Action_Deny", "pause"}, Nothing)
        ' The panel is put into viewing mode only when developer mode is off; otherwise it keeps
        ' the base setting.
        If Not Systemove.VyvojarskyMod Then Me.jePrezeraciMod = True
        Me.BarHlavny.Visible = False
    End Sub


    Public Overrides Sub SetRowStyle()
        MyBase.SetRowStyle()

        Dim _style As bStyleFormatConditionStatic = New bStyleFormatConditionStatic()
        _style = New bStyleFormatConditionStatic()
        ' HighPriority lets this row colour win over other appearances.
        _style.Appearance.Options.HighPriority = True
        ' The parsed criterion with the enum as its parameter is turned back into text, giving an
        ' expression that compares Stav to Schválené.
        _style.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format(" {0} = ? ", "Stav"), eWfsStav.Schválené).ToString()
        _style.Condition = FormatConditionEnum.Expression
        _style.Appearance.BackColor = tWfs.Zelena
        _style.Appearance.Options.UseBackColor = True
        ' The colour covers the whole row, not just the Stav cell.
        _style.ApplyToRow = True
        Me.AddFormatCondition(_style)

        _style = New bStyleFormatConditionStatic()
        _style.Appearance.Options.HighPriority = True
        ' This is the same rule for Zamietnuté, using tWfs.Cervena.
        _style.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format(" {0} = ? ", "Stav"), eWfsStav.Zamietnuté).ToString()
        _style.Condition = FormatConditionEnum.Expression
        _style.Appearance.BackColor = tWfs.Cervena
        _style.Appearance.Options.UseBackColor = True
        _style.ApplyToRow = True
        Me.AddFormatCondition(_style)
    End Sub

    Private Sub BarButtonItemZacatSchvalovanie_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZacatSchvalovanie.ItemClick
        Dim _wfs As tWfs = FocusedObject
        If _wfs Is Nothing Then Exit Sub
        ' Steps are generated only when Kroky is empty, so a second click cannot restart the
        ' process.
        If _wfs.Kroky.Count = 0 Then
            ' The new step is saved at once through the object's own unit of work.
            _wfs.GenerujKrok(0, Nothing)
            _wfs.Uow.CommitChanges()
        Else
            Info.Oznam(My.Resources.Pro_uPanelGridWfsKrok_TentoSchvalovaciProcesUzJeZacaty)
        End If
    End Sub

    Private Sub BarButtonItemSkontroluj_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSkontroluj.ItemClick
        Dim _wfs As tWfs = FocusedObject
        If _wfs Is Nothing Then Exit Sub
        If _wfs.Definicia Is Nothing Then
            Info.Vystraha(My.Resources.Pro_uPanelGridWfsKrok_VyberteDefiniciuSchvalovania)
            Exit Sub
        End If
        ' An empty result means the check passed, and any other text is shown as a warning.
        Dim _status As String = _wfs.Definicia.KontrolaProcesov(_wfs)
        If Not String.IsNullOrEmpty(_status) Then
            Info.Vystraha(_status)
        Else
            Info.Oznam(My.Resources.Pro_uPanelGridWfsKrok_SchvalovaciProcesJeVPoriadku)
        End If
    End Sub

End Class
