' Imports shop data from Visual FoxPro DBF tables into XPO objects: receipt headers with their
' items, customer cards, card movements and shop users. Import picks a table set by
' eVfpShopImport. Rows handed to ImportRiadok are routed by their XPO target type to a per-row
' method. Each row method looks up an existing object by a natural key such as Zaz_hpr, EAN or
' Zaznam, or creates one with an owner set by lOrginalOID, and then copies the fields. Receipt
' headers pull in their items through a nested, filtered import that shares ImportHelper.Paragon
' and ImportHelper.ktoreObdobie, and missing customer cards are imported on demand through
' ImportHelper.EAN_ZK.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Dbf.Import

''' <summary>
''' Shop-specific import layered on ImportVfpFENREVEL. PoInicializacii must run before Import,
''' because it fills the path fields that every DBF read here uses.
''' </summary>
Public Class ImportVfpShop
    Inherits ImportVfpFENREVEL
    ''' <summary>
    ''' User tag passed to DbfImportUzivatelov when users are imported and to DajFoxUzivatelaID when
    ''' a receipt owner is resolved, so both calls refer to the same user set.
    ''' </summary>
    Const STR_UZIV_SHO As String = "SHO"
#Region "Premenné"
    ''' <summary>
    ''' Per-year shop folder. ImportParagonSubor builds receipt attachment file paths from it.
    ''' </summary>
    Friend ShopCesta As String
    Friend ShopCestaRoot As String
    ''' <summary>
    ''' Folder holding the predaj/predNN header tables and the predaj_p/pred_pNN item tables.
    ''' </summary>
    Friend ShopCestaSubor As String
    Friend ShopCestaCisel As String
    ''' <summary>
    ''' Folder holding Zakaznik.dbf and All_blok.dbf, taken from the parameters' CestaZakaznika
    ''' rather than from Cesta.
    ''' </summary>
    Friend ZakaznikCesta As String


#End Region
#Region "Public Classes"

    ''' <summary>
    ''' Values that Import accepts as coImp. A value outside 1 to 4 matches no case, so nothing is
    ''' imported.
    ''' </summary>
    Public Enum eVfpShopImport
        Paragony = 1
        ZakaznickeKarty = 2
        ZakaznickeKartyPohyby = 3
        Uzivatelov = 4
    End Enum

    ''' <summary>
    ''' Shop import options. Pokladna is read through SHOPParametre, and the three Akt* flags decide
    ''' whether records that already exist are overwritten.
    ''' </summary>
    Public Class ImportVfpEcosunSHOPParametre
        Inherits ImportVfpEcosunParametre

        Private _pridavatPrilohy As Boolean
#Region "Premenné"

        Private _pokladna As tFiskalPokladna
        Private _AktPolExistDokl As Boolean = False
        Private _AktExistDokl As Boolean = False
        Private _AktExistZakaznikov As Boolean
        ''' <summary>
        ''' Customer folder that PoInicializacii copies into ZakaznikCesta. ImportShopParam can fill
        ''' the matching value on an ImpNetPar from Par_Cust.custo_a.
        ''' </summary>
        Public CestaZakaznika As String

