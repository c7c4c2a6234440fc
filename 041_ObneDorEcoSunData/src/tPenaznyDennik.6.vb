' Splits a payment-journal entry across movement classifications taken from the items of the
' document DokladFS, scaling each group's net amount by pomer. Items with tax are grouped by
' classification, Koeficient, PomernyOdpocet and BezKrateniaZakladu. If Koef or a proportional
' deduction is present, the split is handed to UrobRozuctovanieKratenieKoeficient2 and the entry
' gets the 'ROZ' classification. Otherwise a single group sets the classification directly, and
' several groups each produce one split row.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Partial Public Class tPenaznyDennik
    Inherits XpoEcoSunRocna

    Private Sub UhradaClenenie(DokladFS As tDoklad, pomer As Decimal)
        Dim Pom = From d As tPol In DokladFS.PolozkyBase
                  Where d.PohybClenenie IsNot Nothing
                  Group By d.PohybClenenie, d.Koeficient, d.PomernyOdpocet, d.BezKrateniaZakladu Into Group
                  Select PohybClenenie, SpoluBezDPH = Group.Sum(Function(x) x.SpoluBezDPH), SpoluDPH = Group.Sum(Function(x) x.SpoluDPH - x.SpoluBezDPH), Poznamka = Group.First.Popis, Koef = Koeficient, PomernyOdpocet, BezKrateniaZakladu

        ' Only items with non-zero SpoluDPH count, and SpoluDPH in each group is the sum of
        ' SpoluDPH minus SpoluBezDPH.
        Dim PomBezDPH = From d As tPol In DokladFS.PolozkyBase
                        Where d.SpoluDPH <> 0
                        Group By d.PohybClenenie, d.Koeficient, d.PomernyOdpocet, d.BezKrateniaZakladu Into Group
                        Select PohybClenenie, SpoluBezDPH = Group.Sum(Function(x) x.SpoluBezDPH), SpoluDPH = Group.Sum(Function(x) x.SpoluDPH - x.SpoluBezDPH), Poznamka = Group.First.Popis, Koef = Koeficient, PomernyOdpocet, BezKrateniaZakladu
        ' With no taxed items there is nothing to split, so the entry is left as it is.
        If PomBezDPH.Count = 0 Then Return

        Dim Roz As tPenaznyDennikRozuctovanie = Nothing
        If PomBezDPH.Count = 1 Then
            ' Application logic stays off while PohybClenenie is assigned and is switched back on
            ' right after.
            AplikacnaLogikaVypnuta = True
            If PomBezDPH(0).Koef Or PomBezDPH(0).PomernyOdpocet <> 0 Then
                Uow.Delete(Rozuctovanie)
                CType(Me, tPenaznyDennik).UrobRozuctovanieKratenieKoeficient2(DokladFS, pomer)
                Me.PohybClenenie = Uow.FindObject(Of tPohybCleneniePenaznyDennik)(CriteriaOperator.Parse("DruhPohybu = 'ROZ'"))
            Else
                Me.PohybClenenie = Uow.GetObjectByOid(Of tPohybCleneniePenaznyDennik)(PomBezDPH(0).PohybClenenie)
            End If
            AplikacnaLogikaVypnuta = False
        Else
            AplikacnaLogikaVypnuta = True
            ' With several groups, the entry takes the first classification whose PrijemVydaj is
            ' 0, and falls back to 'ROZ' if that one's DruhPohybu is empty.
            Dim pdBezDPH = From p In Uow.Query(Of tPohybCleneniePenaznyDennik)()
                           Where p.PrijemVydaj = 0
                           Select p
            Me.PohybClenenie = pdBezDPH.FirstOrDefault()
            If Me.PohybClenenie.DruhPohybu.IsEmpty Then Me.PohybClenenie = Uow.FindObject(Of tPohybCleneniePenaznyDennik)(CriteriaOperator.Parse("DruhPohybu = 'ROZ'"))
            AplikacnaLogikaVypnuta = False

            Roz = Nothing
            Uow.Delete(Rozuctovanie)
            Dim krateniaBezDPH As Boolean = False
            For Each par In PomBezDPH
                If par.Koef Or par.PomernyOdpocet <> 0 Then krateniaBezDPH = True
            Next
            If krateniaBezDPH Then
                CType(Me, tPenaznyDennik).UrobRozuctovanieKratenieKoeficient2(DokladFS, pomer)
                Me.PohybClenenie = Uow.FindObject(Of tPohybCleneniePenaznyDennik)(CriteriaOperator.Parse("DruhPohybu = 'ROZ'"))
            Else
                For Each par In PomBezDPH
                    ' A group whose scaled amount is zero gets no split row.
                    If par.SpoluBezDPH * pomer = 0 Then
                        Continue For
                    End If
                    Roz = New tPenaznyDennikRozuctovanie(Uow)
                    Roz.PenaznyDennik = Me
                    Roz.PohybClenenie = Uow.GetObjectByOid(Of tPohybCleneniePenaznyDennik)(par.PohybClenenie)
                    Roz.Ciastka = Matematicke.Round2(par.SpoluBezDPH * pomer, Konstanty.ZaokruhlenieDokladov)
                    Roz.Poznamka = par.Poznamka
                Next
                Me.Prepocet()
                ' The last row absorbs the rounding difference against the recomputed Zaklad. For
                ' example, rows of 33.33, 33.33 and 33.33 against a Zaklad of 100 turn the last
                ' row into 33.34.
                If Roz IsNot Nothing Then Roz.Ciastka += Me.Zaklad - Rozuctovanie.Cast(Of tPenaznyDennikRozuctovanie)().Sum(Function(x) x.Ciastka)
            End If
        End If
    End Sub

End Class
