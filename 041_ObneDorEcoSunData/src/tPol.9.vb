' Extends the document line class tPol with packaging-line linking, VAT totals, price rounding,
' property copying, a related line for Quatavia and a cash-journal breakdown movement. The
' packaging code finds or creates another line of the same document and links it to this one
' through SetObalPolozkaBase, which forms a chain that VymazVsetkyObaly walks and deletes. The VAT
' helpers multiply a unit price by Prijem + Vydaj and pick the net or gross price from the
' document's eDphVypocet mode. DphVypocetPreZaokruhlenie reduces that mode to Zdola, Zhora or
' Nepočítať, so rounding only touches the price that the mode treats as primary. Most members read
' DokladFenrevel, the owning document, and several of them return a neutral value when it is
' Nothing.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public MustInherit Class tPol
    Inherits XpoEcoSunRocna
    Implements iPoradie, iPolDPH

    ''' <summary>
    ''' Relinks a packaging line after the package count of a separable-packaging unit changes. It
    ''' works only when the unit, unit definition and stock card still match their saved values and
    ''' no packaging link was saved.
    ''' </summary>
    Private Sub PriradObalPriZmenePoctuBaleni(kartaObalu As tKartaObal, definiciaMJ As tMjPV)
        Dim polozkaFS = TryCast(Me, tPolFS)
        ' OrElse binds looser than AndAlso, so this exits for non-tPolFS lines and for any
        ' document that is neither a VE issue nor a PE receipt.
        If polozkaFS Is Nothing OrElse
           Not (TypeOf DokladFenrevel Is tDokladVE AndAlso DokladFenrevel.TpohVydaj) AndAlso Not (TypeOf DokladFenrevel Is tDokladPE AndAlso DokladFenrevel.TpohPrijem) Then
            Exit Sub
        End If

        If definiciaMJ.Typ = eTypMJ.ObalOddeliteľný AndAlso
           definiciaMJ Is MJPV AndAlso definiciaMJ.MJ IsNot Nothing AndAlso MJ Is definiciaMJ.MJ AndAlso
           GetSavedProperty("MJ") Is MJ AndAlso GetSavedProperty("MJPV") Is definiciaMJ AndAlso
           GetSavedProperty("SkladKarta") Is SkladKarta AndAlso GetSavedProperty("ObalPolozka") Is Nothing Then

            ' The saved count must be positive and differ from the current Balenie. Saved 5 with
            ' current 8 continues, while saved 5 with current 5, or saved 0, exits.
            Dim pocetBaleniPred = CDec(GetSavedProperty("Balenie"))
            If pocetBaleniPred <= 0 OrElse pocetBaleniPred = Balenie Then
                Exit Sub
            End If

            Dim obalPolozkaFS = polozkaFS.ObalPolozkaZKopie
            If obalPolozkaFS Is Nothing Then
                ' Passing the old count makes PriradJednoznacnyObal look only for a generated
                ' packaging line whose quantity equals that count.
                Me.PriradJednoznacnyObal(kartaObalu, definiciaMJ, pocetBaleniPred)

            ElseIf obalPolozkaFS.IsDeleted OrElse
                   obalPolozkaFS.DokladFS IsNot polozkaFS.DokladFS OrElse
                   obalPolozkaFS.SkladKarta IsNot kartaObalu OrElse
                   polozkaFS.DokladFS.
                     Polozky.Cast(Of tPolFS).Any(Function(p) p.ObalPolozkaBase Is obalPolozkaFS) Then
                ' Vazbu na obal nepriradim

            Else
                ' The copied packaging line is reused only if it is not deleted, sits in the same
                ' document, carries kartaObalu as its card and no line of the document already
                ' points to it.
                Me.SetObalPolozkaBase(obalPolozkaFS)
            End If
        End If
    End Sub

    ''' <summary>Sa pokusi vyhladat jedinu pripadnu polozku obalu a priradit ju.</summary>
    ''' <param name="kartaObalu">Karta obalu</param>
    ''' <param name="definiciaMJ">Definicia obalu zadanej MJ</param>
    ''' <param name="pocetGenerovanehoObalu">Vyplnit pokial sa jedna o volanie z funkcie generovania obalu</param>
    Private Sub PriradJednoznacnyObal(kartaObalu As tKartaObal,
                                      definiciaMJ As tMjPV,
                                      Optional pocetGenerovanehoObalu As Decimal? = Nothing)

        ' Cast(Of tPolFS) throws InvalidCastException if any document line is not a tPolFS.
        Dim vsetkyPolozkyBase = DokladFenrevel.PolozkyBase.Cast(Of tPolFS).Where(Function(p) Not p.IsDeleted).ToArray
        Dim zoznamPolozokObalu = vsetkyPolozkyBase.
            Where(Function(p) p.MJ Is kartaObalu.Katalog.MJ AndAlso p.MJPV Is Nothing AndAlso p.PolozkaOPF = Nothing AndAlso
                              p.PolozkaPFOid = Nothing).ToArray

        ' Obal moze byt iba jediny
        If (zoznamPolozokObalu.Length = 1) Then
            ' A link is made only when exactly one line qualifies. With zero or several
            ' candidates, nothing is assigned.
            Dim polObalu = zoznamPolozokObalu(0)

            ' GenerovanyObal must equal whether a generated count was passed, so generated and
            ' hand-entered packaging lines are never mixed. The line must not be this one, and
            ' Konstanta must be positive.
            If (polObalu IsNot Me AndAlso polObalu.GenerovanyObal = pocetGenerovanehoObalu.HasValue AndAlso polObalu.MJ Is kartaObalu.Katalog.MJ AndAlso
                polObalu.MJPV Is Nothing AndAlso polObalu.PolozkaOPF = Nothing AndAlso polObalu.PolozkaPFOid = Nothing AndAlso
                definiciaMJ.Konstanta > 0) Then

                ' lPrijem becomes the quantity in the document's own direction. On a receipt it is
                ' Prijem_mj, and on an issue it is Vydaj_mj. The packaging line must move only in
                ' that direction, for example 10 in and 0 out.
                Dim jePrijem As Boolean = DokladFenrevel.TpohPrijem
                Dim lPrijem As Decimal = If(jePrijem, polObalu.Prijem_mj, polObalu.Vydaj_mj)
                Dim lVydaj As Decimal = If(jePrijem, polObalu.Vydaj_mj, polObalu.Prijem_mj)
                If (lPrijem > 0 AndAlso lVydaj = 0) Then

                    ' Any failed check below sets this flag, and a set flag blocks the assignment.
                    Dim prekvapenie As Boolean = False
                    If (pocetGenerovanehoObalu.HasValue) Then
                        ' Pocet obalu musi zodpovedat generovanemu poctu
                        Dim dokladVE = TryCast(DokladFenrevel, tDokladVE)
                        ' On the generated path, a quantity of 4 matches only a generated count of
                        ' 4. A pallet SSCC that already uses this line as its source also rejects
                        ' it.
                        If lPrijem <> pocetGenerovanehoObalu.Value Then
                            prekvapenie = True
                        ElseIf dokladVE IsNot Nothing AndAlso dokladVE.PaletySSCC.Any(Function(paleta) paleta.ZdrojObalPolozka Is polObalu) Then
                            prekvapenie = True
                        End If
                    Else
                        ' Pocet obalu musi zodpovedat povodnemu poctu
                        Dim old As Decimal = CDec(GetSavedProperty(If(jePrijem, "Prijem_mj", "Vydaj_mj")))
                        ' On the manual path, the packaging quantity converted through
                        ' definiciaMJ.PrepocetMJ must equal this line's saved quantity in the same
                        ' direction.
                        If (Not definiciaMJ.PrepocetMJ(lPrijem, False) = old) Then prekvapenie = True
                    End If

                    ' Obal uz nesmie byt priradeny k tejto polozke
                    If vsetkyPolozkyBase.Any(Function(p) p.ObalPolozkaBase Is Me) Then prekvapenie = True

                    ' The link is refused if any line already uses this line as its packaging,
                    ' either directly or through ObalPolozkaZKopie.
                    If vsetkyPolozkyBase.Any(Function(p) p.ObalPolozkaZKopie Is Me) Then prekvapenie = True

                    If (Not prekvapenie) Then
                        Me.SetObalPolozkaBase(polObalu)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns lPolozka's packaging line when its stock card is lObal. Otherwise it creates a line
    ''' of the same runtime class in Session, links it and adds it to this line's document. Nothing
    ''' here sets the new line's card or quantities.
    ''' </summary>
    Protected Function DajObalPolozku(lPolozka As tPol, lObal As tKarta) As tPol
        Dim obal As tPol
        If lPolozka.ObalPolozkaBase IsNot Nothing AndAlso lPolozka.ObalPolozkaBase.SkladKarta Is lObal Then
            obal = lPolozka.ObalPolozkaBase
        Else
            obal = DirectCast(Activator.CreateInstance(lPolozka.ClassInfo.ClassType, {Session}), tPol)
            lPolozka.SetObalPolozkaBase(obal)
            DokladFenrevel.PolozkyBase.Add(lPolozka.ObalPolozkaBase)
        End If
        Return obal
    End Function

    ''' <summary>
    ''' Walks down the unit definitions of SkladKarta's catalog through each definition's
    ''' ReferencnaMJ until it reaches the catalog's base unit. It converts the quantities at each
    ''' step with PrepocetMJ and hands them to GenerujObalPolozku at the first definition that has
    ''' an Obal.
    ''' </summary>
    Private Function DajDalsiObal(lPolozka As tPol, lMJPV As tMjPV, lPrijem As Decimal, lVydaj As Decimal) As Boolean
        Dim cont As Boolean = True
        If (lMJPV IsNot Nothing AndAlso Not lMJPV.ReferencnaMJ Is SkladKarta.Katalog.MJ) Then
            ' Excluding lMJPV.Oid keeps the search from finding the same definition again. With no
            ' other definition, the walk stops and returns True.
            Dim mj2 = CType(SkladKarta.Katalog.VsetkyMJ.NajdiObjekt(CriteriaOperator.Parse("MJ=? and Oid<>?", lMJPV.ReferencnaMJ, lMJPV.Oid)), tMjPV)
            If (mj2 Is Nothing) Then Return True
            If (mj2.Obal IsNot Nothing) Then
                cont = GenerujObalPolozku(lPolozka, mj2, lMJPV.PrepocetMJ(lPrijem, False), lMJPV.PrepocetMJ(lVydaj, False), False)
            Else
                lPrijem = lMJPV.PrepocetMJ(lPrijem, False)
                lVydaj = lMJPV.PrepocetMJ(lVydaj, False)
                DajDalsiObal(lPolozka, mj2, lPrijem, lVydaj)
            End If
        End If
        Return cont
    End Function

    ''' <summary>
    ''' VymazObaly fills delcol with the whole packaging chain and unlinks it, and then every
    ''' collected line is deleted at once.
    ''' </summary>
    Private Sub VymazVsetkyObaly(lPolozka As tPol)
        Dim delcol As New XPCollection(lPolozka.Uow, GetType(tPol), False)
        VymazObaly(lPolozka, delcol)
        Uow.Delete(delcol)
    End Sub

    ''' <summary>
    ''' Recursive step. The next link is read into obj before SetObalPolozkaBase(Nothing) clears it.
    ''' For A→B→C, delcol receives B and then C, and both links are cleared.
    ''' </summary>
    Private Sub VymazObaly(lPolozka As tPol, delcol As XPCollection)
        Dim obj = lPolozka.ObalPolozkaBase
        If (lPolozka.ObalPolozkaBase IsNot Nothing) Then
            delcol.Add(lPolozka.ObalPolozkaBase)
            lPolozka.SetObalPolozkaBase(Nothing)
            VymazObaly(obj, delcol)
        End If
    End Sub

    ''' <summary>
    ''' Copies every persistent property that tPol's metadata knows from Pol onto this line, except
    ''' Oid and PoradieRiadku. Properties declared only in subclasses are not in that metadata and
    ''' are not copied.
    ''' </summary>
    Public Sub ImportPropertyFromPol(Pol As tPol, Optional ZapnutaAplikacnaLogika As Boolean = True)

        If Me.Oid = Guid.Empty Then
            Me.Oid = Guid.NewGuid
        End If
        If Not ZapnutaAplikacnaLogika Then
            ' While this flag is set, zaokruhliCenu returns values unchanged. The flag is cleared
            ' at the end only when this call set it.
            AplikacnaLogikaVypnuta = True
        End If

        ImportPol = Pol

        Dim xcl = Session.Dictionary.GetClassInfo(GetType(tPol))

        For Each pr As DevExpress.Xpo.Metadata.XPMemberInfo In xcl.PersistentProperties
            If pr.Name = "Oid" Then
                'Nic
            ElseIf pr.Name = "PoradieRiadku" Then
                'Nic
            Else
                ' A persistent reference from another session is re-fetched by Oid in this line's
                ' Uow before it is assigned. Same-session values and simple values are assigned
                ' directly.
                If Session IsNot Pol.Session And pr.MemberType.IsSubclassOf(GetType(XPObjectObneDor)) Then
                    Dim item As XPObjectObneDor = Uow.GetObjectByOid(CType(Pol.GetMemberValue(pr.Name), XPObjectObneDor))
                    SetMemberValue(pr.Name, item)
                Else
                    SetMemberValue(pr.Name, Pol.GetMemberValue(pr.Name))
                End If
            End If
        Next

        ' The import clears the four links that VymazVfpVazby resets, so the copy does not carry
        ' Pol's values for them.
        VymazVfpVazby()

        If Not ZapnutaAplikacnaLogika Then
            AplikacnaLogikaVypnuta = False
        End If

    End Sub


    Public Sub VymazVfpVazby()
        Me.Zaznam = Nothing
        Me.Zaznam1 = Nothing
        Me.Zaz_hpr = Nothing
        Me.Zaz_hov = Nothing
    End Sub

    ''' <summary>
    ''' The document's VAT mode applies only when the application is a VAT payer and the line has a
    ''' document. Otherwise the result is Nepočítať.
    ''' </summary>
    Public Overridable Function DphVypocet() As eDphVypocet
        If AplikaciaDataEcoSun.PlatcaDPH Then
            If Me.DokladFenrevel IsNot Nothing Then
                Return Me.DokladFenrevel.DphVypocet
            Else
                Return eDphVypocet.Nepočítať
            End If
        Else
            Return eDphVypocet.Nepočítať
        End If
    End Function

    ''' <summary>
    ''' Without a document, prices are treated as entered in domestic currency.
    ''' </summary>
    Public Overridable Function ZadavatVCudzejMene() As Boolean
        If Me.DokladFenrevel IsNot Nothing Then
            Return Me.DokladFenrevel.ZadavatVCudzejMene
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' When the global setting for unbound quantity discounts is on and the card's warehouse is
    ''' Neviazany, the card's own discount is used. Otherwise the catalog's discount is used. A
    ''' missing card yields Nothing on either path.
    ''' </summary>
    Public ReadOnly Property MnozstevnaPolozkovaZlava As tZlavaMnozstevna
        Get
            If Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NeviazaneMnozstevneZlavy AndAlso (Me.SkladKarta?.Sklad.Neviazany = True) Then
                Return Me.SkladKarta?.MnozstevnaZlavaId
            Else
                Return Me.SkladKarta?.Katalog?.MnozstevnaZlavaId
            End If
        End Get
    End Property

    ''' <summary>
    ''' Line amount used as the VAT base. For CenaBezDph 10, CenaDph 12 and Vydaj 3, Zdola,
    ''' Nepočítať and ZachovanieCien give 30, and Zhora gives 36.
    ''' </summary>
    Public Function DajCiastkuPreDPH(lDphVypocet As eDphVypocet) As Decimal Implements iPolDPH.DajCiastkuPreDPH

        Dim Ciastka As Decimal = 0
        Dim jeSpatnaVymena As Boolean?
        Dim jeVydajSpotrebaPreukaz As Boolean?
        Select Case lDphVypocet
            Case eDphVypocet.Zdola
                Ciastka = Me.CenaBezDph * (Me.Prijem + Me.Vydaj)
            Case eDphVypocet.Nepočítať
                Ciastka = Me.CenaBezDph * (Me.Prijem + Me.Vydaj)
            Case eDphVypocet.Zhora
                Ciastka = Me.CenaDph * (Me.Prijem + Me.Vydaj)
            Case eDphVypocet.ZdolaAjZhora
                ' The net price is used only when the document's movement code is 215 and
                ' ZbernyDL's is 201. A missing document or ZbernyDL, or any other code pair, falls
                ' through to the gross price.
                jeSpatnaVymena = (Me.DokladFenrevel?.Typ.TypPohybu.Kod = 215)
                If (Not jeSpatnaVymena.HasValue OrElse jeSpatnaVymena.GetValueOrDefault) _
                AndAlso (Me.ZbernyDL?.Typ.TypPohybu.Kod = 201 AndAlso jeSpatnaVymena.HasValue) Then
                    Ciastka = Me.CenaBezDph * (Me.Prijem + Me.Vydaj)
                Else
                    Ciastka = Me.CenaDph * (Me.Prijem + Me.Vydaj)
                End If
            Case eDphVypocet.ZachovanieCien
                Ciastka = Me.CenaBezDph * (Me.Prijem + Me.Vydaj)
        End Select

        ' This part reads DokladFenrevel without a null check, so the line must belong to a
        ' document.
        jeVydajSpotrebaPreukaz = Me.DokladFenrevel.Typ.ProtiTypObjFa?.TypPohybu.Kod = 202
        ' Rounding with Matematicke.Round2 applies for movement code 202, and for code 400 when
        ' the counter-type ProtiTypObjFa has code 202. A missing counter type leaves
        ' jeVydajSpotrebaPreukaz as Nothing, so a code-400 line keeps its amount unrounded.
        jeSpatnaVymena = (Me.DokladFenrevel.Typ.TypPohybu.Kod = 400 AndAlso jeVydajSpotrebaPreukaz)
        jeSpatnaVymena = If(Me.DokladFenrevel.Typ.TypPohybu.Kod = 202, True, jeSpatnaVymena)

        If jeSpatnaVymena.GetValueOrDefault = True Then
            Return Matematicke.Round2(Ciastka, 2)
        Else
            Return Ciastka
        End If

    End Function

    ''' <summary>
    ''' Foreign-currency counterpart of DajCiastkuPreDPH. Here ZdolaAjZhora always takes the gross
    ''' CM price, and no rounding step follows.
    ''' </summary>
    Public Function DajCiastkuCmPreDPH(lDphVypocet As eDphVypocet) As Decimal Implements iPolDPH.DajCiastkuCmPreDPH

        Dim CiastkaCm As Decimal = 0

        Select Case lDphVypocet
            Case eDphVypocet.Zdola
                CiastkaCm = Me.CmCenaBezDph * (Me.Prijem + Me.Vydaj)
            Case eDphVypocet.Nepočítať
                CiastkaCm = Me.CmCenaBezDph * (Me.Prijem + Me.Vydaj)
            Case eDphVypocet.Zhora
                CiastkaCm = Me.CmCenaDph * (Me.Prijem + Me.Vydaj)
            Case eDphVypocet.ZdolaAjZhora
                CiastkaCm = Me.CmCenaDph * (Me.Prijem + Me.Vydaj)
            Case eDphVypocet.ZachovanieCien
                CiastkaCm = Me.CmCenaBezDph * (Me.Prijem + Me.Vydaj)
        End Select

        Return CiastkaCm

    End Function

    ''' <summary>
    ''' Vracia vyslednu cenu DPH polozky
    ''' </summary>
    Public Function DajDPH(lDphVypocet As eDphVypocet) As Decimal

        ' Zdola derives VAT from the net total, while Zhora and ZdolaAjZhora extract it from the
        ' gross total. These three return 0 when DphSadzba is missing. The other modes take the
        ' difference of the two totals, so net 30 and gross 36 give 6.
        Dim DPH As Decimal = 0

        Select Case lDphVypocet
            Case eDphVypocet.Zdola
                If Me.DphSadzba IsNot Nothing Then
                    DPH = DatoveFunkcieEcosun.DajDphZoZakladu(CelkomPolBezDph(), Me.DphSadzba.Percento, eZaokruhlenie.bez)
                End If
            Case eDphVypocet.Nepočítať
                DPH = CelkomPolDph() - CelkomPolBezDph()
            Case eDphVypocet.Zhora
                If Me.DphSadzba IsNot Nothing Then
                    DPH = DatoveFunkcieEcosun.DajDphZCelku(CelkomPolDph(), Me.DphSadzba.Percento, eZaokruhlenie.bez)
                End If
            Case eDphVypocet.ZdolaAjZhora
                If Me.DphSadzba IsNot Nothing Then
                    DPH = DatoveFunkcieEcosun.DajDphZCelku(CelkomPolDph(), Me.DphSadzba.Percento, eZaokruhlenie.bez)
                End If
            Case eDphVypocet.ZachovanieCien
                DPH = CelkomPolDph() - CelkomPolBezDph()
            Case Else
                DPH = CelkomPolDph() - CelkomPolBezDph()
        End Select

        Return DPH

    End Function

    ''' <summary>
    ''' The quantity is always Prijem + Vydaj, the same product that the mode switches above build.
    ''' </summary>
    Public Function CelkomPolBezDph() As Decimal Implements iPolDPH.CelkomPolBezDph
        Return Me.CenaBezDph * (Me.Prijem + Me.Vydaj)
    End Function

    Public Function CelkomPolDph() As Decimal Implements iPolDPH.CelkomPolDph
        Return Me.CenaDph * (Me.Prijem + Me.Vydaj)
    End Function

    ''' <summary>
    ''' Same totals as above, using the foreign-currency prices CmCenaBezDph and CmCenaDph.
    ''' </summary>
    Public Function CmCelkomPolBezDph() As Decimal Implements iPolDPH.CmCelkomPolBezDph
        Return Me.CmCenaBezDph * (Me.Prijem + Me.Vydaj)
    End Function

    Public Function CmCelkomPolDph() As Decimal Implements iPolDPH.CmCelkomPolDph
        Return Me.CmCenaDph * (Me.Prijem + Me.Vydaj)
    End Function

    ''' <summary>
    ''' Each read loads every tMJ in the Uow into a new list with MJpv set to Nothing.
    ''' </summary>
    Public ReadOnly Property MJAll As List(Of MJPVforList)
        Get
            Dim pv As MJPVforList
            Dim list As New List(Of MJPVforList)
            For Each mj As tMJ In New XPCollection(Of tMJ)(Uow)
                pv = New MJPVforList With {.MJ = mj, .MJpv = Nothing}
                list.Add(pv)
            Next
            Return list
        End Get
    End Property

    ''' <summary>
    ''' Read-only in effect: the setter discards the value, and the getter returns the document's
    ''' organization, or Nothing without a document.
    ''' </summary>
    Public Property Organizacia As tOrganizacia Implements iPolDPH.Organizacia
        Get
            Return DokladFenrevel?.Organizacia
        End Get
        Set(Value As tOrganizacia)
        End Set
    End Property

    ''' <summary>
    ''' Returns the default Date value when the line has no document.
    ''' </summary>
    Public ReadOnly Property DatumDanPln As Date Implements iPolDPH.DatumDanPln
        Get
            If DokladFenrevel IsNot Nothing Then
                Return DokladFenrevel.DatumDanPln
            Else
                Return New Date
            End If
        End Get
    End Property


    ''' <summary>
    ''' For a definition of type MJ, Cena_mj is converted into the gross price under Zhora and into
    ''' the net price otherwise. Any other unit type, or a missing MJPV, takes prices from the card
    ''' and catalog.
    ''' </summary>
    Public Sub NastavCenuPodlaMJ()
        If MJPV?.Typ = eTypMJ.MJ Then
            If Me.DphVypocet() = eDphVypocet.Zhora Then
                Me.CenaDph = Me.MJPV.PrepocitajCenu(Me.Cena_mj, Me, eDphVypocet.Zhora, False)
            Else
                Me.CenaBezDph = Me.MJPV.PrepocitajCenu(Me.Cena_mj, Me, eDphVypocet.Nepočítať, False)
            End If
        Else
            NastavPredajneNakupneCeny(SkladKarta, Katalog)
        End If
    End Sub

    ''' <summary>
    ''' Rounds one kind of price, chosen by lAkaCena, with the document rounding or the
    ''' foreign-currency rounding. The actual rounding happens only when ZaokruhliHodnotu or
    ''' ZaokruhliHodnotuCM accept that kind under the current VAT mode.
    ''' </summary>
    Private Function zaokruhliCenu(lValue As Decimal, lAkaCena As eAkaCena) As Decimal
        If AplikacnaLogikaVypnuta Then Return lValue

        Dim ZaokruhlovaciValue As eZaokruhlenie = Me.ZaokruhlenieCienCM()
        Dim Zaokruhlovanie As eZaokruhlenie = Me.ZaokruhlenieCien()

        ' Any value below 0.01, negative values included, whose rounding setting is below Do1 is
        ' switched to Do01.
        If lValue < 0.01 And Zaokruhlovanie < eZaokruhlenie.Do1 Then Zaokruhlovanie = eZaokruhlenie.Do01

        ' In foreign currency with currency rounding set, domestic prices are rounded domestically
        ' only when not entered in foreign currency, and other kinds use the currency rounding.
        ' Without currency rounding, ZaokruhliHodnotu leaves CM kinds unchanged.
        If CudziaMena() Then 'podla cudzej meny
            If ZaokruhlovaciValue <> eZaokruhlenie.bez Then
                If ((lAkaCena = eAkaCena.CenaBez) Or (lAkaCena = eAkaCena.CenaDPH)) Then
                    If Zaokruhlovanie <> eZaokruhlenie.bez And Not Me.ZadavatVCudzejMene() Then
                        lValue = Me.ZaokruhliHodnotu(lValue, lAkaCena, Zaokruhlovanie)
                    End If
                Else
                    'vypocet podla cudzej meny
                    lValue = Me.ZaokruhliHodnotuCM(lValue, lAkaCena, ZaokruhlovaciValue)
                End If
            Else
                If Zaokruhlovanie <> eZaokruhlenie.bez Then
                    lValue = Me.ZaokruhliHodnotu(lValue, lAkaCena, Zaokruhlovanie)
                End If
            End If
        Else
            If Zaokruhlovanie <> eZaokruhlenie.bez Then
                If Zaokruhlovanie <> eZaokruhlenie.bez Then
                    lValue = Me.ZaokruhliHodnotu(lValue, lAkaCena, Zaokruhlovanie)
                End If
            End If
        End If
        Return lValue
    End Function

