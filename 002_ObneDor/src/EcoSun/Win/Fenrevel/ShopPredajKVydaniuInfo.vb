' Dialog form that shows two decimal amounts as currency and closes through one button, whose
' image callers can swap to an animated wait image and back.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win.Fenrevel

Namespace EcoSun.Win.Fenrevel
Public Class ShopPredajKVydaniuInfo
    Inherits ObneDor.Fw.Win.bXtraForm

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Form, pZaplatit As Decimal, pVydat As Decimal)

        MyBase.New(lAplikaciaWin)

        InitializeComponent()

        ' Takes the parent form's icon, so pParentForm must not be null.
        Me.Icon = pParentForm.Icon

        BLabelControlZaplatit.Text = pZaplatit.ToCurrency
        BLabelControlVydat.Text = pVydat.ToCurrency

    End Sub

    Public Sub ZapniAnimaciu()
        ' Paired with VypniAnimaciu, which restores the normal image.
        BSimpleButtonKoniec.ImageOptions.Image = My.Resources.AnimovanyWait
    End Sub

    Public Sub VypniAnimaciu()
        BSimpleButtonKoniec.ImageOptions.Image = My.Resources.apply_16x16
    End Sub

    Private Sub ShopPredajKVydaniuInfo_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Focuses the close button once the form is visible, so a key press activates it.
        BSimpleButtonKoniec.Select()
    End Sub

    Private Sub BSimpleButtonKoniec_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click
        Me.Close()
    End Sub
End Class
End Namespace
