''' <summary>
''' A modal dialog that shows three dates in editors and, when OK is pressed, copies the edited
''' values into its read-only properties for the caller to read after it closes. The constructor
''' fills both the properties and the editors from the same arguments.
''' </summary>
Public Class DialogZadajTriDatumy
    Public ReadOnly Property DatumOd As DateTime
    Public ReadOnly Property DatumDo As DateTime
    Public ReadOnly Property ZmenitNa As DateTime

    Public Sub New(pNadpisOkna As String, pPopis As String, pOd As DateTime, pDo As DateTime, pZmenitNa As DateTime)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Text = pNadpisOkna
        Me.EmptySpaceItemPopis.Text = pPopis
        ' The backing fields keep the initial values, so the properties still return them if the
        ' dialog is cancelled.
        Me._DatumOd = pOd
        Me._DatumDo = pDo
        Me._ZmenitNa = pZmenitNa
        ' prekopíruj hodnoty d komponentu  
        Me.BDateEditOd.EditValue = pOd
        Me.BDateEditDo.EditValue = pDo
        Me.BDateEditZmenitNa.EditValue = pZmenitNa
    End Sub

    Private Sub cmdZrusit_Click(sender As Object, e As EventArgs) Handles cmdZrusit.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Try
            ' Convert.ToDateTime turns a Nothing EditValue into DateTime.MinValue; a value it
            ' cannot convert throws instead.
            _DatumOd = Convert.ToDateTime(Me.BDateEditOd.EditValue)
            _DatumDo = Convert.ToDateTime(Me.BDateEditDo.EditValue)
            _ZmenitNa = Convert.ToDateTime(Me.BDateEditZmenitNa.EditValue)
        Catch ex As Exception
            ' Any conversion failure resets all three dates together, so the caller never gets a
            ' mix of new and old values.
            _DatumOd = DateTime.MinValue
            _DatumDo = DateTime.MinValue
            _ZmenitNa = DateTime.MinValue
        End Try
        ' OK is returned even after a failed conversion, so the dialog result alone does not show
        ' whether the dates are valid.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
