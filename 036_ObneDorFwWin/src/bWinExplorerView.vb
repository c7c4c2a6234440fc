' A WinExplorerView preset for multi-select with marquee selection, medium item style and
' expand/collapse buttons. Left and right mouse presses compute hit info and pass it to the shared
' DoShowMenu. PoNew is raised only through PoNewM.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid.Views.WinExplorer
Imports DevExpress.XtraGrid.Views.WinExplorer.ViewInfo

Public Class bWinExplorerView
    Inherits WinExplorerView

#Region "<deklarácie premenných>"
    ''' <summary>
    ''' definujeme delegáta pre udalost 
    ''' </summary>
    Public Delegate Sub PoNewEventHandler(sender As Object)
    Public Event PoNew As PoNewEventHandler

#End Region

#Region "<konštruktor>"
    Public Sub New()
        ' Chains to the grid constructor with no GridControl.
        Me.New(Nothing)
    End Sub

    Public Sub New(ByVal gc As DevExpress.XtraGrid.GridControl)
        MyBase.New

        GridControl = gc

        OptionsSelection.AllowMarqueeSelection = True
        OptionsSelection.MultiSelect = True
        OptionsSelection.ItemSelectionMode = IconItemSelectionMode.MultiSelect

        OptionsView.ShowExpandCollapseButtons = True
        OptionsView.Style = WinExplorerViewStyle.Medium

    End Sub
#End Region

#Region "<pomocne funkcie>"


    Public Sub PoNewM(ByVal sender As Object)
        ' Lets outside code raise PoNew, which cannot be raised from outside this class.
        RaiseEvent PoNew(sender)
    End Sub

    Private Sub bGridView_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If (e.Button = MouseButtons.Left Or e.Button = MouseButtons.Right) Then
            ' Hit info is taken at the click point in view coordinates.
            Dim hi As WinExplorerViewHitInfo = CalcHitInfo(New Point(e.X, e.Y))
            DoShowMenu(hi, Me)
        End If
    End Sub


    Public Shared Sub DoShowMenu(ByVal hi As WinExplorerViewHitInfo, ByVal lGridView As WinExplorerView)
        Dim mnuGridMenu As DevExpress.XtraGrid.Menu.GridViewMenu = Nothing
        If hi.HitTest = WinExplorerViewHitTest.ItemImage Then
        End If
    End Sub

#End Region


#Region "<vlastnosti>"

    Protected Overrides ReadOnly Property ViewName As String
        Get
            ' Returns the view's own name.
            Return "bWinExplorerView"
        End Get
    End Property


#End Region


End Class
