' Keeps one shipping palette of a delivery document: its assigned SSCC, packaging, order number on
' the document and the content lines in Polozky, plus read-only values used to print the palette
' label and its GS1 barcodes. Label values are read through Doklad, the document's palette list
' and SsccCisla.NacitajObsah. Edits to tracked fields, deletions and content changes are reported
' to PaletySsccSluzba.OznacZmenu for the affected document. Saving is blocked by exceptions from
' the label check and then the palette check. Deletion can also reduce packaging: a reduction is
' prepared before the base delete and applied after it.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcosunRocna), NazovTabulky("Paleta dokladu", "Palety dokladu")>
Public Class tDlPaleta
    Inherits XpoEcoSunRocna

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' The registered rule calls the same PaletySsccSluzba.ChybaPalety check that OnSaving
        ' enforces, so the error can show while editing and not only on commit.
        InitValidator(ValidatorGlobal.PridajValidator(New tDlPaletaValidator))
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Runs only for newly created objects, so each new palette gets its own Guid key before it
        ' is saved.
        Oid = Guid.NewGuid
    End Sub

    Private _sSCC As String
    <Size(18), NekopirovatAttribute, [ReadOnly](True), DXDisplayName(GetType(tDlPaleta), "EcoSunDataRes", "SSCC", "SSCC")>
    Public Property SSCC() As String
        Get
            Return _sSCC
        End Get
        Set(ByVal value As String)
            ' Once an SSCC is set, outside loading it can only be set again to the same value.
            ' Clearing it or replacing it throws. Loading from the database bypasses this so
            ' stored values can be read back.
            If Not IsLoading AndAlso Not String.IsNullOrEmpty(_sSCC) AndAlso value <> _sSCC Then
                Throw New ExceptionValidaciaCommit("SSCC už bolo pridelené. Opakovaná tlač musí používať pôvodný kód.")
            End If

            SetPropertyValue(NameOf(SSCC), _sSCC, value)
        End Set
    End Property

    Private _gtinObsahu As String
    <Size(14), DXDisplayName(GetType(tDlPaleta), "EcoSunDataRes", "GtinObsahu", "GTIN balenia")>
    Public Property GtinObsahu() As String
        Get
            Return _gtinObsahu
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(GtinObsahu), _gtinObsahu, value)
        End Set
    End Property

    Private _pocetBaleni As Integer
    <DXDisplayName(GetType(tDlPaleta), "EcoSunDataRes", "PocetBaleni", "Počet balení")>
    Public Property PocetBaleni() As Integer
        Get
            Return _pocetBaleni
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(PocetBaleni), _pocetBaleni, value)
        End Set
    End Property

    Private _sarzaEtikety As String
    <Size(20), DXDisplayName(GetType(tDlPaleta), "EcoSunDataRes", "SarzaEtikety", "Šarža na etikete")>
    Public Property SarzaEtikety() As String
        Get
            Return _sarzaEtikety
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(SarzaEtikety), _sarzaEtikety, value)
        End Set
    End Property

    Private _minimalnaTrvanlivost As Date?
    <DXDisplayName(GetType(tDlPaleta), "EcoSunDataRes", "MinimalnaTrvanlivost", "Minimálna trvanlivosť")>
    Public Property MinimalnaTrvanlivost() As Date?
        Get
            Return _minimalnaTrvanlivost
        End Get
        Set(ByVal value As Date?)
            SetPropertyValue(NameOf(MinimalnaTrvanlivost), _minimalnaTrvanlivost, value)
        End Set
    End Property

