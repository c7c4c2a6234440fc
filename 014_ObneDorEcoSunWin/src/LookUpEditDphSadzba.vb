''' <summary>
''' Lookup editor for VAT rates whose list is filtered by validity against a date taken from another
''' date editor. Init stores the context and the driving date editor, then applies the filter at
''' once. After that, the filter is reapplied each time that date editor is validated and on its
''' first value change. The filter is written into Criteria only when the data source is an
''' XPCollectionSun. On startup the first button becomes an ellipsis and a plus button is added.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(DevExpress.XtraEditors.LookUpEdit)), System.ComponentModel.ToolboxItem(True)>
Public Class LookUpEditDphSadzba
    Inherits Fw.Win.bLookUpEdit



#Region "Declaration"
    Public uow As Fw.Data.UnitOfWorkSun
    Public TypPohybu As EcoSun.Data.tTypPohybu
    Public EditCollection As Fw.Data.XPCollectionSun
    Public EditObject As Fw.Data.XPObjectObneDor
    ''' <summary>
    ''' Number of months subtracted from the driving date to form the bound compared with
    ''' PlatnostDo; 0 makes both bounds the same date.
    ''' </summary>
    Private PosunHornuHranicu As Integer
    Private WithEvents RiadiaciDatum As Fw.Win.bDateEdit
    ''' <summary>
    ''' Set by the first EditValueChanged of the driving date, so only that first change refilters
    ''' here and later changes depend on Validated.
    ''' </summary>
    Private PrvyInit As Boolean = False

#End Region


#Region "Buttons"
    Public DphButton As New DevExpress.XtraEditors.Controls.EditorButton

#End Region

#Region "Override"
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()

        If Fw.Base.Systemove.IsDesignMode Then
            Exit Sub
        End If

        CType(Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis
        AddButtons()
    End Sub
#End Region

#Region "Methods"

    Private Sub AddButtons()
        DphButton.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus
        DphButton.Visible = True
        DphButton.Enabled = True
        CType(Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(DphButton)
    End Sub


    ''' <summary>
    ''' If the data source is assigned after this call, no filter is set until the driving date next
    ''' validates or first changes.
    ''' </summary>
    Public Sub Init(ByVal luow As Fw.Data.UnitOfWorkSun, ByVal lRiadiaciDatum As Fw.Win.bDateEdit, ByVal lEditCollection As Fw.Data.XPCollectionSun, ByVal lEditObject As Fw.Data.XPObjectObneDor, Optional ByVal lPosun As Integer = 0)

        uow = luow
        EditCollection = lEditCollection
        EditObject = lEditObject
        RiadiaciDatum = lRiadiaciDatum
        PosunHornuHranicu = lPosun
        NastavCriteriaPodlaDatumu()

    End Sub

#End Region

#Region "Events"

    Private Sub RiadiaciDatum_Validated(sender As Object, e As EventArgs) Handles RiadiaciDatum.Validated
        NastavCriteriaPodlaDatumu()
    End Sub

    Private Sub NastavCriteriaPodlaDatumu()
        Dim crito As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        If Fw.Data.DataSpolFun.MaHodnotu(RiadiaciDatum.EditValue) Then

            ' MinValue is handled like an empty date: the filter is cleared and every rate is
            ' offered.
            If CDate(RiadiaciDatum.EditValue) = Date.MinValue Then
                crito = Nothing
            Else
                ' Example: driving date D with shift 3 keeps rates whose PlatnostOd is on or
                ' before D and whose PlatnostDo is on or after D minus three months.
                crito = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}<=? and {1}>=?", "PlatnostOd", "PlatnostDo"), RiadiaciDatum.EditValue, CDate(RiadiaciDatum.EditValue).AddMonths(-1 * PosunHornuHranicu))
            End If
        End If

        If TypeOf Properties.DataSource Is Fw.Data.XPCollectionSun Then
            DirectCast(Properties.DataSource, Fw.Data.XPCollectionSun).Criteria = crito
        End If

    End Sub

    Protected Overrides Sub OnBindingContextChanged(e As EventArgs)
        MyBase.OnBindingContextChanged(e)

    End Sub

    Private Sub RiadiaciDatum_EditValueChanged(sender As Object, e As EventArgs) Handles RiadiaciDatum.EditValueChanged
        If Not PrvyInit Then
            NastavCriteriaPodlaDatumu()
            PrvyInit = True
        End If
    End Sub

    Private Sub LookUpEditDphSadzba_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        uow = Nothing
        TypPohybu = Nothing
        EditCollection = Nothing
        EditObject = Nothing
        RiadiaciDatum = Nothing
    End Sub

#End Region


End Class
