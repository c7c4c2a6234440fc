' Extends the DevExpress grid so it builds its own view types. Each registrator maps a view name
' to its view class, and CreateDefaultView and CreateView look those names up. ProcessCmdKey
' catches Ctrl+End to move the main view to its last row and blank the message. Disposal drops the
' view and data references.
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Registrator
Imports DevExpress.XtraGrid.Views.Base

<ToolboxBitmap(GetType(GridControl)), ToolboxItem(True)> _
Public Class bGridControl
    Inherits GridControl

    Public Sub New()
        MyBase.New()
        Me.ShowOnlyPredefinedDetails = True
    End Sub

#Region "Registrations (rdxp)"
    Protected Overrides Sub RegisterAvailableViewsCore(ByVal collection As InfoCollection)
        MyBase.RegisterAvailableViewsCore(collection)
        collection.Add(New bGridViewInfoRegistrator())
        collection.Add(New bBandedGridViewInfoRegistrator())
    End Sub
    Protected Overrides Function CreateDefaultView() As BaseView
        ' The name is matched against the ViewName of the registrators added above, so it resolves
        ' through bGridViewInfoRegistrator.
        Return MyBase.CreateView("bGridView")
    End Function
    Public Overrides Function CreateView(ByVal name As String) As BaseView
        Return MyBase.CreateView(name)
    End Function
#End Region

    Private Sub EndCtrlKlavesControlsStlacenie(ByRef VyprazdnitBuffer As Boolean)
        ' The flag is set even when there is no main view or the view is of neither custom type,
        ' so the message is blanked in those cases too.
        VyprazdnitBuffer = True
        If MainView IsNot Nothing Then
            Dim o As DevExpress.XtraGrid.Views.Base.ColumnView
            If TypeOf (MainView) Is bGridView Then
                o = CType(Me.MainView, bGridView)
                o.MoveLast()
            ElseIf TypeOf (MainView) Is bBandedGridView Then
                o = CType(Me.MainView, bBandedGridView)
                o.MoveLast()
            End If
        End If
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean

        Dim vyprazdni_buffer As Boolean = False
        Select Case keyData
            ' Keys flags combine bitwise: Space (32), RButton (2) and LButton (1) add up to 35,
            ' the key code of End, so this case matches Ctrl+End rather than any mouse button.
            Case Keys.Control Or Keys.Space Or Keys.RButton Or Keys.LButton : EndCtrlKlavesControlsStlacenie(vyprazdni_buffer)
            Case Else
        End Select
        ' The base call receives an empty Message for Ctrl+End, while keyData is passed unchanged.
        If vyprazdni_buffer Then msg = New Windows.Forms.Message()
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub bGridControl_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        Me.MainView = Nothing
        Me.GridView1 = Nothing
        Me.DataSource = Nothing
    End Sub
End Class

Public Class bGridViewInfoRegistrator
    Inherits GridInfoRegistrator

    Public Overrides ReadOnly Property ViewName() As String
        Get
            Return "bGridView"
        End Get
    End Property
    Public Overrides Function CreateView(ByVal grid As GridControl) As BaseView
        Return New bGridView(grid)
    End Function
End Class

Friend Class bBandedGridViewInfoRegistrator
    Inherits BandedGridInfoRegistrator

    Public Overrides ReadOnly Property ViewName() As String
        Get
            Return "bBandedGridView"
        End Get
    End Property
    Public Overrides Function CreateView(ByVal grid As GridControl) As BaseView
        Return New bBandedGridView(grid)
    End Function
End Class

Friend Class bAdvBandedGridViewInfoRegistrator
    Inherits AdvBandedGridInfoRegistrator

    Public Overrides ReadOnly Property ViewName() As String
        Get
            Return "bAdvBandedGridView"
        End Get
    End Property
    Public Overrides Function CreateView(ByVal grid As GridControl) As BaseView
        Return New bAdvBandedGridView(grid)
    End Function
End Class
