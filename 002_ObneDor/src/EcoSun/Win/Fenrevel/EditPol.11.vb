' Resolves a scanned or typed search text to a stock card (tKarta) in a given warehouse by trying
' up to five configured search modes in order. VratKarta hands each mode to VratKartaHladanie,
' which builds the mode's criteria through VratCriteriaOperator. For EAN modes it falls back to
' extra EAN records, package-unit EANs and weight-carrying EANs decoded by masks. The
' catalogue-number-by-organization mode looks the number up in organization relations first. A
' duplicate check can end the whole search with no card. All lookups query EditUnitOfWork, and
' most card queries are narrowed by CriteriaPreDoklad.
Option Compare Text

Imports System
Imports System.Collections.Generic
Imports System.Linq
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPol
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Search modes tried by VratKarta in the order Hladanie1 to Hladanie5. Each holds a member of
    ''' tNastaveniaOasisUzivatel.eAkoHladatOdbyt or eAkoHladatNakup; Hladanie4 and Hladanie5 are
    ''' skipped when Nothing, while the first three are passed on without such a check.
    ''' </summary>
    Protected Hladanie1 As System.Enum
    Protected Hladanie2 As System.Enum
    Protected Hladanie3 As System.Enum
    Protected Hladanie4 As System.Enum
    Protected Hladanie5 As System.Enum

#Region " Vyhladanie for Load "

    ''' <summary>
    ''' Reads a card value named by the column attributes on a search-mode enum member. When
    ''' FenrevelModulyVarianty is visible and the variant attribute is non-empty, the variant column
    ''' replaces the plain one. A column name with one part is read directly from the card. A name
    ''' with two dot-separated parts, e.g. "Katalog.Cislo", reads Katalog from the card and then
    ''' Cislo from that object. Any missing property, a null intermediate object or a name with
    ''' three or more parts yields an empty string.
    ''' </summary>
    Private Function VratHodnotuHladaniaCore(pKarta As tKarta, pHladanie As System.Enum) As String
        Dim result As String = String.Empty

        If pKarta Is Nothing Or pHladanie Is Nothing Then
            Return result
        End If

        Dim casStlpca As String = EnumHelper.GetCustomAttribute(pHladanie, True, GetType(HladanieTabulkaStlpecAttribute))
        Dim casStlpcaVariant As String = EnumHelper.GetCustomAttribute(pHladanie, True, GetType(HladanieTabulkaStlpecVariantyAttribute))

        Dim maVarianty As Boolean = AplikaciaData.DajViditelnost("FenrevelModulyVarianty")
        If maVarianty AndAlso Not casStlpcaVariant.IsEmpty() Then
            casStlpca = casStlpcaVariant
        End If


        If String.IsNullOrEmpty(casStlpca) Then
            Return result
        End If

        Dim [variant] As tKatalog
        Dim castiDotted As Integer = casStlpca.Split(".").Length
        Dim prop As Reflection.PropertyInfo = Nothing

        Select Case castiDotted
            Case 2
                prop = pKarta.GetType().GetProperty(casStlpca.Split(".")(0))
                If prop Is Nothing Then
                    Return result
                End If

                ' The first-level value is held as tKatalog, so a two-part path only works when
                ' that property returns a tKatalog.
                [variant] = prop.GetValue(pKarta, Nothing)
                If [variant] Is Nothing Then
                    Return result
                End If

                prop = [variant].GetType().GetProperty(casStlpca.Split(".")(1))
                If prop Is Nothing Then
                    Return result
                End If

                ' The null-conditional leaves result as Nothing, not an empty string, when the
                ' property value itself is null.
                result = prop.GetValue([variant], Nothing)?.ToString()
            Case 1
                prop = pKarta.GetType().GetProperty(casStlpca)
                If prop Is Nothing Then
                    Return result
                End If

                result = prop.GetValue(pKarta, Nothing)?.ToString()
            Case Else
                Return result
        End Select

        Return result

    End Function

#End Region

    ''' <summary>
    ''' Finds the tEANKarty record whose Ean equals the text exactly, then the first card of its
    ''' catalogue in the given warehouse that also satisfies CriteriaPreDoklad. Returns Nothing when
    ''' no EAN record exists or it has no catalogue.
    ''' </summary>
    Private Function VratKartaPodlaViacEAN(pSklad As tSklad, pEAN As String) As tKarta
        VratKartaPodlaViacEAN = Nothing

        'Najprv skusit najst karty aj s viac EAN:
        Dim mEan As tEANKarty = EditUnitOfWork.FindObject(Of tEANKarty)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(mEan.Ean)), pEAN))
        If mEan IsNot Nothing AndAlso mEan.Katalog IsNot Nothing Then
            Dim op As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0} = ?) And ({1} = ?)", NameOf(tKarta.Katalog), NameOf(tKarta.Sklad)), mEan.Katalog, pSklad)
            op = DevExpress.Data.Filtering.CriteriaOperator.And(op, CriteriaPreDoklad)
            VratKartaPodlaViacEAN = EditUnitOfWork.FindObject(Of tKarta)(op)
        End If
    End Function

    ''' <summary>
    ''' Same lookup as VratKartaPodlaViacEAN but through package-unit records (tMjPV). pMjPV is
    ''' overwritten only when a card is actually found; otherwise the caller's value is left
    ''' untouched.
    ''' </summary>
    Private Function VratKartaPodlaBaleniaEAN(pSklad As tSklad, pEAN As String, ByRef pMjPV As tMjPV) As tKarta
        VratKartaPodlaBaleniaEAN = Nothing

        'Najprv skusit najst balenia aj viac EAN
        Dim mMjPV As tMjPV = EditUnitOfWork.FindObject(Of tMjPV)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(mMjPV.Ean)), pEAN))
        If mMjPV IsNot Nothing AndAlso mMjPV.Katalog IsNot Nothing Then
            Dim op As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0} = ?) And ({1} = ?)", NameOf(tKarta.Katalog), NameOf(tKarta.Sklad)), mMjPV.Katalog, pSklad)
            op = DevExpress.Data.Filtering.CriteriaOperator.And(op, CriteriaPreDoklad)
            VratKartaPodlaBaleniaEAN = EditUnitOfWork.FindObject(Of tKarta)(op)
            If VratKartaPodlaBaleniaEAN IsNot Nothing Then
                pMjPV = mMjPV
            End If
        End If
    End Function

#Region "Ak existuju duplicitne EAN vrátiť true"

    ''' <summary>
    ''' Returns True when the search is ambiguous, meaning more than one card answers the EAN. When
    ''' the global setting does not allow duplicate EANs it returns False at once, without counting.
    ''' Cards matching pPodmienka are counted through a view that loads only Oid. When ViacEAN and
    ''' Pelmevex are both set, cards reached through additional EANs are added to the count.
    ''' Example: one card by its main EAN plus one by an extra EAN gives 2, so True.
    ''' </summary>
    Private Function VratExistujuDuplicitneEAN(pPodmienka As DevExpress.Data.Filtering.CriteriaOperator, pSklad As tSklad, pVyhladat As String, pAko As System.Enum, pPresnaZhoda As Boolean) As Boolean
        VratExistujuDuplicitneEAN = False

        If Not AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PovolitDuplicityEAN Then
            Exit Function
        End If

        Dim mView As New XpViewSun(EditUnitOfWork, GetType(tKarta), String.Empty, pPodmienka)
        mView.Properties.Add(New ViewProperty("Oid", SortDirection.None, "[Oid]", False, True))
        Dim mPocet As Integer = mView.Count
        If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ViacEAN And AplikaciaData.SpolocneAppData.Pelmevex Then
            mView = New XpViewSun(EditUnitOfWork, GetType(tKarta), String.Empty, DataSpolfunEcoSun.VratCriteriaOperatorDalsiEAN(AplikaciaDataEcoSun, CriteriaPreDoklad, pSklad, pVyhladat, pAko, pPresnaZhoda))
            mView.Properties.Add(New ViewProperty("Oid", SortDirection.None, "[Oid]", False, True))
            mPocet += mView.Count
        End If

        Return mPocet > 1

    End Function

