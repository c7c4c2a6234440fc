' Fills the vertical property grid with the properties of the object held in FNameEditor, and is
' compiled only when UsePropGrid is defined. Browse_Prop takes the types that TabTypovFound
' returns for the object's runtime type. It hands each remaining type to AddProp, together with
' the grid, the object and XPClassInfo, so the grid's rows are built type by type.
#If UsePropGrid Then
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Behaviors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraTreeList

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraVerticalGrid.Rows
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.Drawing

Imports iTenwise.SharpBox.CABManager
Imports DevExpress.Xpo.Metadata.Helpers

Partial Public Class cblPropertyGrid
    Inherits bForm

#Region "UsePropGrid Public methods"
    ''' <summary>
    ''' The object whose properties Browse_Prop lists. When it is Nothing, the grid only loses its
    ''' focused row.
    ''' </summary>
    Private FNameEditor As XPObjectObneDor
#End Region


#Region "Pre zvolený objekt vypíš property grid. budem uvažovať aj prípadný objekt typu collection"


    ''' <summary>
    ''' With no object, only the focused row is cleared. XPObjectObneDor and Object are skipped so
    ''' their members are not listed. Xp_COunique instances get their Xp_COunique properties added
    ''' explicitly.
    ''' </summary>
    Private Sub Browse_Prop()
        If Me.DesignMode Then Exit Sub
        If FNameEditor Is Nothing Then
            vgPropertyGrid.FocusedRow = Nothing
            Exit Sub
        End If


        Dim tab As List(Of Type) = ObneDor.Fw.Win.AplikaciaWin.TabTypovFound(Me.FNameEditor.GetType())


        ' The types are added in the reverse of the order TabTypovFound returns them, so the grid
        ' rows follow that reversed order.
        tab.Reverse()
        For Each tt As Type In tab
            If tt Is GetType(XPObjectObneDor) Then Continue For
            If tt Is GetType(Object) Then Continue For

            AddProp(vgPropertyGrid, tt, FNameEditor, XPClassInfo)

        Next

        If TypeOf Me.FNameEditor Is Xp_COunique Then
            AddProp(vgPropertyGrid, GetType(Xp_COunique), Me.FNameEditor, XPClassInfo)
        End If

    End Sub

    Private PropPrepinac As BoolRepositoryItemCheckEdit
    Private PropertyTimer As Timer

#End Region
End Class
#End If