#Region "   Base kopie kvoli suvisiacej polozke a Catalogu   "

    ''' <summary>
    ''' In Quatavia mode, the copy loses its related-line link and is flagged MaZmenyManualne. The
    ''' source line re-links to its existing related line without creating a new one.
    ''' </summary>
    Public Overrides Function Kopia() As XPObjectObneDor
        Dim PolKopia As tPol = CType(MyBase.Kopia, tPol)

        If oAplikaciaData.SpolocneAppData.Quatavia Then
            PolKopia.SetMemberValue("SuvisiacaPol", Guid.Empty)
            DajSuvisiacuPolozku(True)
            PolKopia.MaZmenyManualne = True
        End If

        Return PolKopia
    End Function

    ''' <summary>
    ''' For Quatavia VE or ODPFV lines with Komin set, keeps a related line whose issue quantity is
    ''' (Vyska - 4) × Vydaj. Vyska 10 with Vydaj 2 gives 12, and Vyska 4 or less does nothing. With
    ''' NerobNovuPolozku True, it only restores the link from the saved document.
    ''' </summary>
    Public Sub DajSuvisiacuPolozku(NerobNovuPolozku As Boolean)
        If oAplikaciaData.SpolocneAppData.Quatavia Then
            If TypeOf DokladFenrevel Is tDokladVE OrElse TypeOf DokladFenrevel Is tDokladODPFV Then
                Dim DlzkaTovaru As Integer = CInt(Me.GetMemberValue("Vyska")) - 4 : Dim JeKomin As Boolean = CBool(Me.GetMemberValue("Komin"))
                If JeKomin AndAlso DlzkaTovaru > 0 AndAlso Katalog?.SkupinovaOid <> Guid.Empty Then
                    Dim SuvisiacaPolozka As Guid = CType(Me.GetMemberValue("SuvisiacaPol"), Guid)
                    Dim PolozkaPol As tPol = Nothing
                    If SuvisiacaPolozka <> Guid.Empty AndAlso NerobNovuPolozku = False Then
                        If TypeOf Me Is tPolFS Then
                            ' The saved link is loaded by key as tPolFS or tPolOPF to match this
                            ' line's class. It is skipped when NerobNovuPolozku is True.
                            PolozkaPol = Uow.GetObjectByKey(Of tPolFS)(SuvisiacaPolozka)
                        Else
                            PolozkaPol = Uow.GetObjectByKey(Of tPolOPF)(SuvisiacaPolozka)
                        End If
                    End If
                    If PolozkaPol Is Nothing OrElse PolozkaPol.IsDeleted Then
                        ' The related card is the one for catalog SkupinovaOid in this line's
                        ' warehouse.
                        Dim KartaSvisiaca As tKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid=? and Sklad=?", Katalog.SkupinovaOid, Me.SkladKarta.Sklad))
                        If NerobNovuPolozku = True Then
                            'najdem polozku v uz ulozenom doklade
                            If TypeOf Me Is tPolFS Then
                                ' Finds the line whose saved SuvisiacaPol equals this line's Oid
                                ' and writes that link back as its current value. DirectCast
                                ' requires the document class that matches the line class.
                                PolozkaPol = DirectCast(Me.DokladFenrevel, tDokladFS).Polozky.Cast(Of tPolFS)().FirstOrDefault(Function(p) p.GetSavedProperty("SuvisiacaPol") = Me.Oid)
                            Else
                                PolozkaPol = DirectCast(Me.DokladFenrevel, tDokladOPF).Polozky.Cast(Of tPolOPF)().FirstOrDefault(Function(p) p.GetSavedProperty("SuvisiacaPol") = Me.Oid)
                            End If
                            If PolozkaPol IsNot Nothing Then
                                PolozkaPol.SetMemberValue("SuvisiacaPol", Me.Oid)
                            Else
                                'vyjdem bez danej suvisiacej polozky
                            End If
                        Else
                            If KartaSvisiaca IsNot Nothing Then
                                If TypeOf Me Is tPolFS Then
                                    PolozkaPol = New tPolFS(Uow)
                                Else
                                    PolozkaPol = New tPolOPF(Uow)
                                End If
                                PolozkaPol.Oid = Guid.NewGuid
                                PolozkaPol.SkladKarta = KartaSvisiaca
                                PolozkaPol.MJ = KartaSvisiaca.Katalog.MJ : PolozkaPol.DphSadzba = KartaSvisiaca.Katalog.DphSadzba
                                ' The best price comes from the card when its warehouse is
                                ' Neviazany, and from the catalog otherwise.
                                PolozkaPol.CenaBezDph = If(KartaSvisiaca.Sklad.Neviazany, KartaSvisiaca.NajlepsiaCena, KartaSvisiaca.Katalog.NajlepsiaCena)
                                PolozkaPol.SetMemberValue("SuvisiacaPol", Me.Oid)
                                PolozkaPol.SetDokladFenrevel(Me.DokladFenrevel)
                                PolozkaPol.SetMemberValue("Vyska", 1) : PolozkaPol.DphPlnenie = DphPlnenie
                            Else
                                ' Without a related card, no line is created and this line's link
                                ' is left as it is.
                                Exit Sub
                            End If
                        End If
                    End If
                    If NerobNovuPolozku = False Then
                        ' The quantity is recomputed on every call that may create lines, and sets
                        ' are generated only for issue documents when the FenrevelModulyVyroba
                        ' module is visible.
                        PolozkaPol.Vydaj = DlzkaTovaru * Vydaj
                        If Me.oAplikaciaData.DajViditelnost("FenrevelModulyVyroba") Then
                            If Me.DokladFenrevel.TpohVydaj Then
                                PolozkaPol.GenerujSady()
                            End If
                        End If
                    End If
                    ' Stores the back link on this line whenever a related line was found or
                    ' created.
                    If PolozkaPol IsNot Nothing Then Me.SetMemberValue("SuvisiacaPol", PolozkaPol.Oid)
                End If
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' ZdolaAjZhora maps to Zdola, while ZachovanieCien, Nepočítať, any other value and a missing
    ''' document map to Nepočítať, under which no rounding applies.
    ''' </summary>
    Private Function DphVypocetPreZaokruhlenie() As eDphVypocet
        'vyuzita na zjednodusenie zaokruhlovania aby nemusela byt v zaokruhlovacej tabulke s Nepocitat / Zachovat
        If Me.DokladFenrevel IsNot Nothing Then
            If (Me.DokladFenrevel.DphVypocet = eDphVypocet.Zdola) Then
                Return eDphVypocet.Zdola
            ElseIf (Me.DokladFenrevel.DphVypocet = eDphVypocet.Zhora) Then
                Return eDphVypocet.Zhora
            ElseIf (Me.DokladFenrevel.DphVypocet = eDphVypocet.ZdolaAjZhora) Then
                Return eDphVypocet.Zdola
            ElseIf (Me.DokladFenrevel.DphVypocet = eDphVypocet.Nepočítať) Then
                Return eDphVypocet.Nepočítať
            ElseIf (Me.DokladFenrevel.DphVypocet = eDphVypocet.ZachovanieCien) Then
                Return eDphVypocet.Nepočítať
            Else
                Return eDphVypocet.Nepočítať
            End If
        Else
            Return eDphVypocet.Nepočítať
        End If
    End Function

    'Cm cena Zaokruhlovanie
    Private Function ZaokruhliHodnotuCM(ByVal lValue As Decimal, _
                                      ByVal lAkaCena As eAkaCena, ByVal lZaokrulenie As eZaokruhlenie) As Decimal
        ' A net CM price is rounded only under Zdola and a gross CM price only under Zhora. Any
        ' other price kind is returned unchanged.
        Select Case lAkaCena
            Case eAkaCena.CmCenaBez
                If (DphVypocetPreZaokruhlenie() = eDphVypocet.Zdola) Then lValue = Matematicke.Round2(lValue, lZaokrulenie)
            Case eAkaCena.CMCenaDPH
                If (DphVypocetPreZaokruhlenie() = eDphVypocet.Zhora) Then lValue = Matematicke.Round2(lValue, lZaokrulenie)
        End Select
        Return lValue
    End Function

    ''' <summary>
    ''' Domestic counterpart of ZaokruhliHodnotuCM with the same mode rule for CenaBez and CenaDPH.
    ''' </summary>
    Private Function ZaokruhliHodnotu(ByVal lValue As Decimal, _
                                      ByVal lAkaCena As eAkaCena, ByVal lZaokrulenie As eZaokruhlenie) As Decimal
        Select Case lAkaCena
            Case eAkaCena.CenaBez
                If (DphVypocetPreZaokruhlenie() = eDphVypocet.Zdola) Then lValue = Matematicke.Round2(lValue, lZaokrulenie)
            Case eAkaCena.CenaDPH
                If (DphVypocetPreZaokruhlenie() = eDphVypocet.Zhora) Then lValue = Matematicke.Round2(lValue, lZaokrulenie)
        End Select
        Return lValue
    End Function

    ''' <summary>
    ''' Resolves the organization and document type by Oid and passes a gross price of 0, so the
    ''' gross value is always computed from the net price.
    ''' </summary>
    Public Shared Function DajCenuDPHNaDoklad(lCenaBezDph As Decimal, lPercentoDph As Decimal, lOrganizaciaOid As Guid, lTypDokladuOid As Guid, lUow As UnitOfWorkEcoSun) As Decimal
        Dim Organizacia As tOrganizacia = lUow.FindObjectByOid(Of tOrganizacia)(lOrganizaciaOid, True)
        Dim TypDokladu As tDokladTyp = lUow.FindObjectByOid(Of tDokladTyp)(lTypDokladuOid, True)

        Return DajCenuDPHNaDoklad(lCenaBezDph, lPercentoDph, Organizacia, TypDokladu, 0)
    End Function

    ''' <summary>
    ''' A nonzero lCenaDph is kept. A zero one becomes net plus DajDphZoZakladu with Nasobky2
    ''' rounding, so if that call gives 20 for net 100, the result is 120. For reverse-charge,
    ''' possible reverse-charge or self-assessment movement codes, an organization with ICDPH gets
    ''' the net price of 100 instead.
    ''' </summary>
    Public Shared Function DajCenuDPHNaDoklad(lCenaBezDph As Decimal, lPercentoDph As Decimal, lOrganizacia As tOrganizacia, lTyp As tDokladTyp, lCenaDph As Decimal) As Decimal
        Dim VyslednaCenaDPH As Decimal = 0

        If Decimal.Compare(lCenaDph, 0) = 0 Then
            VyslednaCenaDPH = lCenaBezDph + DatoveFunkcieEcosun.DajDphZoZakladu(lCenaBezDph, lPercentoDph, eZaokruhlenie.Nasobky2)
        Else
            VyslednaCenaDPH = lCenaDph
        End If

        If lTyp IsNot Nothing AndAlso {tDoklad.JePrenosDanovejPovinnosti(lTyp.TypPohybu.Kod), tDoklad.MozeBytPrenosDanovejPovinnosti(lTyp.TypPohybu.Kod),
                        tDoklad.JeSamozdanenie(lTyp.TypPohybu.Kod)}.Any(Function(b) b = True) Then
            If lOrganizacia IsNot Nothing AndAlso DataSpolFun.MaHodnotu(lOrganizacia.ICDPH) Then VyslednaCenaDPH = lCenaBezDph
        End If

        Return VyslednaCenaDPH
    End Function

    ''' <summary>
    ''' Same rules as DajCenuDPHNaDoklad, applied to foreign-currency prices.
    ''' </summary>
    Public Shared Function DajCMCenuDPHNaDoklad(lCMCenaBezDph As Decimal, lPercentoDph As Decimal, lOrganizacia As tOrganizacia, lTyp As tDokladTyp, lCmCenaDph As Decimal) As Decimal
        Dim VyslednaCmCenaDPH As Decimal = 0

        If Decimal.Compare(lCmCenaDph, 0) = 0 Then
            VyslednaCmCenaDPH = (lCMCenaBezDph + DatoveFunkcieEcosun.DajDphZoZakladu(lCMCenaBezDph, lPercentoDph, eZaokruhlenie.Nasobky2))
        Else
            VyslednaCmCenaDPH = lCmCenaDph
        End If

        If lTyp IsNot Nothing AndAlso {tDoklad.JePrenosDanovejPovinnosti(lTyp.TypPohybu.Kod), tDoklad.MozeBytPrenosDanovejPovinnosti(lTyp.TypPohybu.Kod),
                        tDoklad.JeSamozdanenie(lTyp.TypPohybu.Kod)}.Any(Function(b) b = True) Then
            If lOrganizacia IsNot Nothing AndAlso DataSpolFun.MaHodnotu(lOrganizacia.ICDPH) Then VyslednaCmCenaDPH = lCMCenaBezDph
        End If

        Return VyslednaCmCenaDPH
    End Function

    ''' <summary>
    ''' The base release runs first, and then this class clears its own three members.
    ''' </summary>
    Public Overrides Sub FormFunctionsRelease()
        MyBase.FormFunctionsRelease()
        ZobrazSamozdanenie = Nothing
        OtazkaPodPriemernuCenu = Nothing
        OtazkaTormeroVydajZaporny = Nothing
    End Sub