#End Region


#Region "Vratia kartu podla kriterii"

    ''' <summary>
    ''' True when more than one card matches the criteria; only Oid is loaded, so the count is
    ''' cheap.
    ''' </summary>
    Private Function VratExistujuDuplicitneKatCis(pPodmienka As DevExpress.Data.Filtering.CriteriaOperator) As Boolean
        Dim mView As New XpViewSun(EditUnitOfWork, GetType(tKarta), String.Empty, pPodmienka)
        mView.Properties.Add(New ViewProperty("Oid", SortDirection.None, "[Oid]", False, True))
        Return mView.Count > 1
    End Function

#End Region

    ''' <summary>
    ''' Decodes a weight-carrying EAN: the mask chosen by its prefix marks the catalogue number with
    ''' 'c', the whole part of the weight with 'm' and the decimal part with 'n'. Example: mask
    ''' "28cccccmmnnn" and EAN "281234501250" give catalogue number "12345" and weight text
    ''' "01.250", which is converted with ToDecimal. pHmotnost stays 0 unless a card is found.
    ''' </summary>
    Private Function VratKartaPodlaHmotnost(pSklad As tSklad, pEAN As String, ByRef pHmotnost As Decimal) As tKarta
        VratKartaPodlaHmotnost = Nothing
        pHmotnost = 0

        Dim mEAN As String = pEAN.Trim()
        Dim mMaskaHmotnostEAN As String = DajMaskuHmotnostEAN(mEAN, AplikaciaDataEcoSun.Nastavenia.PocitacShop.MaskaHmotnostEAN.Trim())
        If mMaskaHmotnostEAN.IsEmpty() Then
            Exit Function
        End If

        Dim mMaskaKatCislaZaciatok As Integer
        Dim mMaskaKatCislaDlzka As Integer
        ' Each of the three letters must appear as one unbroken run in the mask, or decoding stops
        ' with Nothing.
        Dim mParseKatCisloOK As Boolean = ParseMaskaEAN(mMaskaHmotnostEAN, "c"c, mMaskaKatCislaZaciatok, mMaskaKatCislaDlzka)
        If Not mParseKatCisloOK Then
            Exit Function
        End If

        Dim mMaskaHmotnostCelaCislaZaciatok As Integer
        Dim mMaskaHmotnostCelaCislaDlzka As Integer
        Dim mParseHmotnostCelaCislaOK As Boolean = ParseMaskaEAN(mMaskaHmotnostEAN, "m"c, mMaskaHmotnostCelaCislaZaciatok, mMaskaHmotnostCelaCislaDlzka)
        If Not mParseHmotnostCelaCislaOK Then
            Exit Function
        End If

        Dim mMaskaHmotnostDesiatinneMiestaZaciatok As Integer
        Dim mMaskaHmotnostDesiatinneMiestaDlzka As Integer
        Dim mParseHmotnostDesiatinneMiestaOK As Boolean = ParseMaskaEAN(mMaskaHmotnostEAN, "n"c, mMaskaHmotnostDesiatinneMiestaZaciatok, mMaskaHmotnostDesiatinneMiestaDlzka)
        If Not mParseHmotnostDesiatinneMiestaOK Then
            Exit Function
        End If

        ' The EAN may be shorter than the mask; every run must fit inside it before Substring is
        ' called.
        If Not mEAN.MozemSubstring(mMaskaKatCislaZaciatok, mMaskaKatCislaDlzka) OrElse
           Not mEAN.MozemSubstring(mMaskaHmotnostCelaCislaZaciatok, mMaskaHmotnostCelaCislaDlzka) OrElse
           Not mEAN.MozemSubstring(mMaskaHmotnostDesiatinneMiestaZaciatok, mMaskaHmotnostDesiatinneMiestaDlzka) Then
            Exit Function
        End If

        ' Matches the trimmed catalogue-number digits against Katalog.Cislo of cards in the
        ' warehouse.
        Dim mPodmienka As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0} = ?) And ({1}.{2} = ?)", NameOf(tKarta.Sklad), NameOf(tKarta.Katalog), NameOf(tKatalog.Cislo)), pSklad, mEAN.Substring(mMaskaKatCislaZaciatok, mMaskaKatCislaDlzka).Trim())
        Dim mKarta As tKarta = EditUnitOfWork.FindObject(Of tKarta)(mPodmienka)

        If mKarta IsNot Nothing Then
            pHmotnost = String.Format("{0}.{1}", mEAN.Substring(mMaskaHmotnostCelaCislaZaciatok, mMaskaHmotnostCelaCislaDlzka), mEAN.Substring(mMaskaHmotnostDesiatinneMiestaZaciatok, mMaskaHmotnostDesiatinneMiestaDlzka)).ToDecimal()
        End If

        Return mKarta
    End Function

    ''' <summary>
    ''' Picks the weight mask whose leading-digit prefix starts the EAN. The setting is a
    ''' ';'-separated list; entries are trimmed and blank ones dropped. Validation runs on every
    ''' call: a mask without a digit prefix, or two prefixes where one starts the other (e.g. "2"
    ''' and "28"), throws an exception marked to show as a warning without a stack trace. Because
    ''' prefixes cannot overlap, at most one mask can match. An empty string means no mask applies.
    ''' </summary>
    Private Function DajMaskuHmotnostEAN(pEAN As String, pNastavenieMasiek As String) As String
        Dim mMasky As String() = pNastavenieMasiek.Split(";")
        Dim mMaskyZoznam As IEnumerable(Of String) = mMasky.Select(Function(maska As String) maska.Trim())
        Dim mMaskyZoznamMasky As List(Of String) = mMaskyZoznam.Where(Function(maska As String) Not maska.IsEmpty()).ToList()

        Dim mPrefixyMasiek As New List(Of String)

        For Each mMaska As String In mMaskyZoznamMasky
            Dim mPrefixMasky As String = DajPrefixMaskyEAN(mMaska)
            If mPrefixMasky.IsEmpty() Then
                Dim mErrorMsg As String = $"Maska hmotnosti v EAN ""{mMaska}"" musí mať číselný prefix (Nastavenia -> SHOP -> Špeciálne -> ""Maska hmotnosti v EAN"")"
                Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & mErrorMsg)
            End If

            For Each mPrefix As String In mPrefixyMasiek
                If mPrefixMasky.StartsWith(mPrefix) OrElse mPrefix.StartsWith(mPrefixMasky) Then
                    Dim mErrorMsg As String = $"Prefixy masiek hmotností v EAN sa prekrývajú: ""{mPrefix}"" a ""{mPrefixMasky}"". Masky musia mať unikátne prefixy (Nastavenia -> SHOP -> Špeciálne -> ""Maska hmotnosti v EAN"")"
                    Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & mErrorMsg)
                End If
            Next

            mPrefixyMasiek.Add(mPrefixMasky)
        Next

        ' mPrefixyMasiek was filled in the same order as mMaskyZoznamMasky, so index i pairs each
        ' prefix with its mask.
        For i As Integer = 0 To mMaskyZoznamMasky.Count - 1
            If pEAN.StartsWith(mPrefixyMasiek.Item(i)) Then
                Return mMaskyZoznamMasky.Item(i)
            End If
        Next

        Return String.Empty
    End Function
    ''' <summary>
    ''' Collects the leading digits of a mask up to the first non-digit: "28ccccc" gives "28", and
    ''' "c28" gives an empty prefix.
    ''' </summary>
    Private Function DajPrefixMaskyEAN(pMaska As String) As String
        Dim mPrefixMasky As String = String.Empty

        For Each mZnak As Char In pMaska
            If Char.IsDigit(mZnak) Then
                mPrefixMasky += mZnak
            Else
                Exit For
            End If
        Next

        Return mPrefixMasky
    End Function
    ''' <summary>
    ''' Locates the run of pZnak from its first to its last occurrence. Example: 'm' in
    ''' "28cccccmmnnn" gives start 7 and length 8 - 7 + 1 = 2. A missing letter returns False with
    ''' length 0. Any other character inside the span, as in "ccmc", also returns False.
    ''' </summary>
    Private Function ParseMaskaEAN(pMaska As String, pZnak As Char, ByRef pZaciatok As Integer, ByRef pDlzka As Integer) As Boolean
        pZaciatok = pMaska.IndexOf(pZnak)

        If pZaciatok < 0 Then
            pDlzka = 0
            Return False
        End If

        pDlzka = (pMaska.LastIndexOf(pZnak) - pZaciatok) + 1

        If pMaska.Substring(pZaciatok, pDlzka).Any(Function(c As Char) c <> pZnak) Then
            Return False
        End If

        Return True
    End Function

#Region "Vrátiť kartu podla Katalogovoho čísla podla organizácie"

    Private Function VratKartaPodlaOrganizacieKatCisla(pSklad As tSklad, pKatCislo As String) As tKarta
        VratKartaPodlaOrganizacieKatCisla = Nothing

        Dim mOrganizaciaRelacia As tOrganizaciaRelacia = Nothing
        ' Requires EditPolozka.DokladFenrevelShop to be set; the catalogue number is matched only
        ' within its organization.
        mOrganizaciaRelacia = EditUnitOfWork.FindObject(Of tOrganizaciaRelacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ? and {1} = ?", NameOf(EditPolozka.DokladFenrevelShop.Organizacia), NameOf(mOrganizaciaRelacia.KatalogoveCislo)), EditPolozka.DokladFenrevelShop.Organizacia, pKatCislo))

        ' The relation only supplies the catalogue; the card must still be in the given warehouse
        ' and satisfy CriteriaPreDoklad.
        If mOrganizaciaRelacia IsNot Nothing AndAlso mOrganizaciaRelacia.Katalog IsNot Nothing Then
            Dim op As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0} = ?) And ({1} = ?)", NameOf(tKarta.Katalog), NameOf(tKarta.Sklad)), mOrganizaciaRelacia.Katalog, pSklad)
            op = DevExpress.Data.Filtering.CriteriaOperator.And(op, CriteriaPreDoklad)
            VratKartaPodlaOrganizacieKatCisla = EditUnitOfWork.FindObject(Of tKarta)(op)
        End If

    End Function

