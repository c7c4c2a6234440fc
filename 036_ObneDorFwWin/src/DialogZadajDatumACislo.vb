''' <summary>
''' Modal dialog that shows a caption and description, pre-fills a date and whole number, and on OK
''' converts the edited values into the read-only Datum and Cislo properties.
''' </summary>
Public Class DialogZadajDatumACislo
    Public ReadOnly Property Datum As Date
    Public ReadOnly Property Cislo As Long

    Public Sub New(ByVal pNadpisOkna As String, ByVal pPopis As String, pDatum As Date, pCislo As Long)
        InitializeComponent()
        Me.Text = pNadpisOkna
        Me.EmptySpaceItemPopis.Text = pPopis
        BDateEditDatum.EditValue = pDatum
        BCalcEditCislo.EditValue = pCislo
    End Sub

    Private Sub cmdZrusit_Click(sender As Object, e As EventArgs) Handles cmdZrusit.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Try
            _Datum = Convert.ToDateTime(BDateEditDatum.EditValue)
            ' Convert.ToInt64 rounds a fractional value to even, so 2.5 becomes 2.
            _Cislo = Convert.ToInt64(BCalcEditCislo.EditValue)
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            ' On any conversion failure, Datum becomes Date.MinValue, Cislo becomes 0, and the
            ' dialog reports Cancel.
            _Datum = Nothing
            _Cislo = Nothing
            Me.DialogResult = DialogResult.Cancel
        End Try
        Me.Close()
    End Sub


End Class
