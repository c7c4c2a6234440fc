' Builds and removes the installment calendar of the edited Saldo, and keeps related inputs in
' step. Generation deletes existing calendar rows through EditUnitOfWork. It then adds an optional
' zero installment and PocetSplatok equal monthly or yearly installments, with the last one
' absorbing rounding. It finishes with Saldo.VybavSplatkovyKalendar.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Win
Imports System.Windows.Forms
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraGrid


Partial Public Class EditSaldoManual
    Inherits Fw.Win._frmEditDetail

    ''' <summary>
    ''' Once validated, the variable symbol overwrites whatever document number was entered.
    ''' </summary>
    Private Sub BTextEditVarSymbol_Validated(sender As Object, e As EventArgs) Handles BTextEditVarSymbol.Validated
        BTextEditCisloDokladu.EditValue = BTextEditVarSymbol.EditValue
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        ' This guard also keeps the division by PocetSplatok below from dividing by zero.
        If Saldo.PocetSplatok <= 0 Then
            Fw.Win.Info.Vystraha("Počet splátok musí byť väčší ako nula!")
            BSpinEditPocSplat.Focus()
            Return
        End If

        ' The amount to schedule is what is still unpaid: Predpis minus Uhrada.
        Dim SumaNaSplatenie As Decimal = Saldo.Predpis - Saldo.Uhrada

        'Pri zmene poctu splatkoveho kalendara najprv zmazem
        EditUnitOfWork.Delete(Saldo.SplatkovyKalendar)
        Saldo.MaSplatkovyKalendar = True


        Dim uSplatka As tSplatkovyKalendar
        Dim suma As Decimal = 0
        Dim md, ms As Date
        Dim sumaSpl As Decimal = 0
        Dim porcis As Integer = 0

        suma = SumaNaSplatenie
        md = Saldo.Datum
        ms = Now
        'Vytvorenie nulta splatku
        If Saldo.NultaSplatka <> 0 Then
            If Saldo.DenSplatky = 0 Then
                Saldo.DenSplatky = 1
            End If
            ' The zero installment is numbered 0 and is never dated before the saldo date; regular
            ' installments then start one month after it.
            uSplatka = New tSplatkovyKalendar(EditUnitOfWork)
            uSplatka.Saldo = Saldo
            uSplatka.Datum = Saldo.NultaSplatkaDatum

            uSplatka.PorCisSplatky = porcis
            uSplatka.Ciastka = Saldo.NultaSplatka
            If uSplatka.Datum < Saldo.Datum Then
                uSplatka.Datum = Saldo.Datum
            End If
            md = uSplatka.Datum
            sumaSpl = uSplatka.Ciastka

            Saldo.SplatkovyKalendar.Add(uSplatka)
            suma = suma - uSplatka.Ciastka
            md = md.AddMonths(1)
        End If

        ' Example: 100 over 3 installments gives 33.33 each, and the last one gets 100 - 99.99 =
        ' 0.01 extra, so it becomes 33.34.
        Dim novaSuma As Decimal = Math.Round(suma / Saldo.PocetSplatok, 2)

        Dim end_month As Integer = 0
        Dim sumaUprava As Decimal = 0

        ms = md


        For i As Integer = 1 To Saldo.PocetSplatok

            porcis += 1

            If Not Saldo.RocnaSplatka Then
                ' Days up to 28 exist in every month; later days are clamped to the month's last
                ' day, so day 31 in a 28-day February becomes the 28th.
                If Saldo.DenSplatky <= 28 Then
                    ms = New Date(ms.Year, ms.Month, Saldo.DenSplatky)
                Else
                    ms = New Date(ms.Year, ms.Month, 1)
                    ms = ms.AddMonths(1)
                    ms = ms.AddDays(-1)

                    end_month = ms.Day
                    If end_month >= Saldo.DenSplatky Then
                        ms = New Date(ms.Year, ms.Month, Saldo.DenSplatky)
                    Else
                        ms = New Date(ms.Year, ms.Month, end_month)
                    End If
                End If
            Else

                ' Yearly installments fall on MesiacSplatky/DenSplatky, moved one year on if that
                ' date is before md.
                ms = New Date(ms.Year, Saldo.MesiacSplatky, Saldo.DenSplatky)

                If (ms < md) Then
                    ms = ms.AddYears(1)
                End If
            End If

            uSplatka = New tSplatkovyKalendar(EditUnitOfWork)
            uSplatka.Datum = ms
            uSplatka.Ciastka = novaSuma
            uSplatka.PorCisSplatky = porcis
            uSplatka.Saldo = Saldo
            sumaSpl = sumaSpl + uSplatka.Ciastka

            If i = Saldo.PocetSplatok Then
                ' sumaSpl includes the zero installment, so the whole schedule totals exactly
                ' SumaNaSplatenie.
                sumaUprava = SumaNaSplatenie - sumaSpl
                uSplatka.Ciastka = uSplatka.Ciastka + sumaUprava
            End If

            Saldo.SplatkovyKalendar.Add(uSplatka)
            If Saldo.RocnaSplatka Then
                ms = ms.AddYears(1)
            Else
                ' After a clamped date (Feb 28), the next pass re-applies DenSplatky, giving Mar
                ' 31 rather than Mar 28.
                ms = ms.AddMonths(1)
            End If
        Next
        Saldo.VybavSplatkovyKalendar()
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOdstranKalendar.Click
        'Zmazat kalendar splatok
        EditUnitOfWork.Delete(Saldo.SplatkovyKalendar)
        Saldo.MaSplatkovyKalendar = False
    End Sub

    Private Sub BCheckEditRocnaSplatka_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditRocnaSplatka.CheckedChanged
        NastavViditelnostMesiacaSplatky()
    End Sub

    Private Sub NastavViditelnostMesiacaSplatky()
        ' The month field is shown only for yearly installments, the only case that reads it.
        BLayoutControlItemMesiacSplatky.ContentVisible = Saldo.RocnaSplatka
    End Sub

    Private Delegate Sub ZmenCriteriaUctu(reload As Boolean)

End Class