#End Region


#Region "Vratia kartu podla Katalogoveho Cisla"

    ''' <summary>
    ''' Unlike the organization lookup, accepts a catalogue-number relation from any organization
    ''' and uses the catalogue Oid of the first match. When none matches, FirstOrDefault yields the
    ''' default Guid and no card is searched.
    ''' </summary>
    Private Function VratKartaPodlaKatCisla(pSklad As tSklad, pKatCislo As String) As tKarta
        VratKartaPodlaKatCisla = Nothing
        Dim mKatalogoveID As Guid = Nothing

        mKatalogoveID = (From k As tOrganizaciaRelacia In EditUnitOfWork.Query(Of tOrganizaciaRelacia)() Where (k.KatalogoveCislo = pKatCislo) AndAlso (k.Katalog IsNot Nothing) Select k.Katalog.Oid).FirstOrDefault

        If mKatalogoveID.IsNotEmpty Then
            Dim op As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0}.Oid = ?) And ({1} = ?)", NameOf(tKarta.Katalog), NameOf(tKarta.Sklad)), mKatalogoveID, pSklad)
            op = DevExpress.Data.Filtering.CriteriaOperator.And(op, CriteriaPreDoklad)
            VratKartaPodlaKatCisla = EditUnitOfWork.FindObject(Of tKarta)(op)
        End If
    End Function

#End Region


    ''' <summary>
    ''' Public entry point that tries the configured modes in order and stops at the first one that
    ''' reports an outcome. An outcome means either a found card or an ambiguity. In the ambiguous
    ''' case the result is Nothing and later modes are not tried. pHmotnost is reset here, while
    ''' pMjPV is only set by a package-unit match. pAkoBoloNajdene receives the mode that found the
    ''' card.
    ''' </summary>
    Public Function VratKarta(ByRef pAkoBoloNajdene As System.Enum, pSklad As tSklad, pVyhladat As String, ByRef pMjPV As tMjPV, ByRef pHmotnost As Decimal, Optional pPresnaZhoda As Boolean = True) As tKarta
        VratKarta = Nothing
        pHmotnost = 0

        Dim mIbaCisla As String = Retazce.IbaCisla(pVyhladat)

        If VratKartaHladanie(pAkoBoloNajdene, pSklad, pVyhladat, pMjPV, pHmotnost, pPresnaZhoda, VratKarta, mIbaCisla, Hladanie1) Then Exit Function
        If VratKartaHladanie(pAkoBoloNajdene, pSklad, pVyhladat, pMjPV, pHmotnost, pPresnaZhoda, VratKarta, mIbaCisla, Hladanie2) Then Exit Function
        If VratKartaHladanie(pAkoBoloNajdene, pSklad, pVyhladat, pMjPV, pHmotnost, pPresnaZhoda, VratKarta, mIbaCisla, Hladanie3) Then Exit Function
        If Not Hladanie4 Is Nothing AndAlso VratKartaHladanie(pAkoBoloNajdene, pSklad, pVyhladat, pMjPV, pHmotnost, pPresnaZhoda, VratKarta, mIbaCisla, Hladanie4) Then Exit Function
        If Not Hladanie5 Is Nothing AndAlso VratKartaHladanie(pAkoBoloNajdene, pSklad, pVyhladat, pMjPV, pHmotnost, pPresnaZhoda, VratKarta, mIbaCisla, Hladanie5) Then Exit Function

        Return Nothing
    End Function



    ''' <summary>
    ''' Runs one search mode and returns True when the search should stop, with Vrat holding the
    ''' card or Nothing on ambiguity. The order is fixed: duplicate checks first, then the
    ''' organization catalogue-number lookups, then the mode's own criteria. For EAN modes the
    ''' fallbacks follow: extra EAN, then package unit, then weight mask. Each fallback runs only
    ''' while nothing has been found. Enum.Equals compares type and value, so sales-mode and
    ''' purchase-mode members are tested separately.
    ''' </summary>
    Private Function VratKartaHladanie(ByRef pAkoBoloNajdene As System.Enum, pSklad As tSklad, pVyhladat As String, ByRef pMjPV As tMjPV, ByRef pHmotnost As Decimal, pPresnaZhoda As Boolean, ByRef Vrat As tKarta, VyhladatIbaCisla As String, Hladanie As System.Enum) As Boolean

        Dim mop As DevExpress.Data.Filtering.CriteriaOperator = VratCriteriaOperator(pSklad, pVyhladat, Hladanie, pPresnaZhoda)

        ' An ambiguous EAN stops the whole search with no card rather than picking one of several
        ' matches.
        If Hladanie.Equals(tNastaveniaOasisUzivatel.eAkoHladatOdbyt.Ean) Or Hladanie.Equals(tNastaveniaOasisUzivatel.eAkoHladatNakup.Ean) Then
            If VratExistujuDuplicitneEAN(mop, pSklad, pVyhladat, Hladanie, pPresnaZhoda) Then
                Vrat = Nothing
                Return True
            End If
        End If

        'Dohladanie podla katalogoveho cisla z parovania ako posledné!!!
        If Vrat Is Nothing AndAlso (Hladanie.Equals(tNastaveniaOasisUzivatel.eAkoHladatOdbyt.KatCisDohladatVPriradeniOrg) Or Hladanie.Equals(tNastaveniaOasisUzivatel.eAkoHladatNakup.KatCisDohladatVPriradeniOrg)) Then

            'ak je viacej likov, lebo zle zanzania neda existuje
            If AplikaciaWin.AplikaciaData.SpolocneAppData.Pelmevex Then
                If VratExistujuDuplicitneKatCis(mop) Then
                    Vrat = Nothing
                    Return True
                End If
            End If

            Vrat = VratKartaPodlaOrganizacieKatCisla(pSklad, pVyhladat)
            If Not Vrat Is Nothing Then
                pAkoBoloNajdene = Hladanie
                Return True
            End If

            If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.VyhladavanieVsetkyKatCisla Then
                Vrat = VratKartaPodlaKatCisla(pSklad, pVyhladat)
                If Not Vrat Is Nothing Then
                    pAkoBoloNajdene = Hladanie
                    Return True
                End If
            End If
        End If

        'Ak nie je dalej zaujatý o vyhladávanie
        Vrat = CType(EditUnitOfWork.FindObject(GetType(tKarta), mop), tKarta)

        'v pripade, ze nie je nasla viacero EAN skusim este takto 
        If Vrat Is Nothing AndAlso AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ViacEAN AndAlso (Hladanie.Equals(tNastaveniaOasisUzivatel.eAkoHladatOdbyt.Ean) Or Hladanie.Equals(tNastaveniaOasisUzivatel.eAkoHladatNakup.Ean)) Then
            Vrat = VratKartaPodlaViacEAN(pSklad, pVyhladat)
        End If

        'ak nebola nájdená a existuje MjPV a sme pri EAN hladani
        If Vrat Is Nothing AndAlso AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ViacMJ AndAlso (Hladanie.Equals(tNastaveniaOasisUzivatel.eAkoHladatOdbyt.Ean) Or Hladanie.Equals(tNastaveniaOasisUzivatel.eAkoHladatNakup.Ean)) Then
            Vrat = VratKartaPodlaBaleniaEAN(pSklad, pVyhladat, pMjPV)
        End If

        'ak nebola najdena, existuje MaskaHmotnostEAN a sme pri EAN hladani
        If Vrat Is Nothing AndAlso AplikaciaDataEcoSun.Nastavenia.PocitacShop.MaskaHmotnostEAN.IsNotEmpty AndAlso (Hladanie.Equals(tNastaveniaOasisUzivatel.eAkoHladatOdbyt.Ean) Or Hladanie.Equals(tNastaveniaOasisUzivatel.eAkoHladatNakup.Ean)) Then
            Vrat = VratKartaPodlaHmotnost(pSklad, pVyhladat, pHmotnost)
        End If

        ' Returning True records the mode that succeeded and ends VratKarta; False lets it move on
        ' to the next mode.
        If Not Vrat Is Nothing Then 'Karta bola najdena
            pAkoBoloNajdene = Hladanie
            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Pelmevex AndAlso (Hladanie.Equals(tNastaveniaOasisUzivatel.eAkoHladatOdbyt.Ean) Or Hladanie.Equals(tNastaveniaOasisUzivatel.eAkoHladatNakup.Ean)) Then
                EditPolozka.Tag = pVyhladat 'v Tag sa niekde pouziva ???
            End If
            Return True
        End If

        Return False
    End Function

End Class
End Namespace
