''' <summary>
''' Shows a pop-up panel for a single token of a DevExpress token editor, with its description and a
''' delete button. ObnovUdaje must run before the panel is used, because it stores the token value
''' and the owning panel that the delete handler relies on. Clicking delete hides the flyout and
''' passes the stored token back to that owner.
''' </summary>
Public Class bFlyoutPanelVitaziVK
    Inherits DevExpress.Utils.FlyoutPanel
    Private TokenData As DataItemTokenVitaziVK
    Private oAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin
    Private uPanelTokenVitaziVK As uPanelTokenVitaziVK

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        ' Runs the parameterless constructor first, so InitializeComponent builds the controls
        ' before the panel joins the container.
        MyClass.New()
        If container IsNot Nothing Then
            container.Add(Me)
        End If
    End Sub

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub ObnovUdaje(e As DevExpress.XtraEditors.TokenEditBeforeShowPopupPanelEventArgs, aplikwin As ObneDor.Fw.Win.AplikaciaWin, luPanelTokenKC As uPanelTokenVitaziVK)
        Me.oAplikaciaWin = aplikwin
        Me.uPanelTokenVitaziVK = luPanelTokenKC

        ' TryCast gives Nothing when the value is not a DataItemTokenVitaziVK, and that Nothing is
        ' what a later delete passes on.
        TokenData = TryCast(e.Value, DataItemTokenVitaziVK)
        lblText.Text = e.Description
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Me.HideBeakForm()
        ' The owning panel set in ObnovUdaje removes the token.
        uPanelTokenVitaziVK.VymazToken(TokenData)
    End Sub
End Class
