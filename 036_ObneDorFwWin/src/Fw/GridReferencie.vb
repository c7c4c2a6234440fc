Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' The records that still use a record the user wanted to delete ("where it is used"): one row per record,
''' with its table and its text.
''' </summary>
Public Class GridReferencie
    Inherits bXtraForm

    Private ReadOnly Grid As New GridControl With {.Dock = DockStyle.Fill, .Name = "GridReferencie"}
    Private ReadOnly View As New GridView

    Public Class Referencia
        Public Property Tabulka As String
        Public Property Zaznam As String
        Public Property Objekt As Object
    End Class

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lZoznamObjektov As ICollection)
        MyBase.New(lAplikaciaWin)
        Text = "Použitia záznamu"
        ClientSize = New Size(560, 360)
        StartPosition = FormStartPosition.CenterParent
        Grid.MainView = View
        View.GridControl = Grid
        Controls.Add(Grid)
        Dim riadky As New List(Of Referencia)
        If lZoznamObjektov IsNot Nothing Then
            For Each o In lZoznamObjektov
                If o Is Nothing Then Continue For
                Dim text As String = If(TypeOf o Is XPObjectObneDor, CType(o, XPObjectObneDor).LogString, o.ToString())
                riadky.Add(New Referencia With {.Tabulka = o.GetType().Name, .Zaznam = text, .Objekt = o})
            Next
        End If
        View.Columns.AddField("Tabulka").Visible = True
        View.Columns.AddField("Zaznam").Visible = True
        Grid.DataSource = riadky
    End Sub
End Class
