' Subclasses the bar and bar manager so they show in the toolbox with the base icons. bBarManager
' records in a shared flag whether the last command key it processed was F10, then hands the key
' to base handling.
Imports DevExpress.Data
Imports System.ComponentModel
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Filtering

Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.Customization
<System.Drawing.ToolboxBitmap(GetType(DevExpress.XtraBars.Bar))> <ToolboxItem(True)>
Public Class bBar
    Inherits DevExpress.XtraBars.Bar
End Class
<System.Drawing.ToolboxBitmap(GetType(DevExpress.XtraBars.BarManager))> <ToolboxItem(True)>
Public Class bBarManager
    Inherits DevExpress.XtraBars.BarManager
    ''' <summary>
    ''' One flag is shared by every manager instance, so a key processed by any instance overwrites
    ''' it.
    ''' </summary>
    Public Shared _BolF10 As Boolean
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal o As System.ComponentModel.IContainer)
        MyBase.New(o)
    End Sub
    Protected Overrides Function ProcessCommandKey(key As System.Windows.Forms.Keys) As Boolean

        If key = Keys.F10 Then
            _BolF10 = True
        Else
            _BolF10 = False
        End If

        ' The flag is updated before the base call, so code reached during base processing sees
        ' the current key's value.
        Return MyBase.ProcessCommandKey(key)
    End Function
End Class
