' A dialog asks for a file path and an import type. The caller reads Subor and TypImportu after
' the dialog closes with OK. OK stores the edit value and the radio group's selected index, then
' closes. The OK button is enabled only while the path text is non-empty.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class AldeRixVyberPST
    Inherits bXtraForm

    Private _Subor As String
    Public ReadOnly Property Subor As String
        Get
            Return _Subor
        End Get
    End Property

    Private _TypImportu As Integer
    Public ReadOnly Property TypImportu As Integer
        Get
            Return _TypImportu
        End Get
    End Property

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Preselects the radio option at index 1 and copies the parent's icon, so pParentForm must not
    ''' be Nothing.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin,
        ByVal pParentForm As Form)

        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        BRadioGroup1.SelectedIndex = 1
        Icon = pParentForm.Icon
    End Sub

    Private Sub InicializaciaData()

    End Sub

    Private Sub VyberSablonaMail_Load(sender As Object,
                                                ByVal e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then
            Return
        End If
        InicializaciaData()
    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, ByVal e As EventArgs) Handles BSimpleButtonOK.Click
        ' If the edit has no value, Subor keeps its previous value, but TypImportu is still set.
        If DataSpolFun.MaHodnotu(BButtonEditSubor1.EditValue) Then
            _Subor = BButtonEditSubor1.EditValue.ToString
        End If
        _TypImportu = BRadioGroup1.SelectedIndex
        DialogResult = DialogResult.OK
        Close()
    End Sub

    ''' <summary>
    ''' Closes without setting DialogResult to OK, so Subor and TypImportu keep their defaults,
    ''' Nothing and 0.
    ''' </summary>
    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub

    Private Sub BButtonEditSubor1_EditValueChanged(sender As Object, e As EventArgs) Handles BButtonEditSubor1.EditValueChanged
        If BButtonEditSubor1.Text.IsEmpty Then
            BSimpleButtonOK.Enabled = False
        Else
            BSimpleButtonOK.Enabled = True
        End If
    End Sub
End Class
