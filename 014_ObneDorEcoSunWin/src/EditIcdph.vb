' Edit form for a detail record whose "ICDPH" field is bound to a button text edit. Pressing that
' edit's first button opens a flyout panel anchored to it, prefilled with the entered value, with
' its progress indicator shown and its result labels hidden, and then starts the panel's timer.
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors.Controls

Imports ObneDor.Money
Imports ObneDor.Fw.Win.Attributes
Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.ComponentModel.DataAnnotations
Imports ObneDor.EcoSun.Business
Imports DevExpress.Xpo
Imports DevExpress.Data

Public Class EditIcdph
    Inherits _frmEditDetail


#Region "Konstrukcuia"

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Passes the edit parameters to the base form; binding runs after InitializeComponent because
    ''' it needs the designer-created controls.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        InitProperties()
    End Sub


#End Region


#Region "Private methods"
    Private Sub InitProperties()

        BindXpoTextEdit(BTextEditCislo, "ICDPH")

        InitPanels()
    End Sub

#End Region


#Region "Udalosti"
    Private Sub EditHS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If EditMod = EditMod.NewMod Then
        End If
    End Sub

#End Region

    Public Sub CheckVatButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BTextEditCislo.ButtonClick

        ' Only the button at index 0 opens the panel; any other button does nothing here.
        If e.Button.Index = 0 Then
            ' Convert.ToString yields an empty string when EditValue is Nothing.
            Dim vatcz As String = Convert.ToString(BTextEditCislo.EditValue)
            Dim panel As Win.bFlyoutPanelICDPH = New bFlyoutPanelICDPH
            panel.textBoxVatNumber.Text = vatcz
            panel.OwnerControl = BTextEditCislo

            panel.ProgressPanel1.Visible = True
            panel.BLabel1.Text = String.Empty
            panel.BSimpleButton2.Image = My.Resources.internet_browse

            panel.labelAddress.Visible = False
            panel.labelCompanyName.Visible = False
            panel.labelRequestDate.Visible = False

            panel.ShowBeakForm(True)

            ' The timer is enabled only after the panel has been shown.
            panel.Timer1.Enabled = True

        End If

    End Sub

End Class
