' Holds document logic shared by document types: assigning stock cards to lines, merging discounts
' from another document, report collections, variable symbol building, filling defaults from the
' organization and document type, mail template selection and a Finstat check of the customer.
' Card assignment always ends by setting the line's SkladKarta, and the line's unit of work owns
' the card. NastavOrganizaciuBezZmenyTypu and NastavTyp share the
' _ZachovatTypPriNastaveniOrganizacie flag, so a type change can be held back while the
' organization is set. VratUpozornenieFinstatOdberatela keeps the last ICO, time and message in
' fields as a 30-second cache.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraMap

Partial Public MustInherit Class tDoklad
    Inherits tDokladFenrevelShop
    Implements iSchvalovanie

    ''' <summary>
    ''' Backing value returned unchanged by the Agenda property that implements iSchvalovanie.
    ''' </summary>
    Private _WfsAgenda As eWfsAgenda

    ''' <summary>
    ''' Whichever branch runs, the result lands in lPolozka.SkladKarta. The two-argument Zalozkartu
    ''' builds the card from the line's existing Katalog, not from its name.
    ''' </summary>
    Public Sub PiradkartuNaSklad(lPolozka As tPol, NaSklad As tSklad)
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.MelreZo Then
            ' Under MelreZo a priced line gets its own card and a zero-price line gets the dot
            ' card. Otherwise a card is always created.
            If lPolozka.CenaBezDph <> 0D Or lPolozka.CenaBezDph <> 0D Then
                'zavedieme kartu
                Zalozkartu(lPolozka, NaSklad)
            Else
                'create bodkova
                PriradBodkovu(lPolozka, NaSklad)
            End If
        Else
            ' zavedieme kartu
            Zalozkartu(lPolozka, NaSklad)
        End If
    End Sub

    ''' <summary>
    ''' Unlike PiradkartuNaSklad, a priced line under MelreZo, and every line outside it, is handled
    ''' by lSposobPriradenia through RozhodniAkuKartuZalozit.
    ''' </summary>
    Public Sub Piradkartu(lPolozka As tPol, NaSklad As tSklad, lSposobPriradenia As eSposobPriradenia, Optional nazov As String = "")
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.MelreZo Then
            ' Under MelreZo an empty string is passed instead of nazov, so a text line there
            ' gets no name in its note.
            If lPolozka.CenaBezDph <> 0D Or lPolozka.CenaBezDph <> 0D Then
                'zavedieme nove kartu
                RozhodniAkuKartuZalozit(lPolozka, NaSklad, lSposobPriradenia, "")


            Else
                'priradime bodkovu
                PriradBodkovu(lPolozka, NaSklad)
            End If
        Else
            'zavedieme nove kartu
            RozhodniAkuKartuZalozit(lPolozka, NaSklad, lSposobPriradenia, nazov)
        End If
    End Sub


    Private Sub RozhodniAkuKartuZalozit(lPolozka As tPol, NaSklad As tSklad, lSposobPriradenia As eSposobPriradenia, Optional nazov As String = "")
        ' An enum value that is not listed here leaves the line without any change.
        Select Case lSposobPriradenia
            Case eSposobPriradenia.PriraditBodkovu
                PriradBodkovu(lPolozka, NaSklad)
            Case eSposobPriradenia.ZalozitNeskladovu
                Zalozkartu(lPolozka, NaSklad, eCharakterKarty.Neskladová)
            Case eSposobPriradenia.ZalozitSkladovu
                Zalozkartu(lPolozka, NaSklad, eCharakterKarty.Skladová)
            Case eSposobPriradenia.ZalozitKomisnu
                Zalozkartu(lPolozka, NaSklad, eCharakterKarty.Komis)
            ' A text line gets no stock card at all; only its note is written.
            Case eSposobPriradenia.VytvoritTextovu
                VytvoritTextovu(lPolozka, nazov)
        End Select
    End Sub
    Private Sub VytvoritTextovu(lPolozka As tPol, nazov As String)
        ' The name is converted to RTF before it is stored, and it replaces any earlier note on
        ' the line.
        lPolozka.Poznamka = Text2Rtf(nazov)
    End Sub
    Public Sub Zalozkartu(lPolozka As tPol, NaSklad As tSklad)
        Dim lSklad As tSklad = NaSklad
        ' XPO objects may only reference objects of their own session, so a warehouse from another
        ' unit of work is reloaded by its key into the line's unit of work.
        If lPolozka.Uow IsNot NaSklad.Uow Then
            lSklad = lPolozka.Uow.GetObjectByOid(Of tSklad)(NaSklad)
        End If
        ' The card is created for the catalog item already set on the line.
        lPolozka.SkladKarta = tKarta.ZalozKartuNaSklad(Uow, lSklad, lPolozka.Katalog)
    End Sub

    Public Sub PriradBodkovu(lPolozka As tPol, NaSklad As tSklad)
        Dim lSklad As tSklad = NaSklad
        If lPolozka.Uow IsNot NaSklad.Uow Then
            lSklad = lPolozka.Uow.GetObjectByOid(Of tSklad)(NaSklad)
        End If
        ' No catalog item is involved: the line gets whatever card tKarta.VratKartuBodkovu returns
        ' for the warehouse.
        lPolozka.SkladKarta = tKarta.VratKartuBodkovu(Uow, lSklad)
    End Sub
    ''' <summary>
    ''' This overload does not use the line's Katalog. It finds or creates a catalog item from the
    ''' line's name and the requested card character, then puts it on the warehouse.
    ''' </summary>
    Public Sub Zalozkartu(lPolozka As tPol, NaSklad As tSklad, lCharakterKarty As eCharakterKarty)
        Dim lSklad As tSklad = NaSklad
        If lPolozka.Uow IsNot NaSklad.Uow Then
            lSklad = lPolozka.Uow.GetObjectByOid(Of tSklad)(NaSklad)
        End If
        ' The name is cut to the stored size of tKatalog.Cislo so it can serve as the catalog
        ' number. If that size were 20, a 35-character name keeps its first 20 characters, and a
        ' shorter name stays whole. The full name is passed separately on the next line.
        Dim lNazov As String = Left(lPolozka.Nazov, oAplikaciaData.GetMaxPropertySize(GetType(tKatalog), "Cislo", False))
        ' The key comes back as a Guid and is loaded in the line's unit of work, so the catalog
        ' item, warehouse and card all share one session.
        Dim lOid As Guid = DatoveFunkcieOasis.DajOidKatalogu(lPolozka.Uow.AplikaciaData, lNazov, lPolozka.Nazov, lCharakterKarty)
        Dim lKatalog As tKatalog = lPolozka.Uow.GetObjectByKey(Of tKatalog)(lOid)
        lPolozka.SkladKarta = tSklad.ZavedKartuNaSklad(lPolozka.Uow, lKatalog, lSklad)
    End Sub
    ''' <summary>
    ''' Prenes zlavu aj z kontovej uctovacej polozky a vypocita sumarny procento zlavy
    ''' </summary>
    ''' <param name="Objednavka">The order.</param>
    Public Sub PrenesZlavy(Objednavka As tDoklad)
        ' *** obsetrvujeme Zlavu a ZlavuProcento od aktualnej zlavy
        AplikacnaLogikaVypnuta = True '  aby nedochadzalo k prepoctom, zatial su hodnoty rovnake ako na fakture
        ' The CelkomP totals are simply added. Each amount-and-percent pair goes through
        ' PripocitajZlavu, which also recomputes the combined percentage.
        ZlavaIndividCelkomP += Objednavka.ZlavaIndividCelkomP
        PripocitajZlavu(ZlavaIndivid, ZlavaIndividPercento, Objednavka.ZlavaIndivid, Objednavka.ZlavaIndividPercento)

        ZlavaMnozstevnaCelkomP += Objednavka.ZlavaMnozstevnaCelkomP
        PripocitajZlavu(ZlavaObrat, ZlavaObratPercento, Objednavka.ZlavaObrat, Objednavka.ZlavaObratPercento)

        ' The partner discount has no CelkomP total to add here.
        PripocitajZlavu(ZlavaPartner, ZlavaPartnerPercento, Objednavka.ZlavaPartner, Objednavka.ZlavaPartnerPercento)

        ZlavaTovarOdberCelkomP += Objednavka.ZlavaTovarOdberCelkomP
        AplikacnaLogikaVypnuta = False
    End Sub

    ''' <summary>
    ''' Prenes zlavu aj z kontovej uctovacej polozky a vypocita sumarny procento zlavy
    ''' </summary>
    ''' <param name="Objednavka">The order.</param>
    Public Sub PrenesCmZlavy(Objednavka As tDoklad)
        ' *** obsetrvujeme CmZlavu a CmZlavuProcento od aktualnej zlavy
        CmZlavaIndivid += Objednavka.CmZlavaIndivid
        ' Every Cm value, including CmZlavaIndivid above, is a plain sum. No percentage is
        ' recomputed, and application logic stays on.
        CmZlavaIndividCelkomP += Objednavka.CmZlavaIndividCelkomP
        CmZlavaMnozstevnaCelkomP += Objednavka.CmZlavaMnozstevnaCelkomP
        CmZlavaObrat += Objednavka.CmZlavaObrat
        CmZlavaPartner += Objednavka.CmZlavaPartner
        CmZlavaTovarOdberCelkomP += Objednavka.CmZlavaTovarOdberCelkomP

    End Sub
    ''' <summary>
    ''' Merges two discounts, each given as an amount and a percent, into one amount and an
    ''' effective percent. It works back from each pair to the base it was taken from. Example: 10
    ''' at 10% has base 100 and 30 at 20% has base 150. The total base is 250 and the total discount
    ''' is 40, so the result is 40 at 16%.
    ''' </summary>
    Private Sub PripocitajZlavu(ByRef zlavaTeraz As Decimal, ByRef zlavaPercentoTeraz As Decimal, zlavaDalsia As Decimal, zlavaPercentoDalsia As Decimal)
        ' With no current percent, the next pair replaces the current one outright, and the
        ' current amount is not added to it.
        If zlavaPercentoTeraz = 0 Then
            ' hodnota zlavy je buď 0 alebov nejakou menou
            zlavaTeraz = zlavaDalsia
            zlavaPercentoTeraz = zlavaPercentoDalsia
        Else
            ' When the next discount has no percent, its base can't be derived, and the current
            ' pair stays as it is.
            If zlavaPercentoDalsia = 0 Then Return
            ' Base = amount / (percent / 100); 10 at 10% gives 100.
            Dim pom1 As Decimal = zlavaTeraz / (zlavaPercentoTeraz / 100D)
            Dim pom2 As Decimal = zlavaDalsia / (zlavaPercentoDalsia / 100D)
            Dim pomSumarProcenta As Decimal = pom1 + pom2
            Dim pomSumarCenyZlavy As Decimal = zlavaTeraz + zlavaDalsia
            ' The bases can sum to zero, for example 100 and -100. The percentage is then set to
            ' 100 instead of dividing by zero.
            If pomSumarProcenta <> 0D Then
                ' The expression reduces to total discount / total base * 100, so 40 / 250 gives
                ' 16.
                zlavaPercentoTeraz = (1D - (pomSumarProcenta - pomSumarCenyZlavy) / pomSumarProcenta) * 100D
            Else
                zlavaPercentoTeraz = 100D
            End If

            zlavaTeraz += zlavaDalsia ' sumarne percento vo vypocitane, teraz spocitame sumarnu zlavu
        End If
    End Sub

    ''' <summary>
    ''' Empty in this class, so a call does nothing unless a subclass overrides it.
    ''' </summary>
    Public Overridable Sub PrepocetDphPDF(SaldoPol As tSaldoPol)

    End Sub

    Public Overridable Sub PrepocetDph68D(SaldoPol As tSaldoPol)

    End Sub

    ''' <summary>
    ''' This base getter builds a new collection on every read, so no state is kept and two reads
    ''' give two instances.
    ''' </summary>
    <VisibleForReport>
    Public Overridable ReadOnly Property DphPolozkyPreTlac() As XPCollectionSun(Of tDphPreTlac)
        Get
            Return New XPCollectionSun(Of tDphPreTlac)(Uow, False)
        End Get
    End Property

    Public Overridable ReadOnly Property UhradyPFaPreTlac As XPCollectionSun(Of tSaldoPol)
        Get
            Return New XPCollectionSun(Of tSaldoPol)(Uow, False)
        End Get
    End Property
    Public Overridable ReadOnly Property UhradyPDFaPreTlac As XPCollectionSun(Of tSaldoPol)
        Get
            Return New XPCollectionSun(Of tSaldoPol)(Uow, False)
        End Get
    End Property
    Public Overridable ReadOnly Property ZlavyPreTlac As XPCollectionSun(Of tZlavyPreTlac)
        Get
            Return New XPCollectionSun(Of tZlavyPreTlac)(Uow, False)
        End Get
    End Property

    Public Overridable ReadOnly Property KontaciePreTlac As XPCollectionSun(Of tKontacia)
        Get
            Return New XPCollectionSun(Of tKontacia)(Uow, False)
        End Get
    End Property
    Public Overridable ReadOnly Property KontaciePreTlacSkl As XPCollectionSun(Of tKontacia)
        Get
            Return New XPCollectionSun(Of tKontacia)(Uow, False)
        End Get
    End Property
    <VisibleForReport>
    Public Overridable ReadOnly Property SumarPreTlac As XPCollectionSun(Of tSumarPreTlac)
        Get
            Return New XPCollectionSun(Of tSumarPreTlac)(Uow, False)
        End Get
    End Property

    ''' <summary>
    ''' Only the first summary row is used, and each non-empty part after the name is joined with ",
    ''' ". A name "A" with an empty phone and a mail "m" gives "A, m". An empty name with a phone
    ''' "1" gives ", 1". Each SumarPreTlac access goes through the getter again.
    ''' </summary>
    <VisibleForReport>
    Public Overridable ReadOnly Property VystavilPreTlac As String
        Get
            Dim lVystavil As String = String.Empty
            If SumarPreTlac.Count > 0 Then
                If SumarPreTlac(0).Vystavil.IsNotEmpty Then
                    lVystavil &= SumarPreTlac(0).Vystavil
                End If
                If SumarPreTlac(0).VystavilTelefon.IsNotEmpty Then
                    lVystavil &= ", " & SumarPreTlac(0).VystavilTelefon
                End If
                If SumarPreTlac(0).VystavilMail.IsNotEmpty Then
                    lVystavil &= ", " & SumarPreTlac(0).VystavilMail
                End If
            End If
            Return lVystavil
        End Get
    End Property

    Public Overridable ReadOnly Property Agenda As eWfsAgenda Implements iSchvalovanie.Agenda
        Get
            Return _WfsAgenda
        End Get
    End Property

    ''' <summary>
    ''' Gives "" for Nothing or empty input. Otherwise it keeps only the digits and can strip
    ''' leading zeros. "FA-0012" gives "0012", or "12" with stripping. "000" with stripping gives
    ''' "".
    ''' </summary>
    Public Shared Function VytvorVS(lCisloKV As String, lOdstranit0zVS As Boolean) As String
        Dim VS As String = String.Empty
        If Not String.IsNullOrEmpty(lCisloKV) Then
            VS = ToNumericOnly(lCisloKV)
            If lOdstranit0zVS Then
                If Not VS.IsEmpty Then
                    VS = VS.TrimStart("0"c)
                End If
            End If
        End If
        Return VS
    End Function

    ''' <summary>
    ''' Written from its caller (VytvorVS): the digits of the text only, as a variable symbol may hold nothing else;
    ''' "FA-2024/0012" gives "20240012".
    ''' </summary>
    Private Shared Function ToNumericOnly(text As String) As String
        If text Is Nothing Then Return String.Empty
        ' Char.IsDigit accepts any Unicode decimal digit, not only 0 to 9.
        Return New String(text.Where(Function(c) Char.IsDigit(c)).ToArray())
    End Function
    ''' <summary> Nastavi organizaciu bez okamzitej zmeny DokladTypu </summary>
    ''' <param name="organizacia">Organizácia dokladu. </param>
    Public Sub NastavOrganizaciuBezZmenyTypu(organizacia As tOrganizacia)
        ' The previous flag value is saved and put back in Finally, so nested calls and an
        ' exception thrown by the Organizacia setter both leave the flag as it was. While the flag
        ' is True, NastavTyp does not change Typ.
        Dim pomZachovatTypPriNastaveniOrganizacie As Boolean = _ZachovatTypPriNastaveniOrganizacie
        _ZachovatTypPriNastaveniOrganizacie = True
        Try
            Me.Organizacia = organizacia
        Finally
            _ZachovatTypPriNastaveniOrganizacie = pomZachovatTypPriNastaveniOrganizacie
        End Try
    End Sub
    ''' <summary> Nastavi prilušný typ dokladu </summary>
    ''' <param name="lGuidTypu"> Typ dokladu v GUID tvare. </param>
    Public Sub NastavTyp(lGuidTypu As Guid)
        ' An empty Guid, the keep-type flag, or a type that can't be found all leave Typ
        ' unchanged.
        If lGuidTypu <> Guid.Empty Then
            If Not _ZachovatTypPriNastaveniOrganizacie Then
                Dim lTyp As tDokladTyp = Nothing
                lTyp = Uow.FindObjectByOid(Of tDokladTyp)(lGuidTypu, True)
                If lTyp Is Nothing = False Then Me.Typ = lTyp
            End If
        End If
    End Sub

    ''' <summary> Vrati prilušný typ dokladu </summary>
    ''' <param name="lGuidTypu"> Typ dokladu v GUID tvare. </param>
    ''' <returns>tDokladTyp.</returns>
    Public Function VratPrednastavenyTyp(lGuidTypu As Guid) As tDokladTyp
        ' Only looks the type up and assigns nothing; the result can be Nothing.
        Return Uow.FindObjectByOid(Of tDokladTyp)(lGuidTypu, True)
    End Function

    ''' <summary>
    ''' Picks a template from the document type by event: MailSablona for the EmailModra1/2,
    ''' EmailHC1, EmailMnozstvo and EmailObchodnyZastupca1 events, MailSablona2 for Modry3, SMSModra
    ''' and EmailObchodnyZastupca2/3. Any other event, or no Typ, gives an empty template. With
    ''' lenSablonu it returns just the template. Otherwise the merge fills teloSpravy and
    ''' teloPredmet and the function returns "".
    ''' </summary>
    Public Overrides Function DajTeloAPredmetSablony(xPCollectionSun As XPCollectionSun, lTypUdalostiDokladu As eUdalostZaznamuTyp, ByRef teloSpravy As String, ByRef teloPredmet As String, lenSablonu As Boolean) As String
        Dim sablona As String = String.Empty
        If Typ IsNot Nothing Then

            If lTypUdalostiDokladu = eUdalostZaznamuTyp.Modry3 Then '"object.mail:sablon3", "sablona 3") 
                sablona = Typ.MailSablona2
            ElseIf lTypUdalostiDokladu = eUdalostZaznamuTyp.EmailModra1 Then '"object.mail:sablon1", "sablona 1") = 1 Then

                sablona = Typ.MailSablona
            ElseIf lTypUdalostiDokladu = eUdalostZaznamuTyp.EmailModra2 Then '"object.mail:sablon2", "sablona 2") = 2 Then

                sablona = Typ.MailSablona
            ElseIf lTypUdalostiDokladu = eUdalostZaznamuTyp.EmailHC1 Then

                sablona = Typ.MailSablona
            ElseIf lTypUdalostiDokladu = eUdalostZaznamuTyp.EmailMnozstvo Then

                sablona = Typ.MailSablona
            ElseIf lTypUdalostiDokladu = eUdalostZaznamuTyp.SMSModra Then

                sablona = Typ.MailSablona2
            ElseIf lTypUdalostiDokladu = eUdalostZaznamuTyp.EmailObchodnyZastupca1 Then

                sablona = Typ.MailSablona
            ElseIf lTypUdalostiDokladu = eUdalostZaznamuTyp.EmailObchodnyZastupca2 Then

                sablona = Typ.MailSablona2
            ElseIf lTypUdalostiDokladu = eUdalostZaznamuTyp.EmailObchodnyZastupca3 Then

                sablona = Typ.MailSablona2
            End If

        End If
        If lenSablonu Then
            Return sablona
        Else
            If sablona.IsEmpty = False Then

                ' A separate unit of work is used only to read the column list for the template
                ' view, and it is disposed of after the merge.
                Using uow As New UnitOfWorkSun(oAplikaciaData)
                    Dim lZoznamStlpcov As tZoznamStlpcov = uow.FindObject(Of tZoznamStlpcov)(GlobalData.DajCriteriaZoznamuStlpcov(xPCollectionSun.ObjectClassInfo.ClassType.FullName, "Sablona", TableBaseSun.enumDefaultStlpceVztah.Zakladne, ""))
                    ' If no column list is found, Nothing is passed as the columns through the ?.
                    ' operator.
                    Using xpView As New XPCollectionSunSablona(xPCollectionSun, lZoznamStlpcov?.Stlpce)
                        Call MailyMerge.DajTeloAPredmetSablony(oAplikaciaData, xpView, teloSpravy, teloPredmet, String.Empty, sablona, True, "Oasis", True)
                    End Using
                End Using
            End If
            ' When the template is empty, teloSpravy and teloPredmet keep whatever the caller
            ' passed in.
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Chooses the own bank account in this order: the organization's UcetNaDoklady, then the
    ''' VlastnyBU of the document's current Typ, then the main account of the global own
    ''' organization.
    ''' </summary>
    Public Sub NastavVlastnyBU(pOrganizacia As tOrganizacia, lTyp As tDokladTyp)
        If pOrganizacia IsNot Nothing AndAlso
            Not pOrganizacia.UcetNaDoklady.IsEmpty Then
            Me.VlastnyBU = Uow.FindObjectByOid(Of tBankovyUcet)(pOrganizacia.UcetNaDoklady, False)
        Else
            If Typ?.VlastnyBU IsNot Nothing Then
                VlastnyBU = Typ.VlastnyBU
            Else
                VlastnyBU = Uow.GetObjectByOid(Of tBankovyUcet)(AplikaciaDataEcoSun.Nastavenia.Global?.VlastnaOrganizacia?.HlavnyUcet)
            End If
        End If
    End Sub
    Public Sub NastavKrajinuPovodu()
        ' If the organization is the same as its old value, the old Intrastat countries of origin
        ' are restored on the header and on every line. Otherwise they are cleared. Me must be a
        ' tDokladPE and every item in PolozkyBase a tPolFS, or the casts throw.
        Dim pomStaraOrg As tOrganizacia = GetOldValue("Organizacia", Nothing)
        Dim pomNeprepocitavat As Boolean = False
        If pomStaraOrg Is Organizacia Then
            DirectCast(Me, tDokladPE).IntrastatKrajinaPovodu = CType(GetOldValue("IntrastatKrajinaPovodu", Nothing), tStat)
            pomNeprepocitavat = True
        Else
            DirectCast(Me, tDokladPE).IntrastatKrajinaPovodu = Nothing
        End If

        For Each p As tPolFS In CType(Me.PolozkyBase, IEnumerable)
            If pomNeprepocitavat Then
                p.IntrastatKrajinaPovodu = CType(p.GetOldValue("IntrastatKrajinaPovodu", Nothing), tStat)
            Else
                p.IntrastatKrajinaPovodu = Nothing
            End If
        Next


    End Sub

    ''' <summary>
    ''' The type's payment form is applied first, and a payment form set on the organization then
    ''' overwrites it.
    ''' </summary>
    Private Sub NastavFormuUhrady(lNewTyp As tDokladTyp)
        If Not lNewTyp Is Nothing Then
            If TypeOf Me Is tDokladVE Then
                CType(Me, tDokladVE).FormaUhrady = lNewTyp.FormaUhrady
            End If
            If TypeOf Me Is tDokladODPFV Then
                CType(Me, tDokladODPFV).FormaUhrady = lNewTyp.FormaUhrady
            ElseIf TypeOf Me Is tDokladPE Then
                CType(Me, tDokladPE).FormaUhrady = lNewTyp.FormaUhrady
            End If
        End If
        If Not Organizacia Is Nothing Then
            ' Comparing an enum with Nothing compares it with zero, so an organization form whose
            ' value is zero counts as not set.
            If Organizacia.FormaUhrady <> Nothing Then
                ' The organization's PP is mapped to the document's PP, and any other value is
                ' passed through as it is.
                Dim lFormaUhrady As eFormaUhrady = If(Organizacia.FormaUhrady = eFormaUhradyOrg.PP, eFormaUhrady.PP, Organizacia.FormaUhrady)
                If TypeOf Me Is tDokladVE Then
                    CType(Me, tDokladVE).FormaUhrady = lFormaUhrady
                End If
                If TypeOf Me Is tDokladODPFV Then
                    CType(Me, tDokladODPFV).FormaUhrady = lFormaUhrady
                ElseIf TypeOf Me Is tDokladPE Then
                    CType(Me, tDokladPE).FormaUhrady = lFormaUhrady
                End If
            End If
        End If
    End Sub

    Private Sub NastavVlastneICDPH(lNewTyp As tDokladTyp)
        ' Takes the VAT ID from the new type when it has one, otherwise from the own organization
        ' loaded in this unit of work.
        If lNewTyp Is Nothing OrElse
                        String.IsNullOrEmpty(lNewTyp.ICDPH) Then
            VlastneICDPH = Uow.AplikaciaData.Nastavenia.VlastnaOrganizaciaFromUnit(Uow).ICDPH
        Else
            VlastneICDPH = lNewTyp.ICDPH
        End If
    End Sub

    Private Sub NastavPartnera()
        ' *** Partner
        Dim p As tOrganizacia = Nothing
        If Organizacia IsNot Nothing AndAlso
            Organizacia.Partner IsNot Nothing Then
            p = Organizacia.Partner
        End If
        ' Partner is always overwritten, and it becomes Nothing when the organization has no
        ' partner.
        Partner = p
        ' When the setting is on, the responsible person comes from the delivery address's
        ' establishment if the organization has establishments. Otherwise it comes from the
        ' organization's assigned person, and failing that from VytvorilFA.
        If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PrenesPriradenyDoZodpovedny Then
            If Organizacia IsNot Nothing Then
                If Organizacia.Prevadzky.Count > 0 AndAlso
                    AdresaDorucenia?.Prevadzka?.Priradeny IsNot Nothing Then
                    Zodpovedny = AdresaDorucenia?.Prevadzka.Priradeny
                Else
                    If Organizacia.Priradeny IsNot Nothing Then
                        Zodpovedny = Organizacia.Priradeny
                    Else
                        Zodpovedny = VytvorilFA
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works on the ldoklad argument, not on Me. It runs only for tDokladVE or tDokladODPFV under
    ''' Welsalio or Bratetra. A missing contract or missing values leave the fields unchanged.
    ''' </summary>
    Public Sub NacitajPriradeneho(ldoklad As tDoklad)
        If Not (TypeOf ldoklad Is tDokladVE Or TypeOf ldoklad Is tDokladODPFV) Then
            Return
        End If
        If Uow.AplikaciaData.SpolocneAppData.Welsalio OrElse Uow.AplikaciaData.SpolocneAppData.Bratetra Then

            If ldoklad.Zakazka?.Zodpovedny IsNot Nothing Then
                ldoklad.Zodpovedny = ldoklad.Zakazka.Zodpovedny
            End If
            If ldoklad.Zakazka?.Tag1 IsNot Nothing Then
                ldoklad.CisloExternejOBJ = ldoklad.Zakazka.Tag1
            End If
        End If
    End Sub

    ''' <summary>
    ''' With pLenAkJeEmpty True, a name that is already filled is kept; with False, it is always
    ''' replaced.
    ''' </summary>
    Public Sub NastavOrganizaciaNazov(pLenAkJeEmpty As Boolean)
        If Me.Organizacia Is Nothing Then Exit Sub

        Dim naplnit As Boolean
        If pLenAkJeEmpty Then
            If Me.OrganizaciaNazov.IsEmpty Then naplnit = True
        Else
            naplnit = True
        End If
        If naplnit Then Me.OrganizaciaNazov = Me.Organizacia.Nazov
    End Sub

    Public Sub NastavHS()
        ' An existing HS on the document is overwritten only when NastavitDokladuHSOrganizacie
        ' allows it; an empty one is always filled.
        If Me.Organizacia Is Nothing OrElse Me.Organizacia.HS Is Nothing Then Exit Sub

        If Me.HS IsNot Nothing Then
            If Not AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NastavitDokladuHSOrganizacie Then
                Exit Sub
            End If
        End If
        Me.HS = Me.Organizacia.HS
    End Sub

    ''' <summary>
    ''' The type's currency is the default, and the organization's MenaNaDoklady overrides it for
    ''' every document except tDokladPIVI. A currency with the domestic KodMeny is stored as Mena =
    ''' Nothing with Kurz 0. If no currency is found, Mena stays as it is.
    ''' </summary>
    Public Sub NastavMenu()
        Dim lmena As tMena = Nothing
        If Not Typ Is Nothing Then
            lmena = Typ.Mena
        End If
        If Organizacia IsNot Nothing AndAlso
            Not Organizacia.MenaNaDoklady.IsEmpty AndAlso
            Not TypeOf Me Is tDokladPIVI Then
            lmena = Uow.FindObjectByOid(Of tMena)(Organizacia.MenaNaDoklady, False)
        End If
        If Not lmena Is Nothing Then
            If lmena.KodMeny = Uow.AplikaciaDataEcoSun.Nastavenia.Global.DomacaMena.KodMeny Then
                Me.Mena = Nothing
                Me.Kurz = 0
            Else
                Me.Mena = lmena
            End If
        End If
    End Sub

    Public Sub NastavDobropisPodlaTypu()
        If Me.Typ Is Nothing Then Exit Sub

        Me.Dobropis = Me.Typ.Dobropis
    End Sub

    Public Sub ZmenZakazku()
        If Zakazka IsNot Nothing AndAlso
            Organizacia IsNot Nothing Then
            ' A contract of another organization is removed, except under ObneDorDat. A
            ' contract with no organization is kept.
            If Organizacia IsNot Zakazka.Organizacia AndAlso
                Zakazka.Organizacia IsNot Nothing Then ' zakazka je zo inej organizacie
                If Not oAplikaciaData.SpolocneAppData.ObneDorDat Then
                    Zakazka = Nothing
                End If
            End If
        End If
    End Sub

    Friend Function JePotrebneOveritFinstatOdberatela(Optional planovaneVystavenie As Boolean = False) As Boolean
        ' Outside Drarolin the check never runs. It also never runs while application logic is
        ' off or the object is being deleted.
        If AplikaciaDataEcoSun?.SpolocneAppData?.Drarolin Then
            If AplikacnaLogikaVypnuta OrElse
                IsDeleted OrElse
                IsDeleting Then
                Return False
            End If

            ' A VE qualifies for a planned issue, for a new FA or DL document, or when FA or DL
            ' has just been set in this session while the matching FAPred or DLPred is off.
            If TypeOf Me Is tDokladVE Then
                Dim doklad As tDokladVE = CType(Me, tDokladVE)
                Return planovaneVystavenie OrElse
                    (Me.Session.IsNewObject(Me) AndAlso (doklad.FA OrElse doklad.DL)) OrElse
                    (doklad.FA AndAlso Not doklad.FAPred AndAlso Me.ClassInfo.GetMember("FA").GetModified(Me)) OrElse
                    (doklad.DL AndAlso Not doklad.DLPred AndAlso Me.ClassInfo.GetMember("DL").GetModified(Me))
            End If

            ' For ODPFV any new document qualifies, whatever its flags.
            If TypeOf Me Is tDokladODPFV Then
                Dim doklad As tDokladODPFV = CType(Me, tDokladODPFV)
                Return planovaneVystavenie OrElse Me.Session.IsNewObject(Me) OrElse
                    (doklad.PF AndAlso Not doklad.PFPred AndAlso Me.ClassInfo.GetMember("PF").GetModified(Me)) OrElse
                    (doklad.OBJ AndAlso Not doklad.OBJPred AndAlso Me.ClassInfo.GetMember("OBJ").GetModified(Me))
            End If

            ' PDFV and CP qualify only when the issue is planned or the document is new.
            If TypeOf Me Is tDokladPDFV OrElse
                TypeOf Me Is tDokladCP Then
                Return planovaneVystavenie OrElse
                    Me.Session.IsNewObject(Me)
            End If
            ' Any other document type is never checked.
            Return False
        Else
            Return False
        End If
    End Function

    ''' <summary> Vráti upozornenie na pohľadávky, konkurz alebo reštrukturalizáciu odberateľa vo Finstate.</summary>
    Public Function VratUpozornenieFinstatOdberatela(Optional planovaneVystavenie As Boolean = False) As String
        If Not JePotrebneOveritFinstatOdberatela(planovaneVystavenie) Then
            Return String.Empty
        End If

        If Organizacia Is Nothing Then
            ' Returned before the cache fields are touched, so this case is never cached.
            Return "Doklad nemá zadaného odberateľa. Jeho dlhy a konkurz neboli overené."
        End If

        ' A missing ICO becomes "" and is trimmed, so " 123 " and "123" use the same cache entry.
        Dim ico As String = If(Organizacia.ICO, String.Empty).Trim()
        Dim teraz As DateTime = DateTime.UtcNow

        ' The same ICO within 30 seconds gets the stored message without an API call. A query at 0
        ' s is reused at 20 s but repeated at 31 s, and a different ICO queries at once.
        If _finstatOvereneIco = ico AndAlso
           (teraz - _finstatOverenieDatum).TotalSeconds < 30 Then
            Return _finstatOverenieSprava
        End If

        ' The cache is stamped before the query, so messages for an empty ICO, missing keys, or
        ' errors are cached for 30 seconds too.
        _finstatOvereneIco = ico
        _finstatOverenieDatum = teraz

        Dim sprava As String = String.Empty
        Try
            Dim licencie As tLicencie = AplikaciaDataEcoSun.Licencie
            If ico.IsEmpty Then
                sprava = "Odberateľ nemá vyplnené IČO. Jeho dlhy a konkurz neboli overené."
            ElseIf licencie Is Nothing OrElse
                   String.IsNullOrWhiteSpace(licencie.FinstatApiKluc) OrElse
                   String.IsNullOrWhiteSpace(licencie.FinstatPrivatnyKluc) OrElse
                   licencie.FinstatApiKluc.Trim().Equals("x", StringComparison.OrdinalIgnoreCase) OrElse
                   licencie.FinstatPrivatnyKluc.Trim().Equals("x", StringComparison.OrdinalIgnoreCase) Then
                sprava = "Nie sú nastavené vlastné API kľúče Finstatu. Dlhy a konkurz odberateľa neboli overené."
            Else
                Dim finstat As New Finstat(AplikaciaDataEcoSun)
                ' OrElse stops before Init when MozemInit returns False.
                If Not finstat.MozemInit() OrElse Not finstat.Init() Then
                    sprava = "Nepodarilo sa inicializovať Finstat API. Dlhy a konkurz odberateľa neboli overené."
                Else
                    Dim detail = finstat.GetCompanyDetails(ico)
                    ' Item1 of the returned tuple carries the company detail, and Nothing means no
                    ' data.
                    If detail.Item1 Is Nothing Then
                        sprava = "Finstat API nevrátil údaje odberateľa. Jeho dlhy a konkurz neboli overené."
                    Else
                        sprava = VratSpravuFinstatOdberatela(detail.Item1, Organizacia.Nazov, ico)
                    End If
                End If
            End If
        Catch ex As Exception
            GlobalDataError.WriteErrorLog(ex, AplikaciaDataEcoSun)
            sprava = "Pri overení odberateľa vo Finstate nastala chyba. Jeho dlhy a konkurz neboli overené."
        End Try

        _finstatOverenieSprava = sprava
        Return sprava
    End Function

    ''' <summary>
    ''' Returns "" when neither flag is set, which the caller treats as no warning. Otherwise it
    ''' returns a header line with the name and ICO, a blank line, and then one line for each flag
    ''' found.
    ''' </summary>
    Private Shared Function VratSpravuFinstatOdberatela(company As FinstatApi.DetailResult, nazov As String, ico As String) As String
        Dim upozornenia As New List(Of String)

        If company.HasDebt Then
            upozornenia.Add("Finstat pri tomto odberateľovi eviduje aktuálny dlh alebo pohľadávku.")
        End If
        If company.HasKaR Then
            upozornenia.Add("Finstat pri tomto odberateľovi eviduje konkurz alebo reštrukturalizáciu.")
        End If
        If upozornenia.Count = 0 Then
            Return String.Empty
        End If

        Return $"Odberateľ: {nazov}, IČO: {ico}" & vbCrLf & vbCrLf & String.Join(vbCrLf, upozornenia)
    End Function

End Class
