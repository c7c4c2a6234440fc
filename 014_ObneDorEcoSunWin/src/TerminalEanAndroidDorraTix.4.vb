' Attaches terminal-built tDokladFS documents to production orders or source orders, and applies
' the optional header and item fields of a clsRiadokVystupny row. For each non-empty field,
' VratAlgoritmusVPH or VratAlgoritmusVPP chooses the field's meaning from the row's TypPoh and the
' field position. Item values can set prices, add Sarze rows, change the catalog EAN or set
' storage positions. EAN changes and single-position changes open and commit their own
' UnitOfWorkEcoSun, so they are saved at once. Sarze rows and multi-position rows are only added
' to the item's unit of work and are saved with the document.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.TerminalEanAutomat
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Partial Public Class TerminalEanAndroidDorraTix
    Inherits TerminalEanAutomat

#Region "Doklady"

    ''' <summary>
    ''' Searches the document's own unit of work for the tVyrobnyPrikaz whose Cislo equals pCislo,
    ''' so the new Pohyby link is saved together with the document. If no order has that number, the
    ''' method returns and the document stays unlinked, with no error.
    ''' </summary>
    Private Sub SpracujDokladTypRozsirenyVyrobnyPrikaz(pDoklad As tDokladFS, pCislo As Long)
        Dim vResult As tVyrobnyPrikaz = pDoklad.Uow.FindObject(Of tVyrobnyPrikaz)(CriteriaOperator.Parse($"{NameOf(tVyrobnyPrikaz.Cislo)} = ?", pCislo))
        If vResult Is Nothing Then Exit Sub
        vResult.Pohyby.Add(pDoklad)
    End Sub

    ''' <summary>
    ''' Works like the plain variant, but for a TypKusovaVyroba order it first sets the single
    ''' item's CenaBezDph to the order Hodnota divided by that item's Prijem. For example, Hodnota
    ''' 500 and Prijem 20 give 25.
    ''' </summary>
    Private Sub SpracujDokladTypRozsirenyVyrobnyPrikazNedokoncenaVyroba(pDoklad As tDokladFS, pCislo As Long)
        Dim vResult As tVyrobnyPrikaz = pDoklad.Uow.FindObject(Of tVyrobnyPrikaz)(CriteriaOperator.Parse($"{NameOf(tVyrobnyPrikaz.Cislo)} = ?", pCislo))
        If vResult Is Nothing Then Exit Sub
        If vResult.TypKusovaVyroba Then
            ' The whole order value is put on the item only when there is exactly one item. With
            ' zero items or several items, the prices are left unchanged.
            If pDoklad.Polozky.Count = 1 Then
                DirectCast(pDoklad.Polozky(0), tPolFS).CenaBezDph = vResult.Hodnota / DirectCast(pDoklad.Polozky(0), tPolFS).Prijem
            End If
        End If
        vResult.Pohyby.Add(pDoklad)

        ' The bridge call runs after the document has been added to Pohyby, and it receives the
        ' order's Oid as VolaciObjekt inside MostikParams.
        Dim vInit As New MostikParams
        vInit.VolaciObjekt = vResult.Oid
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(AWE, eMostikTypVolba.DokNedokVyroba, vInit)
        Dim vVysledok As Boolean = vInit.Odpoved
    End Sub

    ''' <summary>
    ''' Collects the Oids of the source order's tPolOPF items and passes them to PriradObjednavku.
    ''' The call uses Pripojit joining and PodlaFA pricing and discounts. Items in Polozky of any
    ''' other type are filtered out by OfType.
    ''' </summary>
    Private Sub SpracujZdrojovyDokladObjednavka(pDoklad As tDokladFS, pZdroj As tDokladOPF, pDokladTyp As tDokladTyp)
        Dim pPoloziek As New ArrayList
        pPoloziek.AddRange(pZdroj.Polozky.OfType(Of tPolOPF).Select(Function(pol) pol.Oid).ToArray)
        pDoklad.PriradObjednavku(pZdroj, pPoloziek, False, False, eSposobNapojeniaObj.Pripojit, eSposobOceneniaPoloziekObj.PodlaFA, eSposobUplateniaZliav.PodlaFA, pDokladTyp, False, Nothing, ADE.SpolocneAppDataEcoSun.Drararo, False)
    End Sub

    ''' <summary>
    ''' Does no lookup: the caller supplies the order that is already resolved.
    ''' </summary>
    Private Sub SpracujZdrojovyDokladVyrobnyPrikaz(pDoklad As tDokladFS, pVyrobnyPrikaz As tVyrobnyPrikaz)
        pVyrobnyPrikaz.Pohyby.Add(pDoklad)
    End Sub

    Private Sub SpracujZdrojovyDokladAplikujMnozstvoZoSkenera(pDoklad As tDokladFS)
        pDoklad.AplikovatMnozstvoZoSkenera(True)
    End Sub

