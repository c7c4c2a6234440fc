' Modal dialog that shows an item's current quantity read-only and accepts the quantity to split
' off, closing with DialogResult.OK only when that quantity passes the range check, after which
' callers read it through NovaPolMnozstvo.
Imports ObneDor.Fw.Win

Public Class FormRozdeleniePolozky

    Public Sub New(ByVal lAplikaciawin As AplikaciaWin, ByVal lPovodneMnozstvo As Decimal)
        MyBase.New(lAplikaciawin)
        PovodneMnozstvo = lPovodneMnozstvo

        InitializeComponent()
        ' Runs after InitializeComponent, so the editors exist, and after the field is set, so the
        ' original quantity is shown.
        InitValues()
    End Sub

    Private PovodneMnozstvo As Decimal

    Private Sub InitValues()
        BCalcEditPovodneMnozstvo.EditValue = PovodneMnozstvo
        BCalcEditNoveMnozstvo.EditValue = 1
        BCalcEditPovodneMnozstvo.Enabled = False
    End Sub

    Public ReadOnly Property NovaPolMnozstvo As Decimal
        Get
            Return CDec(BCalcEditNoveMnozstvo.EditValue)
        End Get
    End Property


    Private Function Validator() As Boolean

        ' With an original quantity of 5, only 1 to 4 are accepted, and 5 or 0 are rejected.
        If NovaPolMnozstvo >= PovodneMnozstvo OrElse NovaPolMnozstvo < 1 Then
            Info.Zakaz("Nie je možné vytvoriť položku s množstvom " & NovaPolMnozstvo & ". Limity: 1 až " & PovodneMnozstvo - 1)
            Me.BCalcEditNoveMnozstvo.Select()
            Return False
        End If

        Return True
    End Function

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        If Validator() = False Then Exit Sub

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        ' DialogResult is left unset here, so a ShowDialog caller gets Cancel instead of OK.
        Me.Close()
    End Sub


End Class
