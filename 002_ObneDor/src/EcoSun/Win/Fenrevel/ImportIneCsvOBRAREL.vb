' Imports customer purchase orders from semicolon-separated CSV files in a chosen folder and turns
' each one into a stored customer order plus a generated supplier order. The Import button checks
' the folder, then ImportSpusti walks the top-level *.csv files and hands each to ImportCsv.
' ImportCsv reads the text, ImportObjednavkyZCsv drops the header and groups rows into order
' models, and CreateOrders validates and saves them one at a time. Each order is committed in its
' own unit of work before GenerujOBJV builds the supplier order, PDF, optional XML and e-mail. The
' warehouse and fallback document type come from the lookups bound in InitValues, so both must be
' chosen before importing. Option Compare Text makes every = and <> string comparison in this file
' case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class ImportIneCsvOBRAREL
    Inherits bXtraForm

    ''' <summary>
    ''' Unit of work created in InitValues; the lookup editors are bound to it and ImportCsv passes
    ''' it on to ImportObjednavkyZCsv.
    ''' </summary>
    Private luow As UnitOfWorkEcoSun
    Private lSklad As String
    Private lodkial As String
    Private lObjektImportu As XPObjectObneDor

    ''' <summary>
    ''' Zero-based column positions in one CSV row. ParseCsvToOrders skips rows with fewer than 16
    ''' fields, so index 15 is always present when these are read.
    ''' </summary>
    Private Const CSV_CISLO_OBJEDNAVKY As Integer = 0
    Private Const CSV_DATUM_VYSTAVENIA As Integer = 1
    Private Const CSV_TERMIN_DODANIA As Integer = 2
    Private Const CSV_SUBJ_ID_DODAVATEL As Integer = 3
    Private Const CSV_SUBJ_ID_ODBERATEL As Integer = 4
    Private Const CSV_CPOL As Integer = 5
    Private Const CSV_MNOZSTVO As Integer = 6
    Private Const CSV_MJ As Integer = 7
    Private Const CSV_CENA As Integer = 8
    Private Const CSV_CME_KOD_MENY As Integer = 9
    Private Const CSV_MIESTO_DODANIA As Integer = 10
    Private Const CSV_ZAKAZKA As Integer = 11
    Private Const CSV_POZNAMKA1 As Integer = 12
    Private Const CSV_POZNAMKA2 As Integer = 13
    Private Const CSV_AKCIA As Integer = 14
    Private Const CSV_EMAIL As Integer = 15


    ''' <summary>
    ''' Parameterless constructor used by the designer; it binds no lookups.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Runtime constructor. InitValues must follow InitializeComponent because it binds data to the
    ''' editors created there.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, odkial As String, Optional objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        lodkial = odkial
        lObjektImportu = objektImportu

        InitValues()

        Me.Icon = AplikaciaWin.MainForm.Icon
    End Sub

    ''' <summary>
    ''' Opens the form's unit of work and binds the warehouse, document-type and stock-card lookups
    ''' to it.
    ''' </summary>
    Private Sub InitValues()
        Dim luow = New UnitOfWorkEcoSun(AplikaciaData)
        Me.luow = luow

        ' Warehouse lookup; DajKartu later reads its EditValue to pick the warehouse that cards
        ' are searched in.
        SpolFun.BindXpoLookupView(BLookUpEditSklad, "Cislo", DataSpolFun.GetView(Of tSklad)(luow, Nothing, Nothing), "Typ!", New String() {"Cislo", "Nazov"},
                                  Nothing, 0, -1, "EditValueObject")

        ' Document types whose movement type code is 400; the one picked here is the fallback type
        ' in UlozObjednavku when the customer has none.
        Dim lCriteria1 As XPCollectionSun = New XPCollectionSun(luow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 400"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", lCriteria1, "Oid", New String() {"Kod", "Nazov"},
                              Nothing, 0)

        ' Same kind of list filtered to movement type code 215.
        Dim lCriteria7 As XPCollectionSun = New XPCollectionSun(luow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 215"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladuEU, "Kod", lCriteria7, "Oid", New String() {"Kod", "Nazov"},
                              Nothing, 0)

        ' Same kind of list filtered to movement type code 217.
        Dim lCriteria8 As XPCollectionSun = New XPCollectionSun(luow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 217"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladuEUmimo, "Kod", lCriteria8, "Oid", New String() {"Kod", "Nazov"},
                              Nothing, 0)

        ' Server-mode source, so the card search lookup queries rows on demand.
        Dim kform As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(luow, GetType(tKarta))
        SpolFun.BindSearchLookUpEdit(BLookUpEditKarta, "Katalog.Cislo", kform, "Oid", New String() {"Sklad.Cislo", "Katalog.Cislo", "Katalog.Nazov"}, Nothing, 0, "")
    End Sub

    ''' <summary>
    ''' Precondition for the import: a non-empty path that exists as a directory. On failure it
    ''' shows the message and moves focus back to the path editor.
    ''' </summary>
    Private Function Validator() As Boolean
        If BButtonEditAdresar.Text.IsEmpty Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Return False
        End If
        If Not My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) Then
            Info.Zakaz("Zadaný adresár neexistuje!")
            BButtonEditAdresar.Select()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Lets the user browse for the import folder, starting from the path already typed.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim lDlgOpen As New FolderBrowserDialog()
        lDlgOpen.RootFolder = Environment.SpecialFolder.MyComputer
        lDlgOpen.ShowNewFolderButton = True
        lDlgOpen.Description = "Adresár pre import"

        lDlgOpen.SelectedPath = BButtonEditAdresar.Text

        If lDlgOpen.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            BButtonEditAdresar.Text = lDlgOpen.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Returns False at once if the folder is missing, the Zaloha backup subfolder cannot be
    ''' created, or there are no CSV files. Otherwise every file is tried, a failure does not stop
    ''' the loop, and each failed file's message is added on its own line. The result is False if
    ''' any file failed.
    ''' </summary>
    Private Function ImportSpusti(pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim lText As String = String.Empty
        Dim lOk As Boolean = True
        pTextNavrat = String.Empty

        Dim lAdresar As New IO.DirectoryInfo(pAdresar)
        Dim lAdresarZaloha As New IO.DirectoryInfo(IO.Path.Combine(lAdresar.FullName, "Zaloha"))

        Dim lPocetSpracovanych As Integer

        If Not Subory.AdresarKontrola(lAdresar.FullName) Then
            pTextNavrat = $"Adresár ""{lAdresar.FullName}"" neexistuje!"
            Return False
        End If

        If Not Subory.AdresarKontrolaVytvor(lAdresarZaloha.FullName, True) Then
            pTextNavrat = $"Nie je možné vytvoriť adresár ""{lAdresarZaloha.FullName}""!"
            Return False
        End If

        'spracovanie
        Dim lSubory = lAdresar.GetFiles("*.csv", IO.SearchOption.TopDirectoryOnly)
        If lSubory.Count = 0 Then
            pTextNavrat = $"Adresár ""{lAdresar.FullName}"" neobsahuje žiadne CSV súbory!"
            Return False
        End If

        Dim luow = New UnitOfWorkEcoSun(AplikaciaData)

        ' Only files directly in the folder are processed, so files already moved into Zaloha are
        ' not picked up again.
        For Each lSubor In lSubory
            lText = String.Empty

            If Not ImportCsv(lSubor, lAdresar, lAdresarZaloha, lText) Then
                pTextNavrat = $"{pTextNavrat}{lText}{ControlChars.NewLine}"
                lOk = False
            Else
                lPocetSpracovanych += 1
            End If
        Next

        ' The count line is always appended; Trim then strips leading and trailing CR/LF. Example:
        ' three files, no failures: the text starts as empty plus a newline and the count, and
        ' ends as "Počet naimportovaných súborov: 3.".
        pTextNavrat = $"{pTextNavrat}{ControlChars.NewLine}Počet naimportovaných súborov: {lPocetSpracovanych}."
        pTextNavrat = pTextNavrat.Trim(ControlChars.NewLine.ToCharArray())

        Return lOk
    End Function

    ''' <summary>
    ''' Imports a single file and moves it into the backup folder. A file that fails to import stays
    ''' in the import folder.
    ''' </summary>
    Private Function ImportCsv(pSubor As IO.FileInfo, pAdresar As IO.DirectoryInfo, pZaloha As IO.DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim lOk As Boolean = True
        Dim lPocetVsetky As Integer = 0
        Dim lPocetSpracovanych As Integer = 0
        Dim lChybovyKod As Dictionary(Of Integer, String) = New Dictionary(Of Integer, String)
        pTextNavrat = String.Empty

        Dim lSuborZaloha As New IO.FileInfo(IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim lSuborNacitat As New IO.FileInfo(IO.Path.Combine(pAdresar.FullName, pSubor.Name))
        If Not lSuborNacitat.Exists Then
            pTextNavrat = $"Súbor ""{lSuborNacitat.FullName}"" neexistuje!"
            Return False
        End If

        '--- nacitanie a spracovanie
        Dim lData As String
        ' A read exception is folded into the empty-content case below, so both report the same
        ' message.
        Try
            lData = Subory.FileToStr(lSuborNacitat.FullName)
        Catch ex As Exception
            lData = String.Empty
        End Try

        Dim lAktualny As Integer = 0

        'kontrola nacitania
        If lData.IsEmpty Then
            pTextNavrat = $"Súbor ""{lSuborNacitat.FullName}"" nie je možné načítať, alebo má nulový obsah!"
            Return False
        End If

        'zist pocet riadkov
        lPocetVsetky = Retazce.PocetVyskytov(lData, vbCr)
        If lPocetVsetky = 0 Then
            lPocetVsetky = Retazce.PocetVyskytov(lData, vbLf) - 1 '-1 pre vynechanie hlavicky
        End If

        Dim luow = New UnitOfWorkEcoSun(AplikaciaData)

        Dim lOK1 As Boolean = False

        ' Any order saved before a later order in the same file fails stays committed, yet the
        ' file is left in place. Importing it again would then hit the duplicate check for those
        ' orders.
        lOK1 = ImportObjednavkyZCsv(lData, Me.luow, pTextNavrat)
        If Not lOK1 Then Return False

        ' An existing backup with the same name is removed first, because FileInfo.MoveTo throws
        ' when the target file exists.
        Subory.SuborVymaz(lSuborZaloha.FullName)
        Try
            ' The move happens only after every order in the file was saved. If it fails, the
            ' orders are already stored but the file counts as failed.
            lSuborNacitat.MoveTo(lSuborZaloha.FullName)
        Catch ex As Exception
            pTextNavrat = $"Súbor ""{lSuborNacitat.FullName}"" nie je možné presunúť do ""{lSuborZaloha.FullName}""!"
            lOk = False
        End Try

        Return lOk
    End Function
    ''' <summary>
    ''' Turns raw CSV text into order models and saves them. The first line is always treated as a
    ''' header.
    ''' </summary>
    Public Function ImportObjednavkyZCsv(ByVal csvData As String, ByVal Uow As UnitOfWorkEcoSun, ByRef pTextNavrat As String) As Boolean
        pTextNavrat = String.Empty

        If String.IsNullOrWhiteSpace(csvData) Then
            pTextNavrat = "CSV data sú prázdne"
            Return False
        End If

        ' CRLF is listed first so a Windows line ending splits once rather than leaving an empty
        ' piece; RemoveEmptyEntries also drops blank lines.
        Dim lLines = csvData.Split(New String() {vbCrLf, vbLf, vbCr}, StringSplitOptions.RemoveEmptyEntries)

        If lLines.Length = 0 Then
            pTextNavrat = "CSV neobsahuje žiadne riadky"
            Return False
        End If

        ' Example: a header plus three rows gives three data lines. A file with only a header
        ' fails with the next message.
        Dim lDataLines As List(Of String) = lLines.Skip(1).ToList()

        If lDataLines.Count = 0 Then
            pTextNavrat = "CSV neobsahuje žiadne dátové riadky"
            Return False
        End If

        ' Rows are grouped by order number, so several rows can become one order; zero orders
        ' means no row was usable.
        Dim lObjednavky As List(Of OrderHeadModel) = ParseCsvToOrders(lDataLines)

        If lObjednavky.Count = 0 Then
            pTextNavrat = "Nepodarilo sa naparsovať žiadne objednávky z CSV"
            Return False
        End If

        Dim model As New CreateOrderModel With {
            .Objednavky = lObjednavky
        }

        Return CreateOrders(model, Uow, pTextNavrat)
    End Function
    ''' <summary>
    ''' Validates and saves orders in sequence and stops at the first one that fails. Orders saved
    ''' before it remain committed, and pTextNavrat holds the failing order's message.
    ''' </summary>
    Public Function CreateOrders(ByVal model As CreateOrderModel, ByVal Uow As UnitOfWorkEcoSun, ByRef pTextNavrat As String) As Boolean


        For Each lOrder In model.Objednavky
            If Not ValidateOrder(lOrder, pTextNavrat) Then
                Return False
            End If

            If Not UlozObjednavku(lOrder, pTextNavrat) Then
                Return False
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Required fields are checked first and end validation on failure. Both blocking checks then
    ''' run even if the supplier check failed, so the customer message can overwrite it. The
    ''' duplicate check runs only when everything before it passed.
    ''' </summary>
    Private Function ValidateOrder(ByVal order As OrderHeadModel, ByRef pTextNavrat As String) As Boolean
        Dim result = True

        ' Kontrola povinných polí
        If Not ValidateRequiredFields(order, pTextNavrat) Then result = False
        If Not result Then Return False

        ' Kontrola blokovania organizácií
        If Not ValidateSupplierNotBlocked(order, pTextNavrat) Then result = False
        If Not ValidateCustomerNotBlocked(order, pTextNavrat) Then result = False

        ' Kontrola duplicity objednávky
        If result Then
            If Not ValidateOrderNotDuplicate(order, pTextNavrat) Then result = False
        End If

        Return result
    End Function


    ''' <summary>
    ''' For orders from the CSV, FormaUhrady is always "PP" and CisObjOdberatela is the grouping
    ''' key, so in practice only the item list can fail here.
    ''' </summary>
    Private Function ValidateRequiredFields(ByVal order As OrderHeadModel, ByRef pTextNavrat As String) As Boolean
        Dim result = True

        ' Závažné chyby - okamžité zastavenie
        If String.IsNullOrEmpty(order.FormaUhrady) Then
            pTextNavrat = "FormaUhrady je povinné pole"
            Return False
        End If

        ' Validácia čísel
        If order.DodavatelID <= 0 Then
            pTextNavrat = "DodavatelID je povinné pole a musí byť väčšie ako 0"
            result = False
        End If

        ' Povinné polia
        If String.IsNullOrEmpty(order.CisObjOdberatela) Then
            pTextNavrat = "CisObjOdberatela je povinné pole"
            Return False
        End If

        If String.IsNullOrEmpty(order.CisObjOdberatela) Then
            pTextNavrat = "CisObjOdberatela je povinné pole"
            Return False
        End If

        ' Až teraz kontrola položiek
        If order.Polozky Is Nothing OrElse order.Polozky.Count = 0 Then
            pTextNavrat = "Aspoň jedna položka je povinná"
            Return False
        End If


        Return True
    End Function

    ''' <summary>
    ''' Looks up the customer by IdOrganizacie, compared as the ID's string form. A customer that is
    ''' not found passes, because the null-conditional gives Nothing and the If treats it as false;
    ''' PridajOdberatela reports the missing customer later.
    ''' </summary>
    Private Function ValidateCustomerNotBlocked(ByVal order As OrderHeadModel, ByRef pTextNavrat As String) As Boolean
        If order.IDSubj <= 0 Then Return True ' Už sa kontroluje v ValidateRequiredFields

        ' Kontrola, či odberateľ nie je blokovaný
        Try
            Using uow As New UnitOfWorkEcoSun(AplikaciaData)
                Dim odberatelObj As tOrganizacia = Nothing
                odberatelObj = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("IdOrganizacie = ?", order.IDSubj.ToString()))

                If odberatelObj?.WebBlokovane = True Then
                    pTextNavrat = "Odberateľ je blokovaný a nemôže vytvárať objednávky"
                    Return False
                End If
            End Using
        Catch ex As Exception
            ' Ak sa nepodarí skontrolovať, pokračuj
            System.Diagnostics.Debug.WriteLine($"Chyba pri kontrole blokovania odberateľa: {ex.Message}")
            Return True
        End Try

        Return True
    End Function
    ''' <summary>
    ''' Same pattern as the customer check, but on the supplier's Neplatny flag looked up by
    ''' DodavatelID. A missing supplier or a lookup error lets the order through.
    ''' </summary>
    Private Function ValidateSupplierNotBlocked(ByVal order As OrderHeadModel, ByRef pTextNavrat As String) As Boolean
        If order.IDSubj <= 0 Then Return True ' Už sa kontroluje v ValidateRequiredFields

        ' Kontrola, či dodávateľ nie je blokovaný (Neplatný)
        Try
            Using uow As New UnitOfWorkEcoSun(AplikaciaData)
                Dim dodavatelObj As tOrganizacia = Nothing
                dodavatelObj = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("IdOrganizacie = ?", order.DodavatelID.ToString()))

                If dodavatelObj?.Neplatny = True Then
                    pTextNavrat = $"Dodávateľ {order.DodavatelID} je blokovaný (neplatný) - nie je možné na neho vytvárať objednávky"
                    Return False
                End If
            End Using
        Catch ex As Exception
            ' Ak sa nepodarí skontrolovať, pokračuj
            System.Diagnostics.Debug.WriteLine($"Chyba pri kontrole blokovania dodávateľa: {ex.Message}")
            Return True
        End Try

        Return True
    End Function

    ''' <summary>
    ''' An order counts as a duplicate when a customer order already exists with the same customer
    ''' and the same customer order number.
    ''' </summary>
    Private Function ValidateOrderNotDuplicate(ByVal order As OrderHeadModel, ByRef pTextNavrat As String) As Boolean
        If order.IDSubj <= 0 OrElse String.IsNullOrEmpty(order.CisObjOdberatela) Then
            Return True ' Už sa kontrolujú v ValidateRequiredFields
        End If

        If JeDuplicatnaObjednavka(order.IDSubj, order.CisObjOdberatela) Then
            pTextNavrat = $"Objednávka s číslom {order.CisObjOdberatela} už existuje"
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Queries in a short-lived unit of work. Any query error is treated as "not a duplicate", so
    ''' the import goes on.
    ''' </summary>
    Private Function JeDuplicatnaObjednavka(ByVal idSubj As Double, ByVal cisObjOdberatela As String) As Boolean
        Try
            Using uow As New UnitOfWorkEcoSun(AplikaciaData)
                Return uow.Query(Of tDokladODPFV)() _
                .Where(Function(d) d.Organizacia.IdOrganizacie = idSubj.ToString AndAlso d.VS_OBJ = cisObjOdberatela) _
                .Any()
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds and commits one customer order in its own unit of work. Every early Return False
    ''' leaves the Using block without CommitChanges, so the new document and its items are not
    ''' saved.
    ''' </summary>
    Private Function UlozObjednavku(ByVal order As OrderHeadModel, ByRef pTextNavrat As String) As Boolean
        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim typ As tDokladTyp = Nothing ' vybratok. dalej musime nasetovat druh dokladu, ktory sa da robit zo vstupu
            Dim osf As New tDokladODPFV(uow) With {
                .Oid = Guid.NewGuid
            }
            'hlavicka
            'zisti dokladovy typ, podla ktoreho vygeneruje obj. Ak je to mozne, podla odberatela - castka 2036
            If order.IDSubj > 0 Then
                Dim lOdberatel As tOrganizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("IdOrganizacie = ?", order.IDSubj))

                If lOdberatel?.TypDokladuOD IsNot Nothing AndAlso lOdberatel.TypDokladuOD <> Guid.Empty Then
                    typ = uow.GetObjectByKey(Of tDokladTyp)(lOdberatel.TypDokladuOD)
                End If
            End If
            ' Otherwise the type selected in BLookUpEditTypDokladu is used. It is loaded into this
            ' unit of work by key, then replaced by the first type in this session with the same
            ' Kod. A selection is needed here, since the cast expects a tDokladTyp object.
            If typ Is Nothing Then
                typ = uow.GetObjectByKey(Of tDokladTyp)(DirectCast(BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid)
                If typ IsNot Nothing Then
                    typ = uow.Query(Of tDokladTyp)().Where(Function(t) t.Kod = typ.Kod).Select(Function(t) t).FirstOrDefault()
                End If
            End If
            If typ Is Nothing Then
                pTextNavrat = "Nie je určený typ dokladu"
                Return False
            End If

            osf.Typ = typ
            'nasetovat stav/vytvorenie objednavky - castka 2027, zadame priamo do skladu
            osf.StavOBJ = tDokladOPF.eStavObjednavky.Zadana
            'nasetovat udalost odkial spravena objednavka - castka 2038
            osf.Zdroj = eZdrojOBJD.XMLShop
            osf.OBJ = True

            osf.Datum = Now
            If order.DatumDodaniaOd.HasValue Then osf.DatumExpedicie = order.DatumDodaniaOd.Value
            osf.VS_OBJ = order.CisObjOdberatela

            ' With Option Compare Text, "ip" also matches. CSV orders always carry "PP", so they
            ' get Prevod.
            If order.FormaUhrady.ToUpper() = "IP" Then
                osf.FormaUhrady = eFormaUhrady.Iktura_Proforma
            Else
                osf.FormaUhrady = eFormaUhrady.Prevod

            End If

            ' Notes are stored as RTF.
            If order.Poznamka.IsNotEmpty Then osf.Poznamka = Retazce.Text2Rtf(order.Poznamka)

            'odberatel a dodavatel

            If Not PridajOdberatela(order, osf, pTextNavrat) Then
                Return False
            End If

            'koncovy prijemca
            osf.Poznamka2 = If(order.KonecnyPrijemca.IsEmpty, "Nezadaný", order.KonecnyPrijemca)

            'email- mail pre potvrdeneho obch. partnera
            osf.Mail = If(order.Email IsNot Nothing AndAlso order.Email.Count > 0, String.Join(";", order.Email.Select(Function(e) e.Email)), String.Empty)

            ' Of the values copied from here to the payment term, ParseHeaderFields fills only
            ' Akcia, so the rest keep whatever the model holds by default.
            osf.DopravcaMeno = order.KodDopravy

            osf.SPZ = order.SPZ

            osf.Vodic = order.Vodic

            osf.RozvozVarA = order.CenHladina

            osf.LinkaVarA = order.Akcia

            osf.Prevzal = order.Vybavuje
            ' A payment term of 0 falls back to the customer's DobaSplatnosti.
            osf.PoradieVarA = If(order.Splatnost = 0, osf.Organizacia.DobaSplatnosti, order.Splatnost)

            Dim lPoznamky As New List(Of String)

            ' Zero added items ends without saving; one or more added items saves the order even
            ' if some items failed.
            Dim lPocetPoloziek As Integer = PridajPolozky(order, osf, pTextNavrat)
            If lPocetPoloziek = 0 Then
                Return False
            End If

            ' Recalculation runs before the commit so the stored document carries the computed
            ' values.
            osf.Prepocet()

            uow.CommitChanges()

            ' generovanie a odosielanie objednavky dodavatelovi
            GenerujOBJV(osf, pTextNavrat)

        End Using
        Return True
    End Function


    ''' <summary>
    ''' Sets the customer and supplier on the document, looking both up in the document's own
    ''' session. An ID of 0 or less is not searched for and ends as "not found".
    ''' </summary>
    Private Function PridajOdberatela(order As OrderHeadModel, obj As tDokladODPFV, ByRef pTextNavrat As String) As Boolean
        Dim luow = obj.Uow

        'Hľadáme odberateľa podľa IDSubj
        Dim lOdberatel As tOrganizacia = Nothing
        If order.IDSubj > 0 Then
            lOdberatel = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("IdOrganizacie = ?", order.IDSubj))
        End If

        If lOdberatel Is Nothing Then
            pTextNavrat = $"Odberateľ s ID {order.IDSubj} nebol nájdený"
            Return False
        End If

        obj.Organizacia = lOdberatel
        ' The delivery address is set to the customer's billing address as well.
        obj.FakturacnaAdresa = lOdberatel.FakturacnaAdresa
        obj.AdresaDorucenia = lOdberatel.FakturacnaAdresa
        obj.ICDPH = lOdberatel.ICDPH

        'Hľadáme dodávateľa podľa DodavatelID
        Dim lDodavatel As tOrganizacia = Nothing
        If order.DodavatelID > 0 Then
            lDodavatel = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("IdOrganizacie = ?", CStr(order.DodavatelID)))
        End If

        If lDodavatel Is Nothing Then
            pTextNavrat = $"Dodávateľ s ID {order.DodavatelID} nebol nájdený"
            Return False
        End If

        ' The supplier becomes Partner; DajKartu filters cards and catalogs by it.
        obj.Partner = lDodavatel
        Return True
    End Function

    ''' <summary>
    ''' Adds every item it can and returns how many succeeded, going on past failing items.
    ''' pTextNavrat keeps the last failure's message. Example: three items where the second card is
    ''' not found returns 2, and the order is still saved with two lines.
    ''' </summary>
    Private Function PridajPolozky(order As OrderHeadModel, obj As tDokladODPFV, ByRef pTextNavrat As String) As Integer
        Dim lPocet As Integer = 0
        Dim dodavatelId As Long = CLng(order.DodavatelID)

        For lIndex As Integer = 0 To order.Polozky.Count - 1
            Dim item As OrderItemModel = order.Polozky(lIndex)
            Dim lText As String = Nothing

            If PridajPolozku(item, obj, pTextNavrat, lIndex, dodavatelId) Then
                lPocet += 1
            Else
                If lText.IsNotEmpty Then
                    Return lPocet
                End If
            End If
        Next

        Return lPocet
    End Function

    ''' <summary>
    ''' Creates one order line from an item: a non-empty code and a card found for the supplier are
    ''' required. The name and base unit are taken from the catalog before the quantity, unit and
    ''' price are applied.
    ''' </summary>
    Private Function PridajPolozku(item As OrderItemModel, obj As tDokladODPFV, ByRef pTextNavrat As String, index As Integer, dodavatelId As Long) As Boolean
        Dim luow = obj.Uow

        ' Kontrola KodPolozky
        If String.IsNullOrEmpty(item.KodPolozky) Then
            pTextNavrat = $"Položka [{index}]: KodPolozky je povinné pole"
            Return False
        End If

        ' Vyhľadanie karty
        Dim karta As tKarta = DajKartu(item, luow, obj)

        If karta Is Nothing Then
            pTextNavrat = $"Položka [{index}] {item.KodPolozky}: Karta nebola nájdená v sklade pre dodávateľa {dodavatelId}"
            Return False
        End If

        Dim pol As New tPolOPF(luow)
        pol.SetDokladFenrevel(obj)
        pol.SkladKarta = karta
        pol.Cislo = item.KodPolozky
        pol.Nazov = pol.Katalog?.Nazov
        pol.MJ = pol.SkladKarta.Katalog.MJ



        ' množstvo a MJ
        If Not NastavMnozstvoAMJ(pol, item, pTextNavrat, index) Then
            Return False
        End If

        ' ceny
        NastavCenu(pol, item)

        ' poznámka
        If item.Poznamka.IsNotEmpty Then pol.Poznamka = Retazce.Text2Rtf(item.Poznamka)


        Return True
    End Function
    ''' <summary>
    ''' Finds the stock card in the warehouse selected in BLookUpEditSklad, which must hold a
    ''' selection because lSklad.Oid is read right below. The first try is a card whose catalog
    ''' number equals the item code and whose catalog's main supplier is the partner. Then the
    ''' supplier's catalog number is tried through organization relations, then the catalog's own
    ''' KatalogoveCislo. The card for that catalog in the same warehouse is returned.
    ''' </summary>
    Private Function DajKartu(item As OrderItemModel, uow As UnitOfWorkEcoSun, obj As tDokladODPFV) As tKarta
        Dim lKarta As tKarta = Nothing
        Dim lSklad As tSklad = uow.FindObject(Of tSklad)(CriteriaOperator.Parse("Oid = ?", BLookUpEditSklad.EditValue))

        'najprv skus najst kartu priamo
        lKarta = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.HlavnyDodavatel.Organizacia = ? and Katalog.Cislo = ? AND Sklad.Oid = ?", obj.Partner, item.KodPolozky, lSklad.Oid))

        'ak nenaslo, hladaj v relaciach
        If lKarta Is Nothing Then
            Dim lKatalog = (From d In uow.Query(Of tOrganizaciaRelacia)()
                            Where d.Organizacia Is obj.Partner And d.KatalogoveCislo = item.KodPolozky
                            Select d.Katalog).FirstOrDefault()
            If lKatalog Is Nothing Then
                lKatalog = (From d In uow.Query(Of tKatalog)()
                            Where d.HlavnyDodavatel Is obj.Partner And d.KatalogoveCislo = item.KodPolozky
                            Select d).FirstOrDefault()
            End If
            ' No catalog at all means no card, and PridajPolozku reports it.
            If lKatalog Is Nothing Then
                Return Nothing
            End If
            lKarta = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog = ? and Sklad = ?", lKatalog, lSklad))
        End If
        Return lKarta
    End Function

    ''' <summary>
    ''' Sets the quantities on the line. An empty unit or the catalog's base unit (case-insensitive)
    ''' stores the quantity as-is in both Vydaj and Vydaj_mj. Any other unit must match one of the
    ''' catalog's tMjPV units by code, otherwise the item fails.
    ''' </summary>
    Private Function NastavMnozstvoAMJ(pol As tPolOPF, item As OrderItemModel, ByRef pTextNavrat As String, index As Integer) As Boolean
        If String.IsNullOrEmpty(item.MJ) Then
            pol.Vydaj = CDec(item.Mnoz)
            pol.Vydaj_mj = CDec(item.Mnoz)
            Return True
        End If
        'ak je zadane MJ, najskor skontroluj, ci zadane MJ nie je tiez zakladnym
        If item.MJ.ToLower = pol.SkladKarta.Katalog.MJ?.Kod?.ToLower Then
            pol.Vydaj = CDec(item.Mnoz)
            pol.Vydaj_mj = CDec(item.Mnoz)
            Return True
        End If
        'a potom iba najdi MJPV z MJ
        Dim mjpv As tMjPV = (From m In pol.Katalog.VsetkyMJ.OfType(Of tMjPV)() Where m.MJ IsNot Nothing AndAlso m.MJ.Kod IsNot Nothing AndAlso m.MJ.Kod.Equals(item.MJ, StringComparison.OrdinalIgnoreCase)).FirstOrDefault
        If mjpv?.MJ Is Nothing Then
            pTextNavrat = $"Položka [{index}] {item.KodPolozky}: Neplatná merná jednotka {item.MJ}"
            Return False
        End If
        ' The line ends with the alternate unit's MJ, and MJPV records the conversion.
        pol.MJ = pol.SkladKarta.Katalog.MJ
        pol.MJPV = mjpv
        pol.MJ = mjpv.MJ
        ' For a packaging unit the quantity is a number of packages and PrepocetMJ derives the
        ' base quantities. Otherwise Vydaj holds the quantity and Vydaj_mj is converted through
        ' the alternate unit.
        Select Case pol.MJPVJeBalenie
            Case True
                'vydava balenie, uloz pocet balenia, ktory je prevedeny na zakladnu MJ
                pol.Balenie = CDec(item.Mnoz)
                pol.PrepocetMJ(False) 'aby sa dopocitali zaklad.MJ
            Case Else
                'vydava striktne v zakladnej MJ. Nepouziva balenie
                pol.Vydaj = CDec(item.Mnoz)
                pol.Vydaj_mj = pol.MJPV.PrepocitajMJ(pol.Vydaj, False)
        End Select
        Return True
    End Function
    ''' <summary>
    ''' A price of 0, which is also what an unparsable CSV price becomes, leaves the line's price
    ''' untouched. Otherwise the net price is set and passed with the gross price and VAT rate to
    ''' VypocitajCenyZdola without rounding.
    ''' </summary>
    Private Sub NastavCenu(pol As tPolOPF, item As OrderItemModel)
        If item.NakupnaCena = 0 Then Return
        pol.CenaBezDph = CDec(item.NakupnaCena)
        PrepoctyOasis.VypocitajCenyZdola(pol.CenaBezDph, pol.CenaDph, pol.DphSadzba, eCharakterCeny.Sadzba_pre_model_1, eZaokruhlenie.Bez_zaokruhlenia, False)
    End Sub

    ''' <summary>
    ''' Creates the supplier order from the committed customer order, then its PDF. Only if the PDF
    ''' succeeds does it build the XML (when the document asks for it) and send the e-mail. Each
    ''' step's message overwrites the previous one, so when both XML and e-mail fail only the e-mail
    ''' message remains.
    ''' </summary>
    Private Sub GenerujOBJV(obj As tDokladODPFV, ByRef pTextNavrat As String)
        Dim pozn = ""
        Dim lDokl As tDokladOVPFD = obj.VytvorObrarelOBJV(obj.Partner, obj.Organizacia, pozn)

        If lDokl IsNot Nothing Then
            Dim suborPdf As String = String.Empty
            If SpolFunES.AutomatGenerovaniePDF_OBJV(lDokl, AplikaciaWin, 172, suborPdf) Then
                Dim lGenerovatXml As Boolean = lDokl.VytvoritXMLObrarelOBJV()
                Dim lSubor As String = String.Empty
                If lGenerovatXml Then
                    ' The XML goes to the temp folder, named after the supplier order number;
                    ' without XML the e-mail gets an empty file path.
                    lSubor = IO.Path.Combine(IO.Path.GetTempPath(), $"Objednavka_{lDokl.CisloOBJ}.xml")
                    Dim lPredmet As String = ""
                    If Not lDokl.VytvorXMLObrarelOBJV(lSubor, lPredmet) Then
                        pTextNavrat = $"Objednávka {lDokl.CisloOBJ} bola vytvorená, ale nepodarilo sa vytvoriť XML súbor s objednávkou dodávateľovi."
                    Else
                        lDokl.VyrobUdalost(eUdalostZaznamu.Bola_vytvorena, eUdalostZaznamuTyp.Posielanie_objednavky_e_mailom, "", $"Objednavka_{lDokl.CisloOBJ}.xml")
                    End If
                End If
                Dim lOK = lDokl.PosliMailOBJV(lDokl, suborPdf, lSubor)
                If Not lOK.Item1 Then
                    pTextNavrat = $"Objednávka {lDokl.CisloOBJ} bola vytvorená, ale nepodarilo sa odoslať e-mail s objednávkou dodávateľovi."
                Else
                    lDokl.VyrobUdalost(eUdalostZaznamu.Bola_odoslana_na_dodavatela, eUdalostZaznamuTyp.Posielanie_objednavky_e_mailom, "")
                End If
            Else
                pTextNavrat = $"Objednávka {lDokl.CisloOBJ} bola vytvorená, ale nepodarilo sa vytvoriť PDF súbor s objednávkou."
            End If
        Else
            pTextNavrat = $"Objednávka vystavená z OBJD {obj.CisloOBJ} nebola vytvorená."
        End If
    End Sub

#Region "CSV parsovani"

    ''' <summary>
    ''' Groups data rows by the value in column 0. Header values come only from the first row of
    ''' each order; later rows add items only. Example: two rows with order number A1 and different
    ''' item codes give one order A1 with two items. Fields are split on every ";" with no quoting.
    ''' </summary>
    Private Function ParseCsvToOrders(csvLines As List(Of String)) As List(Of OrderHeadModel)
        Dim orderDict As New Dictionary(Of String, OrderHeadModel)

        For Each csvLine In csvLines
            Try
                If String.IsNullOrWhiteSpace(csvLine) Then Continue For

                Dim fields = csvLine.Split(";"c)
                ' Short rows, rows without an order number and rows that throw are skipped; they
                ' are written only to the debug output.
                If fields.Length < 16 Then
                    System.Diagnostics.Debug.WriteLine($"Riadok má nedostatočný počet stĺpcov: {csvLine}")
                    Continue For
                End If

                ' Číslo objednávky
                Dim cisloObjednavky = fields(CSV_CISLO_OBJEDNAVKY).Trim()
                If String.IsNullOrEmpty(cisloObjednavky) Then
                    System.Diagnostics.Debug.WriteLine($"Riadok nemá číslo objednávky: {csvLine}")
                    Continue For
                End If

                ' Hlavička objednávky, ak neexistuje tak ju vytvorime
                Dim objednavka As OrderHeadModel
                If Not orderDict.ContainsKey(cisloObjednavky) Then
                    objednavka = New OrderHeadModel()
                    objednavka.CisObjOdberatela = cisloObjednavky
                    objednavka.Polozky = New List(Of OrderItemModel)()

                    ' Potom parsujeme hlavičkové polia
                    ParseHeaderFields(objednavka, fields)
                    orderDict.Add(cisloObjednavky, objednavka)
                Else
                    objednavka = orderDict(cisloObjednavky)
                End If

                ' Pars položky a pridaj k existujúcej objednávke
                Dim item = ParseItemFields(fields)
                ' A row with an empty item code still creates the order header if it is the first
                ' row for that number.
                If item IsNot Nothing Then
                    objednavka.Polozky.Add(item)
                End If

            Catch ex As Exception
                ' Logovanie chyby pri parsovaní riadku
                System.Diagnostics.Debug.WriteLine($"Chyba pri parsovaní riadku '{csvLine}': {ex.Message}")
            End Try
        Next

        Return orderDict.Values.ToList()
    End Function

    ''' <summary>
    ''' Fills the header from one row; values that are empty or do not parse leave the model's field
    ''' unset.
    ''' </summary>
    Private Sub ParseHeaderFields(objednavka As OrderHeadModel, fields As String())
        ' DatumDodaniaOd (stĺpec 2 = CSV_TERMIN_DODANIA)
        Dim datumDodaniaOd As DateTime
        ' The delivery date must match dd.MM.yyyy exactly; any other form is ignored.
        If DateTime.TryParseExact(fields(CSV_TERMIN_DODANIA).Trim(), "dd.MM.yyyy", Globalization.CultureInfo.InvariantCulture,
                          Globalization.DateTimeStyles.None, datumDodaniaOd) Then
            objednavka.DatumDodaniaOd = datumDodaniaOd
        End If

        ' DodavatelID (stĺpec 3 = CSV_SUBJ_ID_DODAVATEL)
        Dim dodavatelId As Double
        ' The IDs are parsed with the current culture, unlike item quantities and prices.
        If Double.TryParse(fields(CSV_SUBJ_ID_DODAVATEL).Trim(), dodavatelId) Then
            objednavka.DodavatelID = dodavatelId
        End If

        ' IDSubj (stĺpec 4 = CSV_SUBJ_ID_ODBERATEL)
        Dim idSubj As Double
        If Double.TryParse(fields(CSV_SUBJ_ID_ODBERATEL).Trim(), idSubj) Then
            objednavka.IDSubj = idSubj
        End If

        ' KonecnyPrijemca (stĺpec 10 = CSV_MIESTO_DODANIA)
        Dim konecnyPrijemca = fields(CSV_MIESTO_DODANIA).Trim()
        If Not String.IsNullOrEmpty(konecnyPrijemca) Then
            objednavka.KonecnyPrijemca = konecnyPrijemca
        End If

        ' Poznamka (stĺpce 12,13 = CSV_POZNAMKA1, CSV_POZNAMKA2)
        Dim poznamka1 = fields(CSV_POZNAMKA1).Trim()
        Dim poznamka2 = fields(CSV_POZNAMKA2).Trim()
        ' The two note columns are joined with one space, and empty parts are left out, so "a" and
        ' "" give "a".
        Dim poznamka = String.Join(" ", {poznamka1, poznamka2}.Where(Function(p) Not String.IsNullOrEmpty(p)))
        If Not String.IsNullOrEmpty(poznamka) Then
            objednavka.Poznamka = poznamka
        End If

        ' Akcia (stĺpec 14 = CSV_AKCIA)
        Dim akcia = fields(CSV_AKCIA).Trim()
        If Not String.IsNullOrEmpty(akcia) Then
            objednavka.Akcia = akcia
        End If

        ' Email (stĺpec 15 = CSV_EMAIL)
        Dim email = fields(CSV_EMAIL).Trim()
        If Not String.IsNullOrEmpty(email) Then
            ' Rozdeľ email na jednotlivé adresy
            objednavka.Email = New List(Of EmailModel)()

            ' Rozdeľ podľa čiarky a/alebo bodkočiarky
            Dim emailAdresy As String() = email.Split(New Char() {","c, ";"c}, StringSplitOptions.RemoveEmptyEntries)

            For Each emailAdresa As String In emailAdresy
                Dim trimmedEmail As String = emailAdresa.Trim()
                If Not String.IsNullOrEmpty(trimmedEmail) Then
                    objednavka.Email.Add(New EmailModel() With {.Email = trimmedEmail})
                End If
            Next
        End If
        ' The payment method is always "PP", which meets ValidateRequiredFields and leads to
        ' Prevod in UlozObjednavku.
        objednavka.FormaUhrady = "PP"
    End Sub

    ''' <summary>
    ''' Builds one item from a row, or returns Nothing when the item code is empty or parsing
    ''' throws.
    ''' </summary>
    Private Function ParseItemFields(fields As String()) As OrderItemModel
        Try
            Dim kodPolozky = fields(CSV_CPOL).Trim()
            If String.IsNullOrEmpty(kodPolozky) Then Return Nothing


            Dim polozka = New OrderItemModel()

            ' KodPolozky (stĺpec 5 = CSV_CPOL)
            polozka.KodPolozky = kodPolozky

            ' Mnoz (stĺpec 6 = CSV_MNOZSTVO)
            Dim mnozstvo As Double
            ' NumberStyles.Any with the invariant culture takes "." as the decimal point and ","
            ' as a group separator: "2.5" gives 2.5 and "1,5" gives 15. Unparsable text becomes 0.
            If Double.TryParse(fields(CSV_MNOZSTVO).Trim(), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, mnozstvo) Then
                polozka.Mnoz = mnozstvo
            Else
                polozka.Mnoz = 0.0
            End If

            ' MJ (stĺpec 7 = CSV_MJ)
            Dim mj = fields(CSV_MJ).Trim()
            ' One trailing "*" is removed from the unit, so "ks*" becomes "ks" before the unit
            ' lookup.
            If mj.EndsWith("*") Then
                mj = mj.Substring(0, mj.Length - 1)
            End If
            polozka.MJ = mj

            ' NakupnaCena (stĺpec 8 = CSV_CENA)
            Dim nakupnaCena As Double
            If Double.TryParse(fields(CSV_CENA).Trim(), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, nakupnaCena) Then
                polozka.NakupnaCena = nakupnaCena
            Else
                polozka.NakupnaCena = 0.0
            End If


            Return polozka

        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine($"Chyba pri parsovaní položky: {ex.Message}")
            Return Nothing
        End Try
    End Function

#End Region



#Region "Actions"

    ''' <summary>
    ''' On success it shows the summary and closes the form. On failure the collected messages are
    ''' shown and the form stays open so the user can retry.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim lTextNavrat As String = String.Empty

        If Not Validator() Then Return
        If ImportSpusti(BButtonEditAdresar.Text, lTextNavrat) Then
            Info.Oznam(lTextNavrat)
            Me.Close()
        Else
            Info.Zakaz(lTextNavrat)
        End If
    End Sub

    ''' <summary>
    ''' Closes without importing.
    ''' </summary>
    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

#End Region

End Class
End Namespace
