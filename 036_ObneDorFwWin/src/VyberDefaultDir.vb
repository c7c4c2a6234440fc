' Lets the user pick a default directory kind: each button stores its choice in VybranaHodnota and
' closes the form, and callers read that field afterwards.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports System.Windows.Forms
Public Class VyberDefaultDir
    ''' <summary>
    ''' Generel stays the answer when the form closes without either button being pressed.
    ''' </summary>
    Public VybranaHodnota As EnumDefDir = EnumDefDir.Generel
    Sub New(oAplikaciaWin As AplikaciaWin)
        MyBase.New(oAplikaciaWin)
        InitializeComponent()
    End Sub

    Private Sub BSimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButton1.Click
        VybranaHodnota = EnumDefDir.Generel
        Me.Close()
    End Sub

    Private Sub BSimpleButton2_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButton2.Click
        VybranaHodnota = EnumDefDir.Ide_predplatneho
        Me.Close()
    End Sub

    Private Sub VyberDefaultDir_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub VyberDefaultDir_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The second choice can be picked only when Pravnik or Bukna is set in the shared app
        ' data.
        If Not AplikaciaData.SpolocneAppData.Pravnik AndAlso Not AplikaciaData.SpolocneAppData.Bukna Then
            BSimpleButton2.Enabled = False
        End If
    End Sub
End Class
