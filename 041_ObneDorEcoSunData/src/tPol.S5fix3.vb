' Written from its callers (tPol.7.vb NastavPredajneCeny, tPol.6.vb): the price of the item's card from a customer
' price list (tCennik Na_zákazníka) linked to the document's organisation, found the same way as the price-state
' check in tPol.6.vb (CenyNaKarte.DajNajlepsiuCenu for the document's date, price level, currency and VAT mode).
' Item1 tells whether such a price was found, Item2 is the price.
Partial Public MustInherit Class tPol

    Public Function DajCenuPodlaCennikaOrganizacie() As Tuple(Of Boolean, Decimal)
        If SkladKarta Is Nothing OrElse DokladFenrevel Is Nothing OrElse DokladFenrevel.Organizacia Is Nothing Then Return Tuple.Create(False, 0D)

        Dim cenyNaKarte As New CenyNaKarte(False)
        cenyNaKarte.ZaDatum = DokladFenrevel.Datum
        cenyNaKarte.PripravPoliaPreCenuCennikovuKarty(MyBase.Uow, tCennik.eTypCennika.Na_zákazníka)
        cenyNaKarte.CenovaHladina = CType(DokladFenrevel.DajCenovuHladinu, eCenoveHladiny)
        cenyNaKarte.OidOrganizacie = DokladFenrevel.Organizacia.Oid
        If DokladFenrevel.Mena IsNot Nothing Then
            cenyNaKarte.OidMenyZaCenu = DokladFenrevel.Mena.Oid
            cenyNaKarte.KodMenyZaCenu = DokladFenrevel.Mena.KodMeny
        Else
            cenyNaKarte.OidMenyZaCenu = Guid.Empty
            cenyNaKarte.KodMenyZaCenu = Nothing
        End If
        cenyNaKarte.CenaVypocet = DokladFenrevel.DphVypocetTyp
        cenyNaKarte.DajNajlepsiuCenu(SkladKarta, tCennik.eTypCennika.Na_zákazníka)

        If cenyNaKarte.ZoznamVybranychCennikov IsNot Nothing Then
            For Each x In cenyNaKarte.ZoznamVybranychCennikov
                If x.CenaCennikova = 0 OrElse x.Typ <> tCennik.eTypCennika.Na_zákazníka Then Continue For
                Dim cennik As tCennik = MyBase.Uow.GetObjectByKey(Of tCennik)(x.Oid)
                If cennik?.CennikOrganizacie IsNot Nothing AndAlso
                   cennik.CennikOrganizacie.Cast(Of tCennikOrganizacia).Any(Function(y) y.Organizacia IsNot Nothing AndAlso y.Organizacia.Oid = DokladFenrevel.Organizacia.Oid) Then
                    Return Tuple.Create(True, x.CenaCennikova)
                End If
            Next
        End If
        Return Tuple.Create(False, 0D)
    End Function

End Class
