' Hosts a list view that shows a detail member of a parent persistent object. It sets up that list
' view once, then routes clicks from the button edit and from bar-manager items to one numeric
' command dispatcher. InitAsParent must run before any command is used, because it hands the list
' view the parent object, bar manager, commit flag and image list, then fills it. Both click
' handlers end in VolanieMenu, whose tag numbers select add, delete, view toggle or open.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class uPanelListView
    Inherits bXtraUserControl

    Public Property ParentObject As XPObjectObneDor
    Public Property DetailMember As String
    Public DataSource As IXpoCollectionSun
    Public VyberDataSource As IXpoCollectionSun

    ''' <summary>
    ''' Raised on every visibility change, so handlers also run when the control is hidden.
    ''' </summary>
    Public Event Shown()

    Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
        MyBase.OnVisibleChanged(e)
        RaiseEvent Shown()
    End Sub

    Public Property MozemCommit As Boolean
        Get
            Return _mozemCommit
        End Get
        Set(value As Boolean)
            _mozemCommit = value
        End Set
    End Property

    Public Property NoPlusMinusButton As Boolean
        Get
            Return _NoPlusMinusButton
        End Get
        Set(value As Boolean)
            _NoPlusMinusButton = value
        End Set
    End Property

    Public Property NechcemAddbutton As Boolean
        Get
            Return _nechcemAddbutton
        End Get
        Set(value As Boolean)
            _nechcemAddbutton = value
        End Set
    End Property

    Public oAplikaciaWin As AplikaciaWin
    Private oAplikaciaData As AplikaciaData
    Private EditForm As Type
    Private Uow As UnitOfWorkSun
    Private _mozemCommit As Boolean
    Private _NoPlusMinusButton As Boolean = False
    Private _nechcemAddbutton As Boolean
    ''' <summary>
    ''' Guards InitAsParent so the list view is set up and filled only once. It is set on the first
    ''' call and never reset here.
    ''' </summary>
    Public isShown As Boolean = False

    Public Sub New()


        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub InitAsParent(ByVal lParentObject As XPObjectObneDor, ByVal detailMember As String, ByVal editForm As Type, ByVal lAplikaciaWin As AplikaciaWin)

        ' Later calls return at once, so a different parent object or edit form passed in
        ' afterwards is ignored.
        If isShown Then Return
        isShown = True

        ' NoPlusMinusButton and MozemCommit must be set before InitAsParent is called, because
        ' their values are copied into the list view here.
        ListViewSun.NoPlusMinusButton = _NoPlusMinusButton
        If NoPlusMinusButton Then
            ButtonEditLv.Properties.Buttons(1).Visible = False
            ButtonEditLv.Properties.Buttons(2).Visible = False
        End If

        ListViewSun.HlavnyResourceManager = AplikaciaWin.MainForm.ResManager
        oAplikaciaWin = lAplikaciaWin
        oAplikaciaData = oAplikaciaWin.AplikaciaData
        Me.EditForm = editForm

        ' Uow is the parent's session, so the panel works in the same unit of work as its parent.
        Me.Uow = lParentObject.Session
        Me.ParentObject = lParentObject

        ListViewSun.oBBarManager1 = BBarManager1
        ListViewSun.MozemCommit = MozemCommit

        ListViewSun.ParentObject = lParentObject
        ListViewSun.DetailMember = detailMember
        ListViewSun.SmallImageList = ImageList1

        ' The list is filled after the parent, detail member and image list are assigned. The
        ' application reference is given to the list view only afterwards.
        ListViewSun.FillListItemFromColletion()
        ListViewSun.oaplikaciaWin = lAplikaciaWin
    End Sub

    Private Sub ButtonEditLv_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEditLv.ButtonClick
        ' Tag 3 opens the popup menu here, so the view toggle in VolanieMenu case 3 is reached
        ' only through a bar item.
        Dim lButtonTag As Integer = CInt(e.Button.Tag)
        If lButtonTag = 3 Then
            ListViewSun.ShowPopupMenu(sender, e, BBarManager1)
        Else
            VolanieMenu(lButtonTag)
        End If

    End Sub

    ''' <summary>
    ''' Overridable so derived panels can add or replace commands. Tags not matched below do
    ''' nothing.
    ''' </summary>
    Public Overridable Sub VolanieMenu(lButtonTag As Integer)
        Select Case lButtonTag
            Case 2 ' Add
                ListViewSun.AddItemNew()
            Case 3
                If ListViewSun.View = View.Tile Then
                    ListViewSun.View = View.SmallIcon
                Else
                    ListViewSun.View = View.Tile
                End If
            Case 1
                ListViewSun.DeletujItemsListView()
            Case 11
                ListViewSun.OtvorAktualnyObject()
        End Select
    End Sub

    Private Sub BBarManager1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BBarManager1.ItemClick
        If e.Link Is Nothing = False Then
            Dim oTag As Object
            oTag = CType(e.Link, DevExpress.XtraBars.BarButtonItemLink).Item.Tag
            If oTag Is Nothing = False Then
                Dim ttag = oTag.ToString
                ' Drops the first character of the item tag. For example, "x11" becomes "11" and
                ' opens the current object. An empty remainder equals Nothing in a VB string
                ' comparison, so it is skipped.
                ttag = ttag.Substring(1)
                If (ttag = Nothing) = False Then
                    Dim ltag As Integer = CInt(ttag)
                    VolanieMenu(ltag)
                End If
            End If
        End If
    End Sub

End Class
