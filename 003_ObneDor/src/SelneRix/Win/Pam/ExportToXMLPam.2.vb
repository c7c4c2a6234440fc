' Writes two kinds of XML for the Sociálna poisťovňa: registration-change fragments written
' through the shared lXml writer, and the monthly MVPP report built as an object graph and
' serialized to lCielovyXMLsubor. The RLFO text methods read the shared lAktualnyPracovnyPomer and
' lAktualnyRLFO, so both must be set and lXml must be positioned inside the enclosing document
' before they are called. The report method reads the settings, the insurer and the stored
' tVykazSocialnaPoistovna through uow, fills header, totals and one attachment per employee, then
' writes the file, attaches it to the insurer and commits uow. Missing data is mostly collected as
' warnings in an InfoList window rather than stopping the export.
Imports DevExpress.Data.Filtering
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports System.Xml
Imports System.IO
Imports System.Xml.Serialization
Imports ObneDor.EcoSun.Data.mvpp2026
Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam

    ''' <summary>
    ''' Writes odhlaska with a typPoistOdhl child whose content depends on rlfoType; a code matching
    ''' none of the branches leaves typPoistOdhl empty.
    ''' </summary>
    Private Sub RLFO_OdhlaskaText(rlfoType As String)
        '' !!! nastavenie volaj uz pred spustenim suboru, ktory obsahuje vypracovaneho zamestnanca  
        lXml.StartElementText("odhlaska")
        ' The code strings tested below are all different and compared exactly, so at most one
        ' branch writes content.
        lXml.StartElementText("typPoistOdhl")
        If rlfoType = "OD_ZEC" Then
            lXml.StartElementText("zecPPOdhl")
            ' pracPomer carries the numeric value of the TypPracovnehoPomeru enum, not its name.
            lXml.ZapisAtributElementText(String.Empty, "pracPomer", String.Empty, CInt(lAktualnyPracovnyPomer.TypPracovnehoPomeru).ToString)
            ' typZec comes from the RLFO kind linked to the employment when one is set; otherwise
            ' the fixed fallback ZEC is written.
            If lAktualnyPracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP) Else lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZEC")
            lXml.StartElementText("zanik")
            ' A Date compared to Nothing tests for the default Date value, so an unset date omits
            ' the attribute instead of writing a placeholder; dates use two-digit day and month
            ' and a four-digit year.
            If lAktualnyRLFO.DatumVznikuPoistenia <> Nothing Then lXml.ZapisAtributElementText(String.Empty, "datVzniku", String.Empty, lAktualnyRLFO.DatumVznikuPoistenia.ToString("dd.MM.yyyy"))
            If lAktualnyRLFO.DatumZanikuPoistenia <> Nothing Then lXml.ZapisAtributElementText(String.Empty, "datZaniku", String.Empty, lAktualnyRLFO.DatumZanikuPoistenia.ToString("dd.MM.yyyy"))
            ' Closes zanik; the following EndElement closes zecPPOdhl, keeping the nesting
            ' balanced.
            lXml.EndElement()
            lXml.EndElement()   '' zec
        End If
        If rlfoType = "OD_ZECDX" Then
            lXml.StartElementText("zecDOdhl")
            If lAktualnyPracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP) Else lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZECD2")
            lXml.StartElementText("zanik")
            If lAktualnyRLFO.DatumZanikuPoistenia <> Nothing Then lXml.ZapisAtributElementText(String.Empty, "datZaniku", String.Empty, lAktualnyRLFO.DatumZanikuPoistenia.ToString("dd.MM.yyyy"))
            lXml.EndElement()
            ' datVznikPV is written only when the legal-relationship start date is set and the
            ' employment kind code is "009" or the employment is Brigadnik. Because Or does not
            ' short-circuit, DruhZamestnania must be non-null whenever that date is set, even for
            ' Brigadnik.
            If lAktualnyRLFO.DatumVznikuPravnehoVztahu <> Nothing AndAlso (lAktualnyPracovnyPomer.DruhZamestnania.DruhZamestnania = "009" Or lAktualnyPracovnyPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Brigadnik) Then lXml.ElementHodnotaText("datVznikPV", lAktualnyRLFO.DatumVznikuPravnehoVztahu.ToString("dd.MM.yyyy"), False)
            lXml.EndElement()  '' zecDOdhl
        End If
        ' Same output shape as the OD_ZECDX branch; only the typZec fallback differs.
        If rlfoType = "OD_ZECxB" Then
            lXml.StartElementText("zecDOdhl")
            If lAktualnyPracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP) Else lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "   ")
            lXml.StartElementText("zanik")
            If lAktualnyRLFO.DatumZanikuPoistenia <> Nothing Then lXml.ZapisAtributElementText(String.Empty, "datZaniku", String.Empty, lAktualnyRLFO.DatumZanikuPoistenia.ToString("dd.MM.yyyy"))
            lXml.EndElement()
            If lAktualnyRLFO.DatumVznikuPravnehoVztahu <> Nothing AndAlso (lAktualnyPracovnyPomer.DruhZamestnania.DruhZamestnania = "009" Or lAktualnyPracovnyPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Brigadnik) Then lXml.ElementHodnotaText("datVznikPV", lAktualnyRLFO.DatumVznikuPravnehoVztahu.ToString("dd.MM.yyyy"), False)
            lXml.EndElement()  '' zecDOdhl
        End If
        ' Both codes produce the same zecNPOdhl output, which has no typZec attribute and carries
        ' both the insurance start and end dates inside zanik.
        If rlfoType = "ODN_ZEC" Or rlfoType = "OD_ZECDN" Then
            lXml.StartElementText("zecNPOdhl")    '' Typ odhlášky ZamestancaNP
            lXml.StartElementText("zanik")
            If lAktualnyRLFO.DatumVznikuPoistenia <> Nothing Then lXml.ZapisAtributElementText(String.Empty, "datVzniku", String.Empty, lAktualnyRLFO.DatumVznikuPoistenia.ToString("dd.MM.yyyy"))
            If lAktualnyRLFO.DatumZanikuPoistenia <> Nothing Then lXml.ZapisAtributElementText(String.Empty, "datZaniku", String.Empty, lAktualnyRLFO.DatumZanikuPoistenia.ToString("dd.MM.yyyy"))
            lXml.EndElement()
        End If
        lXml.EndElement() '' typPoistOdhl
        lXml.EndElement() '' odhlaska
    End Sub

    ''' <summary>
    ''' Writes zruseniePrihlasky &gt; typPoistZrus &gt; zecZrus &gt; poistenie for the current
    ''' employment, with typZec chosen the same way as in the deregistration branches.
    ''' </summary>
    Private Sub RLFO_ZruseniePrihlaseniaText(rlfoType As String)
        lXml.StartElementText("zruseniePrihlasky")
        lXml.StartElementText("typPoistZrus")
        lXml.StartElementText("zecZrus")
        If lAktualnyPracovnyPomer.Parametre.DruhRLFO IsNot Nothing Then lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, lAktualnyPracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP) Else lXml.ZapisAtributElementText(String.Empty, "typZec", String.Empty, "ZEC")
        lXml.StartElementText("poistenie")
        ' This condition is the same as the one for datVznikPV below. When it holds, datVznikPoist
        ' is left out and datVznikPV is written instead; otherwise datVznikPoist is written from
        ' the insurance start date.
        If lAktualnyRLFO.DatumVznikuPravnehoVztahu <> Nothing AndAlso (lAktualnyPracovnyPomer.DruhZamestnania.DruhZamestnania = "009" Or lAktualnyPracovnyPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Brigadnik) Then
        Else
            lXml.ElementHodnotaText("datVznikPoist", lAktualnyRLFO.DatumVznikuPoistenia.ToString("dd.MM.yyyy"), False)
        End If
        lXml.ElementHodnotaText("datZruseniaPoist", lAktualnyRLFO.DatumVznikuPoistenia.ToString("dd.MM.yyyy"), False)
        If lAktualnyRLFO.DatumVznikuPravnehoVztahu <> Nothing AndAlso (lAktualnyPracovnyPomer.DruhZamestnania.DruhZamestnania = "009" Or lAktualnyPracovnyPomer.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Brigadnik) Then lXml.ElementHodnotaText("datVznikPV", lAktualnyRLFO.DatumVznikuPravnehoVztahu.ToString("dd.MM.yyyy"), False)
        ' The four EndElement calls close, in reverse order, the four elements opened at the start
        ' of the method.
        lXml.EndElement() '' poistenie
        lXml.EndElement()  '' zecZrus
        lXml.EndElement()   '' typPoistZrus
        lXml.EndElement()   '' zruseniePrihlasky
    End Sub
    ''' <summary>
    ''' Builds the MVPP report for the current month and year. When in_ClassSP is given, it must be
    ''' a TlacakVykazySP whose lookup supplies the insurer; otherwise the insurer is looked up by
    ''' its name. charakterDavky selects the report type, and triedenie, when given, replaces the
    ''' default order of the attachments.
    ''' </summary>
    Private Sub ReplaceAllNodesMVPPforSPTrieda2026(ByRef in_ClassSP As Object, Optional charakterDavky As Integer = 1, Optional triedenie As SortingCollection = Nothing)
        Dim MVPPData As New MVPPType
        Dim soc As tSocPoistovna
        Dim org As tOrganizacia = CType(uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.VlastnaOrganizacia
        ' Without the own organization, the method returns before any window opens or any file is
        ' written.
        If org Is Nothing Then Exit Sub

        ' CType to TlacakVykazySP throws InvalidCastException if another object type is passed.
        If in_ClassSP IsNot Nothing Then soc = CType(CType(in_ClassSP, TlacakVykazySP).BGridLookUpEditXnoSPSK.EditValue, tSocPoistovna) Else soc = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse($"{NameOf(tSocPoistovna.Nazov)}=?", "Sociálna poisťovňa"))
        If soc Is Nothing Then Exit Sub

        Dim cislo_uctu As String
        Dim infoList As New InfoList(uow.AplikaciaData.odkazAplikaciaWin)

        ' The window opens before the data is collected, so each warning added below appears even
        ' though the export goes on.
        infoList.ShowWindow()
        infoList.NastavNadpis("Upozornenia pri vytváraní XML: " & lCielovyXMLsubor)


        '' hlavicka XML-u
        MVPPData.obdobie = $"{uow.AplikaciaData.ROT.ObdobieStr}{uow.AplikaciaData.ROT.AppRok.Rok}"
        Dim datumVyplaty As Date = DajDatumVyplaty(org)
        MVPPData.typDoc = MVPPTypeTypDoc.MVP00001
        MVPPData.denVyplaty = datumVyplaty.ToString("dd.MM.yyyy")
        ' IIf evaluates both branches and returns Object, which is why the result is cast back.
        ' charakterDavky 2 gives O, and 1 or any other value gives R.
        MVPPData.typVykazu = CType(IIf(charakterDavky = 2, MVPPTypeTypVykazu.O, MVPPTypeTypVykazu.R), MVPPTypeTypVykazu)
        MVPPData.zamestnavatel = New mvpp2026.ZamestnavatelType With {
                .identifikacia = New mvpp2026.IdentifikaciaType With {.variabilnySymbol = soc.VariabilnySymbol}
                }

        '' identifikator
        MVPPData.zamestnavatel.identifikacia.identifikator = New identifikatorType
        ' DIČ is used only when it has at least 10 characters and is cut to the first 10, so a
        ' 12-character value keeps its first 10. Otherwise IČO is used. With neither,
        ' identifikator stays without an Item and only a warning is added.
        If Not String.IsNullOrEmpty(org.DIC) AndAlso org.DIC.Length >= 10 Then
            MVPPData.zamestnavatel.identifikacia.identifikator.ItemElementName = ItemChoiceType.dic
            MVPPData.zamestnavatel.identifikacia.identifikator.Item = org.DIC.Substring(0, 10)
        ElseIf Not String.IsNullOrEmpty(org.ICO) Then
            MVPPData.zamestnavatel.identifikacia.identifikator.ItemElementName = ItemChoiceType.ico
            MVPPData.zamestnavatel.identifikacia.identifikator.Item = org.ICO
        Else
            infoList.PridajRiadok("Zamestnávateľ nemá vyplnené DIČ/IČO (vlastná organizácia).", "Doplňte chýbajúce údaje", EnumObrazok.Vystraha)
        End If

        '' nazov && kontakt
        MVPPData.zamestnavatel.identifikacia.nazov = org.Nazov
        ' The fixed phone is preferred; the mobile number is used only when no fixed phone is set.
        If org.Telefon IsNot Nothing Then
            MVPPData.zamestnavatel.identifikacia.tel = org.Telefon.Cislo
        ElseIf org IsNot Nothing AndAlso org.Mobil IsNot Nothing Then
            MVPPData.zamestnavatel.identifikacia.tel = org.Mobil.Cislo
        Else
            infoList.PridajRiadok("Zamestnávateľ nemá vyplnené telefónne alebo mobilné číslo!", "Doplňte chýbajúce údaje", EnumObrazok.Vystraha)
        End If
        If org.Mail IsNot Nothing Then MVPPData.zamestnavatel.identifikacia.mail = org.Mail.Cislo

        '' ucet + iban
        Dim NastaveniaData As tNastaveniaPamGlobal = CType(uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalPam
        ' Spaces are removed from the IBAN, so "AB12 3456 7890" becomes "AB1234567890". An account
        ' with an empty IBAN leaves ucet unset and adds no warning.
        If NastaveniaData.PamUcetNaVykazy IsNot Nothing Then
            cislo_uctu = NastaveniaData.PamUcetNaVykazy.IBAN
            If Not String.IsNullOrEmpty(cislo_uctu) Then
                cislo_uctu = cislo_uctu.Replace(" ", String.Empty)
                MVPPData.zamestnavatel.ucet = New UcetType With {.iban = cislo_uctu}
            End If
        Else
            infoList.PridajRiadok("Zamestnávateľ nemá uvedený účet.", "Nastaveniach PAM vyberte účet zamestnávateľa.", EnumObrazok.Vystraha)
        End If

        '' vytvarame novy vykaz socialnej poistovne ? alebo patcujeme 
        Dim vSP As tVykazSocialnaPoistovna = CType(uow.FindObject(GetType(tVykazSocialnaPoistovna), CriteriaOperator.Parse($"{NameOf(tVykazSocialnaPoistovna.Mesiac)}=? And {NameOf(tVykazSocialnaPoistovna.Rok)}=? And {NameOf(tVykazSocialnaPoistovna.SocPoistovna)}.{NameOf(tSocPoistovna.Oid)}=?", lAktualnyMesiac, lAktualnyRok, soc.Oid)), tVykazSocialnaPoistovna)
        ' A stored report for the current month, year and insurer is required, since every amount
        ' below comes from it; without one, the export stops before any file is written.
        If vSP Is Nothing Then
            infoList.PridajRiadok($"Nie je vytvorený výkaz pre obdobie {lAktualnyMesiac} / {lAktualnyRok}", "", EnumObrazok.Vystraha)
            MVPPData = Nothing
            Exit Sub
        End If
        ' Each fund gets its employer and employee amounts from the stored report; UP, GP and RFS
        ' have no employee share, so zero is written for it.
        MVPPData.poistne = New PoistneUhrnType()
        MVPPData.poistne.np = New PoistneUhrnTypeNP With {.npZamtel = vSP.NPZamestnavatel, .npZamnec = vSP.NPZamestnanec}
        MVPPData.poistne.sp = New PoistneUhrnTypeSP With {.spZamtel = vSP.SPZamestnavatel, .spZamnec = vSP.SPZamestnanec}
        MVPPData.poistne.ip = New PoistneUhrnTypeIP With {.ipZamtel = vSP.IPZamestnavatel, .ipZamnec = vSP.IPZamestnanec}
        MVPPData.poistne.pvn = New PoistneUhrnTypePvn With {.pvnZamtel = vSP.PvNZamestnavatel, .pvnZamnec = vSP.PvNZamestnanec}
        MVPPData.poistne.up = New PoistneUhrnTypeUP With {.upZamtel = vSP.UPZamestnavatel, .upZamnec = 0D}
        MVPPData.poistne.gp = New PoistneUhrnTypeGP With {.gpZamtel = vSP.GPZamestnavatel, .gpZamnec = 0D}
        MVPPData.poistne.rfs = New PoistneUhrnTypeRfs With {.rfsZamtel = vSP.RFSZamestnavatel, .rfsZamnec = 0D}
        ' osp is included only when the insurer has the municipal-police flag, the employee OSP
        ' amount is positive and the application period starts on or after a fixed cutoff.
        If soc.MaObecnuPoliciu AndAlso vSP.OSPZamestnanec > 0 AndAlso New Date(uow.AplikaciaData.ROT.AppRok.Rok.ToInteger, uow.AplikaciaData.ROT.Obdobie, 1) >= New Date(2020, 4, 1) Then MVPPData.poistne.osp = New PoistneUhrnTypeOsp With {.ospZamnec = vSP.OSPZamestnanec}
        Dim obsahujePFP As Boolean = False
        For Each prl As tVykazSocialnaPoistovnaPriloha In vSP.PrilohyVykazu
            ' The loop stops at the first attachment whose employment is marked PFP once the
            ' application period reaches a fixed threshold; pfp is then added with the employer
            ' amount.
            If prl.PracovnyPomer.PoistenecPFP AndAlso uow.AplikaciaData.ROT.ObdobieRokMesiac >= 202203 Then obsahujePFP = True : Exit For
        Next
        If obsahujePFP = True Then MVPPData.poistne.pfp = New PoistneUhrnTypePfp With {.pfpZamtel = vSP.PfpZamestnavatel}
        '' spoluPoistne type decimal
        Dim spolu As Decimal = vSP.NPZamestnanec + vSP.NPZamestnavatel + vSP.SPZamestnanec + vSP.SPZamestnavatel + vSP.IPZamestnanec + vSP.IPZamestnavatel + vSP.PvNZamestnanec + vSP.PvNZamestnavatel
        spolu += vSP.UPZamestnavatel + vSP.GPZamestnavatel + vSP.RFSZamestnavatel
        spolu += vSP.OSPZamestnanec
        spolu += vSP.PfpZamestnavatel

        MVPPData.poistne.spoluPoistne = spolu

        '' zodpovedna osoba + PC user : meno priezvisko , mail, cislo ?
        Dim zodpovednaOsoba As tOsoba = soc.ZodpovednaOsoba
        ' fOsoba needs both a logged-in user and a responsible person on the insurer. The name
        ' comes from the person and the contact details from the user, and missing contacts raise
        ' separate warnings.
        If PouzivatelPam IsNot Nothing AndAlso zodpovednaOsoba IsNot Nothing Then
            MVPPData.fOsoba = New FOsobaType With {.priezvisko = zodpovednaOsoba.Priezvisko, .meno = zodpovednaOsoba.Meno}
            If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then MVPPData.fOsoba.tel = PouzivatelPam.Telefon Else Call Info.Vystraha("Prihlásený používateľ nemá vyplnené číslo telefón!")
            If Not String.IsNullOrEmpty(PouzivatelPam.Mail) Then MVPPData.fOsoba.mail = PouzivatelPam.Mail Else Call Info.Vystraha("Prihlásený používateľ nemá vyplnený e-mail!")
        Else
            Info.Vystraha("V číselníku Sociálnej poisťovni nie je zadaná zodpovedná osoba!")
        End If


        '' vystavenie - kto vypracoval vykaz
        If PouzivatelPam IsNot Nothing Then MVPPData.vystavenie = New VystavenieType With {.zostavil = $"{PouzivatelPam.Meno} {PouzivatelPam.Priezvisko}", .datum = Today.ToString("dd.MM.yyyy")}

        '' triedenie pre prilohy
        If triedenie Is Nothing Then vSP.PrilohyVykazu.Sorting.Add(New SortProperty($"{NameOf(tVykazSocialnaPoistovnaPriloha.Zamestnanec)}.{NameOf(tOsoba.RodneCislo)}", DevExpress.Xpo.DB.SortingDirection.Ascending)) Else vSP.PrilohyVykazu.Sorting = triedenie

        '' prilohy MVPP 
        MVPPData.priloha = New PrilohaType()
        ' A 1-based sequence number follows the sorted order of the attachments, so the third
        ' attachment gets 3.
        Dim i As Integer = 1

        For Each prl As tVykazSocialnaPoistovnaPriloha In vSP.PrilohyVykazu

            ' Each attachment is turned into one employee record by PridajPrilohuMVPPTrieda2026,
            ' which receives the attachment and its sequence number.
            Dim zam As PoistneZamestnancaType = PridajPrilohuMVPPTrieda2026(prl, i)

            MVPPData.priloha.poistneZamestnancov.Add(zam)  '' priloha
            i += 1
        Next

        ' The default namespace is set to the report schema and the xsi prefix is declared, so the
        ' root element carries these declarations instead of generated prefixes.
        Dim serializer As New XmlSerializer(GetType(MVPPType))
        Dim ns As New XmlSerializerNamespaces()
        ns.Add("", "http://socpoist.sk/xsd/mvpp2026")
        ns.Add("xsi", "http://www.w3.org/2001/XMLSchema-instance")

        '' Nastavenie XmlWriter
        Dim settings As New XmlWriterSettings With {
        .Indent = True,
        .Encoding = System.Text.Encoding.UTF8,
        .OmitXmlDeclaration = False
    }

        '' Zápis do súboru s XmlWriter
        Using fs As New FileStream(lCielovyXMLsubor, FileMode.Create)
            ' FileMode.Create replaces any existing file at the target path.
            ' WriteStartDocument(True) writes the XML declaration with standalone set to yes, and
            ' Encoding.UTF8 adds a byte-order mark.
            Using writer As XmlWriter = XmlWriter.Create(fs, settings)
                writer.WriteStartDocument(True)
                serializer.Serialize(writer, MVPPData, ns)
            End Using
        End Using


        ' The written file is attached to the record as a tSocPoistovna attachment. CommitChanges
        ' then saves it together with any other pending changes in uow.
        Dim prilohaTLP = New FileInfo(lCielovyXMLsubor)
        If prilohaTLP IsNot Nothing Then VytvorPrilohuZFileInfo(CType(uow, UnitOfWorkSelneRix), prilohaTLP, GetType(tSocPoistovna), Nothing)
        uow.CommitChanges()

        If prilohaTLP IsNot Nothing Then infoList.PridajRiadok("Mesačný výkaz poistenia a príspevkov vytvorený.", lCielovyXMLsubor, EnumObrazok.OK)

        Return
    End Sub
    ''' <summary>
    ''' Maps an employee-type code to the mvpp2026 enum member of the same name, so "ZECD2" gives
    ''' ZECD2. An unmatched code or Nothing returns the enum value converted from 0, which is set on
    ''' the next line.
    ''' </summary>
    Private Function DajTypZecRLFO_MVPP(in_TypZEC As String) As mvpp2026.ZamestnanecType
        DajTypZecRLFO_MVPP = 0
        Select Case in_TypZEC
            Case "ZEC" : Return mvpp2026.ZamestnanecType.ZEC
            Case "ZECN" : Return mvpp2026.ZamestnanecType.ZECN
            Case "ZECD1" : Return mvpp2026.ZamestnanecType.ZECD1
            Case "ZECD1N" : Return mvpp2026.ZamestnanecType.ZECD1N
            Case "ZECD2" : Return mvpp2026.ZamestnanecType.ZECD2
            Case "ZECD2N" : Return mvpp2026.ZamestnanecType.ZECD2N
            Case "ZECD3" : Return mvpp2026.ZamestnanecType.ZECD3
            Case "ZECD3V" : Return mvpp2026.ZamestnanecType.ZECD3V
            Case "ZECD3N" : Return mvpp2026.ZamestnanecType.ZECD3N
            Case "ZECD3NV" : Return mvpp2026.ZamestnanecType.ZECD3NV
            Case "ZECD4" : Return mvpp2026.ZamestnanecType.ZECD4
            Case "ZECD4N" : Return mvpp2026.ZamestnanecType.ZECD4N
            Case "ZECDN" : Return mvpp2026.ZamestnanecType.ZECDN
            Case "ZECNRO" : Return mvpp2026.ZamestnanecType.ZECNRO
            Case "ZECD1B" : Return mvpp2026.ZamestnanecType.ZECD1B
            Case "ZECD1V" : Return mvpp2026.ZamestnanecType.ZECD1V
            Case "ZECD2B" : Return mvpp2026.ZamestnanecType.ZECD2B
            Case "ZECD2V" : Return mvpp2026.ZamestnanecType.ZECD2V
            Case "ZECDVSP" : Return mvpp2026.ZamestnanecType.ZECDVSP
        End Select
    End Function

End Class
End Namespace