#End Region

#Region " Volitelne polia "

    ''' <summary>
    ''' Resets the ByRef result to Nothing first, so the caller gets Nothing unless a non-empty
    ''' header field maps to TypDokladu. Field 2 is checked after field 1. If both map to
    ''' TypDokladu, field 2's lookup replaces field 1's result, even when field 2's lookup returns
    ''' Nothing.
    ''' </summary>
    Private Sub SpracujHlavickaVP(pRiadok As clsRiadokVystupny, ByRef pDorraTixTypDokladu As tDorraTixTypDokladu, pUow As UnitOfWorkEcoSun)
        pDorraTixTypDokladu = Nothing
        If pRiadok.VolitelnePoleHlavicka1.IsNotEmpty Then
            Dim vAlgoritmusVPH As tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePoleHlavicka = Me.VratAlgoritmusVPH(pRiadok.TypPoh, 1)
            Select Case vAlgoritmusVPH
                Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePoleHlavicka.TypDokladu
                    pDorraTixTypDokladu = Me.SpracujHlavickaVPVratDorraTixTypDokladu(pRiadok.VolitelnePoleHlavicka1, pUow)

                Case Else
                    ' nic 
            End Select
        End If
        If pRiadok.VolitelnePoleHlavicka2.IsNotEmpty Then
            Dim vAlgoritmusVPH As tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePoleHlavicka = Me.VratAlgoritmusVPH(pRiadok.TypPoh, 2)
            Select Case vAlgoritmusVPH
                Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePoleHlavicka.TypDokladu
                    pDorraTixTypDokladu = Me.SpracujHlavickaVPVratDorraTixTypDokladu(pRiadok.VolitelnePoleHlavicka2, pUow)

                Case Else
                    ' nic 
            End Select
        End If
    End Sub

    ''' <summary>
    ''' A code with no "/" is matched whole against Kod. For example, "ABC" is looked up directly,
    ''' while "ABC/text" goes to the extended parse, which splits at the first slash.
    ''' </summary>
    Private Function SpracujHlavickaVPVratDorraTixTypDokladu(pKod As String, pUow As UnitOfWorkEcoSun) As tDorraTixTypDokladu
        Dim vPosIndex As Integer = pKod.IndexOf("/"c)
        If vPosIndex = -1 Then
            Return pUow.FindObject(Of tDorraTixTypDokladu)(CriteriaOperator.Parse($"{NameOf(tDorraTixTypDokladu.Kod)} = ?", pKod))
        Else
            Return Me.SpracujHlavickaVPVratDorraTixTypDokladuRozsireny(pKod, pUow, vPosIndex)
        End If
    End Function

    ''' <summary>
    ''' The part before the first "/" is looked up as Kod, and a Kod that is not found returns
    ''' Nothing. The values below are set on the persistent object loaded in pUow, so they become
    ''' pending changes in that unit of work. For example, "ABC/Note" sets DokladTextRozsireny to
    ''' "Note".
    ''' </summary>
    Private Function SpracujHlavickaVPVratDorraTixTypDokladuRozsireny(pKod As String, pUow As UnitOfWorkEcoSun, pIndex As Integer) As tDorraTixTypDokladu
        Dim vKodTypDokladu As String = pKod.Substring(0, pIndex)
        Dim vText As String = pKod.Substring(pIndex + 1)
        Dim vDorraTixTypDokladu As tDorraTixTypDokladu = pUow.FindObject(Of tDorraTixTypDokladu)(CriteriaOperator.Parse($"{NameOf(tDorraTixTypDokladu.Kod)} = ?", vKodTypDokladu))
        If vDorraTixTypDokladu Is Nothing Then Return Nothing
        Dim vPosIndex As Integer = vText.IndexOf("|"c)
        If vPosIndex = -1 Then
            vDorraTixTypDokladu.DokladTextRozsireny = vText
            Return vDorraTixTypDokladu
        End If
        ' When the remaining text contains "|", it is parsed as a type and number pair instead,
        ' and DokladTextRozsireny is not set.
        Me.SpracujHlavickaVPVratDorraTixTypDokladuRozsirenyKod(vDorraTixTypDokladu, vText, vPosIndex)
        Return vDorraTixTypDokladu
    End Function

    ''' <summary>
    ''' Splits at the first "|". For example, "VP|123" sets DokladTypRozsireny to "VP" and
    ''' DokladCisloRozsireny to 123. A prefix other than VP or NV, or a number that is not a valid
    ''' Long, leaves both properties untouched without any error.
    ''' </summary>
    Private Sub SpracujHlavickaVPVratDorraTixTypDokladuRozsirenyKod(pVrat As tDorraTixTypDokladu, pText As String, pIndex As Integer)
        Dim vTypDokladu As String = pText.Substring(0, pIndex)
        If vTypDokladu.IsInList("VP", "NV") = False Then Exit Sub
        Dim vCisloDokladu As Long
        If Long.TryParse(pText.Substring(pIndex + 1), vCisloDokladu) = False Then Exit Sub
        pVrat.DokladTypRozsireny = vTypDokladu
        pVrat.DokladCisloRozsireny = vCisloDokladu
    End Sub

    ''' <summary>
    ''' Applies the three item fields in order 1, 2, 3, so a later field of the same kind overwrites
    ''' an earlier one. For example, two CenaDPH fields leave the value from the later field.
    ''' Algorithms not listed in the Select Case are ignored. The row's separate Sarza value is
    ''' handled after all three fields.
    ''' </summary>
    Private Sub SpracujPolozkaVP(pRiadok As clsRiadokVystupny, pPolozka As tPol, pMnozstvo As Decimal, pZdrojovyDokladJeSkladovyDoklad As Boolean)
        If pRiadok.VolitelnePolePolozka1.IsNotEmpty Then
            Dim vAlgoritmusVPP As tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka = Me.VratAlgoritmusVPP(pRiadok.TypPoh, 1)
            Select Case vAlgoritmusVPP
                Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka.CenaDPH
                    ' The field text is converted with ToDecimal before it is assigned as the
                    ' price.
                    pPolozka.CenaDph = pRiadok.VolitelnePolePolozka1.ToDecimal
                Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka.CenaBezDPH
                    pPolozka.CenaBezDph = pRiadok.VolitelnePolePolozka1.ToDecimal
                Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka.Sarza
                    Me.SpracujPolozkaVPSarza(pPolozka, pRiadok.VolitelnePolePolozka1, pMnozstvo)
                Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka.NovyEan
                    Me.SpracujPolozkaVPVzdyNovyEAN(pPolozka, pRiadok.VolitelnePolePolozka1)
                Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka.EAN
                    Me.SpracujPolozkaVPNovyZmenaEAN(pPolozka, pRiadok.VolitelnePolePolozka1)
                Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka.SkladovaPozicia
                    Me.SpracujPolozkaVPNovaZmenaSkladovaPozicia(pPolozka, pRiadok.VolitelnePolePolozka1, pMnozstvo, pZdrojovyDokladJeSkladovyDoklad)
                Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka.JKPOV
                    Me.SpracujPolozkaVPNoveZmenaJKPOV(pPolozka, pRiadok.VolitelnePolePolozka1)
            End Select
        End If
        If pRiadok.VolitelnePolePolozka2.IsNotEmpty Then
            Dim vAlgoritmusVPP As tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka = Me.VratAlgoritmusVPP(pRiadok.TypPoh, 2)
            Select Case vAlgoritmusVPP
                Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka.CenaDPH
                    pPolozka.CenaDph = pRiadok.VolitelnePolePolozka2.ToDecimal
                Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka.CenaBezDPH
                    pPolozka.CenaBezDph = pRiadok.VolitelnePolePolozka2.ToDecimal
                Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka.Sarza
                    Me.SpracujPolozkaVPSarza(pPolozka, pRiadok.VolitelnePolePolozka2, pMnozstvo)
                Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka.NovyEan
                    Me.SpracujPolozkaVPVzdyNovyEAN(pPolozka, pRiadok.VolitelnePolePolozka2)
                Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka.EAN
                    Me.SpracujPolozkaVPNovyZmenaEAN(pPolozka, pRiadok.VolitelnePolePolozka2)
                Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka.SkladovaPozicia
                    Me.SpracujPolozkaVPNovaZmenaSkladovaPozicia(pPolozka, pRiadok.VolitelnePolePolozka2, pMnozstvo, pZdrojovyDokladJeSkladovyDoklad)
                Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka.JKPOV
                    Me.SpracujPolozkaVPNoveZmenaJKPOV(pPolozka, pRiadok.VolitelnePolePolozka2)
            End Select
        End If
        If pRiadok.VolitelnePolePolozka3.IsNotEmpty Then
            Dim vAlgoritmusVPP As tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka = Me.VratAlgoritmusVPP(pRiadok.TypPoh, 3)
            Select Case vAlgoritmusVPP
                Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka.CenaDPH
                    pPolozka.CenaDph = pRiadok.VolitelnePolePolozka3.ToDecimal
                Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka.CenaBezDPH
                    pPolozka.CenaBezDph = pRiadok.VolitelnePolePolozka3.ToDecimal
                Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka.Sarza
                    Me.SpracujPolozkaVPSarza(pPolozka, pRiadok.VolitelnePolePolozka3, pMnozstvo)
                Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka.NovyEan
                    Me.SpracujPolozkaVPVzdyNovyEAN(pPolozka, pRiadok.VolitelnePolePolozka3)
                Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka.EAN
                    Me.SpracujPolozkaVPNovyZmenaEAN(pPolozka, pRiadok.VolitelnePolePolozka3)
                Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka.SkladovaPozicia
                    Me.SpracujPolozkaVPNovaZmenaSkladovaPozicia(pPolozka, pRiadok.VolitelnePolePolozka3, pMnozstvo, pZdrojovyDokladJeSkladovyDoklad)
                Case tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka.JKPOV
                    Me.SpracujPolozkaVPNoveZmenaJKPOV(pPolozka, pRiadok.VolitelnePolePolozka3)
            End Select
        End If
        ' Without a Sarza value the method ends here, so UDI dates on their own add nothing.
        If pRiadok.Sarza.IsNotEmpty = False Then Exit Sub
        ' If none of the three UDI values is present, Sarza goes through the same path as a Sarza
        ' optional field, including date-suffix parsing. Otherwise it is matched together with its
        ' dates. SpracujPolozkaVP_JeZadanaSarza repeats this condition, so the two must be kept in
        ' step.
        If pRiadok.DatumVyrobyUDI.IsEmpty AndAlso pRiadok.DatumExspiracieUDI.IsEmpty AndAlso pRiadok.SerioveCisloUDI.IsEmpty Then
            Me.SpracujPolozkaVPSarza(pPolozka, pRiadok.Sarza, pMnozstvo)
        Else
            Me.SpracujPolozkaUDI(pPolozka, pRiadok, pMnozstvo)
        End If
    End Sub

    ''' <summary>
    ''' Applies only to tPolFS items that have a SkladKarta, and it is skipped when the Katalog
    ''' exists with MaSarze False. It reuses a Sarze row whose Sarza, Exspiracia and DatumVyroby all
    ''' match; otherwise it creates a row with the trimmed text.
    ''' </summary>
    Private Sub SpracujPolozkaUDI(pPolozka As tPol, pRiadok As clsRiadokVystupny, pMnozstvo As Decimal)
        Dim vSarzaCompare As String = pRiadok.Sarza
        Dim vPolozkaFS As tPolFS = Nothing
        If TypeOf pPolozka Is tPolFS Then vPolozkaFS = pPolozka
        If vPolozkaFS?.SkladKarta Is Nothing Then Exit Sub
        If vPolozkaFS.Katalog IsNot Nothing AndAlso vPolozkaFS.Katalog.MaSarze = False Then Exit Sub
        Dim vSarza As tPolFsSarza = vPolozkaFS.Sarze.OfType(Of tPolFsSarza)().Where(Function(pSarza) pSarza.Sarza = vSarzaCompare AndAlso pSarza.Exspiracia = pRiadok.DatumExspiracieUDI AndAlso pSarza.DatumVyroby = pRiadok.DatumVyrobyUDI).FirstOrDefault()
        If vSarza Is Nothing Then
            vSarza = New tPolFsSarza(vPolozkaFS.Uow)
            vSarza.PolFS = vPolozkaFS
            vSarza.Sarza = pRiadok.Sarza.Trim
        End If

        ' The dates are written in both cases, whether the row was found or newly created.
        vSarza.Exspiracia = pRiadok.DatumExspiracieUDI
        vSarza.DatumVyroby = pRiadok.DatumVyrobyUDI

        ' The quantity goes to the same direction that is non-zero on the item. If both Prijem_mj
        ' and Vydaj_mj are non-zero, both are set to the quantity.
        If vPolozkaFS.Prijem_mj <> Decimal.Zero Then vSarza.Prijem_mj = pMnozstvo
        If vPolozkaFS.Vydaj_mj <> Decimal.Zero Then vSarza.Vydaj_mj = pMnozstvo
        vPolozkaFS.Sarze.Add(vSarza)
    End Sub

    ''' <summary>
    ''' Mirrors the Sarza decisions in SpracujPolozkaVP. It is true when an optional field mapped to
    ''' Sarza is filled, or when a plain Sarza value has no UDI values. The UDI path is not counted
    ''' as a Sarza entry here.
    ''' </summary>
    Private Function SpracujPolozkaVP_JeZadanaSarza(pRiadok As clsRiadokVystupny) As Boolean
        If pRiadok.VolitelnePolePolozka1.IsNotEmpty AndAlso Me.VratAlgoritmusVPP(pRiadok.TypPoh, 1) = tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka.Sarza Then Return True
        If pRiadok.VolitelnePolePolozka2.IsNotEmpty AndAlso Me.VratAlgoritmusVPP(pRiadok.TypPoh, 2) = tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka.Sarza Then Return True
        If pRiadok.VolitelnePolePolozka3.IsNotEmpty AndAlso Me.VratAlgoritmusVPP(pRiadok.TypPoh, 3) = tNastaveniaEcoSunPocitac.eAndroidDorratixVolitelnePolePolozka.Sarza Then Return True
        If pRiadok.Sarza.IsNotEmpty AndAlso pRiadok.DatumVyrobyUDI.IsEmpty AndAlso pRiadok.DatumExspiracieUDI.IsEmpty AndAlso pRiadok.SerioveCisloUDI.IsEmpty Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Always adds a new Sarze row and never reuses one, so repeated calls for the same text add
    ''' separate rows. The same tPolFS, SkladKarta and MaSarze guards apply as in the UDI path.
    ''' </summary>
    Private Sub SpracujPolozkaVPSarza(pPolozka As tPol, pSarza As String, pMnozstvo As Decimal)
        Dim vSarzaCompare As String = pSarza
        Dim vPolozkaFS As tPolFS = Nothing
        If TypeOf pPolozka Is tPolFS Then vPolozkaFS = pPolozka
        If vPolozkaFS?.SkladKarta Is Nothing Then Exit Sub
        If vPolozkaFS.Katalog IsNot Nothing AndAlso vPolozkaFS.Katalog.MaSarze = False Then Exit Sub

        Dim vExspiracia As Date
        ' The expiration is first taken from the card's StavySarze entry that has the same full
        ' text. When there is no such entry, vExspiracia keeps the default Date value.
        Dim vSarzaVeTabulkeStavov As tKartaStavSarza = vPolozkaFS.SkladKarta.StavySarze.Where(Function(pStav) pStav.Sarza = vSarzaCompare).FirstOrDefault
        If vSarzaVeTabulkeStavov IsNot Nothing Then vExspiracia = vSarzaVeTabulkeStavov.Exspiracia

        ' Splitting on single spaces means the text "L1 X" has two parts, while "L1" alone skips
        ' the suffix check.
        If vSarzaCompare.Split(" "c).Count > 1 Then
            Dim vTextDatum As String = vSarzaCompare.Split(" "c).Last
            ' If the last word parses as ddMMyyyy, that date replaces any expiration found in
            ' StavySarze. For example, "L123" followed by a space and an eight-digit date stores
            ' Sarza "L123" with that date.
            If Date.TryParseExact(vTextDatum.Trim, "ddMMyyyy", Nothing, Globalization.DateTimeStyles.None, vExspiracia) Then
                ' Removing only the date leaves a trailing space, which the Trim below removes.
                vSarzaCompare = vSarzaCompare.Substring(0, vSarzaCompare.Length - vTextDatum.Length)
            End If
        End If

        Dim vSarza As New tPolFsSarza(vPolozkaFS.Uow)
        vSarza.PolFS = vPolozkaFS
        vSarza.Sarza = vSarzaCompare.Trim
        vSarza.Exspiracia = vExspiracia
        If vPolozkaFS.Prijem_mj <> Decimal.Zero Then vSarza.Prijem_mj = pMnozstvo
        If vPolozkaFS.Vydaj_mj <> Decimal.Zero Then vSarza.Vydaj_mj = pMnozstvo
        vPolozkaFS.Sarze.Add(vSarza)
    End Sub

    ''' <summary>
    ''' Changes the catalog in a separate unit of work committed immediately, so the EAN stays saved
    ''' even if the document is never saved. When ViacEAN is on, an empty main EAN is filled.
    ''' Otherwise the code is added to EANy unless EANy already contains it. When ViacEAN is off,
    ''' the main EAN is overwritten.
    ''' </summary>
    Private Sub SpracujPolozkaVPVzdyNovyEAN(pPolozka As tPol, pEAN As String)
        Dim vEAN As String = pEAN
        If pPolozka.SkladKarta?.Katalog Is Nothing Then Exit Sub
        Using vUow As New UnitOfWorkEcoSun(ADE)
            Dim vKatalog As tKatalog = vUow.FindObjectByOid(Of tKatalog)(pPolozka.SkladKarta.Katalog.Oid, False)
            If vKatalog IsNot Nothing Then
                If ADE.Nastavenia.GlobalOasis.ViacEAN Then
                    If vKatalog.EAN.IsEmpty Then
                        vKatalog.EAN = vEAN
                    Else
                        If vKatalog.EANy.OfType(Of tEANKarty).Where(Function(ean) ean.EAN = vEAN).Any = False Then
                            vKatalog.EANy.Add(New tEANKarty(vKatalog.Uow) With {.Ean = vEAN})
                        End If
                    End If
                Else
                    vKatalog.EAN = vEAN
                End If
                vUow.CommitChanges()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Overwrites the main EAN whatever ViacEAN is set to, and commits it at once in its own unit
    ''' of work.
    ''' </summary>
    Private Sub SpracujPolozkaVPNovyZmenaEAN(pPolozka As tPol, pEAN As String)
        If pPolozka.SkladKarta?.Katalog Is Nothing Then Exit Sub
        Using vUow As New UnitOfWorkEcoSun(ADE)
            Dim vKatalog As tKatalog = vUow.FindObjectByOid(Of tKatalog)(pPolozka.SkladKarta.Katalog.Oid, False)
            If vKatalog IsNot Nothing Then
                vKatalog.EAN = pEAN
                vUow.CommitChanges()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' The choice depends on the warehouse's ViacnasobneSkladovePozicie. Single-position warehouses
    ''' change the card's own position permanently. Multi-position warehouses record a per-item row,
    ''' and only for tPolFS items; other item types are ignored in that case.
    ''' </summary>
    Private Sub SpracujPolozkaVPNovaZmenaSkladovaPozicia(pPolozka As tPol, pSkladovaPozicia As String, pMnozstvo As Decimal, pZdrojovyDokladJeSkladovyDoklad As Boolean)
        If pPolozka.SkladKarta?.Sklad Is Nothing Then Exit Sub
        If pPolozka.SkladKarta.Sklad.ViacnasobneSkladovePozicie = False Then
            Me.SpracujPolozkaVPNovaZmenaSkladovaPoziciaKlasicka(pPolozka, pSkladovaPozicia)
        Else
            If TypeOf pPolozka Is tPolFS Then
                Me.SpracujPolozkaVPNovaZmenaSkladovaPoziciaMulti(pPolozka, pSkladovaPozicia, pMnozstvo, pZdrojovyDokladJeSkladovyDoklad)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads the card in a fresh unit of work. It finds a tSkladovaPozicia by exact Nazov, or
    ''' creates one with that name. The card change and any new position are committed together.
    ''' </summary>
    Private Sub SpracujPolozkaVPNovaZmenaSkladovaPoziciaKlasicka(pPolozka As tPol, pSkladovaPozicia As String)
        Using vUow As New UnitOfWorkEcoSun(ADE)
            Dim vSkladovaPozicia As tSkladovaPozicia
            Dim vKarta As tKarta = vUow.FindObjectByOid(Of tKarta)(pPolozka.SkladKarta.Oid, False)

            If vKarta IsNot Nothing Then
                vSkladovaPozicia = vUow.FindObject(Of tSkladovaPozicia)(CriteriaOperator.Parse($"{NameOf(tSkladovaPozicia.Nazov)} = ?", pSkladovaPozicia))
                If vSkladovaPozicia Is Nothing Then
                    vSkladovaPozicia = New tSkladovaPozicia(vUow)
                    vSkladovaPozicia.Nazov = pSkladovaPozicia
                End If

                vKarta.SkladovaPozicia = vSkladovaPozicia

                vUow.CommitChanges()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Reuses the item's row whose position Nazov matches, or else creates a row in the item's unit
    ''' of work, with the position resolved by the Multi helper. Nothing is committed here.
    ''' </summary>
    Private Sub SpracujPolozkaVPNovaZmenaSkladovaPoziciaMulti(pPolozka As tPolFS, pSkladovaPozicia As String, pMnozstvo As Decimal, pZdrojovyDokladJeSkladovyDoklad As Boolean)
        Dim pSkladovaPoziciaText As String = pSkladovaPozicia
        Dim vSkladovaPozicia As tPolFsSkladovaPozicia = pPolozka.SkladovePozicie.OfType(Of tPolFsSkladovaPozicia).Where(Function(pSkladPoz) pSkladPoz.SkladovaPozicia.Nazov = pSkladovaPoziciaText).FirstOrDefault
        If vSkladovaPozicia Is Nothing Then
            vSkladovaPozicia = New tPolFsSkladovaPozicia(pPolozka.Uow)
            vSkladovaPozicia.PolFS = pPolozka
            vSkladovaPozicia.SkladovaPozicia = Me.SpracujPolozkaVPNovaZmenaSkladovaPoziciaMultiPozicia(pPolozka.Uow, pSkladovaPoziciaText)
        End If
        ' For a source stock document, only MnozstvoScan is set. Otherwise Prijem_mj or Vydaj_mj
        ' also receives the quantity, following the item's non-zero direction.
        If pZdrojovyDokladJeSkladovyDoklad = False Then
            If pPolozka.Prijem_mj <> Decimal.Zero Then vSkladovaPozicia.Prijem_mj = pMnozstvo
            If pPolozka.Vydaj_mj <> Decimal.Zero Then vSkladovaPozicia.Vydaj_mj = pMnozstvo
        End If
        vSkladovaPozicia.MnozstvoScan = pMnozstvo
    End Sub

#End Region

End Class
