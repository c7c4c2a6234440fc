' Text editor with a most-recently-used list stored per user in an XML file beside the form's
' layout, loaded when the parent form loads and saved when it closes. It also remembers its value
' through ControlsHodnoty and shows the field name in a tooltip from the shared default
' controller. Up and Down keys go through SpolFun.ModifyUpDown except while the popup is open.
' Cancelling the popup sets NoEscape on a _frmEditDetail parent, and losing focus clears it again.
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.Utils.Registry
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar
Imports System.Windows.Forms
Imports System.Drawing
Imports ObneDor.Fw.Base
<ToolboxBitmap(GetType(MRUEdit)), ToolboxItem(True)> _
Public Class bMRUEdit
    Inherits MRUEdit
    Implements IHodnotaPamatat, IEnterKlaves

''' <summary>
''' Assigned in OnLoaded; the WithEvents binding is what hooks the form's Load and FormClosing
''' handlers.
''' </summary>
Private WithEvents ParentForm As Form
''' <summary>
''' True while the popup is open, so arrow keys reach the list instead of ModifyUpDown.
''' </summary>
Private KeysPopup As Boolean
    Private defController As ToolTipController
    Private Property Hodnoty() As ControlsHodnoty Implements IHodnotaPamatat.Hodnoty
    Private _hodnotaAutomatickyPamatat As Boolean
    Private _NoUpAndDown As Boolean
    Dim NacitanaHodnota As String

    Public Property HodnotaAutomatickyPamatat() As Boolean Implements IHodnotaPamatat.HodnotaAutomatickyPamatat
        Get
            Return _hodnotaAutomatickyPamatat
        End Get
        Set(value As Boolean)
            _hodnotaAutomatickyPamatat = value
        End Set
    End Property

    Public Property NoUpAndDown() As Boolean
        Get
            Return _NoUpAndDown
        End Get
        Set(value As Boolean)
            _NoUpAndDown = value
        End Set
    End Property


    Private _enterStop As Boolean
    Public Property EnterStop() As Boolean Implements IEnterKlaves.EnterStop
        Get
            Return _enterStop
        End Get
        Set(value As Boolean)
            _enterStop = value
        End Set
    End Property

    Private _enterIndex As Integer
    Public Property EnterIndex() As Integer Implements IEnterKlaves.EnterIndex
        Get
            Return _enterIndex
        End Get
        Set(value As Integer)
            _enterIndex = value
        End Set
    End Property

    Private _cestaMRU As String
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        ' Any NoUpAndDown value set before the control is created is replaced with True here.
        Me._NoUpAndDown = True
        SpolFun.SetReadonlyColors(Me, False)
        Me.Properties.MaxItemCount = 0
    End Sub

    Sub New()
        KeysPopup = False
        _hodnotaAutomatickyPamatat = False
        _NoUpAndDown = False
        ' Runtime setup is skipped in the designer, where Hodnoty stays Nothing.
        If Not Systemove.IsDesignMode Then
            EnterMoveNextControl = True
            Hodnoty = New ControlsHodnoty(Me)
            defController = ToolTipController.DefaultController
            Dim lSuperToolTip As SuperToolTip = New SuperToolTip
            ToolTipController = defController
            Me.SuperTip = lSuperToolTip
            ' The handler sits on the shared default controller, so it stays attached unless
            ' Page_Disposed removes it.
            AddHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
            Me.Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl()
            Me.Properties.AppearanceFocused.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok
        End If
    End Sub
    Public Sub HodnotaUloz() Implements IHodnotaPamatat.HodnotaUloz
        Hodnoty.HodnotaUloz(Me.EditValue)
    End Sub
    Public Sub UlozMRU()
        Dim fi As New FileInfo(Me.CestaMRU)
        ' Creates the directory first, since the per-user hodnoty_ folder may not exist yet.
        If Not fi.Directory.Exists Then
            My.Computer.FileSystem.CreateDirectory(fi.DirectoryName)
        End If
        Me.Properties.SaveItemsToXml(Me.CestaMRU)
    End Sub
    ''' <summary>
    ''' Returns the remembered value without assigning it to EditValue, unlike HodnotaNacitaj.
    ''' </summary>
    Public Function DajOdlozenuHodnotu() As String
        Return Hodnoty.HodnotaNacitaj(Me.EditValue)
    End Function
    Public Sub HodnotaNacitaj() Implements IHodnotaPamatat.HodnotaNacitaj
        Me.EditValue = Hodnoty.HodnotaNacitaj(Me.EditValue)
    End Sub
    Public Sub NacitajMRU()
        If My.Computer.FileSystem.FileExists(Me.CestaMRU) Then
            Me.Properties.LoadItemsFromXml(Me.CestaMRU)
        End If
    End Sub
    Public ReadOnly Property CestaMRU As String
        Get
            ' Computed on first use and cached; FindForm must return a bXtraForm. For Name
            ' txtMesto and user 5 it yields Cesta\hodnoty_5\txtMesto_MRU.xml.
            If String.IsNullOrEmpty(Me._cestaMRU) Then
                Me._cestaMRU = System.IO.Path.Combine(CType(Me.FindForm(), bXtraForm).LayNew.Cesta, String.Format("hodnoty_{1}\{0}_MRU.xml", Me.Name, AplikaciaData.IDAktUzivatel))
            End If
            Return Me._cestaMRU
        End Get
    End Property


    Private Sub lToolTipController_BeforeShow(sender As Object, e As ToolTipControllerGetActiveObjectInfoEventArgs)
        ' Does nothing once ToolTipController is cleared on this edit.
        If IsNothing(ToolTipController) Then Exit Sub

        ToolTipHelper.ZobrazNazovPola(Me)
    End Sub
    Private Sub Page_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Not IsNothing(defController) Then
            RemoveHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
        End If
    End Sub

    Private Sub bTextEdit_LostFocus(sender As Object, e As System.EventArgs) Handles Me.LostFocus
        ' Moves the current value to the end of Items, so a, b, c with b entered becomes a, c, b.
        If Properties.Items.Contains(EditValue) Then
            Dim index As Integer = Properties.Items.IndexOf(EditValue)
            Properties.Items.RemoveAt(index)
            Properties.Items.Add(EditValue)
        End If
        ' On macintosh, Enter is processed as a dialog character while the edit can still take
        ' focus.
        If AplikaciaBase.macintosh Then
            If Not IsNothing(Me) Then
                If Me.CanFocus Then
                    Me.ProcessDialogChar(Chr(13))
                End If
            End If
        End If
    End Sub

    Private Sub bTextEdit_Keydown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Space is left alone; every other key goes to ModifyUpDown unless the popup is open.
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Space
            Case Else
                If Not KeysPopup Then
                    SpolFun.ModifyUpDown(e, NoUpAndDown)
                End If
        End Select
    End Sub

    Protected Overrides Sub OnPopupShown()
        KeysPopup = True
    End Sub

    Protected Overrides Sub OnPopupClosed(closeMode As PopupCloseMode)
        KeysPopup = False
        MyBase.OnPopupClosed(closeMode)
    End Sub

    Private Sub bLookUpEditBase_CloseUp(sender As Object, e As DevExpress.XtraEditors.Controls.CloseUpEventArgs) Handles Me.CloseUp
        ' Cancelling discards the popup's value and sets NoEscape on a _frmEditDetail parent;
        ' bLookUpEditBase_LostFocus resets it.
        If e.CloseMode = PopupCloseMode.Cancel Then
            e.AcceptValue = False

            Dim frm As Form = Me.FindForm
            If Not IsNothing(frm) Then
                If TypeOf (frm) Is _frmEditDetail Then
                    CType(frm, _frmEditDetail).NoEscape = True
                End If
            End If
        End If
    End Sub
    Private Sub bLookUpEditBase_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus
        Dim frm As Form = Me.FindForm
        If Not IsNothing(frm) Then
            If TypeOf (frm) Is _frmEditDetail Then
                If TypeOf (frm) Is _frmEditDetail Then
                    CType(frm, _frmEditDetail).NoEscape = False
                End If
            End If
        End If
    End Sub
    Protected Overrides Sub OnLoaded()
        MyBase.OnLoaded()
        ' If the edit is not on a form yet, ParentForm stays Nothing and the MRU list is neither
        ' loaded nor saved.
        ParentForm = Me.FindForm
    End Sub
Private Sub ParentForm_Load(sender As Object, e As EventArgs) Handles ParentForm.Load
        NacitajMRU()
    End Sub
Private Sub ParentForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles ParentForm.FormClosing
        UlozMRU()
    End Sub
Private Sub bMRUEdit_AddingMRUItem(sender As Object, e As DevExpress.XtraEditors.Controls.AddingMRUItemEventArgs) Handles Me.AddingMRUItem
    End Sub
End Class
