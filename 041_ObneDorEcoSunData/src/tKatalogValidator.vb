' Validation rules for catalog cards (tKatalog). Init registers the rules on tKatalogValidator,
' and each nested rule sets Sprava and TypChyby and returns False from Validacia when its check
' fails. Most rules first cast the business object to tKatalog, reset their message through
' NastavDefaultChybu and return True at once for the dot card that JeBodkova recognises. Duplicate
' checks query the card's own unit of work through XPQuery or FindObject, and ValidaciaCislo also
' opens units of work for the neighbouring fiscal year. ValidaciaCislo keeps state between calls
' in ZmeneneOid: NastavDefaultHodnotu resets it, and SpravValidaciu sets it when a new card adopts
' the Oid of a card from another year and clears it when the number changes. Several rules act
' only when an application flag such as Ellarel, Jaldebex or Kaktus is set.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.DXErrorProvider.ErrorType
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Public Class tKatalogValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' Recognises a card whose Cislo is exactly "." and whose Charakter is Neskladová. A Nothing
    ''' card or a Nothing Cislo gives False, so such cards still go through the full checks. The
    ''' DphSadzba, Nazov, HlDodavatel, KatalogoveCislo, MJ and JeON rules return True at once for a
    ''' card this method accepts.
    ''' </summary>
    Public Shared Function JeBodkova(Katalog As tKatalog) As Boolean

        Dim cislo As String = "."

        If Katalog Is Nothing Then Return False '#431689

        If Katalog.Cislo IsNot Nothing Then

            Return Katalog.Cislo.Equals(cislo) And Katalog.Charakter = eCharakterKarty.Neskladová

        End If

        Return False

    End Function

    ''' <summary>
    ''' Each call to PridajPravidlo gets a new rule instance, so instance state such as
    ''' ValidaciaCislo.ZmeneneOid belongs to this validator alone.
    ''' </summary>
    Public Overrides Sub Init()

        MyBase.Init()

        ' The commit rule is registered first, then the field rules, then the supplier, department
        ' and language rules, and finally the price rules.
        PridajPravidlo(New ValidaciaVazbyZvitkuLorreRex, Me)
        PridajPravidlo(New ValidaciaCislo, Me)
        PridajPravidlo(New ValidaciaCisloVariantKod, Me)
        PridajPravidlo(New ValidaciaCisloVariantNazov, Me)
        PridajPravidlo(New ValidaciaNazov, Me)
        PridajPravidlo(New ValidaciaNazov2, Me)
        PridajPravidlo(New ValidaciaCisloEan, Me)
        PridajPravidlo(New ValidaciaJeON, Me)
        PridajPravidlo(New ValidaciaDphSadzba, Me)
        PridajPravidlo(New ValidaciaMJ, Me)
        PridajPravidlo(New ValidaciaDeleteKatalog, Me)

        PridajPravidlo(New ValidaciaHlDodavatel, Me)
        PridajPravidlo(New ValidaciaKatalogoveCislo, Me)
        PridajPravidlo(New ValidaciaOddelenie, Me)
        PridajPravidlo(New ValidaciaJazyk1Nazov2, Me)
        PridajPravidlo(New ValidaciaJazyk2Nazov2, Me)
        PridajPravidlo(New ValidaciaJazyk3Nazov2, Me)
        PridajPravidlo(New ValidaciaJazyk4Nazov2, Me)

        ' Each price level from 1 to 8 has a pair of rules, CenaBezDphN and CenaDphN, and all of
        ' them delegate to the same range method on tKatalog.
        PridajPravidlo(New ValidaciaCenaBezDph1, Me)
        PridajPravidlo(New ValidaciaCenaDph1, Me)

        PridajPravidlo(New ValidaciaCenaBezDph2, Me)
        PridajPravidlo(New ValidaciaCenaDph2, Me)

        PridajPravidlo(New ValidaciaCenaBezDph3, Me)
        PridajPravidlo(New ValidaciaCenaDph3, Me)

        PridajPravidlo(New ValidaciaCenaBezDph4, Me)
        PridajPravidlo(New ValidaciaCenaDph4, Me)

        PridajPravidlo(New ValidaciaCenaBezDph5, Me)
        PridajPravidlo(New ValidaciaCenaDph5, Me)

        PridajPravidlo(New ValidaciaCenaBezDph6, Me)
        PridajPravidlo(New ValidaciaCenaDph6, Me)

        PridajPravidlo(New ValidaciaCenaBezDph7, Me)
        PridajPravidlo(New ValidaciaCenaDph7, Me)

        PridajPravidlo(New ValidaciaCenaBezDph8, Me)
        PridajPravidlo(New ValidaciaCenaDph8, Me)

    End Sub


    ''' <summary>
    ''' Runs only when Ellarel is set. It fails if this card's catalog number equals the main
    ''' number of any card. The query does not exclude this card itself.
    ''' </summary>
    Private Shared Function DuplicitaKatalogovehoCislaVSHlavneCislo(aplikaciaData As AplikaciaDataEcosun, value As Object, lKat As tKatalog) As (sprava As String, success As Boolean)

        ' Starts as success with an empty message, and only the Ellarel branch can turn it into a
        ' failure.
        Dim result As (sprava As String, success As Boolean) = (String.Empty, True)

        If aplikaciaData.SpolocneAppDataEcoSun.Ellarel = True Then
            Dim iSel As New List(Of String)

            ' Finds cards whose main number (Cislo) equals this card's catalog number
            ' (KatalogoveCislo) in the card's own unit of work, and collects those main numbers.
            iSel.AddRange(New XPQuery(Of tKatalog)(lKat.Uow).Where(Function(kat) kat.Cislo = lKat.KatalogoveCislo).Select(Function(kat) kat.Cislo))

            ' Distinct keeps repeated numbers out of the message, while iSel keeps every match for
            ' the count and the Contains test.
            Dim sCisla As String = String.Join(", ", iSel.Distinct)

            If iSel.Count > 0 Then
                ' Every collected value equals KatalogoveCislo, so Contains(lKat.Cislo) is true
                ' only when this card's main number equals its own catalog number. Example: a card
                ' with Cislo "A7" and KatalogoveCislo "A7" gets the first message. A card with
                ' KatalogoveCislo "A7" and another Cislo gets the second message when any card has
                ' "A7" as its main number.
                If iSel.Contains(lKat.Cislo) Then

                    result.sprava = $"Katalógové číslo ""{lKat.KatalogoveCislo}"" sa zhoduje s hlavným číslom tejto karty"
                    result.success = False

                Else

                    result.sprava = $"Katalógové číslo ""{lKat.KatalogoveCislo}"" už existuje ako hlavné číslo karty na katalógu ""{sCisla}"""
                    result.success = False

                End If

            End If

        End If

        Return result

    End Function


    ''' <summary>
    ''' When the GlobalOasis setting KontrolovatDuplicituKatCisel is on, checks whether a catalog
    ''' number is used elsewhere. For a card it looks at other cards and at organization relations
    ''' of other cards. For a relation it looks at other relations of a different card. Either
    ''' argument may be Nothing. If both are given and both find duplicates, the relation message
    ''' replaces the card message. ValidaciaKatalogoveCislo calls it with the card only.
    ''' </summary>
    Public Shared Function DuplicitaKatalogovehoCislaNapriecVsetkymiKatalogmi(ADE As AplikaciaDataEcosun,
                                                                              lOrgRel As tOrganizaciaRelacia,
                                                                              lKat As tKatalog) As (sprava As String, success As Boolean)

        Dim result As (sprava As String, success As Boolean) = (String.Empty, True)

        If ADE.Nastavenia.GlobalOasis.KontrolovatDuplicituKatCisel = True Then

            ' An empty or missing catalog number is never treated as a duplicate, and lKat?. lets
            ' a Nothing card skip this half.
            If Not String.IsNullOrEmpty(lKat?.KatalogoveCislo) Then

                Dim iKatalogy As New List(Of String)

                ' Other cards with the same KatalogoveCislo. The reference test kat IsNot lKat
                ' stops the card from matching itself, even before it is saved.
                iKatalogy.AddRange(New XPQuery(Of tKatalog)(lKat.Uow).Where(Function(kat) kat IsNot lKat AndAlso kat.KatalogoveCislo = lKat.KatalogoveCislo).Select(Function(kat) kat.Cislo))

                ' Relations also carry a KatalogoveCislo. Relations of other cards with the same
                ' value count as duplicates and add their card's main number, while relations
                ' without a card are skipped here.
                iKatalogy.AddRange(
                    New XPQuery(Of tOrganizaciaRelacia)(lKat.Uow).Where(Function(r) r.Katalog IsNot Nothing AndAlso r.Katalog IsNot lKat AndAlso r.KatalogoveCislo = lKat.KatalogoveCislo).Select(Function(r) r.Katalog.Cislo)
                )

                If iKatalogy IsNot Nothing AndAlso iKatalogy.Count > 0 Then

                    ' Example: cards "10" and "12" carry the number and a relation of card "12"
                    ' does too, so the list holds "10", "12", "12" and the message shows "10, 12".
                    Dim sCisla As String = String.Join(", ", iKatalogy.Distinct)

                    result.sprava = $"Katalógové číslo ""{lKat.KatalogoveCislo}"" už existuje na katalógu ""{sCisla}""!"
                    result.success = False

                End If

            End If

            If Not String.IsNullOrEmpty(lOrgRel?.KatalogoveCislo) Then

                ' Other relations with the same number that belong to a different card. Two
                ' relations of the same card may share the number.
                Dim iDuplicity = New XPQuery(Of tOrganizaciaRelacia)(lOrgRel.Uow).Where(Function(r) r IsNot lOrgRel AndAlso r.KatalogoveCislo = lOrgRel.KatalogoveCislo AndAlso r.Katalog IsNot lOrgRel.Katalog)

                If iDuplicity IsNot Nothing AndAlso iDuplicity.Count > 0 Then

                    ' Duplicates that have a card are reported by its number. Relations without a
                    ' card have no number to show, so their Oids are appended below.
                    Dim sCisla As String = String.Join(", ", (From d In iDuplicity Where d.Katalog IsNot Nothing Select d.Katalog.Cislo))

                    result.sprava = $"Katalógové číslo ""{lOrgRel.KatalogoveCislo}"" už existuje na katalógu ""{sCisla}""."

                    Dim nullKatDuplicity = From d In iDuplicity Where d.Katalog Is Nothing

                    Dim oids As String = String.Join(", ", (From d In nullKatDuplicity Select d.Oid))

                    ' String.Join over an empty sequence gives an empty string, so the suffix is
                    ' added only when at least one relation without a card was found.
                    If Not String.IsNullOrEmpty(oids) Then

                        result.sprava &= $" a org relácii s oid ""{oids}"""

                    End If

                    result.success = False

                End If

            End If

        End If

        Return result

    End Function


    ''' <summary>
    ''' Commit-stage rule that keeps ValidaciaCommit's behaviour and only raises its error type to
    ''' Critical.
    ''' </summary>
    Public Class ValidaciaVazbyZvitkuLorreRex
        Inherits ValidaciaCommit

        Sub New()
            MyBase.New()
            Me.TypChyby = ErrorType.Critical

        End Sub

    End Class

    ''' <summary>
    ''' Requires a VAT rate on cards of a VAT payer and checks that the rate is valid for the
    ''' application's year or period. It can switch TypChyby between Critical and Warning, so the
    ''' type must be read together with the result.
    ''' </summary>
    Public Class ValidaciaDphSadzba
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()

            Me.PropertyName = "DphSadzba!"

        End Sub

        Public Overrides Sub NastavDefaultChybu()

            Me.Sprava = "Sadzba DPH musí byť zadaná."
            Me.TypChyby = Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            ' Restores the default message and Critical type first, because an earlier run may
            ' have left a Warning or another message on this instance.
            Me.NastavDefaultChybu()

            ' A non-payer needs no rate, so the rule passes before the object is even cast.
            If Not BussinessObjekt.oAplikaciaData.PlatcaDPH Then Return True

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            If JeBodkova(katalog) Then Return True

            ' A missing rate fails, except on a new variant card, which may still be without a
            ' rate and passes.
            If katalog.DphSadzba Is Nothing Then

                If Not (katalog.VariantTyp = tKatalog.eVariantTyp.Variant AndAlso katalog.NovyZaznam) Then Return False

                Return True

            End If

            ' Calendar years compare only the year part of the rate's validity. Other fiscal years
            ' compare full dates against a reference day inside the current period.
            If katalog.Uow.AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny = True Then

                Dim rok = katalog.Uow.AplikaciaDataEcoSun.RokAkoInt

                ' Example: in application year N, a rate valid from the start of year N+1 gives
                ' PlatnostOd.Year > N and is reported as out of range with Critical type.
                If katalog.DphSadzba.PlatnostOd.Year > rok Or katalog.DphSadzba.PlatnostDo.Year < rok Then

                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Me.Sprava = $"{katalog.DphSadzba.Percento}% sadzba DPH je mimo platný rozsah"

                    Return False

                Else
                    ' A rate within its range but equal to 20 or 10 percent returns False with
                    ' Warning type when the application year is exactly 2025.
                    If (katalog.DphSadzba.Percento = 20 Or
                        katalog.DphSadzba.Percento = 10) AndAlso katalog.oAplikaciaData.RokAkoInt = 2025 Then

                        Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                        Me.Sprava = $"{katalog.DphSadzba.Percento}% sadzba DPH je neplatná v tomto roku"

                        Return False

                    End If

                End If

            Else

                Dim rozsah As AppRok = katalog.Uow.AplikaciaDataEcoSun.ROT.AppRok

                Dim Obdobie = katalog.Uow.AplikaciaDataEcoSun.ROT.Obdobie

                ' Picks the reference day. It is the start of the current period when Obdobie is
                ' between 1 and PocetObdobi, the year start when Obdobie is 0 or less, and the
                ' year end when Obdobie is above the period count. Example: with 12 periods,
                ' Obdobie 3 gives the start of period 3, 0 gives the year start and 13 the year
                ' end.
                Dim cas As Date = If(Obdobie >= 1 AndAlso Obdobie <= rozsah.PocetObdobi,
                        rozsah.ZaciatokObdobia(Obdobie),
                        If(Obdobie <= 0,
                            rozsah.RokuZaciatok.Date,
                            rozsah.RokuKoniec.Date))

                ' Dates are compared without their time part, so a rate valid until the reference
                ' day itself still passes.
                If katalog.DphSadzba.PlatnostOd.Date > cas OrElse katalog.DphSadzba.PlatnostDo.Date < cas Then

                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Me.Sprava = $"{katalog.DphSadzba.Percento}% sadzba DPH je mimo platný rozsah"

                    Return False

                End If

                ' Here the 20 or 10 percent warning applies from 2025 onward, taken from the year
                ' of the reference day, while the calendar branch tests for 2025 only.
                If (katalog.DphSadzba.Percento = 20 Or katalog.DphSadzba.Percento = 10) AndAlso cas.Year >= 2025 Then

                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                    Me.Sprava = $"{katalog.DphSadzba.Percento}% sadzba DPH je neplatná v tomto roku"

                    Return False

                End If

            End If


            Return True

        End Function

    End Class


    ''' <summary>
    ''' Delete-stage rule that keeps ValidaciaDelete's behaviour unchanged.
    ''' </summary>
    Public Class ValidaciaDeleteKatalog
        Inherits ValidaciaDelete

        Sub New()
            MyBase.New()


        End Sub
    End Class


    ''' <summary>
    ''' Checks that the card's main EAN is not used elsewhere: as another card's main EAN, as an
    ''' additional EAN when ViacEAN is on, or as the EAN of a packaging unit (Balenie). The first
    ''' match ends the check with a message that names the other card.
    ''' </summary>
    Public Class ValidaciaCisloEan
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()

            Me.PropertyName = "EAN"

        End Sub

        Public Overrides Sub NastavDefaultChybu()

            Me.Sprava = "Duplicitný EAN"
            Me.TypChyby = Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Me.NastavDefaultChybu()

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            ' Cards without an EAN and unchanged cards are not searched, so a stored duplicate
            ' shows up only once the card is edited.
            If String.IsNullOrEmpty(katalog.EAN) Then Return True
            If Not katalog.MaZmeny Then Return True

            ' With PovolitDuplicityEAN the type becomes Warning before any search. The later
            ' branches change only Sprava, so in that case every duplicate found here is a
            ' warning.
            If katalog.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PovolitDuplicityEAN = True Then Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning


            ' The Oid inequality keeps the card from finding itself. The EAN goes in as a criteria
            ' parameter, not as text inside the expression.
            Dim hEan = katalog.Uow.FindObject(Of tKatalog)(CriteriaOperator.Parse($"({NameOf(tKatalog.EAN)} = ?) And ({NameOf(tKatalog.Oid)} <> ?)", katalog.EAN, katalog.Oid))

            If hEan IsNot Nothing Then

                Me.Sprava = $"Duplicitný hlavný EAN (nájdené, katalóg: ""{hEan.CisloNazov}"")"

                Return False

            End If

            If katalog.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ViacEAN Then

                Dim ean As tEANKarty

                ean = katalog.Uow.FindObject(Of tEANKarty)(CriteriaOperator.Parse($"{NameOf(tEANKarty.Ean)} = ?", katalog.EAN))

                ' An additional EAN counts only when it is bound to a card and not deleted. There
                ' is no card filter, so an additional EAN of this same card with the same value is
                ' reported too.
                If ean IsNot Nothing AndAlso ean.Katalog IsNot Nothing AndAlso Not ean?.IsDeleted Then

                    Me.Sprava = $"Duplicitný hlavný EAN (v ďalších EAN nájdené, katalóg: ""{ean.Katalog.CisloNazov}"")"

                    Return False

                End If

            End If


            ' Only secondary units of type Balenie are searched. The message reads mjpv.Katalog
            ' and mjpv.MJ without a Nothing check.
            Dim mjpv = katalog.Uow.FindObject(Of tMjPV)(CriteriaOperator.Parse($"{NameOf(tMjPV.Ean)} = ? And {NameOf(tMjPV.Typ)} = ?", katalog.EAN, eTypMJ.Balenie))

            If mjpv IsNot Nothing Then

                Me.Sprava = $"Duplicitný hlavný EAN (v EAN-och vedľajších merných jednotiek nájdená zhoda, katalóg: ""{mjpv.Katalog.CisloNazov}"", balenie: ""{mjpv.MJ.Kod}"")"

                Return False

            End If

            Return True

        End Function

    End Class

    ''' <summary>
    ''' Checks each additional EAN of a changed card. The main EAN must be present and no entry may
    ''' be empty. Unless PovolitDuplicityEAN is set, an entry may not equal this card's main EAN,
    ''' another card's main EAN or another non-deleted additional EAN, and may not appear more than
    ''' once in the pending data.
    ''' </summary>
    Public Class ValidaciaEanDalsie
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()

            Me.PropertyName = "EANy!"

        End Sub

        Public Overrides Sub NastavDefaultChybu()

            Me.Sprava = "Duplicitný EAN v ďalších kódoch"
            Me.TypChyby = Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Me.NastavDefaultChybu()

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            ' Unchanged cards skip every check, including the emptiness tests.
            If Not katalog.MaZmeny Then Return True

            ' The empty-main-EAN test sits inside the loop, so it fires only when the card has at
            ' least one additional EAN.
            For Each ean As tEANKarty In katalog.EANy

                If ExtensionsString.IsEmpty(katalog.EAN) Then

                    Me.Sprava = "Hlavný EAN nemôže byť prázdny, ak sa použijú ďalšie EAN kódy"
                    If Not katalog.oAplikaciaData.SpolocneAppData.Pelmevex Then Me.TypChyby = Critical

                    Return False

                End If

                If ExtensionsString.IsEmpty(ean.Ean) Then

                    Me.Sprava = "EAN v ďalších kódoch je prázdny"
                    Me.TypChyby = Critical

                    Return False

                End If

                ' Allowing duplicates skips the remaining comparisons for this entry, but the
                ' emptiness tests above still apply.
                If katalog.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PovolitDuplicityEAN = True Then Continue For

                If ean.Ean.Equals(katalog.EAN) Then

                    Me.Sprava = $"Duplicitný EAN ""{ean.Ean}"" v ďalších kódoch (s hlavným EAN tohto katalógu)"
                    Me.TypChyby = Critical

                    Return False

                End If

                ' Searches the main EANs of all cards. A match with this card's own main EAN was
                ' already rejected just above.
                Dim hEan = ean.Uow.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{NameOf(tKatalog.EAN)} = ?", ean.Ean))

                If hEan IsNot Nothing Then

                    Me.Sprava = $"Duplicitný ďalší EAN ""{ean.Ean}"" (v hlavnom EAN nájdené, katalóg: {hEan.CisloNazov})"
                    Me.TypChyby = Critical

                    Return False

                End If

                ' Excludes the entry itself by Oid. The trailing False is FindObject's
                ' selectDeleted argument, and the IsDeleted test below also ignores a deleted
                ' match.
                Dim eanDalsi = ean.Uow.FindObject(Of tEANKarty)(CriteriaOperator.Parse($"({NameOf(tEANKarty.Ean)} = ?) And ({NameOf(tEANKarty.Oid)} <> ?)", ean.Ean, ean.Oid), False)

                If eanDalsi IsNot Nothing Then

                    If Not eanDalsi.IsDeleted Then

                        Me.Sprava = $"Duplicitný ďalší EAN ""{ean.Ean}"" (v ďalších EAN nájdené, katalóg: {eanDalsi.Katalog.CisloNazov})"
                        Me.TypChyby = Critical

                        Return False

                    End If

                End If

                ' EvaluateInTransaction counts over stored data together with the unit of work's
                ' pending changes, so two new entries with the same code are also caught. Example:
                ' one stored and one new entry with the same code give a count of 2 and fail.
                Dim cInfo = ean.Uow.Dictionary.GetClassInfo(GetType(tEANKarty))

                Dim nasOpakovanie = Convert.ToInt32(ean.Uow.EvaluateInTransaction(cInfo, CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse($"{NameOf(tEANKarty.Ean)} = ?", ean.Ean)))

                If nasOpakovanie > 1 Then

                    Me.Sprava = $"Duplicitný ďalší EAN ""{ean.Ean}"""
                    Me.TypChyby = Critical

                    Return False

                End If

            Next

            Return True

        End Function

    End Class

    ''' <summary>
    ''' Checks the main card number, proposes one for new cards, and guards it against reuse in this
    ''' year and in the neighbouring fiscal year.
    ''' </summary>
    Public Class ValidaciaCislo
        Inherits ValidacnePravidlo

        ''' <summary>
        ''' Records whether SpravValidaciu gave a new card the Oid of a card found in another year
        ''' (zmena) and for which number (cislo), so the Oid can be taken back if the number changes
        ''' later.
        ''' </summary>
        Private ZmeneneOid As (zmena As Boolean, cislo As String)

        Sub New()
            MyBase.New()

            Me.PropertyName = NameOf(tKatalog.Cislo)

        End Sub

        Public Overrides Sub NastavDefaultChybu()

            Me.Sprava = My.Resources.Číslo_nesmie_byť_prázdne
            Me.TypChyby = Critical

        End Sub

        ''' <summary>
        ''' For a new card without a number, proposes one from the highest stored number. Max runs
        ''' in a separate UnitOfWorkEcoSun over stored data and compares the numbers as text.
        ''' </summary>
        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)

            ZmeneneOid = (False, String.Empty)

            If BussinessObjekt.NovyZaznam Then

                Dim lKat As tKatalog = CType(BussinessObjekt, tKatalog)

                If lKat.Cislo Is Nothing Then

                    Dim lUOW As New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)

                    ' Example: with stored numbers "9" and "10", the text maximum is "9", not
                    ' "10", and the increment starts from "9".
                    Dim CisloMAX As String = CType(lUOW.Evaluate(Of tKatalog)(CriteriaOperator.Parse($"Max({NameOf(tKatalog.Cislo)})"), Nothing), String)

                    ' An empty table gives Nothing and leaves Cislo empty, so Validacia later
                    ' reports the empty-number message.
                    If CisloMAX IsNot Nothing Then

                        ' Either setting switches to NumericIncrement, and iNovyRadOdJednotiek is
                        ' passed in as False.
                        Dim iCislovanieNovychKarietNumericky As Boolean = lKat.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.CislovanieNovychKarietNumericky OrElse lKat.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.CislaKarietNumericke
                        Dim iNovyRadOdJednotiek As Boolean = False

                        If Not iCislovanieNovychKarietNumericky Then
                            lKat.Cislo = StringIncrement(CisloMAX)
                        Else
                            lKat.Cislo = NumericIncrement(CisloMAX, iNovyRadOdJednotiek)
                        End If

                    End If

                End If

            End If

        End Sub

        ''' <summary>
        ''' Passes this instance to SpravValidaciu, which makes Oid adoption and ZmeneneOid
        ''' available. On failure the message from the returned tuple replaces Sprava.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Me.NastavDefaultChybu()

            Dim lKat As tKatalog = CType(BussinessObjekt, tKatalog)

            Dim cislo As String = lKat.Cislo

            Dim vysledok = SpravValidaciu(Me, lKat, cislo)

            If Not vysledok.success Then

                Me.Sprava = vysledok.sprava

                Return False

            End If

            Return True

        End Function

        ''' <summary>
        ''' Shared core of the number check. Callers without a rule pass Nothing, and then
        ''' duplicates are checked through the shared ValidaciaDuplicity with the explicit number
        ''' and no Oid is ever adopted. cislo may differ from katalog.Cislo, so a caller can test a
        ''' proposed number before assigning it.
        ''' </summary>
        Public Shared Function SpravValidaciu(validacnePravidlo As ValidacnePravidlo, katalog As tKatalog, cislo As String) As (success As Boolean, sprava As String)

            If Not DataSpolFun.MaHodnotu(cislo) Then Return (False, My.Resources.Číslo_nesmie_byť_prázdne)

            ' An unchanged card whose stored number is the one being tested passes at once,
            ' without any database search.
            If katalog.MaZmeny = False AndAlso katalog.Cislo = cislo Then Return (True, String.Empty)

            ' Uniqueness within the same year is enforced only for cards whose variant type is
            ' Ziadny.
            If katalog.VariantTyp = tKatalog.eVariantTyp.Ziadny Then

                Dim isValid As Boolean

                If validacnePravidlo Is Nothing Then

                    isValid = ObneDor.Fw.Data.ValidacnePravidlo.ValidaciaDuplicity(Nothing, NameOf(tKatalog.Cislo), katalog, True, cislo, My.Resources.Duplicitné_číslo)

                Else

                    isValid = validacnePravidlo.ValidaciaDuplicity(katalog, My.Resources.Duplicitné_číslo)

                End If

                If Not isValid Then Return (False, My.Resources.Duplicitné_číslo)

            End If

            ' For a variant under a parent, the cross-year search and all later checks use
            ' CisloVariantKod instead of the passed number.
            If katalog.VariantRodic IsNot Nothing AndAlso
                katalog.VariantTyp = tKatalog.eVariantTyp.Variant Then

                cislo = katalog.CisloVariantKod

            End If

            ' The cross-year search runs only for new cards or when the number differs from the
            ' value loaded from storage.
            If katalog.NovyZaznam OrElse katalog.GetOldValue(NameOf(tKatalog.Cislo), Nothing)?.ToString <> cislo Then

                If katalog.AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then

                    Dim aktualnyRok As Integer = katalog.AplikaciaDataEcoSun.RokAkoInt

                    ' Takes the two most recent fiscal years, and the other one is searched only
                    ' when the current year is among them. Example: with years N-1, N and N+1,
                    ' running in N searches N+1, running in N+1 searches N, and running in N-1
                    ' searches nothing.
                    Dim roky = New XPQuery(Of tUctovnyRok)(katalog.Uow) _
                        .OrderByDescending(Function(r) r.Zaciatok.Year) _
                        .Select(Function(r) r.Zaciatok.Year).Take(2).ToList

                    If roky.Contains(aktualnyRok) Then

                        For Each rOk In roky

                            If rOk = aktualnyRok Then Continue For

                            ' Each other year gets its own unit of work, and Using disposes of it
                            ' before the next iteration or a return.
                            Using newUOW = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(katalog.AplikaciaDataEcoSun, rOk, eAplikaciaTyp.EcoSun, "1")

                                ' AndAlso binds tighter than OrElse. A card therefore matches with
                                ' the same number and variant type, or with variant type 20, the
                                ' same type and code and the number cislo-code. Example: cislo
                                ' "100" with VariantKod "B" also matches a card numbered "100-B".
                                Dim najdeny = New XPQuery(Of tKatalog)(newUOW) _
                                               .Where(Function(kat) kat.Cislo = cislo AndAlso kat.VariantTyp = katalog.VariantTyp OrElse
                                                          kat.VariantTyp = 20 AndAlso kat.VariantTyp = katalog.VariantTyp AndAlso kat.VariantKod = katalog.VariantKod AndAlso kat.Cislo = cislo & "-" & katalog.VariantKod) _
                                               .Select(Function(kat) New With {kat.Oid, kat.Cislo, kat.VariantTyp}).FirstOrDefault

                                ' If nothing matched, existing cards and non-variant cards search
                                ' again by number alone, whatever the variant type. A new variant
                                ' does not.
                                If najdeny Is Nothing AndAlso (Not katalog.NovyZaznam OrElse
                                    Not katalog.VariantTyp = tKatalog.eVariantTyp.Variant) Then

                                    najdeny = New XPQuery(Of tKatalog)(newUOW) _
                                               .Where(Function(kat) kat.Cislo = cislo) _
                                               .Select(Function(kat) New With {kat.Oid, kat.Cislo, kat.VariantTyp}).FirstOrDefault

                                End If

                                ' A match with an empty Oid is ignored.
                                If najdeny IsNot Nothing AndAlso najdeny.Oid <> Nothing Then

                                    ' katPovodny is True when the found Oid already exists in the
                                    ' current year's unit of work.
                                    Dim katPovodny = New XPQuery(Of tKatalog)(katalog.Uow) _
                                    .Where(Function(kat) kat.Oid = najdeny.Oid).Any

                                    ' Comparison binds tighter than Not, so Not negates the whole
                                    ' equality with the stored number. A renamed Sumarny or Ziadny
                                    ' card that finds itself in the other year, with the same Oid
                                    ' and number, is not a conflict.
                                    If Not katalog.GetOldValue(NameOf(tKatalog.Cislo), Nothing)?.ToString = cislo AndAlso
                                        cislo = najdeny.Cislo AndAlso
                                        katalog.Oid = najdeny.Oid AndAlso
                                        {tKatalog.eVariantTyp.Sumarny, tKatalog.eVariantTyp.Ziadny}.Contains(katalog.VariantTyp) Then

                                        Continue For

                                    Else

                                        Dim isFromView = validacnePravidlo IsNot Nothing

                                        ' Only with a rule instance: a new card whose match is not
                                        ' yet in the current year and whose variant type fits
                                        ' takes over that Oid instead of failing, and ZmeneneOid
                                        ' records it. Any other match fails.
                                        If isFromView AndAlso katalog.NovyZaznam AndAlso Not katPovodny _
                                            AndAlso (katalog.VariantTyp = najdeny.VariantTyp OrElse
                                                        katalog.VariantTyp = tKatalog.eVariantTyp.Ziadny) Then

                                            katalog.Oid = najdeny.Oid
                                            Dim pravidloCislo As ValidaciaCislo = CType(validacnePravidlo, ValidaciaCislo)
                                            pravidloCislo.ZmeneneOid.zmena = True
                                            pravidloCislo.ZmeneneOid.cislo = cislo

                                        Else

                                            Dim ina As String = ""

                                            ' A later year means the number cannot be used now. An
                                            ' earlier year means year-end closing will carry that
                                            ' card in. Both cases fail.
                                            If rOk > aktualnyRok Then
                                                ina = $"použitie čísla v {aktualnyRok} nie je možné"
                                            Else
                                                ina = $"ročná uzávierka ho prenesie do {aktualnyRok} aj so stavmi a všetkými údajmi"
                                            End If

                                            Return (False, $"Katalóg s týmto číslom už existuje v roku {rOk}, {ina}")

                                        End If

                                    End If

                                End If

                            End Using
                        Next

                    End If

                Else

                    ' Non-calendar fiscal years use the same search, but years are identified by
                    ' Nazov, compared with AppRok.Rok, and ordered by full start date.
                    Dim rokAplikacie = katalog.AplikaciaDataEcoSun.ROT.AppRok

                    Dim tRoky = New XPQuery(Of tUctovnyRok)(katalog.Uow) _
                           .OrderByDescending(Function(r) r.Zaciatok) _
                           .Select(Function(r) r).Take(2).ToList

                    If tRoky.Any(Function(r) r.Nazov = rokAplikacie.Rok) Then

                        For Each rOk In tRoky

                            If rOk.Nazov = rokAplikacie.Rok Then Continue For

                            Using newUOW = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(katalog.AplikaciaDataEcoSun, rOk.Nazov, eAplikaciaTyp.EcoSun, "1")

                                Dim najdeny = New XPQuery(Of tKatalog)(newUOW) _
                                               .Where(Function(kat) kat.Cislo = cislo AndAlso kat.VariantTyp = katalog.VariantTyp OrElse
                                                          kat.VariantTyp = 20 AndAlso kat.VariantTyp = katalog.VariantTyp AndAlso kat.VariantKod = katalog.VariantKod AndAlso kat.Cislo = cislo & "-" & katalog.VariantKod) _
                                               .Select(Function(kat) New With {kat.Oid, kat.Cislo, kat.VariantTyp}).FirstOrDefault


                                If najdeny Is Nothing AndAlso (Not katalog.NovyZaznam OrElse
                                    Not katalog.VariantTyp = tKatalog.eVariantTyp.Variant) Then

                                    najdeny = New XPQuery(Of tKatalog)(newUOW) _
                                               .Where(Function(kat) kat.Cislo = cislo) _
                                               .Select(Function(kat) New With {kat.Oid, kat.Cislo, kat.VariantTyp}).FirstOrDefault

                                End If

                                If najdeny IsNot Nothing AndAlso najdeny.Oid <> Nothing Then


                                    Dim katPovodny = New XPQuery(Of tKatalog)(katalog.Uow) _
                                    .Where(Function(kat) kat.Oid = najdeny.Oid).Any

                                    If Not katalog.GetOldValue(NameOf(tKatalog.Cislo), Nothing)?.ToString = cislo AndAlso
                                        cislo = najdeny.Cislo AndAlso
                                        katalog.Oid = najdeny.Oid AndAlso
                                        {tKatalog.eVariantTyp.Sumarny, tKatalog.eVariantTyp.Ziadny}.Contains(katalog.VariantTyp) Then

                                        Continue For

                                    Else

                                        Dim isFromView = validacnePravidlo IsNot Nothing

                                        If isFromView AndAlso katalog.NovyZaznam AndAlso Not katPovodny _
                                            AndAlso (katalog.VariantTyp = najdeny.VariantTyp OrElse
                                                        katalog.VariantTyp = tKatalog.eVariantTyp.Ziadny) Then

                                            katalog.Oid = najdeny.Oid
                                            Dim pravidloCislo As ValidaciaCislo = CType(validacnePravidlo, ValidaciaCislo)
                                            pravidloCislo.ZmeneneOid.zmena = True
                                            pravidloCislo.ZmeneneOid.cislo = cislo

                                        Else

                                            Dim ina As String = ""

                                            ' Which message is shown depends on whether the other
                                            ' year starts after the start of the application's
                                            ' year.
                                            If rOk.Zaciatok.Date > rokAplikacie.RokuZaciatok.Date Then
                                                ina = $"použitie čísla v {rokAplikacie.Rok} nie je možné"
                                            Else
                                                ina = $"ročná uzávierka ho prenesie do {rokAplikacie.Rok} aj so stavmi a všetkými údajmi"
                                            End If

                                            Return (False, $"Katalóg s týmto číslom už existuje v roku {rOk.Nazov}, {ina}")

                                        End If

                                    End If

                                End If
                            End Using
                        Next
                    End If
                End If
            End If

            ' If an earlier call gave this new card an Oid for another number, the number has
            ' changed since, so the flag is cleared and Oid goes back to Nothing. A call that
            ' adopted the Oid in this same run stored this cislo, so the card keeps it.
            If katalog.NovyZaznam AndAlso validacnePravidlo IsNot Nothing Then

                Dim valCislo As ValidaciaCislo = CType(validacnePravidlo, ValidaciaCislo)

                If valCislo.ZmeneneOid.zmena AndAlso valCislo.ZmeneneOid.cislo <> cislo Then

                    valCislo.ZmeneneOid.zmena = False
                    valCislo.ZmeneneOid.cislo = String.Empty

                    katalog.Oid = Nothing

                End If

            End If

            ' With CislaKarietNumericke, IsNumeric decides whether the number is accepted.
            If katalog.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.CislaKarietNumericke Then

                If Not IsNumeric(cislo) Then

                    Return (False, $"Číslo karty musí byť celé číslo")

                End If

            End If


            ' Under Kaktus, a new or renamed plain number may not be the prefix of an existing
            ' hyphenated number. Example: creating "250" fails when "250-1" exists. Numbers for
            ' which ToInteger gives 0, numbers with a hyphen, and variants skip the search through
            ' the empty Then branch.
            If katalog.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Kaktus Then

                If katalog.NovyZaznam OrElse
                        (katalog.MaZmeny AndAlso katalog.GetOldValue(NameOf(tKatalog.Cislo), Nothing)?.ToString <> cislo) Then

                    If ExtensionsString.ToInteger(cislo) = 0 Or cislo.Contains("-") Or katalog.VariantTyp = tKatalog.eVariantTyp.Variant Then

                    Else

                        ' A separate unit of work searches stored cards, so pending cards of the
                        ' caller's unit of work are not seen.
                        Dim inaUOW As New UnitOfWorkEcoSun(katalog.oAplikaciaData)
                        Dim lKartaInej As tKatalog = inaUOW.FindObject(Of tKatalog)(CriteriaOperator.Parse($"StartsWith({NameOf(tKatalog.Cislo)},?)", cislo & "-"))

                        If lKartaInej IsNot Nothing Then

                            Return (False, "Nájdená karta " & lKartaInej.Cislo & ", nemôžem založiť kartu " & cislo)

                        End If

                    End If

                End If

            End If

            Return (True, String.Empty)

        End Function

    End Class


    ''' <summary>
    ''' Applies to variant cards only. The code must have a value and, once the card is changed,
    ''' must differ from the codes of its sibling variants under the same VariantRodic.
    ''' </summary>
    Public Class ValidaciaCisloVariantKod
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()

            Me.PropertyName = NameOf(tKatalog.VariantKod)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Kód musí byť zadaný"
            Me.TypChyby = Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Me.NastavDefaultChybu()
            Dim uniqueCode As Boolean = True

            Dim lKat As tKatalog = CType(BussinessObjekt, tKatalog)

            If lKat.VariantTyp <> tKatalog.eVariantTyp.Variant Then Return True

            ' An empty code fails even on an unchanged card, because this test comes before the
            ' MaZmeny shortcut.
            If Not DataSpolFun.MaHodnotu(lKat.VariantKod) Then Return False

            If lKat.MaZmeny = False Then Return True

            ' Compares in memory over the parent's Varianty collection and excludes this card by
            ' reference.
            uniqueCode = (From kat As tKatalog In lKat.VariantRodic.Varianty Where kat IsNot lKat _
                            And kat.VariantKod = lKat.VariantKod).Any = False

            If uniqueCode = False Then
                Me.Sprava = "Duplicitný kód"
                Me.TypChyby = Critical
            End If

            Return uniqueCode

        End Function

    End Class

    ''' <summary>
    ''' For variant cards only, VariantNazov must have a value. Other card types pass.
    ''' </summary>
    Public Class ValidaciaCisloVariantNazov
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()

            Me.PropertyName = NameOf(tKatalog.VariantNazov)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Názov musí byť zadaný"
            Me.TypChyby = Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Me.NastavDefaultChybu()

            Dim lKat As tKatalog = CType(BussinessObjekt, tKatalog)

            If lKat.VariantTyp <> tKatalog.eVariantTyp.Variant Then Return True

            If Not DataSpolFun.MaHodnotu(lKat.VariantNazov) Then Return False

            Return True

        End Function

    End Class

    ''' <summary>
    ''' Requires a name, except on the dot card and on deleted cards. With
    ''' KontrolaDuplicitaNazovKatalog on, the name must also be unique.
    ''' </summary>
    Public Class ValidaciaNazov
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()

            Me.PropertyName = NameOf(tKatalog.Nazov)


        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Názov_nesmie_byť_prázdny
            Me.TypChyby = Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            If JeBodkova(katalog) Then Return True

            If katalog.IsDeleted Then Return True

            If String.IsNullOrEmpty(katalog.Nazov) Then

                Me.Sprava = My.Resources.Názov_nesmie_byť_prázdny

                Return False

            Else

                If katalog.Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.KontrolaDuplicitaNazovKatalog = True Then

                    ' Called without a rule instance, so the duplicate message is set again here
                    ' after a failure.
                    Dim isSuccess = ValidacnePravidlo.ValidaciaDuplicity(Nothing,
                                                 NameOf(tKatalog.Nazov),
                                                 katalog,
                                                 True,
                                                 katalog.Nazov,
                                                 "Názov nesmie byť duplicitný")

                    If Not isSuccess Then

                        Me.Sprava = "Názov nesmie byť duplicitný"

                        Return False

                    End If

                End If

                Return True

            End If


        End Function

    End Class

    Public Class ValidaciaNazov2
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()

            Me.PropertyName = NameOf(tKatalog.Nazov2)

        End Sub

        ''' <summary>
        ''' Uniqueness of Nazov2 applies only under Jaldebex and only to a non-empty value.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            If katalog.Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Jaldebex = True Then

                If Not String.IsNullOrEmpty(katalog.Nazov2) Then

                    ' The business object checks the Nazov2 column for duplicates itself. This
                    ' class has no NastavDefaultChybu override, so Sprava and TypChyby are set
                    ' only on failure.
                    If Not BussinessObjekt.ValidaciaDuplicityStlpca(NameOf(tKatalog.Nazov2), Nothing, False, Nothing) Then

                        Me.Sprava = "Duplicitný Názov 2"
                        Me.TypChyby = Critical

                        Return False

                    End If

                End If

            End If

            Return True

        End Function

    End Class

    ''' <summary>
    ''' Only commission cards (Komis) need a main supplier. Every other card passes, whatever the
    ''' default message says.
    ''' </summary>
    Private Class ValidaciaHlDodavatel
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()

            Me.PropertyName = "HlavnyDodavatel!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Hlavný dodávateľ musi byť zadaný"
            Me.TypChyby = Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Me.NastavDefaultChybu()

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            If JeBodkova(katalog) Then Return True

            ' With ?. a Nothing card gives no value, the comparison is not true, and the rule
            ' passes.
            If katalog?.Charakter = eCharakterKarty.Komis Then

                If katalog.HlavnyDodavatel Is Nothing Then

                    Me.Sprava = "Dodávateľ na komisnej karte musí byť zadaný"
                    Me.TypChyby = Critical
                    Return False

                End If

            End If

            Return True

        End Function

    End Class

    ''' <summary>
    ''' Checks the main supplier's own validation first, then the two catalog-number duplicate
    ''' checks.
    ''' </summary>
    Private Class ValidaciaKatalogoveCislo
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()

            Me.PropertyName = "KatalogoveCislo"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Duplicitné katalógové číslo"
            Me.TypChyby = Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Me.NastavDefaultChybu()

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            If JeBodkova(katalog) Then Return True

            If katalog.HlavnyDodavatel IsNot Nothing Then

                ' The supplier object's validation result and message pass through unchanged, with
                ' Critical type.
                If Not katalog.HlavnyDodavatel.Validacia Then

                    Me.Sprava = katalog.HlavnyDodavatel.ValidacnaSprava
                    Me.TypChyby = Critical

                    Return False

                End If

            End If

            ' Both results are computed before either is tested. A duplicate across all catalogs
            ' is reported ahead of a clash with a main number.
            Dim validKatalogove = DuplicitaKatalogovehoCislaNapriecVsetkymiKatalogmi(katalog.AplikaciaDataEcoSun, Nothing, katalog)
            Dim validHlavne = DuplicitaKatalogovehoCislaVSHlavneCislo(katalog.AplikaciaDataEcoSun, Nothing, katalog)

            ' Set after the supplier check, so under Ellarel only the duplicate results become
            ' warnings. The main-number check runs only under Ellarel, so its failure is always a
            ' warning.
            If katalog.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Ellarel = True Then

                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning

            End If

            If validKatalogove.success = False Then

                Me.Sprava = validKatalogove.sprava
                Return validKatalogove.success

            End If

            If validHlavne.success = False Then

                Me.Sprava = validHlavne.sprava
                Return validHlavne.success

            End If

            Return True

        End Function

    End Class
    ''' <summary>
    ''' Requires a measuring unit whose text form is not empty. The dot card is exempt.
    ''' </summary>
    Private Class ValidaciaMJ
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()

            Me.PropertyName = NameOf(tKatalog.MJ) & "!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Merná jednotka musí byť zadaná"
            Me.TypChyby = Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Me.NastavDefaultChybu()

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            If JeBodkova(katalog) Then Return True

            ' The ToString test also rejects a unit object whose text form is empty.
            If katalog?.MJ Is Nothing OrElse String.IsNullOrEmpty(katalog.MJ.ToString) Then

                Return False

            End If

            If katalog.MaZmeny = False Then Return True

            Return True

        End Function
    End Class

    ''' <summary>
    ''' Rule bound to the JeON property of tKartaNeskladova. Its Validacia returns True for every
    ''' card.
    ''' </summary>
    Public Class ValidaciaJeON
        Inherits ValidacnePravidlo


        Sub New()
            MyBase.New()

            Me.PropertyName = NameOf(tKartaNeskladova.JeON)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Obstarávacím_nákladom_môže_byť
            Me.TypChyby = Critical
        End Sub

        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)
            ' Nothing is defaulted while the object is loading from storage. Otherwise the base
            ' defaulting runs.
            If BussinessObjekt.IsLoading Then Exit Sub

            If BussinessObjekt.NovyZaznam Then
                Dim lKat As tKatalog = CType(BussinessObjekt, tKatalog)

            End If

            MyBase.NastavDefaultHodnotu(BussinessObjekt)
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Me.NastavDefaultChybu()

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            If JeBodkova(katalog) Then Return True

            Return True

        End Function
    End Class
    Private Class ValidaciaOddelenie
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()

            Me.PropertyName = NameOf(tKatalog.Oddelenie) & "!"

        End Sub

        ''' <summary>
        ''' Under Ellarel, only new cards must have a department; existing cards without one pass.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            If katalog.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Ellarel Then

                If katalog.Oddelenie Is Nothing AndAlso katalog.NovyZaznam Then

                    ' TypChyby and Sprava are set only on failure, because this class has no
                    ' NastavDefaultChybu override.
                    Me.TypChyby = Critical
                    Me.Sprava = "Oddelenie musí byť vyplnené"

                    Return False
                End If

            End If

            Return True

        End Function

    End Class

    ''' <summary>
    ''' Under Ellarel, a non-empty Jazyk1Nazov2 shared with other cards gives a warning that lists
    ''' their numbers. Jazyk2Nazov2 to Jazyk4Nazov2 repeat this check for their own field and
    ''' message.
    ''' </summary>
    Private Class ValidaciaJazyk1Nazov2
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New

            Me.PropertyName = NameOf(tKatalog.Jazyk1Nazov2)

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            If katalog.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Ellarel Then

                If ExtensionsString.IsNotEmpty(katalog.Jazyk1Nazov2) Then

                    ' Queries the unit of work for other cards with the same value, excluding this
                    ' card by Oid, and puts their main numbers into the warning.
                    Dim cislaKariet = (From x In New XPQuery(Of tKatalog)(katalog.Uow)
                           Where (x.Jazyk1Nazov2 = katalog.Jazyk1Nazov2 AndAlso x.Oid <> katalog.Oid)
                           Select x.Cislo).ToList

                    If cislaKariet?.Count > 0 Then

                        Me.TypChyby = Warning
                        Me.Sprava = $"Duplicita TecDoc čísla - rovnaká hodnota je na karte s číslom karty {String.Join(", ", cislaKariet)}"

                        Return False

                    End If

                End If

            End If

            Return True

        End Function
    End Class
    ''' <summary>
    ''' Same check as for Jazyk1Nazov2, applied to Jazyk2Nazov2 with its own warning text.
    ''' </summary>
    Private Class ValidaciaJazyk2Nazov2
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New

            Me.PropertyName = NameOf(tKatalog.Jazyk2Nazov2)

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            If katalog.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Ellarel Then

                If ExtensionsString.IsNotEmpty(katalog.Jazyk2Nazov2) Then

                    Dim cislaKariet = (From x In New XPQuery(Of tKatalog)(katalog.Uow)
                           Where (x.Jazyk2Nazov2 = katalog.Jazyk2Nazov2 AndAlso x.Oid <> katalog.Oid)
                           Select x.Cislo).ToList

                    If cislaKariet?.Count > 0 Then

                        Me.TypChyby = Warning
                        Me.Sprava = $"Duplicita TecDoc čísla výrobcu/dodávateľa - rovnaká hodnota je na karte s číslom karty {String.Join(", ", cislaKariet)}"

                        Return False

                    End If

                End If

            End If

            Return True

        End Function
    End Class
    ''' <summary>
    ''' Same check as for Jazyk1Nazov2, applied to Jazyk3Nazov2 with its own warning text.
    ''' </summary>
    Private Class ValidaciaJazyk3Nazov2
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New

            Me.PropertyName = NameOf(tKatalog.Jazyk3Nazov2)

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            If katalog.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Ellarel Then

                If ExtensionsString.IsNotEmpty(katalog.Jazyk3Nazov2) Then

                    Dim cislaKariet = (From x In New XPQuery(Of tKatalog)(katalog.Uow)
                           Where (x.Jazyk3Nazov2 = katalog.Jazyk3Nazov2 AndAlso x.Oid <> katalog.Oid)
                           Select x.Cislo).ToList

                    If cislaKariet?.Count > 0 Then

                        Me.TypChyby = Warning
                        Me.Sprava = $"Duplicita TecDoc kódu pre kópiu - rovnaká hodnota je na karte s číslom karty {String.Join(", ", cislaKariet)}"

                        Return False

                    End If

                End If

            End If

            Return True

        End Function
    End Class
    ''' <summary>
    ''' Same check as for Jazyk1Nazov2, applied to Jazyk4Nazov2 with its own warning text.
    ''' </summary>
    Private Class ValidaciaJazyk4Nazov2
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New

            Me.PropertyName = NameOf(tKatalog.Jazyk4Nazov2)

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            If katalog.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Ellarel Then

                If ExtensionsString.IsNotEmpty(katalog.Jazyk4Nazov2) Then

                    Dim cislaKariet = (From x In New XPQuery(Of tKatalog)(katalog.Uow)
                           Where (x.Jazyk4Nazov2 = katalog.Jazyk4Nazov2 AndAlso x.Oid <> katalog.Oid)
                           Select x.Cislo).ToList

                    If cislaKariet?.Count > 0 Then

                        Me.TypChyby = Warning
                        Me.Sprava = $"Duplicita TecDoc čísla výrobcu pre kópiu - rovnaká hodnota je na karte s číslom karty {String.Join(", ", cislaKariet)}"

                        Return False

                    End If

                End If

            End If

            Return True

        End Function
    End Class



    ''' <summary>
    ''' Price rule for CenaBezDph1. tKatalog.JeCenaVPovolenomRozsahu receives the property name and
    ''' 0 and returns a pass flag with a message, and that message replaces Sprava on failure.
    ''' </summary>
    Public Class ValidaciaCenaBezDph1
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = NameOf(tKatalog.CenaBezDph1)

        End Sub


        Public Overrides Sub NastavDefaultChybu()

            Me.Sprava = "Cena nie je povolená"
            Me.TypChyby = Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            ' Validacia does not call NastavDefaultChybu, so a failure updates only Sprava and
            ' TypChyby keeps its current value.
            Dim validaciaCeny As (vysledok As Boolean, sprava As String) = katalog.JeCenaVPovolenomRozsahu(Me.PropertyName, 0)

            If Not validaciaCeny.vysledok Then

                Me.Sprava = validaciaCeny.sprava

                Return False

            End If

            Return True

        End Function

    End Class

    ''' <summary>
    ''' Same delegation as ValidaciaCenaBezDph1, applied to CenaDph1.
    ''' </summary>
    Public Class ValidaciaCenaDph1
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = NameOf(tKatalog.CenaDph1)
        End Sub


        Public Overrides Sub NastavDefaultChybu()

            Me.Sprava = "Cena nie je povolená"
            Me.TypChyby = Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            Dim validaciaCeny As (vysledok As Boolean, sprava As String) = katalog.JeCenaVPovolenomRozsahu(Me.PropertyName, 0)

            If Not validaciaCeny.vysledok Then

                Me.Sprava = validaciaCeny.sprava

                Return False

            End If

            Return True

        End Function

    End Class

    ''' <summary>
    ''' Same delegation as ValidaciaCenaBezDph1, applied to CenaBezDph2.
    ''' </summary>
    Public Class ValidaciaCenaBezDph2
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = NameOf(tKatalog.CenaBezDph2)

        End Sub


        Public Overrides Sub NastavDefaultChybu()

            Me.Sprava = "Cena nie je povolená"
            Me.TypChyby = Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            Dim validaciaCeny As (vysledok As Boolean, sprava As String) = katalog.JeCenaVPovolenomRozsahu(Me.PropertyName, 0)

            If Not validaciaCeny.vysledok Then

                Me.Sprava = validaciaCeny.sprava

                Return False

            End If

            Return True

        End Function

    End Class

    ''' <summary>
    ''' Same delegation as ValidaciaCenaBezDph1, applied to CenaDph2.
    ''' </summary>
    Public Class ValidaciaCenaDph2
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = NameOf(tKatalog.CenaDph2)
        End Sub


        Public Overrides Sub NastavDefaultChybu()

            Me.Sprava = "Cena nie je povolená"
            Me.TypChyby = Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            Dim validaciaCeny As (vysledok As Boolean, sprava As String) = katalog.JeCenaVPovolenomRozsahu(Me.PropertyName, 0)

            If Not validaciaCeny.vysledok Then

                Me.Sprava = validaciaCeny.sprava

                Return False

            End If

            Return True

        End Function

    End Class


    ''' <summary>
    ''' Same delegation as ValidaciaCenaBezDph1, applied to CenaBezDph3.
    ''' </summary>
    Public Class ValidaciaCenaBezDph3
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = NameOf(tKatalog.CenaBezDph3)

        End Sub


        Public Overrides Sub NastavDefaultChybu()

            Me.Sprava = "Cena nie je povolená"
            Me.TypChyby = Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            Dim validaciaCeny As (vysledok As Boolean, sprava As String) = katalog.JeCenaVPovolenomRozsahu(Me.PropertyName, 0)

            If Not validaciaCeny.vysledok Then

                Me.Sprava = validaciaCeny.sprava

                Return False

            End If

            Return True

        End Function

    End Class

    ''' <summary>
    ''' Same delegation as ValidaciaCenaBezDph1, applied to CenaDph3.
    ''' </summary>
    Public Class ValidaciaCenaDph3
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = NameOf(tKatalog.CenaDph3)
        End Sub


        Public Overrides Sub NastavDefaultChybu()

            Me.Sprava = "Cena nie je povolená"
            Me.TypChyby = Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            Dim validaciaCeny As (vysledok As Boolean, sprava As String) = katalog.JeCenaVPovolenomRozsahu(Me.PropertyName, 0)

            If Not validaciaCeny.vysledok Then

                Me.Sprava = validaciaCeny.sprava

                Return False

            End If

            Return True

        End Function

    End Class

    ''' <summary>
    ''' Same delegation as ValidaciaCenaBezDph1, applied to CenaBezDph4.
    ''' </summary>
    Public Class ValidaciaCenaBezDph4
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = NameOf(tKatalog.CenaBezDph4)

        End Sub


        Public Overrides Sub NastavDefaultChybu()

            Me.Sprava = "Cena nie je povolená"
            Me.TypChyby = Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            Dim validaciaCeny As (vysledok As Boolean, sprava As String) = katalog.JeCenaVPovolenomRozsahu(Me.PropertyName, 0)

            If Not validaciaCeny.vysledok Then

                Me.Sprava = validaciaCeny.sprava

                Return False

            End If

            Return True

        End Function

    End Class

    ''' <summary>
    ''' Same delegation as ValidaciaCenaBezDph1, applied to CenaDph4.
    ''' </summary>
    Public Class ValidaciaCenaDph4
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = NameOf(tKatalog.CenaDph4)
        End Sub


        Public Overrides Sub NastavDefaultChybu()

            Me.Sprava = "Cena nie je povolená"
            Me.TypChyby = Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            Dim validaciaCeny As (vysledok As Boolean, sprava As String) = katalog.JeCenaVPovolenomRozsahu(Me.PropertyName, 0)

            If Not validaciaCeny.vysledok Then

                Me.Sprava = validaciaCeny.sprava

                Return False

            End If

            Return True

        End Function

    End Class

    ''' <summary>
    ''' Same delegation as ValidaciaCenaBezDph1, applied to CenaBezDph5.
    ''' </summary>
    Public Class ValidaciaCenaBezDph5
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = NameOf(tKatalog.CenaBezDph5)

        End Sub


        Public Overrides Sub NastavDefaultChybu()

            Me.Sprava = "Cena nie je povolená"
            Me.TypChyby = Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            Dim validaciaCeny As (vysledok As Boolean, sprava As String) = katalog.JeCenaVPovolenomRozsahu(Me.PropertyName, 0)

            If Not validaciaCeny.vysledok Then

                Me.Sprava = validaciaCeny.sprava

                Return False

            End If

            Return True

        End Function

    End Class

    ''' <summary>
    ''' Same delegation as ValidaciaCenaBezDph1, applied to CenaDph5.
    ''' </summary>
    Public Class ValidaciaCenaDph5
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = NameOf(tKatalog.CenaDph5)
        End Sub


        Public Overrides Sub NastavDefaultChybu()

            Me.Sprava = "Cena nie je povolená"
            Me.TypChyby = Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            Dim validaciaCeny As (vysledok As Boolean, sprava As String) = katalog.JeCenaVPovolenomRozsahu(Me.PropertyName, 0)

            If Not validaciaCeny.vysledok Then

                Me.Sprava = validaciaCeny.sprava

                Return False

            End If

            Return True

        End Function

    End Class

    ''' <summary>
    ''' Same delegation as ValidaciaCenaBezDph1, applied to CenaBezDph6.
    ''' </summary>
    Public Class ValidaciaCenaBezDph6
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = NameOf(tKatalog.CenaBezDph6)

        End Sub


        Public Overrides Sub NastavDefaultChybu()

            Me.Sprava = "Cena nie je povolená"
            Me.TypChyby = Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            Dim validaciaCeny As (vysledok As Boolean, sprava As String) = katalog.JeCenaVPovolenomRozsahu(Me.PropertyName, 0)

            If Not validaciaCeny.vysledok Then

                Me.Sprava = validaciaCeny.sprava

                Return False

            End If

            Return True

        End Function

    End Class

    ''' <summary>
    ''' Same delegation as ValidaciaCenaBezDph1, applied to CenaDph6.
    ''' </summary>
    Public Class ValidaciaCenaDph6
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = NameOf(tKatalog.CenaDph6)
        End Sub


        Public Overrides Sub NastavDefaultChybu()

            Me.Sprava = "Cena nie je povolená"
            Me.TypChyby = Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            Dim validaciaCeny As (vysledok As Boolean, sprava As String) = katalog.JeCenaVPovolenomRozsahu(Me.PropertyName, 0)

            If Not validaciaCeny.vysledok Then

                Me.Sprava = validaciaCeny.sprava

                Return False

            End If

            Return True

        End Function

    End Class

    ''' <summary>
    ''' Same delegation as ValidaciaCenaBezDph1, applied to CenaBezDph7.
    ''' </summary>
    Public Class ValidaciaCenaBezDph7
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = NameOf(tKatalog.CenaBezDph7)

        End Sub


        Public Overrides Sub NastavDefaultChybu()

            Me.Sprava = "Cena nie je povolená"
            Me.TypChyby = Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            Dim validaciaCeny As (vysledok As Boolean, sprava As String) = katalog.JeCenaVPovolenomRozsahu(Me.PropertyName, 0)

            If Not validaciaCeny.vysledok Then

                Me.Sprava = validaciaCeny.sprava

                Return False

            End If

            Return True

        End Function

    End Class

    ''' <summary>
    ''' Same delegation as ValidaciaCenaBezDph1, applied to CenaDph7.
    ''' </summary>
    Public Class ValidaciaCenaDph7
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = NameOf(tKatalog.CenaDph7)
        End Sub


        Public Overrides Sub NastavDefaultChybu()

            Me.Sprava = "Cena nie je povolená"
            Me.TypChyby = Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            Dim validaciaCeny As (vysledok As Boolean, sprava As String) = katalog.JeCenaVPovolenomRozsahu(Me.PropertyName, 0)

            If Not validaciaCeny.vysledok Then

                Me.Sprava = validaciaCeny.sprava

                Return False

            End If

            Return True

        End Function

    End Class

    ''' <summary>
    ''' Same delegation as ValidaciaCenaBezDph1, applied to CenaBezDph8.
    ''' </summary>
    Public Class ValidaciaCenaBezDph8
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = NameOf(tKatalog.CenaBezDph8)

        End Sub


        Public Overrides Sub NastavDefaultChybu()

            Me.Sprava = "Cena nie je povolená"
            Me.TypChyby = Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            Dim validaciaCeny As (vysledok As Boolean, sprava As String) = katalog.JeCenaVPovolenomRozsahu(Me.PropertyName, 0)

            If Not validaciaCeny.vysledok Then

                Me.Sprava = validaciaCeny.sprava

                Return False

            End If

            Return True

        End Function

    End Class


    ''' <summary>
    ''' Same delegation as ValidaciaCenaBezDph1, applied to CenaDph8, the last of the sixteen price
    ''' rules.
    ''' </summary>
    Public Class ValidaciaCenaDph8
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = NameOf(tKatalog.CenaDph8)
        End Sub


        Public Overrides Sub NastavDefaultChybu()

            Me.Sprava = "Cena nie je povolená"
            Me.TypChyby = Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            Dim katalog As tKatalog = CType(BussinessObjekt, tKatalog)

            Dim validaciaCeny As (vysledok As Boolean, sprava As String) = katalog.JeCenaVPovolenomRozsahu(Me.PropertyName, 0)

            If Not validaciaCeny.vysledok Then

                Me.Sprava = validaciaCeny.sprava

                Return False

            End If

            Return True

        End Function

    End Class

End Class