#Region "Etiketa palety"
    <NonPersistent(), Browsable(False)>
    Public ReadOnly Property EtiketaDodavatel() As String
        Get
            ' Gives an empty string when any link in the settings chain is missing, so the label
            ' never shows Nothing.
            Return If(AplikaciaDataEcoSun?.Nastavenia?.Global?.VlastnaOrganizacia?.NazovSidlo, "")
        End Get
    End Property

    <NonPersistent(), Browsable(False)>
    Public ReadOnly Property EtiketaDodavatelPoRiadkoch() As String
        Get
            Dim mojaOrg As tOrganizacia = AplikaciaDataEcoSun?.Nastavenia?.Global?.VlastnaOrganizacia

            ' Lists the organization name and billing address on separate lines. Blank or missing
            ' parts are dropped, so no empty lines appear.
            Return String.Join(Environment.NewLine, {mojaOrg?.Nazov, mojaOrg?.FakturacnaAdresa?.CelaAdresa}.Where(Function(x) Not String.IsNullOrWhiteSpace(x)))
        End Get
    End Property

    <NonPersistent(), Browsable(False)>
    Public ReadOnly Property EtiketaLogo() As Byte()
        Get
            Return AplikaciaDataEcoSun?.Nastavenia?.Global?.LogoFirmy
        End Get
    End Property

    <NonPersistent(), Browsable(False)>
    Public ReadOnly Property EtiketaObsah() As String
        Get
            Dim oddelovacPoloziek As String = Environment.NewLine

            ' One line per content item that is not deleted, as "name – quantity unit". The
            ' quantity uses the n3 format, so 12.5 prints with three decimals in the current
            ' culture.
            Return String.Join(oddelovacPoloziek, Polozky.Where(Function(p) Not p.IsDeleted).Select(Function(p) $"{p.Nazov} – {p.Mnozstvo:n3} {p.MJ}"))
        End Get
    End Property

    <NonPersistent(), Browsable(False)>
    Public ReadOnly Property PocetPalietDokladu() As Integer
        Get
            Dim dokladVE As tDokladVE = Me.Doklad
            ' Counts only palettes that are not deleted. Gives 0 for a palette not yet attached to
            ' a document.
            Return If(dokladVE Is Nothing, 0, dokladVE.PaletySSCC.Where(Function(p) Not p.IsDeleted).Count)
        End Get
    End Property

    <NonPersistent(), Browsable(False)>
    Public ReadOnly Property EtiketaPoradie() As String
        Get
            If Doklad Is Nothing Then
                Return Me.Poradie.ToString
            End If

            ' Sorts the live palettes by their stored Poradie so the label position reflects
            ' order, not insertion. If this palette is deleted or not in the list, IndexOf gives
            ' -1 and the position becomes 0.
            Dim vsetkyPalety As List(Of tDlPaleta) = Doklad.PaletySSCC.Where(Function(p) Not p.IsDeleted).OrderBy(Function(p) p.Poradie).ToList
            Dim poradieVZozname As Integer = 1 + vsetkyPalety.IndexOf(Me)
            ' With palettes numbered 1, 2 and 5, palette 2 prints "2 / 3" because its number
            ' matches its position. Palette 5 is third, so it prints "5 (3/3)" and shows both the
            ' stored number and the real position.
            Return If(Me.Poradie = poradieVZozname,
                      $"{poradieVZozname} / {vsetkyPalety.Count}",
                      $"{Me.Poradie} ({poradieVZozname}/{vsetkyPalety.Count})")
        End Get
    End Property

    Private ReadOnly Property DodaciaAdresaEtikety() As tAdresa
        Get
            ' Picks the address in this order: the document's delivery address, then the
            ' document's billing address, then the customer's billing address. Gives Nothing when
            ' all three are missing.
            Dim adr As tAdresa = Doklad?.AdresaDorucenia

            If adr Is Nothing Then
                adr = Doklad?.FakturacnaAdresa
            End If

            If adr Is Nothing Then
                adr = Doklad?.Organizacia?.FakturacnaAdresa
            End If

            Return adr
        End Get
    End Property

    <NonPersistent(), Browsable(False)>
    Public ReadOnly Property EtiketaAdresa() As String
        Get
            Dim oddelovacRiadkov As String = Environment.NewLine

            ' Distinct drops a repeated line, for example when the customer name equals the
            ' operation name. Blank parts are skipped.
            Return String.Join(oddelovacRiadkov, {Doklad?.Organizacia?.Nazov, DodaciaAdresaEtikety?.Prevadzka?.Nazov, DodaciaAdresaEtikety?.CelaAdresa}.Where(Function(x) Not String.IsNullOrWhiteSpace(x)).Distinct)
        End Get
    End Property

    <NonPersistent(), Browsable(False)>
    Public ReadOnly Property EtiketaSkladRdc() As String
        Get
            ' Prefers the name of the delivery operation. Falls back to the delivery city, then to
            ' an empty string.
            If Not String.IsNullOrWhiteSpace(DodaciaAdresaEtikety?.Prevadzka?.Nazov) Then
                Return DodaciaAdresaEtikety.Prevadzka.Nazov
            Else
                Return If(DodaciaAdresaEtikety?.Mesto, "")
            End If
        End Get
    End Property

    <NonPersistent(), Browsable(False)>
    Public ReadOnly Property EtiketaKrajina() As String
        Get
            Return If(DodaciaAdresaEtikety?.Stat?.Stat, "")
        End Get
    End Property

    <NonPersistent(), Browsable(False)>
    Public ReadOnly Property EtiketaPrepravca() As String
        Get
            ' A carrier name typed on the document wins over the name of the document's transport
            ' method.
            If Not String.IsNullOrWhiteSpace(Doklad?.NazovPrepravcu) Then
                Return Doklad.NazovPrepravcu
            Else
                Return If(Doklad?.Doprava?.Nazov, "")
            End If
        End Get
    End Property

    <NonPersistent(), Browsable(False)>
    Public ReadOnly Property EtiketaGtin() As String
        Get
            ' Each of these label properties calls NacitajObsah again on every read. Label values
            ' come from there, not directly from the stored GtinObsahu, PocetBaleni, SarzaEtikety
            ' and MinimalnaTrvanlivost fields.
            Return SsccCisla.NacitajObsah(Me).Gtin
        End Get
    End Property

    <NonPersistent(), Browsable(False)>
    Public ReadOnly Property EtiketaPocet() As Integer
        Get
            Return SsccCisla.NacitajObsah(Me).Pocet
        End Get
    End Property

    <NonPersistent(), Browsable(False)>
    Public ReadOnly Property EtiketaSarza() As String
        Get
            Dim udaje As SsccCisla.UdajeObsahuEtikety = SsccCisla.NacitajObsah(Me)

            Return udaje.Sarza
        End Get
    End Property

    <NonPersistent(), Browsable(False)>
    Public ReadOnly Property EtiketaDatum() As Date?
        Get
            Return SsccCisla.NacitajObsah(Me).Datum
        End Get
    End Property

    <NonPersistent(), Browsable(False)>
    Public ReadOnly Property EtiketaDatumJeExspiracia() As Boolean
        Get
            Return SsccCisla.NacitajObsah(Me).JeExspiracia
        End Get
    End Property

    ''' <summary>
    ''' GS1 kód pre tlač palety: application identifier SSCC + obsah SSCC.
    ''' </summary>
    <NonPersistent(), Browsable(False)>
    Public ReadOnly Property KodGs1Sscc() As String
        Get
            ' Prefixes the SSCC with GS1 application identifier 00. Gives an empty string until an
            ' SSCC is assigned.
            Return If(String.IsNullOrEmpty(SSCC), "", $"00{SSCC}")
        End Get
    End Property

    ''' <summary>
    ''' GS1 kód pre tlač palety: GTIN, prípadne číslo objednávky. Nevracia sériu ani počet.
    ''' </summary>
    <NonPersistent(), Browsable(False)>
    Public ReadOnly Property KodGs1Obsah() As String
        Get
            Dim udaje As SsccCisla.UdajeObsahuEtikety = SsccCisla.NacitajObsah(Me)

            ' Without a GTIN there is no content barcode at all, even if an order number exists.
            If String.IsNullOrEmpty(udaje.Gtin) Then
                Return ""
            End If

            Dim cisloObjednavky As String = If(Doklad?.CislaObjednavokPreTlac, "").Trim
            ' An order number is added only if it is 1 to 12 digits after trimming. Anything else,
            ' including several numbers joined together, drops the order part.
            If Not System.Text.RegularExpressions.Regex.IsMatch(cisloObjednavky, "^[0-9]{1,12}$") Then
                cisloObjednavky = ""
            End If

            ' Builds AI 02 with the GTIN, optionally followed by AI 400 with the order number. For
            ' example, order 4711 appends "4004711".
            Return $"02{udaje.Gtin}{If(cisloObjednavky = "", "", $"400{cisloObjednavky}")}"
        End Get
    End Property

    ''' <summary>
    ''' GS1 kód pre tlač palety: dátum/exp., šaržu a množstvo tak, ako sa tlačia na etiketu.
    ''' </summary>
    <NonPersistent(), Browsable(False)>
    Public ReadOnly Property KodGs1Sarza() As String
        Get
            Dim udaje As SsccCisla.UdajeObsahuEtikety = SsccCisla.NacitajObsah(Me)

            If String.IsNullOrEmpty(udaje.Gtin) Then
                Return ""
            End If

            ' Adds AI 17 for an expiry date or AI 15 otherwise, dated yyMMdd in the invariant
            ' culture. Next comes AI 10 with the batch, ended by "#", and then AI 37 with the
            ' count. A batch B1 and count 40 with no date give "10B1#3740". The date and batch
            ' parts are optional, but the count always appears.
            Return $"{If(udaje.Datum.HasValue, $"{If(udaje.JeExspiracia, "17", "15")}{udaje.Datum.GetValueOrDefault.ToString("yyMMdd", Globalization.CultureInfo.InvariantCulture)}", "")}{If(String.IsNullOrEmpty(udaje.Sarza), "", $"10{udaje.Sarza}#")}37{udaje.Pocet.ToString(Globalization.CultureInfo.InvariantCulture)}"
        End Get
    End Property
#End Region

    Private _doklad As tDokladVE
    <Association("DokladVE-PaletySSCC"), Indexed(), NekopirovatAttribute, DXDisplayName(GetType(tDlPaleta), "EcoSunDataRes", "Doklad", "Doklad")>
    Public Property Doklad() As tDokladVE
        Get
            Return _doklad
        End Get
        Set(ByVal value As tDokladVE)
            SetPropertyValue(NameOf(Doklad), _doklad, value)
        End Set
    End Property

    Private _poradie As Integer
    <DXDisplayName(GetType(tDlPaleta), "EcoSunDataRes", "Poradie", "Paleta č.")>
    Public Property Poradie() As Integer
        Get
            Return _poradie
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(Poradie), _poradie, value)
        End Set
    End Property

    Private _obal As tKartaObal
    <DXDisplayName(GetType(tDlPaleta), "EcoSunDataRes", "Obal", "Obal")>
    Public Property Obal() As tKartaObal
        Get
            Return _obal
        End Get
        Set(ByVal value As tKartaObal)
            SetPropertyValue(NameOf(Obal), _obal, value)
        End Set
    End Property

    Private _zdrojObalPolozka As tPolFS
    <Indexed(), DXDisplayName(GetType(tDlPaleta), "EcoSunDataRes", "ZdrojObalPolozka", "Obalová položka DL")>
    Public Property ZdrojObalPolozka() As tPolFS
        Get
            Return _zdrojObalPolozka
        End Get
        Set(ByVal value As tPolFS)
            SetPropertyValue(NameOf(ZdrojObalPolozka), _zdrojObalPolozka, value)
        End Set
    End Property

    Private _poznamka As String
    <Size(250), DXDisplayName(GetType(tDlPaleta), "EcoSunDataRes", "Poznamka", "Poznámka")>
    Public Property Poznamka() As String
        Get
            Return _poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Poznamka), _poznamka, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated content lines belong to this palette: XPO deletes them together with it.
    ''' </summary>
    <Association("DlPaleta-Obsah"), Aggregated(), NekopirovatAttribute>
    Public ReadOnly Property Polozky() As XPCollectionSun(Of tDlPaletaPol)
        Get
            Return CType(GetCollection(Of tDlPaletaPol)("Polozky"), XPCollectionSun(Of tDlPaletaPol))
        End Get
    End Property

    <NonPersistent(), DXDisplayName(GetType(tDlPaleta), "EcoSunDataRes", "ObalNazov", "Obal")>
    Public ReadOnly Property ObalNazov() As String
        Get
            ' A palette with no packaging card, or one whose card has no catalog entry, shows as
            ' "Ručná paleta".
            Return If(Obal?.Katalog?.CisloNazov, "Ručná paleta")
        End Get
    End Property

    <NonPersistent(), DXDisplayName(GetType(tDlPaleta), "EcoSunDataRes", "PocetPoloziek", "Počet položiek")>
    Public ReadOnly Property PocetPoloziek() As Integer
        Get
            Return Polozky.Cast(Of tDlPaletaPol).Where(Function(p) Not p.IsDeleted).Count
        End Get
    End Property

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return $"Paleta {Poradie}: {ObalNazov}"
        End Get
    End Property

    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)

        ' Skipped while loading, while saving, or when application logic is switched off, so that
        ' round-trips and bulk operations do not flag the document.
        If Not IsLoading AndAlso Not IsSaving AndAlso Not AplikacnaLogikaVypnuta Then
            If {"Doklad", "Poradie", "Obal", "ZdrojObalPolozka", "Poznamka", "SSCC", "GtinObsahu", "PocetBaleni", "SarzaEtikety", "MinimalnaTrvanlivost"}.Contains(propertyName) Then
                PaletySsccSluzba.OznacZmenu(Doklad)

                ' Moving a palette to another document marks both documents: the old one via
                ' oldValue and the new one via Doklad.
                If propertyName = NameOf(Doklad) Then
                    PaletySsccSluzba.OznacZmenu(TryCast(oldValue, tDokladVE))
                End If
            End If
        End If
    End Sub

    Protected Overrides Sub OnSaving()
        ' Deleted palettes and runs with logic switched off skip both checks. Otherwise the label
        ' error is reported before the palette error, and either one aborts the save before the
        ' base OnSaving runs.
        If Not AplikacnaLogikaVypnuta AndAlso Not IsDeleted Then
            Dim chybaEtikety As String = SsccCisla.ChybaEtikety(Me)

            If Not String.IsNullOrEmpty(chybaEtikety) Then
                Throw New ExceptionValidaciaCommit(chybaEtikety)
            End If

            Dim sprava As String = PaletySsccSluzba.ChybaPalety(Me)
            If Not String.IsNullOrEmpty(sprava) Then
                Throw New ExceptionValidaciaCommit(sprava)
            End If
        End If

        MyBase.OnSaving()
    End Sub

    ''' <summary>
    ''' Callers set this flag before deleting to ask for the packaging reduction. It is cleared
    ''' again once the deletion completes.
    ''' </summary>
    <NonPersistent, Browsable(False)> Public Property ZnizitObalPriVymaze() As Boolean

    Private OdpocteniePriVymaze As PaletySsccSluzba.ZnizenieObaluPalety

    Protected Overrides Sub OnDeleting()
        ' The reduction is prepared while the palette still has its links, before the base
        ' deletion runs. It is applied in OnDeleted only after deletion succeeds.
        OdpocteniePriVymaze = If(ZnizitObalPriVymaze, PaletySsccSluzba.PripravZnizenieObaluPriVymaze(Me), Nothing)
        PaletySsccSluzba.OznacZmenu(Doklad)
        MyBase.OnDeleting()
    End Sub

    Protected Overrides Sub OnDeleted()
        MyBase.OnDeleted()

        Try
            If OdpocteniePriVymaze IsNot Nothing Then
                OdpocteniePriVymaze.PouziPoVymaze()
            End If
        Finally
            OdpocteniePriVymaze = Nothing
            ZnizitObalPriVymaze = False
        End Try
    End Sub
End Class
