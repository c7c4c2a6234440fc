' Defines small data and helper types used around grid panels. A settings class derived from
' Nastavenia stores a directory, a fixed filter string and a selection-column flag. ObjektTlace
' carries report settings, and DragSelectedRow captures the Oids of rows selected in a
' uPanelGrid's view. ChangeSunColumn describes a column change, and ObjektKategorieBase links a
' panel to category controls and adds its button after load.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.XtraReports.UI
Public Class OdkladaciObjektPohlad
    Inherits ObneDor.Fw.Base.Nastavenia
    Private _fixFilterPrehlad As String
    Private _Adresar As String
    Public Property Adresar As String
        Get
            Return _Adresar
        End Get
        Set(ByVal value As String)
            _Adresar = value
        End Set
    End Property
    Public Property FixFilterPrehlad As String
        Get
            Return _fixFilterPrehlad
        End Get
        Set(ByVal value As String)
            _fixFilterPrehlad = value
        End Set
    End Property
    ''' <summary>
    ''' Starts as False, so the selection column is off until a caller sets it.
    ''' </summary>
    Private _SelectionColumn As Boolean = False
    Public Property SelectionColumn As Boolean
        Get
            Return _SelectionColumn
        End Get
        Set(ByVal value As Boolean)
            _SelectionColumn = value
        End Set
    End Property
End Class
Public Class ObjektTlace
    Public Nazov As String
    Public Report As String
    Public LenOznacene As Boolean
    Public EnabledCheckBox As Boolean
    Public Typ As String
    Public Sub New(ByVal lReport As String, ByVal lLenOznacene As Boolean, ByVal lEnabledCheckBox As Boolean)
        ' When IsDesignMode is true the constructor returns before setting anything, leaving
        ' Report and Typ as Nothing and both flags False; neither constructor assigns Nazov.
        If Systemove.IsDesignMode Then Exit Sub
        Report = lReport
        LenOznacene = lLenOznacene
        EnabledCheckBox = lEnabledCheckBox
    End Sub
    Public Sub New(ByVal lReport As String, ByVal lLenOznacene As Boolean, ByVal lEnabledCheckBox As Boolean, ByVal lTyp As String)
        If Systemove.IsDesignMode Then Exit Sub
        Report = lReport
        LenOznacene = lLenOznacene
        EnabledCheckBox = lEnabledCheckBox
        Typ = lTyp
    End Sub
End Class


Public Class DragSelectedRow
    Public xDragRowID() As System.Guid
    Public JeViacej As Boolean
    Public TypTriedy As System.Type = Nothing
    Public KategorieType As System.Type = Nothing
    Public MamNieco As Boolean = False
    ''' <summary>
    ''' MamNieco stays False and xDragRowID stays Nothing when the view returns no selection array
    ''' or an empty one, so callers should check MamNieco first; for example, three selected rows
    ''' give JeViacej True and an array of three Oids.
    ''' </summary>
    Public Sub New(ByVal lupanel As uPanelGrid, ByVal downHitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo, ByVal lTypTriedy As System.Type)
        TypTriedy = lTypTriedy
        KategorieType = lupanel.KategorieType
        Dim SelectedRows() As Integer = CType(lupanel.GridView, DevExpress.XtraGrid.Views.Base.ColumnView).GetSelectedRows
        If SelectedRows Is Nothing Then Exit Sub

        Dim iPocetSelekt As Integer = SelectedRows.Length
        If iPocetSelekt <= 0 Then Exit Sub
        MamNieco = True
        If iPocetSelekt > 1 Then
            JeViacej = True
        Else
            JeViacej = False
        End If

        ' Array indices follow the order of SelectedRows; a row handle that yields no row leaves
        ' its slot at the default Guid value.
        ReDim xDragRowID(iPocetSelekt - 1)

        For i As Integer = 0 To iPocetSelekt - 1
            Dim xRow As Object = CType(lupanel.GridView, DevExpress.XtraGrid.Views.Base.ColumnView).GetRow(SelectedRows(i))
            If xRow IsNot Nothing Then
                ' Every non-null row must be an XPObjectObneDor, or this cast throws.
                xDragRowID(i) = CType(xRow, ObneDor.Fw.Data.XPObjectObneDor).Oid
            End If
        Next
    End Sub
End Class
Public Class ChangeSunColumn
    Public NewFieldName As String
    Public Column As DevExpress.XtraGrid.Columns.GridColumn
    Public ColumCaption As String
    Public AutomatickyPridavat As Boolean
    ''' <summary>
    ''' When the third argument is omitted, AutomatickyPridavat is True; Column is not set here.
    ''' </summary>
    Public Sub New(ByVal lNewFieldName As String, ByVal lColumCaption As String, Optional ByVal lAutomatickyPridavat As Boolean = True)
        NewFieldName = lNewFieldName
        ColumCaption = lColumCaption
        AutomatickyPridavat = lAutomatickyPridavat
    End Sub
End Class

Public Class ObjektKategorieBase
    Public Panel As uPanelGrid
    Public LayControlKategorie As DevExpress.XtraLayout.LayoutControlItem = Nothing
    Public Splitter As ObneDor.Fw.Win.bSplitterItem
    Public Criteria As DevExpress.Data.Filtering.CriteriaOperator
    Public Postfix As String = ""
    Public Overridable Sub PoLoade()
        ' Places the category button at position 12 of the main bar's links and makes it always
        ' visible; derived classes can override this load step.
        Panel.BarHlavny.ItemLinks.Insert(12, Panel.BarButtonItemKategorie)
        Panel.BarButtonItemKategorie.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
    End Sub
    ''' <summary>
    ''' Does nothing in the base class; only an override gives it behavior.
    ''' </summary>
    Public Overridable Sub ZobrazKategoriaStrom(ByVal buttonClick As Boolean)
    End Sub
End Class
