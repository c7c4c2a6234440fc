' Declares the delegate signatures and a helper structure that the grid panel class uses for its
' events and callbacks. These cover row focus and position, deleting records, opening the edit
' form, refreshing data, selection and pivot setup. Several signatures pass ByRef arguments, so a
' handler can write results back to the code that raised the event.
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class uPanelGrid
    Inherits bPanelData
    Implements IPanelRozlozenia, IPanelStlpce, IBarColorController

    ''' <summary>
    ''' Panel is passed ByRef, so a handler can replace the panel reference that the caller keeps
    ''' using.
    ''' </summary>
    Public Delegate Sub AfterSetRowPositionEventHandler(ByRef Panel As uPanelGrid)

    Public Delegate Sub AsyncHotovoEventHandler(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' Handlers veto the single-record delete by setting CancelDelete to True, and can add message
    ''' texts to HlaskaMazania for the caller to use.
    ''' </summary>
    Public Delegate Sub BeforeDeleteEventHandler(ByVal DeleteObject As XPObjectObneDor, ByRef CancelDelete As Boolean, ByRef HlaskaMazania As List(Of String))

    ''' <summary>
    ''' This is the multi-record version of the delete hook: DeleteObjects holds the selected
    ''' records and CancelDelete is written back the same way.
    ''' </summary>
    Public Delegate Sub BeforeDeleteSelectionEventHandler(ByVal DeleteObjects As IList, ByRef CancelDelete As Boolean)

    Private Delegate Sub DelEndSorting()

    Public Delegate Sub FocusedRowChangedEventHandler(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)

    Public Delegate Sub GridRowCountChangedEventHandler()

    Public Delegate Sub InvokeDelegate(ByVal lEditMod As EditMod)

    Public Delegate Sub InvokeDelegateHladanie()

    Public Delegate Sub NastavPivotPoliaEventHandler(ByVal PivotForm As PivotForm)

    Public Delegate Sub OnNastavFilterPracPomerovEventHandler()

    Public Delegate Sub PoInitPaneluEventHandler(ByVal PanelGrid As uPanelGrid)

    Public Delegate Sub PredEditFormCreateEventHandler(ByVal EDP As EditDetailParametre)

    Public Delegate Sub PredEditFormCreateZLinkuEventHandler(ByVal EDP As EditDetailParametre)

    ''' <summary>
    ''' A handler sets nespusti to True to stop the edit form for the given EditMod from opening.
    ''' </summary>
    Public Delegate Sub PredEditFormEventHandler(ByVal EditMod As EditMod, ByRef nespusti As Boolean)

    Public Delegate Sub PredEditFormShowEventHandler(ByVal EditFormular As _frmEditDetail)

    Public Delegate Sub RefreshChildDataEventHandler()

    Public Delegate Sub RefreshDataFromParentEventHandler()

    Public Delegate Sub SelektovanieGridEventHandler(ByVal oznacil As Boolean)

    ''' <summary>
    ''' Pairs a grid column with an integer code for menu handling.
    ''' </summary>
    Public Structure StruMenuPom
        Public Stlpec As DevExpress.XtraGrid.Columns.GridColumn
        Public CoRobitTyp As Integer
    End Structure

    ''' <summary>
    ''' Carries the edit form, the panel, the edited object, whether it was committed and the save
    ''' status.
    ''' </summary>
    Public Delegate Sub ZmenaGriduZEditFormuEventHandler(ByVal EditForm As System.Windows.Forms.Form, ByVal PanelGrid As uPanelGrid, ByVal EditObject As XPObjectObneDor, ByVal EditObjektCommited As Boolean, ByVal SaveStatus As eSaveStatus)

End Class
