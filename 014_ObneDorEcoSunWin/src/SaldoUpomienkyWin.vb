' Windows Forms entry point for the base SaldoUpomienky workflow, built from the application's
' data object and marking the instance with Win = True. Spustit shows a modal SaldoUpomienkyForm
' and runs SpracovatVsetky only after confirmation.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Windows.Forms

Public Class SaldoUpomienkyWin
    Inherits EcoSun.Data.SaldoUpomienky

    Public ReadOnly AppWin As AplikaciaWinEcoSun

    Public Sub New(pAppWin As AplikaciaWinEcoSun, pParentForm As Form, pParentFilter As DevExpress.Data.Filtering.CriteriaOperator, pOrganizaciaFilter As DevExpress.Data.Filtering.CriteriaOperator)
        MyBase.New(pAppWin.AplikaciaDataEcoSun, pParentForm, pParentFilter, pOrganizaciaFilter)
        Me.AppWin = pAppWin
        Me.Win = True
    End Sub

    Public Sub Spustit()
        ' A fresh collection bound to this instance's Uow is assigned before the form opens.
        Zoznam = New XPCollectionSun(Of tSaldo)(Me.Uow)
        Dim msaldoupomienkyfrm As New SaldoUpomienkyForm(Me)
        Dim rDialogResult = msaldoupomienkyfrm.ShowDialog

        ' Processing is skipped on cancel, or when ZoznamVysledok is Nothing or empty.
        If rDialogResult <> DialogResult.OK Then
            Exit Sub
        End If

        If ZoznamVysledok Is Nothing Then
            Exit Sub
        End If

        If ZoznamVysledok.Count = 0 Then
            Exit Sub
        End If

        Me.SpracovatVsetky()
    End Sub

End Class