#Region "Prida pohyb"
    ''' <summary>
    ''' Sets the cash-journal breakdown movement only with the AppJU license and a document. A sale
    ''' uses the Prijem movements and a purchase uses the Vydaj movements. A document flagged as
    ''' both ends with the purchase value.
    ''' </summary>
    Public Sub NastavPohybPD()
        If Not DirectCast(oAplikaciaData, AplikaciaDataEcosun).Licencie.AppJU Then Exit Sub
        If Me.DokladFenrevel Is Nothing Then Exit Sub

        Dim Pohyb As tPohybCleneniePenaznyDennik = Nothing

        If Me.DokladFenrevel.TpohPredaj Then
            Pohyb = Me.SkladKarta.Sklad?.PohybCleneniePrijem
            ' Each If(a, b) keeps the earlier value unless a is set, so the priority is the card's
            ' own value, then the card group's, then the warehouse's.
            Pohyb = If(Me.SkladKarta.KartaSkupina?.PohybCleneniePrijem, Pohyb)
            Pohyb = If(Me.SkladKarta.PohybCleneniePrijem, Pohyb)
        End If

        If Me.DokladFenrevel.TpohNakup Then
            Pohyb = Me.SkladKarta.Sklad?.PohybClenenieVydaj
            Pohyb = If(Me.SkladKarta.KartaSkupina?.PohybClenenieVydaj, Pohyb)
            Pohyb = If(Me.SkladKarta.PohybClenenieVydaj, Pohyb)
        End If
        ' When no movement is found, PohybClenenie is left unchanged and EndEdit is not called.
        If Pohyb IsNot Nothing Then
            Me.PohybClenenie = Pohyb
            EndEdit()
        End If

    End Sub
#End Region

End Class
