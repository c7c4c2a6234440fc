''' <summary>
''' Dialog that shows a caption and description, pre-fills two date editors with the given range,
''' and on OK reads the editors back into the read-only DatumOd and DatumDo properties that the
''' caller reads after the dialog closes.
''' </summary>
Public Class ZadajDatumOdDo
    Private _DatumOd As DateTime
    Private _DatumDo As DateTime
    Public ReadOnly Property DatumOd As DateTime
        Get
            Return _DatumOd
        End Get
    End Property
    Public ReadOnly Property DatumDo As DateTime
        Get
            Return _DatumDo
        End Get
    End Property
    Public Sub New(pNadpisOkna As String, pPopis As String, pOd As DateTime, pDo As DateTime)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.Text = pNadpisOkna
        Me.EmptySpaceItemPopis.Text = pPopis
        _DatumOd = pOd
        _DatumDo = pDo
        Me.BDateEditOd.EditValue = pOd
        Me.BDateEditDo.EditValue = pDo
        Inicializuj()
    End Sub
    Private Sub Inicializuj()
        ' Fills BImageComboBoxEditCH from the eCenovaHladina enum.
        ObneDor.Fw.Win.SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditCH, GetType(ObneDor.EcoSun.Data.eCenovaHladina), "CenovaHladina", Nothing, False)
    End Sub

    Private Sub cmdZrusit_Click(sender As Object, e As EventArgs) Handles cmdZrusit.Click
        ' On cancel, both properties keep the dates passed to the constructor.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Try
            ' A Nothing EditValue converts to Date.MinValue, while a non-date value throws.
            _DatumOd = Convert.ToDateTime(Me.BDateEditOd.EditValue)
            _DatumDo = Convert.ToDateTime(Me.BDateEditDo.EditValue)
        Catch ex As Exception
            ' If either conversion throws, both dates are reset together, and the dialog still
            ' closes with OK.
            _DatumOd = Date.MinValue
            _DatumDo = Date.MinValue
        End Try
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

End Class
