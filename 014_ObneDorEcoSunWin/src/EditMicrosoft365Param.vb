' Edits Microsoft 365 mail connection parameters in a detail form by binding four text editors to
' stored properties whose names depend on the configuration kind passed in. A toolbar button
' builds settings from the current editor values and tries to obtain a token, then reports either
' success or the exception message.
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Public Class EditMicrosoft365Param
    Inherits _frmEditDetail

    ''' <summary>
    ''' Set only by the parameterized constructor; the parameterless one leaves it at its default
    ''' and binds nothing.
    ''' </summary>
    Private _typKonfig As TypKonfiguracieM365

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre, konfiguracia As TypKonfiguracieM365)
        MyBase.New(EDP)
        Me._typKonfig = konfiguracia
        Me.InitializeComponent()
        Me.InitProperties()
    End Sub

    Private Sub InitProperties()

        Dim TenantId = "Microsoft365TenantId"
        Dim KlientSecret = "Microsoft365ClientSecret"
        Dim ClientId = "Microsoft365ClientId"
        Dim SenderEmail = "Microsoft365SenderEmail"

        ' For Globalna, each property name gets a "Sys" suffix, so "Microsoft365TenantId" becomes
        ' "Microsoft365TenantIdSys" and the editors bind to a separate set of properties.
        If Me._typKonfig = TypKonfiguracieM365.Globalna Then
            TenantId &= "Sys"
            KlientSecret &= "Sys"
            ClientId &= "Sys"
            SenderEmail &= "Sys"
        End If

        Me.BindXpoTextEdit(Me.BTextEditTenantId, TenantId)
        Me.BindXpoTextEdit(Me.BTextEditClientSecret, KlientSecret)
        Me.BindXpoTextEdit(Me.BTextEditClientId, ClientId)
        Me.BindXpoTextEdit(Me.BTextEditSenderEmail, SenderEmail)

        Me.BarSubItemFnc.Visibility = BarItemVisibility.Always

        Me.InitPanels()
    End Sub

    Private Sub EditHS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Return
        If Me.EditMod = EditMod.NewRecord Then

        End If
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            Dim settings = New MailyMicrosoft365Settings With {
                .TenantID = Me.BTextEditTenantId.EditValue.ToString(),
                .SecretValue = Me.BTextEditClientSecret.EditValue.ToString(),
                .SenderEmail = Me.BTextEditSenderEmail.EditValue.ToString(),
                .ClientId = Me.BTextEditClientId.EditValue.ToString()
            }
            ' Blocks until the token request completes, so any failure arrives here as an
            ' exception and is caught below.
            MailyMicrosoft365.GetM365TokenAsync(settings).GetAwaiter().GetResult()
            Info.Oznam("Overenie parametrov pripojenia prebehlo úspešne.")
            Return
        Catch ex As Exception
            Info.Vystraha(ex.Message)
            Return
        End Try
    End Sub
End Class
