''' <summary>
''' A date-range dialog: it shows the given caption and description, pre-fills both date editors,
''' and on OK copies the edited values into DatumOd and DatumDo, which otherwise keep the
''' constructor values.
''' </summary>
Public Class DialogZadajDatumOdDo

    Sub New(pNadpisOkna As String, pPopis As String, pOd As Date, pDo As Date)

        ' This call is required by the designer.
        InitializeComponent()
        Me.Text = pNadpisOkna
        Me.EmptySpaceItemPopis.Text = pPopis
        ' Seeding the fields lets the properties return the original range after Cancel.
        _DatumOd = pOd
        _DatumDo = pDo
        Me.BDateEditOd.EditValue = pOd
        Me.BDateEditDo.EditValue = pDo

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private _DatumOd As DateTime
    Public ReadOnly Property DatumOd As DateTime
        Get
            Return _DatumOd
        End Get
    End Property
    Private _DatumDo As DateTime
    Public ReadOnly Property DatumDo As DateTime
        Get
            Return _DatumDo
        End Get
    End Property
    Private Sub cmdZrusit_Click(sender As Object, e As EventArgs) Handles cmdZrusit.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Try
            ' If either conversion throws, both dates become Nothing, which for DateTime is
            ' MinValue, and the result is still OK.
            _DatumOd = Convert.ToDateTime(Me.BDateEditOd.EditValue)
            _DatumDo = Convert.ToDateTime(Me.BDateEditDo.EditValue)
        Catch ex As Exception
            _DatumOd = Nothing
            _DatumDo = Nothing
        End Try

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
