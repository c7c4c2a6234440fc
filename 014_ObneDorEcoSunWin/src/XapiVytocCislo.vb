' Dialog form that asks for a phone number to dial and places the result in the public Cislo field
' when the user confirms. The field stays empty if the user cancels. In the jeYeastar mode,
' LayoutControlItem2 is hidden and a "00" prefix comes from a leading "+". Otherwise the zero
' checkbox decides whether to add a "0" prefix, and the Shown handler sets that checkbox first.
Option Explicit On
Option Strict On


Imports ObneDor.Fw.Base

Public Class XapiVytocCislo

    Public Cislo As String = String.Empty
    Private ReadOnly jeYeastar As Boolean

    Public Sub New(pCislo As String, Optional pJeYeastar As Boolean = False)

        MyBase.New()

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        Me.jeYeastar = pJeYeastar
        Me.BTextEditCislo.EditValue = pCislo

        If jeYeastar Then
            Me.LayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub

    Private Sub BSimpleButtonVytocit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVytocit.Click

        ' Convert.ToString returns an empty string for Nothing, so Trim never fails on an empty
        ' editor.
        Dim VstupneCislo As String = Convert.ToString(Me.BTextEditCislo.EditValue).Trim
        Dim Cislo As String = Retazce.IbaCisla(VstupneCislo)

        If jeYeastar Then

            ' "00" is added only if something is left after Retazce.IbaCisla, so empty input never
            ' returns a bare "00".
            If Cislo.Length > 0 AndAlso VstupneCislo.StartsWith("+", StringComparison.Ordinal) Then
                Cislo = "00" & Cislo
            End If

        Else

            If Me.BCheckEditNula.Checked Then
                Cislo = "0" & Cislo
            End If

        End If

        ' The local Cislo hides the field, so Me is needed to store the result that the caller
        ' reads after Close.
        Me.Cislo = Cislo

        Me.Close()

    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click

        Me.Close()

    End Sub

    Private Sub XapiVytocCislo_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        Dim Cislo As String = Convert.ToString(Me.BTextEditCislo.EditValue)

        If String.IsNullOrEmpty(Cislo) Then

            Me.BTextEditCislo.Focus()

        Else

            Me.BSimpleButtonVytocit.Focus()

        End If

        If jeYeastar Then
            Return
        End If

        'Nastavenie CheckEdit pri nuly podla toho, ci je zadane nejake predcislie - nula
        Dim BezPredcislia As String = Retazce.IbaCisla(Cislo)
        ' The box is checked for more than four digits that don't start with "0". For example,
        ' "12345" checks it, while "0905" and "1234" leave it unchecked.
        Me.BCheckEditNula.Checked = (BezPredcislia.Length > 4 AndAlso Not BezPredcislia.StartsWith("0"))

    End Sub

End Class