#End Region

        Public Property Pokladna As tFiskalPokladna
            Get
                Return _pokladna
            End Get
            Set(value As tFiskalPokladna)
                _pokladna = value
            End Set
        End Property

        ''' <summary>
        ''' When True, ImportParagon creates a tPrilohaRocna attachment for each imported receipt.
        ''' </summary>
        Public Property pridavatPrilohy As Boolean
            Get
                Return _pridavatPrilohy
            End Get
            Set(value As Boolean)
                _pridavatPrilohy = value
            End Set
        End Property

        ''' <summary>
        ''' When True, an existing receipt with a non-empty Zaz_hpr has its items imported again.
        ''' New receipts always get their items.
        ''' </summary>
        Public Property AktPolExistDokl As Boolean
            Get
                Return _AktPolExistDokl
            End Get
            Set(value As Boolean)
                _AktPolExistDokl = value
            End Set
        End Property

        ''' <summary>
        ''' When False, ImportParagon leaves an existing receipt untouched and only creates new
        ''' ones.
        ''' </summary>
        Public Property AktExistDokl As Boolean
            Get
                Return _AktExistDokl
            End Get
            Set(value As Boolean)
                _AktExistDokl = value
            End Set
        End Property

        ''' <summary>
        ''' When False, ImportZakaznickaKarta leaves an existing customer card untouched and only
        ''' creates new ones.
        ''' </summary>
        Public Property AktExistZakaznikov As Boolean
            Get
                Return _AktExistZakaznikov
            End Get
            Set(value As Boolean)
                _AktExistZakaznikov = value
            End Set
        End Property

    End Class

#End Region

    ''' <summary>
    ''' Casts the base Parametre. This only works because the constructor accepts
    ''' ImportVfpEcosunSHOPParametre.
    ''' </summary>
    Public ReadOnly Property SHOPParametre As ImportVfpEcosunSHOPParametre
        Get
            Return DirectCast(MyBase.Parametre, ImportVfpEcosunSHOPParametre)
        End Get
    End Property

    Public Sub New(lAplikaciaData As AplikaciaData, lParametre As ImportVfpEcosunSHOPParametre)
        ' The cast throws if the caller passes an AplikaciaData that is not an
        ' AplikaciaDataEcosun.
        MyBase.New(DirectCast(lAplikaciaData, AplikaciaDataEcosun), lParametre)

    End Sub

    ''' <summary>
    ''' Normalises every folder with Retazce.AddBs after the base initialisation has set Cesta and
    ''' Rok.
    ''' </summary>
    Public Overrides Sub PoInicializacii()
        MyBase.PoInicializacii()
        ZakaznikCesta = Retazce.AddBs(DirectCast(Parametre, ImportVfpEcosunSHOPParametre).CestaZakaznika)

        Cesta = Retazce.AddBs(Cesta)
        ' An empty year yields the root folder, which holds the shop's user table.
        ShopCestaRoot = Retazce.AddBs(DataRok(Cesta, ""))
        ShopCesta = Retazce.AddBs(DataRok(Cesta, Rok))
        ShopCestaSubor = Retazce.AddBs(DataRokSubor(Cesta, Rok))
        ShopCestaCisel = Retazce.AddBs(DataRokCisel(Cesta, Rok))
    End Sub

    ''' <summary>
    ''' Dispatches one import kind. Paragony reads ImportHelper.ktoreObdobie without a null check,
    ''' so that kind needs a helper.
    ''' </summary>
    Public Overrides Sub Import(coImp As Integer, ImportHelper As DbfImportHelper)
        ' When an import has been interrupted, every later call returns without reading anything.
        If PrerusenyImport Then Exit Sub
        Select Case coImp
            Case eVfpShopImport.Paragony : DbfImportShopParagony(ImportHelper)
            Case eVfpShopImport.ZakaznickeKarty : DbfImportShopZakaznikeKarty(ImportHelper)
            Case eVfpShopImport.ZakaznickeKartyPohyby : DbfImportShopAllBlok(ImportHelper)
            Case eVfpShopImport.Uzivatelov : DbfImportUzivatelov(ShopCestaRoot, "uzivatel", STR_UZIV_SHO)
        End Select
    End Sub


    ''' <summary>
    ''' The base handles the row first, then the shop-specific handling runs for the same row and
    ''' unit of work.
    ''' </summary>
    Public Overrides Sub ImportRiadok(row As DataRow, xpoTabulka As Type, uow As UnitOfWorkEcoSun, ImportHelper As ImportVfp.DbfImportHelper)
        MyBase.ImportRiadok(row, xpoTabulka, uow, ImportHelper)
        ZapisRiadokSHOP(row, xpoTabulka, uow, ImportHelper)
    End Sub

    ''' <summary>
    ''' Matches the exact target type. Types not listed here are handled by the base call alone.
    ''' </summary>
    Private Sub ZapisRiadokSHOP(row As DataRow, xpoTabulka As Type, uow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)
        Select Case xpoTabulka
            Case GetType(ImpNetPar) : ImportShopParam(row, uow, ImportHelper)
            Case GetType(tParagonPol) : ImportParagonPol(row, uow, ImportHelper)
            Case GetType(tParagon) : ImportParagon(row, uow, ImportHelper)
            Case GetType(tZakaznickaKarta) : ImportZakaznickaKarta(row, uow, ImportHelper)
            Case GetType(tZakaznickaKartaPohyb) : ImportAllBlok(row, uow, ImportHelper)
        End Select
    End Sub

