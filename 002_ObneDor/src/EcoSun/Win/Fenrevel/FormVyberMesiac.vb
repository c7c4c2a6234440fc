Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.SpolFun

Namespace EcoSun.Win.Fenrevel
Public Class FormVyberMesiac
    Inherits bXtraFormParam

    Public ReadOnly Property EditObject As Object
        Get
            Return Nothing
        End Get
    End Property

    Dim Uow As UnitOfWorkEcoSun
    Dim dtObdo As DataTable = Nothing

    Sub New(ByVal lAplikaciaWin As AplikaciaWin)

        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        Inicializacia()
    End Sub

    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal pParentForm As Form, ByVal pNadpisOkna As String, ByVal pTextLabelu As String)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        Inicializacia()
        ' pParentForm must not be Nothing.
        MyBase.Icon = pParentForm.Icon

        Me.lblNadpis.Text = pTextLabelu


    End Sub

    Private Sub Inicializacia()
        If Systemove.IsDesignMode Then
            Exit Sub
        End If
        ' A calendar year passes period 0 and no year; otherwise the current period and the
        ' application year are passed.
        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            NastavObdobia(dtObdo, bLookUpEditObdobie, 0, False)
        Else
            NastavObdobia(dtObdo, bLookUpEditObdobie, AplikaciaData.ROT.Obdobie, False, AplikaciaData.ROT.AppRok)
        End If

    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrus.Click
        Me.Close()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        ' Cancel only closes the form without setting a result.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub FormVyberObdobieRok_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        If Not MaHodnotu(bLookUpEditObdobie.EditValue) Then
            ' Runs on Shown, after the list is filled, so a value already chosen is kept; only an
            ' empty selection falls back to December, key "12" as a string.
            bLookUpEditObdobie.EditValue = "12"
        End If

    End Sub
End Class
End Namespace
