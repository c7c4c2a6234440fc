' Tab page that hosts one docked panel or user control with 5-pixel padding and suspends redrawing
' while the control is inserted. It keeps two header images and swaps between them on request. It
' also carries flags for initialization and visibility, and it releases its images and stored
' panel on dispose.
Imports System.Drawing
Imports DevExpress.XtraTab
Imports DevExpress.Utils.Drawing

Public Class bXtraTabPage
    Inherits DevExpress.XtraTab.XtraTabPage

    Private ObrazokOriginal As Image

    Private ObrazokCB As Image

    Public PageInitialized As Boolean = False

    Public Panel As bPanelData
    Public OriginalText As String

    Public IsInitializing As Boolean = False

    Public Property PageVisibleOnFirstStart As Boolean = True

    Private _refreshDataOnDeactivate As Boolean
    Property RefreshPanelDataOnDeactivate As Boolean
        Get
            Return _refreshDataOnDeactivate
        End Get
        Set(value As Boolean)
            _refreshDataOnDeactivate = value
        End Set
    End Property

    Private _PageVisibleByUser As Boolean = True

    Property PageVisibleByUser As Boolean
        Get
            Return _PageVisibleByUser
        End Get
        Set(value As Boolean)
            _PageVisibleByUser = value
        End Set
    End Property

    Private _Visibility As Boolean = True

    Property Visibility As Boolean
        Get
            Return _Visibility
        End Get
        Set(value As Boolean)
            _Visibility = value
        End Set
    End Property

    Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
        MyBase.OnVisibleChanged(e)

    End Sub


    ''' <summary>
    ''' Only this overload records the panel in Panel, which Dispose later releases. The layout
    ''' loader runs after docking and padding are set and before drawing resumes.
    ''' </summary>
    Public Sub AddPanel(pPanel As bPanelData, LayNew As LayFormulara)
        SuspendControlDrawing.SuspendDrawing(Me)
        Me.Panel = CType(pPanel, bPanelData)
        Me.Controls.Add(pPanel)
        CType(pPanel, bPanelData).Dock = DockStyle.Fill
        CType(pPanel, bPanelData).Padding = New Padding(5, 5, 5, 5)

        LayNew.NacitajPanel(pPanel)
        SuspendControlDrawing.ResumeDrawing(Me)

    End Sub

    ''' <summary>
    ''' Unlike the bPanelData overload, this panel isn't stored in Panel and no layout loading is
    ''' done.
    ''' </summary>
    Public Sub AddPanel(panel As uPanelEmpty, LayNew As LayFormulara)
        SuspendControlDrawing.SuspendDrawing(Me)
        Me.Controls.Add(panel)
        panel.Dock = DockStyle.Fill
        panel.Padding = New Padding(5, 5, 5, 5)
        SuspendControlDrawing.ResumeDrawing(Me)

    End Sub

    Public Sub AddPanel(panel As uPanelFreeTree, LayNew As LayFormulara)
        SuspendControlDrawing.SuspendDrawing(Me)
        Me.Controls.Add(panel)
        panel.Dock = DockStyle.Fill
        panel.Padding = New Padding(5, 5, 5, 5)
        SuspendControlDrawing.ResumeDrawing(Me)

    End Sub

    ''' <summary>
    ''' Layout loading through NacitajbUserObject happens only when a LayNew object is supplied.
    ''' </summary>
    Public Sub AddUserControl(UserControl As bXtraUserControl, Optional LayNew As LayFormulara = Nothing)
        SuspendControlDrawing.SuspendDrawing(Me)
        Me.Controls.Add(UserControl)
        UserControl.Dock = DockStyle.Fill
        UserControl.Padding = New Padding(5, 5, 5, 5)
        If LayNew IsNot Nothing Then
            LayNew.NacitajbUserObject(UserControl)
        End If
        SuspendControlDrawing.ResumeDrawing(Me)

    End Sub

    ''' <summary>
    ''' Does nothing until DesignInicializacia has stored an original image.
    ''' </summary>
    Public Sub ObrazokOriginalPrepni()
        If ObrazokOriginal Is Nothing Then Exit Sub
        Me.Image = ObrazokOriginal
    End Sub

    ''' <summary>
    ''' Does nothing when no derived image was produced, for example when the page had no image at
    ''' initialization.
    ''' </summary>
    Public Sub ObrazokCBPrepni()
        If ObrazokCB Is Nothing Then Exit Sub
        Me.Image = ObrazokCB
    End Sub


    ''' <summary>
    ''' With no image this exits early, leaving both stored images Nothing, so both swap methods
    ''' stay no-ops. Otherwise it keeps the original and shows the derived image until a swap method
    ''' is called. The active header is drawn in bold.
    ''' </summary>
    Public Sub DesignInicializacia()
        If Me.Image Is Nothing Then Exit Sub
        ObrazokOriginal = Me.Image
        ObrazokCB = SpolFun.VratCiernoBielyObrazok(Me.Image)
        Me.Image = ObrazokCB
        Me.Appearance.HeaderActive.FontStyleDelta = FontStyle.Bold
    End Sub


    ''' <summary>
    ''' The base dispose runs first, then the stored images and panel are released. The
    ''' null-conditional calls tolerate fields that were never set.
    ''' </summary>
    Protected Overrides Sub Dispose(disposing As Boolean)
        MyBase.Dispose(disposing)
        ObrazokOriginal?.Dispose()
        ObrazokOriginal = Nothing

        ObrazokCB?.Dispose()
        ObrazokCB = Nothing

        Panel?.Dispose()
        Panel = Nothing
    End Sub
End Class