#Region ".Dbf"

    ''' <summary>
    ''' Imports Zakaznik.dbf, either all rows or only the card whose EAN equals ImportHelper.EAN_ZK.
    ''' ImportAllBlok and ImportParagon set EAN_ZK to pull in one missing card in the middle of
    ''' their own import.
    ''' </summary>
    Private Sub DbfImportShopZakaznikeKarty(ImportHelper As DbfImportHelper)
        Dim vFiltdCP As String = String.Empty
        If ImportHelper IsNot Nothing AndAlso Not ImportHelper.EAN_ZK.IsEmpty Then
            vFiltdCP = String.Format(" EAN ={0} ", DajVyrazPreHladanie(ImportHelper.EAN_ZK))
        End If
        ' Passes Nothing as the unit of work, unlike the item import, which hands over its
        ' caller's unit of work.
        ImportDbf(ZakaznikCesta, "Zakaznik.dbf", GetType(tZakaznickaKarta), vFiltdCP, ImportHelper, Nothing, False, False)
    End Sub

    Private Sub DbfImportShopAllBlok(ImportHelper As DbfImportHelper)
        ImportDbf(ZakaznikCesta, "All_blok.dbf", GetType(tZakaznickaKartaPohyb), String.Empty, ImportHelper, Nothing, False, False)
    End Sub

    ''' <summary>
    ''' TypImp 1 tells ImportShopParam to read rows as Par_Cust. It is reset to 0 afterwards so the
    ''' next read of the same helper is treated as DotNetWshop.
    ''' </summary>
    Private Sub ImportShop_parCust(cestal As String, ImportHelper As DbfImportHelper)
        ImportHelper.TypImp = 1
        ImportDbf(cestal + "cisel\", "Par_Cust.dbf", GetType(ImpNetPar), String.Empty, ImportHelper, Nothing, False, False)
        ImportHelper.TypImp = 0
    End Sub

    ''' <summary>
    ''' Fills an ImpNetPar from two tables in cestal\cisel\: Par_Cust.dbf first for the customer
    ''' path, then nazovsuboru for period and version data.
    ''' </summary>
    Public Sub ImportShopDotNetParam(cestal As String, nazovsuboru As String, ByRef lImpOasisPar As ImpNetPar)
        Dim nImportHelper As New DbfImportHelper

        ' The ImpNetPar travels inside the helper, and ImportShopParam writes into it as each row
        ' is read.
        nImportHelper.Parametre = lImpOasisPar
        ImportShop_parCust(cestal, nImportHelper)
        ImportDbf(cestal + "cisel\", nazovsuboru, GetType(ImpNetPar), "", nImportHelper, Nothing, False, False)
        ' Hands the filled object back through the ByRef argument.
        lImpOasisPar = CType(nImportHelper.Parametre, ImpNetPar)

    End Sub
    ''' <summary>
    ''' Only fills parameters. It does nothing when the helper is missing or does not carry an
    ''' ImpNetPar.
    ''' </summary>
    Public Sub ImportShopParam(row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)
        If ImportHelper IsNot Nothing Then
            If ImportHelper.Parametre IsNot Nothing AndAlso TypeOf ImportHelper.Parametre Is ImpNetPar Then
                Dim nImposhopPar As ImpNetPar = DirectCast(ImportHelper.Parametre, ImpNetPar)
                ' TypImp 0 (the default) maps DotNetWshop period, year, DKP and version. Any other
                ' value maps Par_Cust.
                Select Case ImportHelper.TypImp
                    Case 0
                        Dim pDot As DotNetWshop = DajVfpDbf(Of DotNetWshop)(row)
                        nImposhopPar.Mesiac = pDot.dobdo
                        nImposhopPar.Rok = pDot.dobdorok
                        nImposhopPar.DKP = pDot.dkp_sys
                        nImposhopPar.VerziaShop = pDot.verziashop
                    Case Else
                        Dim pDot As Par_Cust = DajVfpDbf(Of Par_Cust)(row)
                        nImposhopPar.CestaZakaznika = pDot.custo_a
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Imports receipt headers first from the un-numbered predaj.dbf and then from the monthly
    ''' predNN.dbf files. ktoreObdobie is cleared for the first pass so its items are also read from
    ''' the un-numbered file.
    ''' </summary>
    Public Sub DbfImportShopParagony(ImportHelper As DbfImportHelper)

        ' zHelp is the same object as ImportHelper, so changing ktoreObdobie is seen by both.
        Dim zHelp As DbfImportHelper = ImportHelper
        Dim ObdobieStrana As String = ImportHelper.ktoreObdobie
        ImportHelper.ktoreObdobie = String.Empty
        ImportShopParagonyDoklady(String.Empty, zHelp)
        Dim za1 As Integer = 1
        Dim do12 As Integer = 12
        ' ktoreObdobie selects the month range. TentoMesiac gives only the current month, Dnes
        ' gives month 1 to the current month, and Vsetky gives 1 to 12. Any other value is taken
        ' as a single month number, and CInt throws if it is not numeric.
        Select Case ObdobieStrana
            Case CStr(eVoberZoznamu.TentoMesiac)
                za1 = Now.Month
                do12 = Now.Month
            Case CStr(eVoberZoznamu.Dnes)
                za1 = 1
                do12 = Now.Month
            Case CStr(eVoberZoznamu.Vsetky)
                za1 = 1
                do12 = 12
            Case Else
                za1 = CInt(ObdobieStrana)
                do12 = CInt(ObdobieStrana)
        End Select

        Dim akyMesiac As String = "00"
        For mesiac As Integer = za1 To do12

            ' Pads the month to two digits, so 3 gives "03" and the file read is pred03.dbf.
            ' Storing it in ktoreObdobie makes the item import pick pred_p03.dbf.
            akyMesiac = Right("00" & mesiac.ToString, 2)
            ImportHelper.ktoreObdobie = akyMesiac
            ImportShopParagonyDoklady(akyMesiac, zHelp)

        Next
    End Sub

    ''' <summary>
    ''' An empty month reads predaj.dbf. A month that has no file is skipped, apart from the "*" log
    ''' line.
    ''' </summary>
    Private Sub ImportShopParagonyDoklady(AkyMesiac As String, ImportHelper As DbfImportHelper)
        zapisLogovyRiadok("*")
        Dim SubDbf As String = "predaj.dbf"
        If Not AkyMesiac.IsEmpty Then
            SubDbf = "pred" & AkyMesiac & ".dbf"
        End If

        If My.Computer.FileSystem.FileExists(ShopCestaSubor & SubDbf) Then
            zapisLogovyRiadok("Importujem hlavičky denných paragonov:" & ShopCestaSubor & SubDbf)
            ImportDbf(ShopCestaSubor, SubDbf, GetType(tParagon), String.Empty, ImportHelper, Nothing, False, False)
        End If
    End Sub

    ''' <summary>
    ''' Reads the items of the receipt stored in ImportHelper.Paragon. The file suffix comes from
    ''' ktoreObdobie, so items come from the file that matches the header file.
    ''' </summary>
    Private Sub ImportShopParagonyPolozky(ImportHelper As DbfImportHelper, luow As UnitOfWorkEcoSun)
        If ImportHelper Is Nothing Then Exit Sub
        Dim AkyMesiac As String = ImportHelper.ktoreObdobie
        Dim SubDbf As String = "predaj_p.dbf"
        If Not AkyMesiac.IsEmpty Then
            SubDbf = "pred_p" & AkyMesiac & ".dbf"
        End If

        If My.Computer.FileSystem.FileExists(ShopCestaSubor & SubDbf) Then
            InfoText = "Paragony - položky v mesiaci " & AkyMesiac
            zapisLogovyRiadok(InfoText)

            Dim vFiltdCP As String
            Dim aktZaz_Hor As String
            aktZaz_Hor = ImportHelper.Paragon.Zaz_hpr
            ' A receipt without Zaz_hpr gets no items, because the filter would have nothing to
            ' match on.
            If Not aktZaz_Hor.IsEmpty Then
                vFiltdCP = String.Empty
                vFiltdCP = String.Format(" Zaz_hpr={0}", DajVyrazPreHladanie(ImportHelper.Paragon.Zaz_hpr))
                ' Passes the caller's unit of work so the items can find and link the header
                ' created in the same transaction.
                ImportDbf(ShopCestaSubor, SubDbf, GetType(tParagonPol), vFiltdCP, ImportHelper, luow, False, False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Holds the current movement in a field that the LINQ query in ImportAllBlok reads.
    ''' </summary>
    Friend NotInheritable Class CardMovementHolder
        Public Movement As tZakaznickaKartaPohyb
    End Class

    ''' <summary>
    ''' Upserts one card movement keyed by Zaz_hpr plus EAN. It ignores the Akt* flags, so existing
    ''' movements are always overwritten.
    ''' </summary>
    Private Sub ImportAllBlok(row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)
        Dim holder = New CardMovementHolder()

        Dim pAllBlok As All_Blok = DajVfpDbf(Of All_Blok)(row)
        ' Rows with an empty EAN are skipped, because the card link and the key both depend on it.
        If pAllBlok.ean.IsEmpty Then Exit Sub

        holder.Movement = CType(uow.FindObject(GetType(tZakaznickaKartaPohyb), CriteriaOperator.Parse($"{NameOf(tZakaznickaKartaPohyb.Zaz_hpr)} = ? and {NameOf(tZakaznickaKartaPohyb.EAN)} = ?  ",
                                                                                           pAllBlok.zaz_hpr, pAllBlok.ean)), tZakaznickaKartaPohyb)

        Dim nZalozeny As Boolean = False
        If holder.Movement Is Nothing Then
            holder.Movement = New tZakaznickaKartaPohyb(uow)
            lOrginalOID.PridelVlastnikaZaznamu(holder.Movement)
            nZalozeny = True
        End If
        holder.Movement.EAN = pAllBlok.ean

        ' Links the card by number. If the card is missing, it is imported from Zakaznik.dbf with
        ' an EAN filter and looked up again. EAN_ZK is then cleared so later card imports read the
        ' whole table.
        Dim za As tZakaznickaKarta = uow.FindObject(Of tZakaznickaKarta)(CriteriaOperator.Parse($"{NameOf(tZakaznickaKarta.Cislo)} = ?  ", pAllBlok.ean))
        holder.Movement.ZakaznickaKarta = za
        If holder.Movement.ZakaznickaKarta Is Nothing Then
            ImportHelper.EAN_ZK = pAllBlok.ean
            DbfImportShopZakaznikeKarty(ImportHelper)
            holder.Movement.ZakaznickaKarta = uow.FindObject(Of tZakaznickaKarta)(CriteriaOperator.Parse($"{NameOf(tZakaznickaKarta.Cislo)} = ? ", pAllBlok.ean))
            ImportHelper.EAN_ZK = String.Empty
        End If
        holder.Movement.Zaz_hpr = pAllBlok.zaz_hpr
        holder.Movement.Datum = pAllBlok.datum
        holder.Movement.CisloDokladu = pAllBlok.cisdok
        holder.Movement.CisloUzavierky = pAllBlok.uzav
        holder.Movement.SumaBez = pAllBlok.suma_b
        holder.Movement.Suma = pAllBlok.suma_s
        holder.Movement.ObratBez = pAllBlok.suma_bo
        holder.Movement.Obrat = pAllBlok.suma_so
        ' Stamps the movement with the application data year, not with a year taken from the row.
        holder.Movement.ROK = Parametre.RokAppData

        ' Links the receipt with the same Zaz_hpr. If several match, the first Oid returned is
        ' used. If none match, ParagonOid keeps its previous value.
        Dim pKatGuid As List(Of Guid) = (From Paragon As tParagon In New XPQuery(Of tParagon)(uow)
                                         Where Paragon.Zaz_hpr = holder.Movement.Zaz_hpr
                                         Select Paragon.Oid).ToList

        If pKatGuid.Count <> 0 AndAlso pKatGuid(0) <> Guid.Empty Then
            holder.Movement.ParagonOid = pKatGuid(0)
        End If


    End Sub

    ''' <summary>
    ''' Upserts a customer card keyed by EAN, together with its person, home address, phone and
    ''' e-mail.
    ''' </summary>
    Private Sub ImportZakaznickaKarta(row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)
        Dim pZakaznik As Zakaznik = DajVfpDbf(Of Zakaznik)(row)

        If pZakaznik.ean.IsEmpty Then Exit Sub

        Dim za As tZakaznickaKarta = uow.FindObject(Of tZakaznickaKarta)(CriteriaOperator.Parse($"{NameOf(tZakaznickaKarta.Cislo)} = ?  ", pZakaznik.ean))
        Dim nZalozena As Boolean = False
        If za Is Nothing Then
            za = New tZakaznickaKarta(uow)
            lOrginalOID.PridelVlastnikaZaznamu(za)
            nZalozena = True
        End If
        ' An existing card is updated only when AktExistZakaznikov is set. A new card is always
        ' filled.
        If Not SHOPParametre.AktExistZakaznikov And Not nZalozena Then Exit Sub
        za.Cislo = pZakaznik.ean
        za.DatumVystavenia = pZakaznik.datum_vs
        za.Neplatna = CType(pZakaznik.neplatny, Boolean)
        za.Popis = pZakaznik.inf_text

        ' The person and address are created only when missing, so repeated imports update the
        ' same records instead of adding duplicates.
        Dim nOsoba As tOsoba = za.Osoba
        If nOsoba Is Nothing Then
            nOsoba = New tOsoba(uow)
            lOrginalOID.PridelVlastnikaZaznamu(nOsoba)
            za.Osoba = nOsoba
        End If

        nOsoba.Meno = pZakaznik.meno
        nOsoba.Priezvisko = pZakaznik.priez
        nOsoba.RodneCislo = CStr(pZakaznik.rodne_c)
        nOsoba.DatumNarodenia = pZakaznik.dat_nar_z

        Dim nAdresa As tAdresa = nOsoba.DomacaAdresa
        If nAdresa Is Nothing Then
            nAdresa = New tAdresa(uow)
            lOrginalOID.PridelVlastnikaZaznamu(nAdresa)
            za.Osoba.DomacaAdresa = nAdresa
            za.Osoba.Adresy.Add(nAdresa)
        End If
        nAdresa.Mesto = pZakaznik.mesto
        nAdresa.Ulica = pZakaznik.ulica
        ' Phone and e-mail are touched only when the row has a value. An empty value keeps
        ' whatever is stored.
        If Not pZakaznik.tel.IsEmpty Then
            Dim nTelefon As tKomunikacneCislo = za.Osoba.Telefon
            If nTelefon Is Nothing Then
                nTelefon = New tKomunikacneCislo(uow)
                za.Osoba.Telefon = nTelefon
                za.Osoba.KomunikacnyZoznam.Add(nTelefon)
                ' A new phone gets communication type ID 1 and a new e-mail gets type ID 4.
                ' Existing entries keep their type.
                nTelefon.TypCisla = DatoveFunkcieEcosun.GetTypCislaByID(1, uow, False)
            End If
            nTelefon.Cislo = pZakaznik.tel
        End If

        If Not pZakaznik.email.IsEmpty Then
            Dim nMail As tKomunikacneCislo = za.Osoba.Mail
            If nMail Is Nothing Then
                nMail = New tKomunikacneCislo(uow)
                lOrginalOID.PridelVlastnikaZaznamu(nMail)
                za.Osoba.Mail = nMail
                za.Osoba.KomunikacnyZoznam.Add(nMail)
                nMail.TypCisla = DatoveFunkcieEcosun.GetTypCislaByID(4, uow, False)
            End If
            nMail.Cislo = pZakaznik.email
        End If

    End Sub

    ''' <summary>
    ''' Upserts a receipt header keyed by Zaz_hpr plus the shop DKP, optionally attaches its printed
    ''' text, links the customer card and imports the items.
    ''' </summary>
    Private Sub ImportParagon(row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)
        Dim paragon As Predaj = DajVfpDbf(Of Predaj)(row)

        Dim nVKod As String = paragon.zaz_hpr
        Dim ncisdok As Integer = paragon.cisdok
        ' Pads the document number to four digits, so 57 becomes "0057". Right keeps only the last
        ' four, so 12345 becomes "2345".
        Dim ndok As String = Right("0000" & ncisdok.ToString, 4)
        Dim nd As Date = paragon.datum

        Dim nden As String = nd.Day.ToString.PadLeft(2, "0"c)
        Dim nmes As String = nd.Month.ToString.PadLeft(2, "0"c)
        Dim nrok As String = nd.Year.ToString.PadLeft(4, "0"c)

        Dim za As tParagon
        Dim nZalPar As Boolean = False
        Dim NacitalPolozky As Boolean = False
        ' DKP is cut to 16 characters, and the same value is used for both the lookup and the
        ' stored field.
        Dim nDKP As String = Left(ImportHelper.ShopDKP, 16)
        za = uow.FindObject(Of tParagon)(CriteriaOperator.Parse("Zaz_hpr = ? AND DKP = ? ", nVKod, nDKP))
        If za Is Nothing Then
            za = New tParagon(uow)
            lOrginalOID.PridelVlastnikaZaznamu(za)
            nZalPar = True
        End If
        ' An existing receipt is left unchanged unless AktExistDokl is set.
        If Not SHOPParametre.AktExistDokl And Not nZalPar Then Exit Sub

        If SHOPParametre.pridavatPrilohy Then
            ' The name is year (4), month (2), day (2) and the four-digit document number,
            ' followed by ".txt".
            Dim nsubor As String = String.Format("{0}{1}{2}{3}.txt", nrok, nmes, nden, ndok)
            ImportParagonSubor(uow, ImportHelper, za, nsubor)
        End If

        za.TypHlavicky = tParagon.eTypHlavicky.Normalna
        za.VfpImportovane = True
        za.WriteLog = False
        za.DKP = nDKP
        za.CisloDokladu = ncisdok
        za.Datum = nd
        za.CisloUzavierky = paragon.uzaver
        za.Stav = CChar(paragon.stav)
        za.Zaz_hpr = paragon.zaz_hpr
        za.Prevod = CInt(paragon.prevod)
        za.JeDemo = CInt(paragon.je_demob)
        za.TlacEfox = CInt(paragon.tlac_efox)
        If Not paragon.ean_zk.IsEmpty Then
            za.ean_zk = paragon.ean_zk
            za.ZakaznickaKarta = uow.FindObject(Of tZakaznickaKarta)(CriteriaOperator.Parse($"{NameOf(tZakaznickaKarta.Cislo)} = ? ", paragon.ean_zk))
            If za.ZakaznickaKarta Is Nothing Then
                ImportHelper.EAN_ZK = paragon.ean_zk
                DbfImportShopZakaznikeKarty(ImportHelper)
                za.ZakaznickaKarta = uow.FindObject(Of tZakaznickaKarta)(CriteriaOperator.Parse($"{NameOf(tZakaznickaKarta.Cislo)} = ? ", paragon.ean_zk))
                ImportHelper.EAN_ZK = String.Empty
            End If
        End If
        za.EfoxID = paragon.efox_id
        za.Stol = paragon.stol
        za.VfpSumaBez0 = paragon.suma_bez0
        za.VfpSumaBezM = paragon.suma_bezm
        za.VfpSumaBezV = paragon.suma_bezv
        za.VfpSumaDphV = paragon.suma_dphv
        za.VfpSumaDphM = paragon.suma_dphm
        ' Summed from three row columns. For example 2 + 1 + 5 gives 8.
        za.VfpSumaDphS = paragon.suma_dphv + paragon.suma_dphm + paragon.suma_bez0
        za.VfpScDphM = paragon.sc_dphm
        za.VfpScDphV = paragon.sc_dphv

        ' Resolves the owner from the row's kod_zmen among users imported with the SHO tag.
        za.VlastnikZaznamu = DajFoxUzivatelaID(paragon.kod_zmen, STR_UZIV_SHO, uow)

        ' And binds tighter than Or here. Items load for any new receipt, or for an existing one
        ' that has a Zaz_hpr when AktPolExistDokl is set.
        If (Not za.Zaz_hpr.IsEmpty AndAlso SHOPParametre.AktPolExistDokl) Or nZalPar Then
            ImportHelper.Paragon = za
            ImportShopParagonyPolozky(ImportHelper, uow)
            NacitalPolozky = True
        End If
        ' Prepocet runs only after items were imported, so receipts whose items were skipped keep
        ' their totals.
        If NacitalPolozky Then
            za.Prepocet()
        End If
    End Sub

    ''' <summary>
    ''' Creates an attachment only when none exists for this receipt and file name. Existing
    ''' attachments are never refreshed.
    ''' </summary>
    Private Sub ImportParagonSubor(uow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper, lParagon As tParagon, nazovSuboru As String)
        Dim nPrila As tPrilohaRocna = uow.FindObject(Of tPrilohaRocna)(CriteriaOperator.Parse("Paragon = ? and NazovSuboru = ?", lParagon.Oid, nazovSuboru))
        If nPrila Is Nothing Then
            nPrila = New tPrilohaRocna(uow)
            lOrginalOID.PridelVlastnikaZaznamu(nPrila)
            nPrila.NazovSuboru = nazovSuboru
            nPrila.Paragon = lParagon
            nPrila.Popis = ImportHelper.ShopDKP.Trim
            nPrila.JeSablona = False
            Dim nFN As String = ShopCesta & "\EFox\Printer\" & nazovSuboru

            ' If the printer file is absent, the attachment record is still created with its name
            ' and description, but without file data.
            If Not My.Computer.FileSystem.FileExists(nFN) Then
            Else
                Dim nFI As New IO.FileInfo(nFN)

                nPrila.Pripona = nFI.Extension
                nPrila.DatumUlozenia = Now
                nPrila.DatumUlozenia = nFI.LastWriteTime
                nPrila.PovodnaCesta = nFI.DirectoryName
                nPrila.Velkost = nFI.Length
                nPrila.HashCode = Subory.Hash(nFI.FullName)
                nPrila.Data = Subory.FileToByte(nFI.FullName)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Holds the current item row in a field that the catalog LINQ query in ImportParagonPol reads.
    ''' </summary>
    Friend NotInheritable Class SalesItemHolder
        Public SalesItem As Predaj_P
    End Class

    ''' <summary>
    ''' Upserts one receipt item keyed by Zaznam plus Zaz_hpr, then resolves the VAT rate, unit and
    ''' stock card.
    ''' </summary>
    Private Sub ImportParagonPol(row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)
        Dim holder = New SalesItemHolder()

        holder.SalesItem = DajVfpDbf(Of Predaj_P)(row)
        Dim nZaznam As String = holder.SalesItem.zaznam

        ' Rows missing either key part are skipped.
        If String.IsNullOrEmpty(nZaznam) Then Exit Sub

        Dim nZaz_hpr As String = holder.SalesItem.zaz_hpr

        If String.IsNullOrEmpty(nZaz_hpr) Then Exit Sub

        Dim za As tParagonPol = uow.FindObject(Of tParagonPol)(CriteriaOperator.Parse("Zaznam = ? and Zaz_hpr = ? ", nZaznam, nZaz_hpr))
        If za Is Nothing Then
            za = New tParagonPol(uow)
            lOrginalOID.PridelVlastnikaZaznamu(za)
            ' Only a new item is attached to the current receipt. An existing item keeps its
            ' receipt link.
            za.Paragon = ImportHelper.Paragon
        End If

        za.VfpImportovane = True
        za.TypPolozky = tParagonPol.eTypPolozky.Normalna

        za.WriteLog = False
        za.Zaz_hpr = nZaz_hpr
        za.Zaznam = nZaznam
        za.CenaBezDph = holder.SalesItem.cena_bez
        za.CenaDph = holder.SalesItem.cena_dph
        za.Vydaj = holder.SalesItem.kusy
        za.NazovPolozky = holder.SalesItem.nazov


        za.DphSadzba = uow.FindObject(Of VatRate)(CriteriaOperator.Parse("Percento=?", holder.SalesItem.dph))
        za.CisloPolozky = holder.SalesItem.cmat
        ' When no rate matches the row's percentage, it falls back to the 0 % rate.
        If za.DphSadzba Is Nothing Then
            za.DphSadzba = uow.FindObject(Of VatRate)(CriteriaOperator.Parse("Percento=?", 0))
        End If

        If Not String.IsNullOrEmpty(holder.SalesItem.mj) Then
            za.MJ = DataSpolFun.GetObject(Of tMJ)("Kod", holder.SalesItem.mj, uow, True)
        End If

        Dim nSklad As tSklad = Nothing
        If Not String.IsNullOrEmpty(holder.SalesItem.sklad) Then
            nSklad = uow.FindObject(Of tSklad)(CriteriaOperator.Parse("Cislo=?", holder.SalesItem.sklad))
        End If

        ' A "." material number means no catalog link is attempted.
        If Not String.IsNullOrEmpty(holder.SalesItem.cmat) AndAlso holder.SalesItem.cmat.Trim <> "." Then

            Dim pKatGuid As List(Of Guid) = (From Katalogy As tKatalog In New XPQuery(Of tKatalog)(uow)
                                             Where Katalogy.Cislo = holder.SalesItem.cmat
                                             Select Katalogy.Oid).ToList


            ' Takes the first matching catalog entry. If there is a catalog match but no
            ' warehouse, the method returns and SkladKarta keeps its previous value.
            If pKatGuid.Count <> 0 AndAlso pKatGuid(0) <> Guid.Empty Then
                If nSklad Is Nothing Then Exit Sub

                Dim SkladKarta As tKarta = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid = ? and Sklad.Oid = ? ", pKatGuid(0), nSklad.Oid))
                za.SkladKarta = SkladKarta
            End If
        End If
    End Sub

#End Region

End Class
