' Checks the focused payment item before the selection form closes: an item outside the
' application year gets a warning and the base closing is skipped, unless
' UhradaZPociatocnehoStavuPF is set.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Public Class uPanelGridSaldoPolPDF
    Inherits uPanelGridSaldoPol


    Public Overrides Sub PoInit()
        MyBase.PoInit()
    End Sub

    Protected Overrides Sub UkonciFormVyberom()
        Dim pol As tSaldoPol = Nothing
        pol = CType(FocusedObject, tSaldoPol)
        If pol IsNot Nothing Then
            ' For a calendar year, the item's year as text must equal Rok.
            If (Uow.AplikaciaData.ROT.AppRok.JeKalendarny AndAlso
            pol.Datum.Year.ToString <> Uow.AplikaciaData.ROT.AppRok.Rok) And Not pol.UhradaZPociatocnehoStavuPF Then
                Info.Vystraha("Úhrada musí byť z roku " & Uow.AplikaciaData.ROT.AppRok.Rok)
            Else
                ' For a non-calendar year, ObsahujeDatum decides whether the date lies in range.
                If (Not Uow.AplikaciaData.ROT.AppRok.JeKalendarny AndAlso
            Not Uow.AplikaciaData.ROT.AppRok.ObsahujeDatum(pol.Datum)) And Not pol.UhradaZPociatocnehoStavuPF Then
                    Info.Vystraha($"Úhrada musí byť v rozsahu {Uow.AplikaciaData.ROT.AppRok.RokuZaciatok:d} - {Uow.AplikaciaData.ROT.AppRok.RokuKoniec:d}")
                Else
                    ' Reached only when the item passes the year check.
                    MyBase.UkonciFormVyberom()
                End If
            End If
        Else
            Info.Vystraha("Nie je vybraná žiadna úhrada " & Uow.AplikaciaData.ROT.AppRok.Rok)
        End If
    End Sub

End Class
