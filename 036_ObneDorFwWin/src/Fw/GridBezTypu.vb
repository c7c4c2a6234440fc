Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' A window with a grid over a collection given at run time (GridBezTypuParametre): its title, the
''' collection, and the columns to show (all of the class's properties when none are named).
''' </summary>
Public Class GridBezTypu
    Inherits bXtraForm

    Private ReadOnly Parametre As GridBezTypuParametre
    Public ReadOnly GridControl1 As New GridControl With {.Dock = DockStyle.Fill, .Name = "GridControl1"}
    Public ReadOnly GridView1 As New GridView

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lParametre As GridBezTypuParametre)
        MyBase.New(lAplikaciaWin)
        Parametre = lParametre
        Text = If(lParametre?.Nadpis, "")
        ClientSize = New Size(800, 480)
        StartPosition = FormStartPosition.CenterParent
        GridControl1.MainView = GridView1
        GridView1.GridControl = GridControl1
        Controls.Add(GridControl1)
        If lParametre Is Nothing Then Return
        Dim stlpce As IEnumerable(Of String) = lParametre.ZobrazovaneStlpce
        If stlpce Is Nothing OrElse Not stlpce.Any() Then
            Dim typ = If(lParametre.TypKolekcie, GlobalData.GetCollectionObjectType(lParametre.Kolekcia))
            If typ IsNot Nothing Then stlpce = ComponentModel.TypeDescriptor.GetProperties(typ).Cast(Of ComponentModel.PropertyDescriptor)().Where(Function(p) p.IsBrowsable).Select(Function(p) p.Name)
        End If
        If stlpce IsNot Nothing Then
            For Each s In stlpce
                GridView1.Columns.AddField(s).Visible = True
            Next
        End If
        GridControl1.DataSource = lParametre.Kolekcia
    End Sub
End Class
