' Extends a cash-journal row with deletion rules, payment-amount copying, simple state checks,
' defaults from a posting template, and two routines that split an invoice's lines into journal
' allocation records. Both deletion paths first call RozuctovanieUhradyJU.OverVymaz. OnDeleting
' can also remove the linked payment and then recalculates the parent journal document. The
' allocation routines group the invoice lines by movement classification and create
' tPenaznyDennikRozuctovanie records in the same unit of work. Each record points back to this row
' through PenaznyDennik.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Tools

Partial Public Class tPenaznyDennik
    Inherits XpoEcoSunRocna
    Implements iPolSaldo

    Public Overrides Sub Delete()
        ' The check runs here and again in OnDeleting, so a direct Delete call checks twice.
        RozuctovanieUhradyJU.OverVymaz(Me)
        MyBase.Delete()
    End Sub

    Protected Overrides Sub OnDeleting()
        RozuctovanieUhradyJU.OverVymaz(Me)
        ' The payment is deleted only under the new allocation version. The IsDeleted and
        ' IsDeleting guards stop a second delete if removing the payment leads back to this row.
        If VerziaRozuctovaniaUhrady = eJuVypocetRozuctovaniaUhrad.Novy AndAlso Me.Uhrada IsNot Nothing AndAlso Not Me.Uhrada.IsDeleted AndAlso Not Me.Uhrada.IsDeleting Then
            Me.Uhrada.Delete()
        End If
        MyBase.OnDeleting()
        ' Runs after the base deletion, so the parent document's totals are rebuilt once this row
        ' is being removed.
        If DennikDoklad IsNot Nothing Then DennikDoklad.Prepocet()
    End Sub

    Private Sub UhradaClenenieZaloha(ByVal DokladFS As tDoklad, pomer As Decimal)
        ' Builds one entry per movement classification, holding the summed base without VAT and
        ' the description of the first line in that group.
        Dim q = From d As tPol In DokladFS.PolozkyBase Where d.PohybClenenie IsNot Nothing Group d By PohybClenenie = d.PohybClenenie Into Group Select PohybClenenie, SpoluBezDPH = CType(Group.Sum(Function(x) x.SpoluBezDPH), Decimal), Poznamka = Group.First.Popis

        If q.Count = 0 Then Exit Sub
        Dim Rozuctovanie As tPenaznyDennikRozuctovanie

        If q.Count = 1 Then
            ' Application logic is switched off around the assignment, so setting the movement
            ' does not trigger the usual side effects.
            AplikacnaLogikaVypnuta = True
            Me.PohybClenenie = Uow.GetObjectByOid(Of tPohybCleneniePenaznyDennik)(q(0).PohybClenenie)
            AplikacnaLogikaVypnuta = False
        Else 'viacero clenen FS
            AplikacnaLogikaVypnuta = True
            ' With several classifications, the row itself gets the first movement whose
            ' PrijemVydaj is 0, and the detail goes into allocation records.
            Me.PohybClenenie = (From p As tPohybCleneniePenaznyDennik In Uow.Query(Of tPohybCleneniePenaznyDennik) Where p.PrijemVydaj = 0).FirstOrDefault
            AplikacnaLogikaVypnuta = False
            Rozuctovanie = Nothing
            'z rozuctovania je potrebne vymazat vsetko a prepocitat podla pomeru znovu
            Uow.Delete(Me.Rozuctovanie)

            For Each i In q
                ' Groups whose scaled amount is zero create no allocation record.
                If i.SpoluBezDPH * pomer = 0 Then
                Else
                    Rozuctovanie = New tPenaznyDennikRozuctovanie(Uow)
                    Rozuctovanie.PenaznyDennik = Me
                    Rozuctovanie.PohybClenenie = Uow.GetObjectByOid(Of tPohybCleneniePenaznyDennik)(i.PohybClenenie)
                    Rozuctovanie.Ciastka = CType(i.SpoluBezDPH * pomer, Decimal)
                    Rozuctovanie.Poznamka = i.Poznamka
                End If
            Next

            ' Prepocet runs first so that Zaklad is current before the rounding difference is
            ' measured against it.
            Prepocet()
            If Rozuctovanie IsNot Nothing Then
                ' The last created allocation takes up the gap between Zaklad and the sum of all
                ' allocations. For example, with Zaklad 100 and allocations summing to 99.99, the
                ' last one grows by 0.01.
                Rozuctovanie.Ciastka = Rozuctovanie.Ciastka + (Me.Zaklad - CType(Me.Rozuctovanie.Cast(Of tPenaznyDennikRozuctovanie).Sum(Function(x) x.Ciastka), Decimal))
            End If
            'prepocitanie DPH preto nemusime, vybrali sme si podla pomeru, tu ide o clena z peneznej uhrady
        End If

    End Sub
    Private Sub UrobRozuctovanieKratenieKoeficient(ByVal DokladFS As tDoklad)
        Dim Rozuc As tPenaznyDennikRozuctovanie = Nothing
        Dim pohKratZaklad As tPohybCleneniePenaznyDennik
        Dim pohKratnieBezZakl As tPohybCleneniePenaznyDennik
        Dim pohKratDPH As tPohybCleneniePenaznyDennik
        Dim pohKoef As tPohybCleneniePenaznyDennik
        Dim iKoef As Decimal
        ' Settings supply the movements for the reduced base, the reduced VAT and the coefficient
        ' remainder, plus the running coefficient iKoef.
        pohKratZaklad = AplikaciaDataEcoSun.Nastavenia(AplikaciaDataEcoSun).KrateniePohybZaklad
        pohKratnieBezZakl = AplikaciaDataEcoSun.Nastavenia(AplikaciaDataEcoSun).KratenieBezZakladuPohyb
        pohKratDPH = AplikaciaDataEcoSun.Nastavenia(AplikaciaDataEcoSun).KrateniePohybDPH
        pohKoef = AplikaciaDataEcoSun.Nastavenia(AplikaciaDataEcoSun).KoeficientPohybDPH
        iKoef = AplikaciaDataEcoSun.Nastavenia(AplikaciaDataEcoSun).KoeficientPriebezny

        ' SpoluDPH in the result is the per-group difference SpoluDPH minus SpoluBezDPH. Only the
        ' first group, q(0), is used below.
        Dim q = From d As tPol In DokladFS.PolozkyBase Where d.PohybClenenie IsNot Nothing
                Group d By d.PohybClenenie, d.Koeficient, d.PomernyOdpocet, d.BezKrateniaZakladu Into Group
                Select PohybClenenie, SpoluBezDPH = CType(Group.Sum(Function(x) x.SpoluBezDPH), Decimal), SpoluDPH = CType(Group.Sum(Function(x) x.SpoluDPH - x.SpoluBezDPH), Decimal), Poznamka = Group.First.Popis, Koef = Koeficient, PomernyOdpocet, BezKrateniaZakladu

        If q(0).BezKrateniaZakladu Then
            Rozuc = New tPenaznyDennikRozuctovanie(Me.Uow)
            Rozuc.PenaznyDennik = Me
            Rozuc.PohybClenenie = Uow.GetObjectByOid(Of tPohybCleneniePenaznyDennik)(q(0).PohybClenenie)
            Rozuc.Ciastka = q(0).SpoluBezDPH
            Rozuc.Poznamka = "ZÁKLAD Názov položky: " & q(0).Poznamka
        Else 'krati sa pomerne cast
            Rozuc = New tPenaznyDennikRozuctovanie(Me.Uow)
            Rozuc.PenaznyDennik = Me
            Rozuc.PohybClenenie = Uow.GetObjectByOid(Of tPohybCleneniePenaznyDennik)(q(0).PohybClenenie)
            ' For example, a base of 200 with PomernyOdpocet 30 gives 140 here and 60 in the
            ' reduced-base record below.
            Rozuc.Ciastka = q(0).SpoluBezDPH * (100 - q(0).PomernyOdpocet) / 100 'pozor! pomerne vygenerujeme aj v pripade ze pomerne odpocty su 0
            Rozuc.Poznamka = "ZÁKLAD Názov položky: " & q(0).Poznamka
            If q(0).PomernyOdpocet > 0 Then
                Rozuc = New tPenaznyDennikRozuctovanie(Me.Uow)
                Rozuc.PenaznyDennik = Me
                If pohKratZaklad IsNot Nothing Then
                    Rozuc.PohybClenenie = Uow.GetObjectByOid(Of tPohybCleneniePenaznyDennik)(pohKratZaklad)
                End If
                Rozuc.Ciastka = q(0).SpoluBezDPH * q(0).PomernyOdpocet / 100
                Rozuc.Poznamka = "zvyšok po krátení - základ"
            End If
        End If

        Rozuc = New tPenaznyDennikRozuctovanie(Me.Uow)
        Rozuc.PenaznyDennik = Me
        Rozuc.DPH = True
        'aby sme mali konkretnu uctovku, vyberieme zo zdrojov
        Dim PohybClen As tPohybCleneniePenaznyDennik = Nothing
        ' If both Prijem and Vydaj are nonzero, the second query wins, so the movement with
        ' StlpecPohybu 30 is used.
        If Me.Prijem <> 0 And Me.Dph <> 0 Then PohybClen = (From p In Uow.Query(Of tPohybCleneniePenaznyDennik) Where p.StlpecPohybu = 25 Select p).FirstOrDefault
        If Me.Vydaj <> 0 And Me.Dph <> 0 Then PohybClen = (From p In Uow.Query(Of tPohybCleneniePenaznyDennik) Where p.StlpecPohybu = 30 Select p).FirstOrDefault
        Rozuc.PohybClenenie = Uow.GetObjectByOid(Of tPohybCleneniePenaznyDennik)(PohybClen)

        ' For example, VAT of 40 with PomernyOdpocet 25 gives 30. With Koef set and iKoef 0.8, the
        ' result becomes 24.
        Rozuc.Ciastka = q(0).SpoluDPH * (100 - q(0).PomernyOdpocet) / 100
        If q(0).Koef AndAlso iKoef <> 0 Then
            Rozuc.Ciastka = Rozuc.Ciastka * iKoef
        End If
        Rozuc.Poznamka = "DPH"

        ' Convert.ToBoolean on a Decimal is True for any nonzero value, so this matches the > 0
        ' test used for the base.
        If Convert.ToBoolean(q(0).PomernyOdpocet) Then
            Rozuc = New tPenaznyDennikRozuctovanie(Me.Uow)
            Rozuc.PenaznyDennik = Me
            Rozuc.DPH = True

            If pohKratDPH IsNot Nothing Then Rozuc.PohybClenenie = Uow.GetObjectByOid(Of tPohybCleneniePenaznyDennik)(pohKratDPH)
            Rozuc.Ciastka = q(0).SpoluDPH * q(0).PomernyOdpocet / 100
            Rozuc.Poznamka = "zvyšok po krátení - DPH"
        End If

        If q(0).Koef AndAlso Convert.ToBoolean(iKoef) Then
            Rozuc = New tPenaznyDennikRozuctovanie(Me.Uow)
            Rozuc.PenaznyDennik = Me
            Rozuc.DPH = True

            If pohKoef IsNot Nothing Then
                Rozuc.PohybClenenie = Uow.GetObjectByOid(Of tPohybCleneniePenaznyDennik)(pohKoef)
            End If
            ' This completes the VAT split. Continuing the example, (40 * 75 / 100) * (1 - 0.8) =
            ' 6, and 24 + 10 + 6 = 40.
            Rozuc.Ciastka = (q(0).SpoluDPH * (100 - q(0).PomernyOdpocet) / 100) * (1 - iKoef)
            Rozuc.Poznamka = "zvyšok po koeficiente - DPH"
        End If

    End Sub
    Private Sub UhradaPrijem(ByVal pUhrada As tSaldoPol)
        ' The foreign-currency amount is copied only when the journal agenda is a foreign-currency
        ' one.
        If Me.DennikDoklad.AgendaDennik.Devizova Then Me.PrijemCM = pUhrada.CmUhrada
        Me.Prijem = pUhrada.Uhrada
    End Sub
    Private Sub UhradaVydaj(ByVal pUhrada As tSaldoPol)
        If Me.DennikDoklad.AgendaDennik.Devizova Then Me.VydajCM = pUhrada.CmUhrada
        Me.Vydaj = pUhrada.Uhrada
    End Sub

    Public Function NieJeDPH() As Boolean
        ' Or does not short-circuit, so PlatcaDPH is read even when the first test is already
        ' True.
        Return UplatnenieDPH = eJuUplatnenieDPH.NieJeDPH Or Not PlatcaDPH
    End Function

    Public Function PrazdnaPolozka() As Boolean
        ' An item counts as empty only when all four amounts, local and foreign currency, are
        ' zero.
        If Prijem = 0 And PrijemCM = 0 And Vydaj = 0 And VydajCM = 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Sub NastavPodlaPredkontacie()
        ' Without a posting template the row stays unchanged.
        If PredkontaciaJU Is Nothing Then Exit Sub

        Me.HS = DataSpolfunEcoSun.DajHS(Me.Ucet, Me.PredkontaciaJU.HS)
        Me.PohybClenenie = Me.PredkontaciaJU.PohybClenenie
        Me.Poznamka = Me.PredkontaciaJU.Nazov
        Me.Organizacia = PredkontaciaJU.Organizacia
        ' EndEdit closes the edit after all template values are copied.
        Me.EndEdit()
    End Sub
End Class
