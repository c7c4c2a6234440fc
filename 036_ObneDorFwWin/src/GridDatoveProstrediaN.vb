''' <summary>
''' The list of data environments SpravaDatovehoProstredia.SpravujDatoveProstredia opens: the
''' environments' grid (create, edit, test, set default) with the environment given focused; the one
''' picked there is VybranyP.
''' </summary>
Public Class GridDatoveProstrediaN
    Inherits GridDatoveProstredia

    ''' <summary>Set by export to an empty environment; kept for the callers that read it back.</summary>
    Public dajLenPrazdne As Boolean
    Private ReadOnly oPonuknute As tDatoveProstredie

    Public Sub New(ByRef OdkazSpravaDatovehoProstredia As SpravaDatovehoProstredia, ltPrihlaseneDatoveProstredie As tDatoveProstredie)
        MyBase.New(OdkazSpravaDatovehoProstredia)
        oPonuknute = ltPrihlaseneDatoveProstredie
    End Sub

    ''' <summary>The environment picked in the panel (Vybrať), Nothing when the list was closed without a pick.</summary>
    Public ReadOnly Property VybranyP As tDatoveProstredie
        Get
            Return Me.UPanelGridDatoveProstredia1.VybranyP
        End Get
    End Property

    Private Sub GridDatoveProstrediaN_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If oPonuknute Is Nothing Then Return
        Dim view = Me.UPanelGridDatoveProstredia1.GridView
        For i As Integer = 0 To view.RowCount - 1
            Dim dp = TryCast(view.GetRow(i), tDatoveProstredie)
            If dp IsNot Nothing AndAlso dp.Oid = oPonuknute.Oid Then
                view.FocusedRowHandle = i
                Exit For
            End If
        Next
    End Sub
End Class
