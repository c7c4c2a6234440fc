''' <summary>
''' Choice of a grid's visible columns (StlpceHelper.ZobrazKBFormStlpcov): every column of the
''' helper's column list with a tick for GridVisible. OK saves the ticks into the list and returns
''' Yes when any changed (the grid then marks its layout changed), No when none did.
''' </summary>
Public Class VyberStlpcovKB
    Inherits Form

    Private ReadOnly oAplikaciaWin As AplikaciaWin
    Private ReadOnly oStlpceHelper As StlpceHelper
    Private ReadOnly stlpce As New List(Of tStlpec)
    Friend WithEvents ZoznamStlpcov As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True, .IntegralHeight = False}
    Friend WithEvents ButtonOK As New Button With {.Text = "OK"}
    Friend WithEvents ButtonZrusit As New Button With {.Text = "Zrušiť", .DialogResult = DialogResult.Cancel}

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lStlpceHelper As StlpceHelper)
        oAplikaciaWin = lAplikaciaWin
        oStlpceHelper = lStlpceHelper
        Text = "Výber stĺpcov"
        StartPosition = FormStartPosition.CenterParent
        Size = New Size(360, 480)
        Dim tlacidla As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .AutoSize = True}
        tlacidla.Controls.AddRange({ButtonZrusit, ButtonOK})
        Controls.Add(ZoznamStlpcov)
        Controls.Add(tlacidla)
        AcceptButton = ButtonOK
        CancelButton = ButtonZrusit
        If oStlpceHelper?.ZoznamStlpcov IsNot Nothing Then
            For Each s As tStlpec In oStlpceHelper.ZoznamStlpcov.Stlpce
                stlpce.Add(s)
                ZoznamStlpcov.Items.Add(oStlpceHelper.DajNadpisStlpca(s), s.GridVisible)
            Next
        End If
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Dim zmena As Boolean = False
        For i As Integer = 0 To stlpce.Count - 1
            Dim vidno As Boolean = ZoznamStlpcov.GetItemChecked(i)
            If stlpce(i).GridVisible <> vidno Then
                stlpce(i).GridVisible = vidno
                zmena = True
            End If
        Next
        If zmena Then CType(oStlpceHelper.ZoznamStlpcov.Session, UnitOfWorkSun).CommitChanges()
        DialogResult = If(zmena, DialogResult.Yes, DialogResult.No)
    End Sub

    ''' <summary>Lays the grid's columns out again from the helper's (reloaded) column list, without asking anything.</summary>
    Public Sub ObnovitLenRozlozenie()
        oStlpceHelper.SetGridColumns(True)
    End Sub

End Class
