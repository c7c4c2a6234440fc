' Lets the user choose which stored license key to use. The caller passes which keys exist along
' with both license records. The Load handler enables and preselects the radio items to match
' those keys. The OK handler turns the chosen radio value into the public AkeMamKluce, which the
' caller reads after the dialog closes.
Option Compare Text
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors

Public Class NacOdlozenuLicenciu
    ''' <summary>
    ''' Result the caller reads after closing. OK sets it from the radio value, and Cancel forces
    ''' Ziaden.
    ''' </summary>
    Public AkeMamKluce As eakyTypKlucaVyber
    ''' <summary>
    ''' Key availability passed in by the caller; only the Load handler reads it.
    ''' </summary>
    Private pomAkeMamKluce As eakyTypKlucaVyber
    Private pLicenciePlny As tLicencie
    Private pLicencieCasovy As tLicencie
    Private oText_XML As WinLicencie
    Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lText_XML As WinLicencie, lAkeMamKluce As eakyTypKlucaVyber, lLicenciePlny As tLicencie, lLicencieCasovy As tLicencie)

        ' This call is required by the designer.
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        pLicenciePlny = lLicenciePlny
        pLicencieCasovy = lLicencieCasovy
        oText_XML = lText_XML
        pomAkeMamKluce = lAkeMamKluce
    End Sub

    ''' <summary>
    ''' Handles the OK button. Radio value 1 maps to Plny, 2 to Casovy and 0 to Ziaden; any other
    ''' value leaves AkeMamKluce unchanged.
    ''' </summary>
    Private Sub BSimpleButtonZrus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        If BRadioGroup1.EditValue = 1 Then
            AkeMamKluce = eakyTypKlucaVyber.Plny
        ElseIf BRadioGroup1.EditValue = 2 Then
            AkeMamKluce = eakyTypKlucaVyber.Casovy
        ElseIf BRadioGroup1.EditValue = 0 Then
            AkeMamKluce = eakyTypKlucaVyber.Ziaden
        End If
        Close()
    End Sub

    ''' <summary>
    ''' Handles the cancel button, so a cancelled dialog always reports Ziaden.
    ''' </summary>
    Private Sub BSimpleButton4_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrus.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        AkeMamKluce = eakyTypKlucaVyber.Ziaden
        Close()
    End Sub

    Private Sub NacOdlozenuLicenciu_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Made visible first because only the Ziaden branch hides it.
        LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

        If pomAkeMamKluce = eakyTypKlucaVyber.Oba Then
            BRadioGroup1.Properties.Items(0).Enabled = True
            BRadioGroup1.Properties.Items(1).Enabled = True
            BRadioGroup1.EditValue = BRadioGroup1.Properties.Items(1).Value
            BRadioGroup1.SelectedIndex = 2
        ElseIf pomAkeMamKluce = eakyTypKlucaVyber.Casovy Then
            BRadioGroup1.Properties.Items(0).Enabled = False
            BRadioGroup1.Properties.Items(1).Enabled = True
            BRadioGroup1.SelectedIndex = 2
            BRadioGroup1.EditValue = BRadioGroup1.Properties.Items(1).Value
        ElseIf pomAkeMamKluce = eakyTypKlucaVyber.Plny Then
            BRadioGroup1.Properties.Items(0).Enabled = True
            BRadioGroup1.Properties.Items(1).Enabled = False
            BRadioGroup1.SelectedIndex = 1
            BRadioGroup1.EditValue = BRadioGroup1.Properties.Items(0).Value
        ElseIf pomAkeMamKluce = eakyTypKlucaVyber.Ziaden Then
            ' With no key available the choice is hidden and EditValue becomes 0, so OK returns
            ' Ziaden.
            LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BRadioGroup1.Properties.Items(0).Enabled = False
            BRadioGroup1.Properties.Items(1).Enabled = False
            BRadioGroup1.SelectedIndex = 0
            BRadioGroup1.EditValue = 0
        End If
    End Sub

    ''' <summary>
    ''' Shows the text of the license matching the radio value. For value 0, or when that text is
    ''' empty, nothing is shown.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Dim textLicencie As String = String.Empty
        If BRadioGroup1.EditValue = 1 Then
            textLicencie = pLicenciePlny.TextLic
        ElseIf BRadioGroup1.EditValue = 2 Then
            textLicencie = pLicencieCasovy.TextLic
        End If

        If Not String.IsNullOrEmpty(textLicencie) Then MessageBox.Show(textLicencie, "Info lic. textu")
    End Sub
End Class
