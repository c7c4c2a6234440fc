' Loads authentication data from a chosen XML file into the fiscal module, protected by a
' password. On load the password field is filled from the saved shop settings. The user picks the
' file through the path editor's button and can show or hide the password with the password
' editor's button. OK checks that both fields are filled, passes them to the fiscal object's
' NahrajAU, and closes with DialogResult.OK only when that call returns True.
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class ShopNahrajAU

    ''' <summary>
    ''' Set only by the three-argument constructor, which the OK handler relies on for the upload
    ''' call.
    ''' </summary>
    Private ReadOnly Fiscal As FiscalEcoSun

    Private ReadOnly Property ADE() As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal pParentForm As Form, ByVal pFiscal As FiscalEcoSun)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        Me.Icon = pParentForm.Icon
        Fiscal = pFiscal
    End Sub

    Private Function Validator() As Boolean
        ' Checks the path first, then the password, and stops at the first empty one with a
        ' warning, focus on that field and False.
        If Not DataSpolFun.MaHodnotu(BButtonEditCestaXML.EditValue) Then
            Info.Vystraha("Nie je zadaná cesta k XML súboru!")
            BButtonEditCestaXML.Select()
            Return False
        End If

        If Not DataSpolFun.MaHodnotu(BButtonEditHeslo.EditValue) Then
            Info.Vystraha("Nie je zadané heslo k autentifikačným údajom!")
            BButtonEditHeslo.Select()
            Return False
        End If

        Return True
    End Function

    Private Sub ShopNahrajAU_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Prefilling the saved password means the user usually only has to choose the file.
        BButtonEditHeslo.EditValue = ADE.Nastavenia.PocitacShop.TaxISHeslo
    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        If Not Validator() Then Exit Sub
        Dim uspech As Boolean = Fiscal.NahrajAU(BButtonEditCestaXML.EditValue.ToString, BButtonEditHeslo.EditValue.ToString)
        ' On False the dialog stays open with its values kept, so the user can retry without
        ' re-entering them.
        If uspech Then
            Info.Oznam("Autentifikačné údaje boli nahraté úspešne.", "Po potvrdení oznámenia prebehne reštart fiškálneho modulu.")
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    Private Sub BButtonEditCestaXML_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditCestaXML.ButtonClick
        Dim uctFile As New OpenFileDialog() With {.Filter = "Autentifikačné údaje (*.xml)|*.xml|Všetky súbory (*.*)|*.*"}
        If uctFile.ShowDialog() = DialogResult.OK Then
            BButtonEditCestaXML.EditValue = uctFile.FileName
        End If
    End Sub

    Private Sub BButtonEditHeslo_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditHeslo.ButtonClick
        ' Each click flips masking, so the typed password can be checked and then hidden again.
        BButtonEditHeslo.Properties.UseSystemPasswordChar = Not BButtonEditHeslo.Properties.UseSystemPasswordChar
    End Sub
End Class
End Namespace
