Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<System.Drawing.ToolboxBitmap(GetType(DevExpress.XtraEditors.SearchLookUpEdit)), ComponentModel.ToolboxItem(True)>
Public Class bSearchLookUpEditLinq
    Inherits bSearchLookUpEditXno

    ''' <summary>
    ''' pomocou tejto premennej urcime, ci sa bude naplnat stlpec data sourcou
    ''' </summary>
    Public Binded As Boolean = False

    ''' <summary>
    ''' When True, EditValueChanged leaves EditValueObject as it is.
    ''' </summary>
    Public NoQuery As Boolean = False

    ''' <summary>
    ''' Minimum popup width in pixels, applied on each popup. Height 0 leaves the height free.
    ''' </summary>
    Public PopupFormWidth As Integer = 300

#Region "Properties"
    Public WithEvents LinqIFSource As LinqInstantFeedbackSourceSun
    Public WithEvents View As DevExpress.XtraGrid.Views.Grid.GridView

#End Region

#Region "Eventy"
    Public Event DataSourceRefreshed()
#End Region

#Region "Private Properties"
    Private ReadOnly Property LayoutFormCesta() As String
        Get
            Dim RetVal As String = String.Empty
            Dim lForma As bXtraForm
            lForma = Me.FindForm()
            ' The control must sit on a bXtraForm, or the assignment above fails. Without a form,
            ' the result is empty and the layout is neither loaded nor saved.
            If Not IsNothing(lForma) Then RetVal = Retazce.AddBs(IO.Path.Combine(lForma.LayNew.Cesta, lForma.LayNew.AktivnyPohlad))

            Return RetVal
        End Get
    End Property

    Private ReadOnly Property LayoutGridViewSubor() As String
        Get
            Dim RetVal As String = String.Empty
            Dim cesta As String

            cesta = LayoutFormCesta
            If Not cesta.IsEmpty And Not Me.Name.IsEmpty Then
                ' The folder prefix is joined directly to the file name. For example, a folder
                ' prefix "Lay\Main\" and Name "sleFirma" give "Lay\Main\sle_sleFirma.xml".
                RetVal = String.Format("{0}sle_{1}.xml", cesta, Me.Name)
            End If

            Return RetVal
        End Get
    End Property

#End Region

#Region "Public Methods"
    Public Sub SetDataSource(lQueryHelper As QueryHelper)
        View = Properties.View
        ' LinqIFSource must be assigned before this call; it is bound as it is.
        ' s19d: the query given is the source's (nothing assigned it: the lookup had no rows, its picked Oid no object,
        ' and UpdateWhere/ChangeDataSource, which change the source's query, found none).
        If LinqIFSource Is Nothing Then LinqIFSource = New LinqInstantFeedbackSourceSun(lQueryHelper) Else LinqIFSource.QueryHelper = lQueryHelper
        Properties.DataSource = LinqIFSource
    End Sub

    ''' <summary>
    ''' Meni Stlpce mnoziny zobrazeneho dokumentu
    ''' </summary>
    ''' <param name="WhereCriteria"></param>
    Public Sub UpdateWhere(WhereCriteria As DevExpress.Data.Filtering.CriteriaOperator)
        ' The filter is set before Refresh so the reload already uses it.
        LinqIFSource.QueryHelper.SetWhere(WhereCriteria)
        LinqIFSource.Refresh()
        ' Clearing first makes the reassignment a real change, so the editor rebinds to the
        ' source.
        Properties.DataSource = Nothing
        Properties.DataSource = LinqIFSource
    End Sub

    Public Sub ChangeDataSource(lQueryHelper As QueryHelper)
        LinqIFSource.QueryHelper = lQueryHelper
        Properties.DataSource = Nothing
        Properties.DataSource = LinqIFSource
    End Sub

    Public Overrides Sub RefreshDataSource()
        LinqIFSource.Refresh()
        RaiseEvent DataSourceRefreshed()
    End Sub
#End Region

    Private Sub bSearchLookUpEditLinq_EditValueChanged(sender As Object, e As EventArgs) Handles Me.EditValueChanged
        If Not Systemove.IsDesignMode Then
            If NoQuery Then
                Return
            End If

            If Not DataSpolFun.MaHodnotu(Me.EditValue) Then
                EditValueObject = Nothing
                Return
            End If
            ' EditValue must be a Guid here, or the conversion throws. Guid.Empty is treated as no
            ' value.
            If CType(Me.EditValue, Guid) = Guid.Empty Then
                If EditValueObject IsNot Nothing Then
                    EditValueObject = Nothing
                End If
            Else
                ' The object is fetched only when none is held or its Oid differs from EditValue.
                If EditValueObject Is Nothing OrElse EditValueObject.Oid <> CType(Me.EditValue, Guid) Then
                    ' This is a late-bound call, so the parent control must expose parentform.
                    If sender.parent IsNot Nothing AndAlso sender.parent.parentform IsNot Nothing Then
                        ' An unbound editor loads from its data source's unit of work. A bound
                        ' editor prefers the session of the form's edit object, so both objects
                        ' share one session.
                        If CType(sender, bSearchLookUpEditLinq).DataBindings.Count = 0 Then
                            EditValueObject = CType(CType(CType(sender, bSearchLookUpEditLinq).Properties.DataSource, LinqInstantFeedbackSourceSun).QueryHelper.Uow, UnitOfWorkSun).GetObjectByKey(Me.EditValueObjectType, Me.EditValue)
                        Else
                            If sender.parent.parentform.editobject IsNot Nothing AndAlso TypeOf sender.parent.parentform.editobject Is XPObjectObneDor Then
                                EditValueObject = CType(sender.parent.parentform.editobject.session, UnitOfWorkSun).GetObjectByKey(Me.EditValueObjectType, Me.EditValue)
                            Else
                                EditValueObject = CType(CType(CType(sender, bSearchLookUpEditLinq).Properties.DataSource, LinqInstantFeedbackSourceSun).QueryHelper.Uow, UnitOfWorkSun).GetObjectByKey(Me.EditValueObjectType, Me.EditValue)
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub


    Public Sub New()
        MyBase.New()
        noPopupShown = True
    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        SpolFun.SetReadonlyColors(Me, False)
    End Sub

    Private Sub bSearchLookUpEditLinq_QueryPopUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.QueryPopUp
        Properties.PopupFormMinSize = New Size(PopupFormWidth, 0)
        ' The layout is loaded before the column order below, so Stlpce order overrides the saved
        ' order.
        NacitajLayoutGridView()

        'index použitý pre stĺpce...
        If Me.Stlpce Is Nothing Then Throw New Exception(String.Format("Prvok výberu neobsahuje žiadne stĺpce [Me.Name={0};Me.Parent.Name={1};Me.FindForm.Name={2}]", Me.Name, Me.Parent?.Name, Me.FindForm()?.Name))
        For i As Integer = 1 To Me.Stlpce.Count
            Dim lColumn As DevExpress.XtraGrid.Columns.GridColumn
            ' Every Stlpce FieldName must exist in the view. Otherwise lColumn is Nothing and the
            ' next line throws.
            lColumn = (From s In Properties.View.Columns Where s.FieldName = Me.Stlpce(i - 1).FieldName Select s).FirstOrDefault
            ' Indices start at 1, so three Stlpce columns get 1, 2 and 3.
            lColumn.VisibleIndex = i
        Next
        ' Runs after restoring, so column widths come from content rather than from the saved
        ' layout.
        Properties.View.BestFitColumns()
    End Sub

    Private Sub UlozLayoutGridView()
        Dim cesta As String

        cesta = LayoutGridViewSubor
        If cesta.IsEmpty Then Return

        'zrusie filtrov
        Properties.View.ClearColumnsFilter()

        'samotne ulozenie layoutu
        Properties.View.SaveLayoutToXml(cesta)

    End Sub

    Private Sub NacitajLayoutGridView()
        Dim cesta As String

        cesta = LayoutGridViewSubor
        If cesta.IsEmpty Then Return

        'ak neexistuje layout, tak zarovnanie ...
        If My.Computer.FileSystem.FileExists(cesta) Then
            Try
                ' A layout file that fails to load is ignored, and the current layout stays.
                Properties.View.RestoreLayoutFromXml(cesta)
            Catch ex As Exception

            End Try
        Else
            Properties.View.BestFitColumns()
        End If
    End Sub

    Private Sub bSearchLookUpEditLinq_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles Me.Closed
        ' Saves on every popup close, including a cancelled one.
        UlozLayoutGridView()
    End Sub


End Class
