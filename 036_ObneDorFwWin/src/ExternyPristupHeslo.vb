' Edits a given persistent object's web login name, password, block flag and block reason in a
' dialog, binding each editor to one of its properties once the form loads. Edited values reach
' the object on validation and are committed through its session only when the confirm button is
' pressed, while cancel just closes. The password editor is unmasked by its button and remasked on
' click or mouse leave. With Alt held, it instead shows the stored password in a message after a
' login dialog succeeds.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class ExternyPristupHeslo
    Inherits bXtraForm

    ''' <summary>
    ''' Object whose web access fields are bound to the editors and whose session is committed on
    ''' confirm.
    ''' </summary>
    Private KohoRiesim As Data.XPObjectObneDor
    ''' <summary>
    ''' Caller-supplied text shown in the label to identify whose access is being edited.
    ''' </summary>
    Private kto As String

    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lKohoRiesim As Data.XPObjectObneDor, ByVal lkto As String)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        KohoRiesim = lKohoRiesim
        kto = lkto

        ' Inicializácia je vykonaná vo funkcii Load formulára
    End Sub

    Private Sub Inicializuj()
        ' Formatting is enabled and values are pushed to the object only when the editor
        ' validates, so typed text that never validates is not written to it.
        BTextEditMenoUzi.DataBindings.Add(New Binding("EditValue", KohoRiesim, "WebMeno", True, DataSourceUpdateMode.OnValidation))
        BTextEditHesUzi.DataBindings.Add(New Binding("EditValue", KohoRiesim, "WebHeslo", True, DataSourceUpdateMode.OnValidation))
        BCheckEditBlokovat.DataBindings.Add(New Binding("EditValue", KohoRiesim, "WebBlokovane", True, DataSourceUpdateMode.OnValidation))
        BTextEditDovodBlokovania.DataBindings.Add(New Binding("EditValue", KohoRiesim, "WebBlokDovod", True, DataSourceUpdateMode.OnValidation))

        BLabelControl1.Text = kto
    End Sub

    ''' <summary>
    ''' Admins are checked against an empty permission name, and everyone else needs the
    ''' WebIdentifikacia permission.
    ''' </summary>
    Public Overrides Function KontrolujOpravnenie(lAkeOpravnenie As String) As Boolean
        If AplikaciaData.IsAdmin = eIsAdmin.Admin Then
            Return MyBase.KontrolujOpravnenie("")
        Else
            Return MyBase.KontrolujOpravnenie("WebIdentifikacia") ' nastavenie párovej identifikácie
        End If
    End Function

    Private Sub BSimpleButtonZrus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonZrus.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
    Private Sub BSimpleButtonAktivacia14_Click(sender As Object, e As EventArgs) Handles BSimpleButtonAktivacia14.Click
        ' The object's session must be a UnitOfWorkSun, or this cast throws; committing it
        ' persists the bound edits.
        CType(KohoRiesim.Session, Data.UnitOfWorkSun).CommitChanges()
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BTextEditZadaneHeslo_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BTextEditHesUzi.ButtonPressed
        ' Alt held reveals the stored password through a re-login; otherwise the editor is
        ' unmasked and flagged for remasking.
        If Control.ModifierKeys.HasFlag(Keys.Alt) Then
            UkazHesloAktaualnehoUzivatela()
        Else
            BTextEditHesUzi.Properties.PasswordChar = Nothing
            BTextEditHesUzi.Properties.UseSystemPasswordChar = False
            VartilPassworchar = True
        End If
    End Sub
    Private Sub UkazHesloAktaualnehoUzivatela()
        ' Zadanie hesla aktualneho uzivatela
        Dim lfZadanieHesla = New LoginFormDP(Me.AplikaciaWin)
        ' The password is shown only if the login dialog returns OK; an empty or missing value
        ' produces a no-password message instead.
        If lfZadanieHesla.ShowDialog = Windows.Forms.DialogResult.OK Then
            If BTextEditHesUzi.EditValue IsNot Nothing AndAlso Not String.IsNullOrEmpty(BTextEditHesUzi.EditValue.ToString) Then
                Info.Oznam(String.Format(My.Resources.Heslo_0, BTextEditHesUzi.EditValue))
                BTextEditHesUzi.Focus()
            Else
                Info.Oznam(String.Format(My.Resources.Používateľ_nemá_heslo))
            End If
        End If
    End Sub

    ''' <summary>
    ''' True while the password editor is unmasked by its button, so mouse leave knows to mask it
    ''' again.
    ''' </summary>
    Dim VartilPassworchar As Boolean = False
    Private Sub BTextEditZadaneHeslo_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BTextEditHesUzi.ButtonClick
        ' Remasks the editor, so the password stays visible only between the button press and this
        ' click.
        SetVartilPassworchar()
    End Sub

    Private Sub SetVartilPassworchar()
        BTextEditHesUzi.Properties.PasswordChar = "*"c
        BTextEditHesUzi.Properties.UseSystemPasswordChar = True
        VartilPassworchar = False
    End Sub

    Private Sub BTextEditZadaneHeslo_MouseLeave(sender As Object, e As EventArgs) Handles BTextEditHesUzi.MouseLeave
        If VartilPassworchar Then
            SetVartilPassworchar()
        End If
    End Sub

    Private Sub WebIdentifikacia_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' Bindings are made only at run time, after the constructor has set KohoRiesim and kto.
        If Systemove.IsDesignMode Then Exit Sub
        Inicializuj()
    End Sub

    Private Sub BCheckEditBlokovat_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditBlokovat.CheckedChanged
        ' Blocking access disables the name and password editors, and unchecking enables them
        ' again.
        BTextEditMenoUzi.Enabled = Not BCheckEditBlokovat.Checked
        BTextEditHesUzi.Enabled = Not BCheckEditBlokovat.Checked
    End Sub

    Private Sub WebIdentifikacia_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Hands layout upgrades to the base form's reset routine.
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
