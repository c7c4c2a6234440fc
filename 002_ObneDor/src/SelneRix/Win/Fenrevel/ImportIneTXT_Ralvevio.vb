' Imports a semicolon-separated TXT file into an existing stock document passed to the form,
' updating quantities, pallet positions and line order, and then moves the file into a "nacitane"
' subfolder of the import directory. A run starts in SpustiImport, which takes the directory and
' file name either from the form's edits or from global settings, checks them with Validator, and
' passes them through ImportSpusti1 and ImportCSV to VytvorDokladRALVEVIO. That method edits the
' document in the document's own unit of work and does not commit it. The zobrazInfoPoImporte flag
' is shared between VytvorDokladRALVEVIO and SpustiImport so that only one message window follows
' an import. Two further private methods build and commit new documents from other row layouts,
' and a shared method re-reads already imported files to copy pallet positions onto saved
' documents and re-sort them through ZotriedPolozky. Option Compare Text makes string =
' comparisons and Select Case in this file case-insensitive.
Option Compare Text

Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data

Namespace SelneRix.Win.Fenrevel
Public Class ImportIneTXT_Ralvevio
    Inherits bXtraForm

    ''' <summary>
    ''' Caller tag; it is only compared with "pol", to choose whether the summary speaks of imported
    ''' files or imported items.
    ''' </summary>
    Private lodkial As String
    ''' <summary>
    ''' Document the file is imported into. Doklad exposes it as tDokladFS, and VytvorDokladRALVEVIO
    ''' edits it through its Uow. The second constructor must supply it, because Doklad,
    ''' GlobalFenrevel and the Shown handler all read it.
    ''' </summary>
    Private lObjektImportu As XPObjectObneDor
    ''' <summary>
    ''' Cleared by VytvorDokladRALVEVIO after it has shown its own change list. SpustiImport then
    ''' skips its summary once and sets the flag back to True.
    ''' </summary>
    Private zobrazInfoPoImporte As Boolean = True

    ''' <summary>
    ''' Cache for GlobalFenrevel, filled on first read.
    ''' </summary>
    Private _globalFenrevel As tNastaveniaOasisGlobal

    Private ReadOnly Property Doklad As tDokladFS
        Get
            Return lObjektImportu
        End Get
    End Property

    Private ReadOnly Property GlobalFenrevel As tNastaveniaOasisGlobal
        Get
            ' Loaded lazily from the document's settings, so the first read needs lObjektImportu
            ' to be set.
            If _globalFenrevel Is Nothing Then _globalFenrevel = Doklad.AplikaciaDataSelneRix.Nastavenia.GlobalOasis

            Return _globalFenrevel
        End Get
    End Property

    Private ReadOnly Property CisloDokladu As Long
        Get
            Return Doklad.Cislo
        End Get
    End Property

    Private ReadOnly Property ImportovaneTxtNazov As String
        Get
            ' PE documents take the name found by SkusNajstNazovSuboruPE in the directory
            ' currently shown in the edit. Other documents use their number; for example, number
            ' 1234 gives DLX_1234.txt.
            If Doklad.Tpoh = eTpoh.PE Then
                Return SkusNajstNazovSuboruPE()
            Else
                Return String.Format("DLX_{0}.txt", CisloDokladu)
            End If
        End Get
    End Property

    Public Sub New()

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, odkial As String, Optional objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        ' Both values are only stored here; the import reads them later.
        lodkial = odkial
        lObjektImportu = objektImportu

        Me.Icon = AplikaciaWin.MainForm.Icon
    End Sub

    Private Sub ImportIneTXT_Ralvevio_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The directory edit is filled before the file name. For PE documents, ImportovaneTxtNazov
        ' searches the directory that is in this edit at that moment.
        If GlobalFenrevel.Ralvevio_cestaPreExportImport.IsNotEmpty Then BButtonEditAdresar.Text = GlobalFenrevel.Ralvevio_cestaPreExportImport
        BButtonEditSubor.Text = ImportovaneTxtNazov

        If Doklad.Tpoh = eTpoh.PE Then
            BButtonEditSubor.Focus()
            BButtonEditSubor.Select()
            BButtonEditSubor.Focus()

            ' Places the caret after the first three characters. For the default name PR_.txt,
            ' that is right after the PR_ prefix.
            BButtonEditSubor.Select(3, 0)
        End If
    End Sub

    Private Sub log(text As String)
        ' A logger named after the document number is opened and disposed again for every message.
        Using logggg = Logger.GetLogger(AplikaciaData, String.Format("DLX_{0}", CisloDokladu), False, False, True, "log", "")
            logggg.ReportInfo(text)
        End Using
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, which is shown to the user. Path.Combine
    ''' returns subor unchanged when subor is an absolute path.
    ''' </summary>
    Private Function Validator(cesta As String, subor As String) As Boolean
        If cesta.IsEmpty Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            Return False
        End If

        If Not My.Computer.FileSystem.DirectoryExists(cesta) Then
            Info.Zakaz("Zadaný adresár neexistuje!")
            Return False
        End If

        If subor.IsEmpty Then
            Info.Zakaz("Nie je zadaný súbor pre import!")
            Return False
        End If

        If Not IO.File.Exists(Path.Combine(cesta, subor)) Then
            Info.Zakaz(String.Format("Súbor {0} neexistuje!", subor))
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns whether the file was imported and builds pTextNavrat from any error text followed by
    ''' a count line. Only one file is handled, so the count is 1 on success and 0 on failure.
    ''' </summary>
    Private Function ImportSpusti1(pAdresar As String, pSubor As String, ByRef pTextNavrat As String) As Boolean
        Dim lSubor As FileInfo
        Dim lAdresar As DirectoryInfo
        Dim lZaloha As DirectoryInfo
        Dim lTextNavratOdImportu As String
        Dim lStav As Boolean
        Dim lPocetSuborov As Integer

        lTextNavratOdImportu = String.Empty
        lStav = True
        pTextNavrat = String.Empty
        ' Only the Name of this FileInfo is used downstream; ImportCSV joins that name with the
        ' directory again.
        lSubor = New FileInfo(pSubor)
        lAdresar = New DirectoryInfo(pAdresar)
        lZaloha = New DirectoryInfo(Path.Combine(lAdresar.FullName, "nacitane"))

        'Kontrola adresára
        If Not Subory.AdresarKontrola(lAdresar.FullName) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", lAdresar.FullName)
            Return False
        End If

        ' The backup subfolder is created before anything is read, so the later move has a target.
        ' If the folder cannot be created, the import stops without touching the document.
        If Not Subory.AdresarKontrolaVytvor(lZaloha.FullName, True) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", lZaloha.FullName)
            Return False
        End If

        ' Spustenie importu
        lPocetSuborov = 0

        lTextNavratOdImportu = String.Empty
        If Not ImportCSV(lSubor, lAdresar, lZaloha, lTextNavratOdImportu) Then
            pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lTextNavratOdImportu, vbCrLf)
            lStav = False
        Else
            lPocetSuborov += 1
        End If

        ' Example: on success pTextNavrat is still empty, so the text becomes a newline followed
        ' by the count sentence. The Trim below removes that leading newline; on failure, the
        ' error text and its newline stay in front.
        If lodkial = "pol" Then
            pTextNavrat = String.Format("{0}{1}Počet importovaných súborov: {2}.", pTextNavrat, vbCrLf, lPocetSuborov)
        Else
            pTextNavrat = String.Format("{0}{1}Počet importovaných položiek: {2}.", pTextNavrat, vbCrLf, lPocetSuborov)
        End If
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray)

        Return lStav
    End Function

    ''' <summary>
    ''' Reads the whole file into memory; a read exception is treated the same as an empty file. The
    ''' file is moved only after VytvorDokladRALVEVIO has returned, so if that throws, the file stays
    ''' in place for another attempt.
    ''' </summary>
    Private Function ImportCSV(pSubor As FileInfo, pAdresar As DirectoryInfo, pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        ' Both paths are rebuilt from the directories and the file name only. No CommitChanges
        ' happens here, so the document changes stay pending in its unit of work whether or not
        ' the move succeeds.
        Dim lSubor As FileInfo
        Dim lZalohaSubor As FileInfo
        Dim lText As String
        Dim lPocetCiarok As Integer
        Dim lStav As Boolean

        lStav = True
        pTextNavrat = String.Empty

        ' Inicializácia štruktúr pre prácu s priečinkom
        lZalohaSubor = New FileInfo(Path.Combine(pZaloha.FullName, pSubor.Name))
        lSubor = New FileInfo(Path.Combine(pAdresar.FullName, pSubor.Name))

        ' Načítanie csv súboru
        If Not lSubor.Exists Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", lSubor.FullName)
            Return False
        End If

        Try
            lText = Subory.FileToStr(lSubor.FullName)
        Catch ex As Exception
            lText = String.Empty
        End Try

        If lText.IsEmpty Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", lSubor.FullName)
            Return False
        End If

        ' Spracovanie súboru s dlx údajmi
        lPocetCiarok = Retazce.PocetVyskytov(lText, vbCr) - 1

        VytvorDokladRALVEVIO(lText, lObjektImportu, pSubor.Name)

        ' Presun načítaného súboru
        Call Subory.SuborVymaz(lZalohaSubor.FullName)
        Try
            lSubor.MoveTo(lZalohaSubor.FullName)
        Catch ex As Exception
            ' A failed move makes the method return False, even though the document has already
            ' been changed by then.
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", lSubor.FullName, lZalohaSubor.FullName)
            lStav = False
        End Try

        Return lStav
    End Function

    ''' <summary>
    ''' robi import podla suboru ktory sa importuje dlx s paletou. upravuje mnozstva a palety na importovanom doklade
    ''' </summary>
    Private Sub VytvorDokladRALVEVIO(pObsah As String, pedoklad As XPObjectObneDor, suborName As String)
        ' Works in two passes. First, the file's lines are merged per card number into tuples of
        ' (card, quantity, pallet, merged). Then each tuple is matched against the document's
        ' lines for that card. Change notes collected in lStringListDlzenaUvodnyOborok are shown
        ' together at the end.
        Dim lVPdoklad As tDokladFS = pedoklad
        ' The document Tag records the name of the imported file.
        lVPdoklad.Tag = suborName
        Dim lPolozka As tPolFS
        Dim lUow As UnitOfWorkSelneRix = pedoklad.Uow
        Dim lUow1 As UnitOfWorkSun = pedoklad.Uow
        Dim lTextDokladu As String = "VE"
        Dim lTextUvodny As String = ""
        Dim lStringListDlzenaUvodnyOborok As New List(Of String)

        ' The document kind comes from the runtime type. A document that is none of the four types
        ' keeps the default and is handled as VE.
        If TypeOf (pedoklad) Is tDokladPE Then
            lTextDokladu = "PE"
        ElseIf (TypeOf (pedoklad) Is tDokladVE) Then
            lTextDokladu = "VE"
        ElseIf (TypeOf (pedoklad) Is tDokladVI) Then
            lTextDokladu = "VI"
        ElseIf (TypeOf (pedoklad) Is tDokladPI) Then
            lTextDokladu = "PI"
        End If

        ''''''''''''''
        ' ziskanie Tuple kariet a mnozstva z txt subora
        ''''''''''''''

        Dim listTupiov As New List(Of Tuple(Of String, Decimal, String, Boolean))

        Dim polkartu As Tuple(Of String, Decimal, String, Boolean)

        ' Splitting on CR leaves the LF of CRLF files at the start of each following piece; the
        ' Trim below removes it. The CMAT header (matched case-insensitively) and blank pieces are
        ' skipped.
        For Each riadokVSubore As String In pObsah.Split(vbCr)
            If riadokVSubore.Split(";")(0) = "CMAT" OrElse riadokVSubore.Trim.IsEmpty Then Continue For
            riadokVSubore = riadokVSubore.Trim(vbCrLf.ToCharArray)
            ' Fields are: 0, the card catalog number; 1, the quantity; 2, an optional pallet
            ' position. Every data line needs at least two fields, otherwise reading the quantity
            ' fails.
            Dim polozky() As String = riadokVSubore.Split(";")
            Dim poloziekPrePrinatKartaID As String = polozky(0)
            Dim poloziekPrePrinatmnozstvo As Decimal = polozky(1).ToDecimal

            ' vyhladat, ci uz karta nebola pridana
            Dim poloziekPrePrinatPaleta As String = ""
            If Not polozky.Length < 3 Then
                poloziekPrePrinatPaleta = polozky(2)
            End If
            ' Card numbers are matched case-insensitively. A repeated card is merged: quantities
            ' add up, the first pallet is kept and Item4 marks the merge. Example: A1;5;B3
            ' followed by a1;2;C4 becomes (A1, 7, B3, True), with a note listing both quantities.
            Dim index = listTupiov.FindIndex(Function(x) x.Item1 = poloziekPrePrinatKartaID)
            If index >= 0 Then
                Dim lMalaLehkaNetypichaZmena As Boolean = (poloziekPrePrinatPaleta.IsNotEmpty AndAlso Char.IsUpper(poloziekPrePrinatPaleta(0)))
                lStringListDlzenaUvodnyOborok.Add($"Spojené položky z txt za kartu {listTupiov(index).Item1}: {listTupiov(index).Item2.ToString("n3")} + {poloziekPrePrinatmnozstvo.ToString("n3")}")
                Dim novyTuplik As Tuple(Of String, Decimal, String, Boolean) = Tuple.Create(listTupiov(index).Item1, listTupiov(index).Item2 + poloziekPrePrinatmnozstvo, listTupiov(index).Item3, True)
                listTupiov(index) = novyTuplik
            Else
                listTupiov.Add(Tuple.Create(poloziekPrePrinatKartaID, poloziekPrePrinatmnozstvo, poloziekPrePrinatPaleta, False))
            End If
        Next

        Dim lKarta As tKarta
        Dim i As Integer
        Dim j As Integer
        ' The progress total counts CR-separated pieces including the header, not merged cards.
        ' For a header plus three lines each ending in CRLF there are five pieces, so j is 4.
        j = pObsah.Split(vbCr).Length - 1

        AplikaciaWin.AktualizujProgress(suborName, "", j.ToString, -1, True, False)

        For Each polkartu In listTupiov
            ' A line whose first field is empty gives an empty card number and is skipped here.
            If polkartu.Item1 = "" Then Continue For
            i += 1
            AplikaciaWin.AktualizujProgress($"{polkartu.Item1}: {i}/{j}", "", "", i, False, False)

            ' The card is looked up by exact catalog number. If none exists, the card whose
            ' catalog number is "." is used instead.
            lKarta = lUow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? ", "Katalog", "Cislo"), polkartu.Item1))
            If lKarta Is Nothing Then
                lKarta = lUow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? ", "Katalog", "Cislo"), "."))
            End If

            ' Document lines whose card has this same catalog object (compared by reference),
            ' ordered by PoradieRiadku. The first of them is the one that is kept.
            Dim lPolkartyNaDokdlade = lVPdoklad.Polozky.Cast(Of tPolFS)().OrderBy(Function(x) x.PoradieRiadku).Where(Function(pol) pol.SkladKarta.Katalog Is lKarta.Katalog).ToList

            ' Set when the file listed the card more than once or the document holds several lines
            ' for it. In that case, the old amount reported later is the sum over all those lines
            ' rather than the first line's value.
            Dim lMalaLehkaNetypichaZmena As Boolean = polkartu.Item4 OrElse lPolkartyNaDokdlade.Count > 1

            Dim lSumaStareho As Decimal = 0
            Dim lPridavam As Boolean = False

            ' If the document has no line for the card, a PE document gets a new line; other kinds
            ' only note the missing card and move on.
            If lPolkartyNaDokdlade.Count = 0 Then
                If lTextDokladu = "PE" Then
                    lPridavam = True
                Else
                    lStringListDlzenaUvodnyOborok.Add($"Na doklade nenájdená karta z importovaného txt: {polkartu.Item1}/{lKarta.Katalog.Cislo}")
                    Continue For
                End If
            ElseIf lPolkartyNaDokdlade.Count > 1 Then
                ' Several lines for one card are collapsed into the first. Their Vydaj+Prijem is
                ' summed as the old amount, then lines are deleted from the last down to index 1,
                ' so index 0 remains. Example: lines of 2 and 3 give an old amount of 5.
                For Each polozakVSkupine As tPolFS In lPolkartyNaDokdlade
                    lSumaStareho = lSumaStareho + (polozakVSkupine.Vydaj + polozakVSkupine.Prijem)
                Next
                Dim hornaHranicaPoctu As Integer = lPolkartyNaDokdlade.Count - 1
                For u = hornaHranicaPoctu To 1 Step -1
                    lPolkartyNaDokdlade(u).Delete()
                Next

            End If

            ' Set only for PE documents that have no line for the card. The new line receives the
            ' file quantity as Prijem.
            If lPridavam Then
                If lTextDokladu = "PE" Or lTextDokladu = "PI" Then
                    lPolozka = New tPolFS(lUow)
                    lPolozka.SetDokladFenrevel(lVPdoklad)

                    lPolozka.SkladKarta = lKarta
                    lPolozka.Prijem = polkartu.Item2
                    lVPdoklad.Polozky.Add(lPolozka)
                End If
            Else
                ' VI and PI documents stop here, so for them the import only collapses duplicate
                ' lines.
                If {"VE", "PE"}.Contains(lTextDokladu) Then
                    ' centralizujem ulozky
                    Dim lPoloz As tPolFS = lPolkartyNaDokdlade.First
                    Dim lMnozstvo As Decimal = polkartu.Item2
                    Dim TehotnyNorritec As Decimal
                    ' VE replaces the issued amount with the file quantity, while PE adds the file
                    ' quantity to the received amount. Example: with an existing 3 and a file
                    ' value of 5, VE ends with Vydaj 5 and PE with Prijem 8.
                    Select Case lTextDokladu
                        Case "VE"
                            TehotnyNorritec = lPoloz.Vydaj
                            lPoloz.Vydaj = lMnozstvo
                        Case "PE"
                            TehotnyNorritec = lPoloz.Prijem
                            lMnozstvo = lMnozstvo + TehotnyNorritec
                            lPoloz.Prijem = lMnozstvo
                    End Select

                    '  premazanie tehotnej hodnoty
                    If lMalaLehkaNetypichaZmena Then TehotnyNorritec = lSumaStareho

                    '  zaznam a nastavenie info z subora o palete a pozicii
                    If lTextDokladu = "VE" Then
                        ' The pallet position from the file overwrites the line's value only when
                        ' the file gave one.
                        If polkartu.Item3.IsNotEmpty Then lPoloz.PaletaPozicia = polkartu.Item3

                        ' The old amount is kept in the line Tag. The first import writes the
                        ' PODIS marker; later imports find the marker and append a repeat-import
                        ' note. Any other Tag text stays in front. String.Contains here is
                        ' case-sensitive.
                        If lPoloz.Tag.IsEmpty Then
                            lPoloz.Tag = String.Concat("Pred PODISom:", TehotnyNorritec.ToString)
                        Else
                            If Not lPoloz.Tag.Contains("Pred PODISom") Then
                                lPoloz.Tag = String.Concat(lPoloz.Tag, "; Pred PODISom: ", TehotnyNorritec.ToString)
                            Else
                                lPoloz.Tag = String.Concat(lPoloz.Tag, "; Pred opakovanym importom: ", TehotnyNorritec.ToString)
                            End If
                        End If

                        ' Only actual changes are written to the document's log and added to the
                        ' on-screen list.
                        If TehotnyNorritec <> lMnozstvo Then
                            Dim lText As String = $"Zmena pre kartu {lPoloz.SkladKarta?.Katalog?.Cislo}: starý stav={TehotnyNorritec.ToString("n3")}, nový stav={lMnozstvo.ToString("n3")}"
                            log(lText)
                            lStringListDlzenaUvodnyOborok.Add(lText)
                        End If

                    End If
                End If
            End If
        Next

        ' Only VE documents are re-sorted by pallet position.
        If lTextDokladu = "VE" Then ZotriedPolozky(lVPdoklad)

        ' Recalculation and the import event come after all lines have been changed, just before
        ' the progress reaches j of j.
        lVPdoklad.Prepocet()
        lVPdoklad.VyrobUdalost(eUdalostZaznamu.Sprava, eUdalostZaznamuTyp.Import, "", "RALVEVIO")
        AplikaciaWin.AktualizujProgress($"Ukladám doklad ... {j}/{j}", "", "", j, False, False)
        AplikaciaWin.AktualizujProgress("", "", "", -3, False, False)

        ' When changes were listed, this text window takes the place of SpustiImport's own
        ' summary, through zobrazInfoPoImporte.
        If lStringListDlzenaUvodnyOborok.Count > 0 Then
            Info.ZobrazitText("Zmeny množstiev importom", String.Join(vbCrLf, lStringListDlzenaUvodnyOborok), True, True)
            zobrazInfoPoImporte = False
        End If
    End Sub

    ''' <summary>
    ''' Builds and commits a new VE or PE document in its own unit of work. Every row after the
    ''' header carries organisation fields 0 to 4, item fields 5 to 7 and the type in field 8. The
    ''' warehouse comes from the current user's settings, or "00" if none is set.
    ''' </summary>
    Private Sub VytvorDokladVEPE(pObsah As String)
        Dim lDoklad As tDokladFS
        Dim lPolozka As tPolFS
        Dim lUow As UnitOfWorkSelneRix
        Dim lKarta As tKarta
        Dim lOrganizacia As tOrganizacia
        Dim lAdresa As tAdresa
        Dim lStat As tStat
        Dim lSuma As Decimal
        Dim lTextSum As String
        Dim lNastaveniaUzivatela As tNastaveniaOasisUzivatel
        Dim lSklad As String
        Dim lTextUhrad As String
        ' The first data row (index 1, after the header) supplies the organisation and document
        ' type for the whole document; it is also imported as an item.
        Dim lRiadokOrg = pObsah.Split(vbCr)(1)
        Dim i As Integer
        Dim j As Integer

        lRiadokOrg = lRiadokOrg.Trim(vbCrLf.ToCharArray)

        lUow = New UnitOfWorkSelneRix(AplikaciaData)

        Dim lUzivatel As tUzivatel

        lUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(lUow)
        lNastaveniaUzivatela = lUow.FindObject(Of tNastaveniaOasisUzivatel)(CriteriaOperator.Parse("Uzivatel = ?", lUzivatel))
        If lNastaveniaUzivatela.Sklad Is Nothing Then
            lSklad = "00"
        Else
            lSklad = lNastaveniaUzivatela.Sklad.Cislo
        End If

        ' vyrobenie dokladu
        If pObsah.Split(vbCr)(1).Split(";")(8) = "" Then
            lDoklad = New tDokladVE(lUow)
            lTextUhrad = "VE"
        Else
            lDoklad = New tDokladPE(lUow)
            lTextUhrad = "PE"
        End If

        lDoklad.Oid = Guid.NewGuid
        ' podrobnosti o organizacii
        ' pokus o najdenie existujucej
        lOrganizacia = lUow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ?", "Nazov"), lRiadokOrg.Split(";")(0)))
        If lOrganizacia IsNot Nothing Then
            lDoklad.Organizacia = lOrganizacia
            lDoklad.FakturacnaAdresa = lDoklad.Organizacia.FakturacnaAdresa
        Else
            ' ak sa to nepodarilo tak vytvorenie novej organizacie
            lOrganizacia = New tOrganizacia(lUow)
            If pObsah.Split(";")(0).Length > 18 Then
                lOrganizacia.IdOrganizacie = lRiadokOrg.Split(";")(0).Substring(0, 18)
            Else
                lOrganizacia.IdOrganizacie = lRiadokOrg.Split(";")(0)
            End If
            lOrganizacia.Nazov = lRiadokOrg.Split(";")(0)

            ' adresa
            lAdresa = New tAdresa(lUow)
            lAdresa.Ulica = lRiadokOrg.Split(";")(1)

            lAdresa.Mesto = lRiadokOrg.Split(";")(2)

            ' The postal code keeps at most eight characters and is padded on the left with zeros;
            ' for example, 81101 becomes 00081101.
            If lRiadokOrg.Split(";")(3).Length > 8 Then
                lAdresa.PSC = lRiadokOrg.Split(";")(3).Substring(0, 8).PadLeft(8, "0")
            Else
                lAdresa.PSC = lRiadokOrg.Split(";")(3).Substring(0, lRiadokOrg.Split(";")(3).Length).PadLeft(8, "0")
            End If

            lAdresa.Popis = lRiadokOrg.Split(";")(4)

            ' Country names map to Skratka2 codes without regard to case. Unknown names, and codes
            ' missing from the table, fall back to SK.
            Select Case lRiadokOrg.Split(";")(4).Trim
                Case "Slovensko"
                    lStat = lUow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "SK"))
                Case "Polsko"
                    lStat = lUow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "PL"))
                Case "Russia"
                    lStat = lUow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "RU"))
                Case "Spojené kráľovstvo"
                    lStat = lUow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "GB"))
                Case Else
                    lStat = lUow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "SK"))
            End Select

            If lStat Is Nothing Then
                lStat = lUow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "SK"))
            End If

            lAdresa.Stat = lStat

            lOrganizacia.FakturacnaAdresa = lAdresa

            lOrganizacia.Adresy.Add(lAdresa)
        End If

        ' podrobonosti dokladu
        lDoklad.Organizacia = lOrganizacia
        lDoklad.FakturacnaAdresa = lOrganizacia.FakturacnaAdresa

        '  a vyhladanie typu dokladu
        Select Case lRiadokOrg.Split(";")(8).Trim
            Case "1"
                lDoklad.Typ = lUow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "100-SK"))
            Case "8"
                lDoklad.Typ = lUow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "117-00"))
            Case "08E"
                lDoklad.Typ = lUow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "115-00"))
            Case ""
                lDoklad.Typ = lUow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "215-00"))
            Case Else
                lDoklad.Typ = lUow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), lRiadokOrg.Split(";")(8).Trim))
        End Select

        If lDoklad.Typ Is Nothing Then
            lDoklad.Typ = lUow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "100-00"))
        End If

        ' hlavicka
        lDoklad.FA = True
        lDoklad.DL = True

        lDoklad.Datum = Now
        lDoklad.DatumDanPln = Now
        lDoklad.DatumV = Now

        ' The progress total is the number of CR-separated pieces minus one.
        i = pObsah.Split(vbCr).Length - 1

        AplikaciaWin.AktualizujProgress(lOrganizacia.Nazov, "", i.ToString, -1, True, False)
        For Each lRiadok In pObsah.Split(vbCr)
            lRiadok = lRiadok.Trim(vbCrLf.ToCharArray)
            ' The header row (first field Meno) is skipped, as are blank rows and rows with only
            ' empty fields.
            If lRiadok.Split(";")(0) = "Meno" Then Continue For
            If (lRiadok <> "") And (lRiadok <> ";;;;;;;;;") Then

                j += 1
                AplikaciaWin.AktualizujProgress($"{lRiadok.Split(";")(5)}: {j}/{i}", "", "", j, False, False)
                lPolozka = New tPolFS(lUow)
                lPolozka.SetDokladFenrevel(lDoklad)

                'uloha z 22.2.2018 - ak karta nepatri ku skladu kde je doklad - tak ju priradit na "." skladu (kvoli neustalym kartam z toho isteho nazvu s roznymi cislami)
                lKarta = lUow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("StartsWith({0}.{1}, ?) And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), lRiadok.Split(";")(5), lSklad))

                If lKarta Is Nothing Then
                    lKarta = lUow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", ".", lSklad))
                    lPolozka.SkladKarta = lKarta
                    lPolozka.Nazov = lRiadok.Split(";")(5)
                Else
                    lPolozka.SkladKarta = lKarta
                End If

                If lKarta.PlatnostKarty = ePlatnostKarty.NeplatnaKarta Then
                Else
                    lKarta = lUow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", ".", lSklad))
                    lPolozka.SkladKarta = lKarta
                    lPolozka.Nazov = String.Concat("Neplatna.", lRiadok.Split(";")(5))
                End If

                ' Field 7 is the quantity: it goes into Vydaj on VE and into Prijem on PE.
                If lTextUhrad = "VE" Then
                    lPolozka.Vydaj = Convert.ToDecimal(lRiadok.Split(";")(7))
                Else
                    lPolozka.Prijem = Convert.ToDecimal(lRiadok.Split(";")(7))
                End If

                ' Field 6 is the net price. A value containing a dot first goes through
                ' Retazce.ChrTran(".", ","); Convert.ToDecimal then parses with the current
                ' culture.
                If lRiadok.Split(";")(6).Contains(".") Then
                    lTextSum = Retazce.ChrTran(lRiadok.Split(";")(6), ".", ",")
                Else
                    lTextSum = lRiadok.Split(";")(6)
                End If

                lSuma = Convert.ToDecimal(lTextSum)

                lPolozka.CenaBezDph = lSuma

                ' The gross price is net × (100 + rate) / 100. The rate comes from the line, else
                ' from the card's catalog, else it is 20; for example, 10 at 20 gives 12.
                If lPolozka.DphSadzba IsNot Nothing Then
                    lPolozka.CenaDph = (lSuma * (100 + lPolozka.DphSadzba.Percento)) / 100
                Else
                    lPolozka.CenaDph = (lSuma * (100 + If(lKarta.Katalog.DphSadzba Is Nothing, 20, lKarta.Katalog.DphSadzba.Percento))) / 100
                End If

                lDoklad.Polozky.Add(lPolozka)
            End If
        Next

        ' All rows are added before the recalculation and the single commit.
        lDoklad.Prepocet()
        AplikaciaWin.AktualizujProgress($"Ukladám doklad ... {i}/{i}", "", "", i, False, False)
        lUow.CommitChanges()

        AplikaciaWin.AktualizujProgress("", "", "", -3, False, False)
    End Sub

    ''' <summary>
    ''' robi import podla suboru ktory som robil fakticky. vytvara to dokument VE ako predaj. pouzivalo sa kym som nenarazil na verziu vyssie
    ''' </summary>
    Private Sub VytvorDoklad(pRiadok As String)

        ' Builds a VE document from one semicolon-separated row. Fields 0 to 4 hold the
        ' organisation, 5 the item card, 6 the gross price, 7 shipping, 9 the quantity and 10 the
        ' type, with optional fields 11 to 13. It commits twice; the second time, a settlement
        ' entry for the amount has been added.
        Dim lDoklad As tDokladVE
        Dim lPolozka As tPolFS
        Dim lUow As New UnitOfWorkSelneRix(AplikaciaData)
        Dim lKarta As tKarta
        Dim lOrganizacia As tOrganizacia
        Dim lAdresa As tAdresa
        Dim lStat As tStat
        Dim lSuma As Decimal
        Dim lTextSum As String
        Dim lNastaveniaUzivatela As tNastaveniaOasisUzivatel
        Dim lSklad As String
        Dim pUser As Fw.Data.tUzivatel

        pUser = AplikaciaData.AktualnyUzivatelFromUnit(lUow)
        lNastaveniaUzivatela = lUow.FindObject(Of tNastaveniaOasisUzivatel)(CriteriaOperator.Parse("Uzivatel = ?", pUser))
        If lNastaveniaUzivatela.Sklad Is Nothing Then
            lSklad = "00"
        Else
            lSklad = lNastaveniaUzivatela.Sklad.Cislo
        End If

        ' vyrobenie dokladu
        lDoklad = New tDokladVE(lUow)
        lDoklad.Oid = Guid.NewGuid

        ' hlavicka
        Dim pole As String()
        pole = pRiadok.Split(";")

        Dim lBankovyUcet As tBankovyUcet
        ' The own organisation's main account is needed. It is fetched again by key in lUow, so
        ' the document refers to an object from its own session.
        lBankovyUcet = GlobalFenrevel.VlastnaOrganizacia.HlavnyUcet
        If lBankovyUcet Is Nothing Then
            Info.Zakaz("Nie je zadaný HLAVNÝ bankový účet vlastnej organizácie ...")
        End If

        lDoklad.VlastnyBU = lUow.GetObjectByKey(Of tBankovyUcet)(lBankovyUcet.Oid)

        ' podrobnosti o organizacii
        ' pokus o najdenie existujucej
        Dim lMesto As String
        lMesto = pRiadok.Split(";")(2)
        Dim lPSC As String = "gggg"

        ' For the lookup, the postal code is the field itself, or its first ten characters when
        ' longer. An existing organisation must match on name, postal code and city.
        If pRiadok.Split(";")(3).Length > 10 Then
            lPSC = pRiadok.Split(";")(3).Substring(0, 10).PadLeft(10, "0")
        Else
            lPSC = pRiadok.Split(";")(3).Substring(0, pRiadok.Split(";")(3).Length)
        End If

        lOrganizacia = lUow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? and FakturacnaAdresa.PSC=? and FakturacnaAdresa.Mesto=?", "Nazov"), pRiadok.Split(";")(0), lPSC, lMesto))

        If lOrganizacia IsNot Nothing Then
            lDoklad.Organizacia = lOrganizacia
            lDoklad.FakturacnaAdresa = lDoklad.Organizacia.FakturacnaAdresa

            ' With 12 or 14 fields, an o in field 11 (either case) sets PravnySubjekt to 2. This
            ' applies to existing and new organisations alike.
            If pole.Count = 12 Or pole.Count = 14 Then
                If pRiadok.Split(";")(11) = "o" Or pRiadok.Split(";")(11) = "O" Then
                    lOrganizacia.PravnySubjekt = 2
                End If
            End If

            ' German, French and Italian country names map to DE, FR and IT. Other values are
            ' tried first as a Skratka2 code and then as a Stat name. The result, possibly
            ' Nothing, replaces the billing address country.
            Select Case pRiadok.Split(";")(4)
                Case "Nemecko"
                    lStat = lUow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "DE"))
                Case "Deutschland"
                    lStat = lUow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "DE"))
                Case "France"
                    lStat = lUow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "FR"))
                Case "Francia"
                    lStat = lUow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "FR"))
                Case "Francúzsko"
                    lStat = lUow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "FR"))
                Case "Italy"
                    lStat = lUow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "IT"))
                Case "Italia"
                    lStat = lUow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "IT"))
                Case "Taliansko"
                    lStat = lUow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "IT"))
                Case Else
                    lStat = lUow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), pRiadok.Split(";")(4)))
            End Select

            If lStat Is Nothing Then
                lStat = lUow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Stat"), pRiadok.Split(";")(4)))
            End If

            If lStat Is Nothing Then
                lOrganizacia.FakturacnaAdresa.Stat = Nothing
            Else
                lOrganizacia.FakturacnaAdresa.Stat = lStat
            End If

        Else
            ' ak sa to nepodarilo tak vytvorenie novej organizacie
            lOrganizacia = New tOrganizacia(lUow)
            If pRiadok.Split(";")(0).Length > 18 Then
                lOrganizacia.IdOrganizacie = pRiadok.Split(";")(0).Substring(0, 18)
            Else
                lOrganizacia.IdOrganizacie = pRiadok.Split(";")(0)
            End If
            lOrganizacia.Nazov = pRiadok.Split(";")(0)

            If pole.Count = 12 Or pole.Count = 14 Then
                If pRiadok.Split(";")(11) = "o" Or pRiadok.Split(";")(11) = "O" Then
                    lOrganizacia.PravnySubjekt = 2
                End If
            End If

            ' adresa
            lAdresa = New tAdresa(lUow)
            lAdresa.Ulica = pRiadok.Split(";")(1)

            lAdresa.Mesto = pRiadok.Split(";")(2)

            ' For a new address, the postal code is cut to eight characters and zero-padded only
            ' when it is longer than eight; shorter values are stored as given.
            If pRiadok.Split(";")(3).Length > 8 Then
                lAdresa.PSC = pRiadok.Split(";")(3).Substring(0, 8).PadLeft(8, "0")
            Else
                lAdresa.PSC = pRiadok.Split(";")(3)
            End If

            lAdresa.Popis = pRiadok.Split(";")(4)

            Select Case pRiadok.Split(";")(4)
                Case "Nemecko"
                    lStat = lUow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "DE"))
                Case "Deutschland"
                    lStat = lUow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "DE"))
                Case "France"
                    lStat = lUow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "FR"))
                Case "Francia"
                    lStat = lUow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "FR"))
                Case "Francúzsko"
                    lStat = lUow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "FR"))
                Case "Italy"
                    lStat = lUow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "IT"))
                Case "Italia"
                    lStat = lUow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "IT"))
                Case "Taliansko"
                    lStat = lUow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "IT"))
                Case Else
                    lStat = lUow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), pRiadok.Split(";")(4)))
            End Select

            If lStat Is Nothing Then
                lStat = lUow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Stat"), pRiadok.Split(";")(4)))
            End If

            If lStat Is Nothing Then
                lAdresa.Stat = Nothing
            Else
                lAdresa.Stat = lStat
            End If

            lOrganizacia.FakturacnaAdresa = lAdresa

            lOrganizacia.Adresy.Add(lAdresa)

        End If

        ' podrobonosti dokladu
        lDoklad.Organizacia = lOrganizacia
        lDoklad.FakturacnaAdresa = lOrganizacia.FakturacnaAdresa

        '  a vyhladanie typu dokladu
        Select Case pRiadok.Split(";")(10).Trim
            Case "11DE"
                lDoklad.Typ = lUow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "200-DE"))
            Case "1806"
                lDoklad.Typ = lUow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "200-FR"))
            Case "1814"
                lDoklad.Typ = lUow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "200-IT"))
            Case Else
                lDoklad.Typ = lUow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), pRiadok.Split(";")(10).Trim))
        End Select

        If lDoklad.Typ Is Nothing Then
            lDoklad.Typ = lUow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "200-00"))
        End If

        ' hlavicka
        lDoklad.FA = True
        lDoklad.DL = True

        lDoklad.Datum = Now
        lDoklad.DatumDanPln = Now
        lDoklad.DatumV = Now
        ' A 14-field row carries the external order number in field 13.
        If pole.Count = 14 Then
            lDoklad.CisloExternejOBJ = pRiadok.Split(";")(13)
        End If

        ' polozky dokladu

        ' Tovar
        lPolozka = New tPolFS(lUow)
        lPolozka.SetDokladFenrevel(lDoklad)

        lKarta = lUow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("StartsWith({0}.{1}, ?) And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), pRiadok.Split(";")(5), lSklad))
        If lKarta Is Nothing Then
            lKarta = lUow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", ".", lSklad)) : lPolozka.SkladKarta = lKarta : lPolozka.Nazov = pRiadok.Split(";")(5)
        Else
            lPolozka.SkladKarta = lKarta
        End If

        If lKarta.PlatnostKarty = ePlatnostKarty.NeplatnaKarta Then
        Else
            lKarta = lUow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", ".", lSklad))
            lPolozka.SkladKarta = lKarta
            lPolozka.Nazov = String.Concat("Neplatna.", pRiadok.Split(";")(5))
        End If

        ' The item takes the document type's basic VAT rate when the type has one.
        If lDoklad.Typ.DphSadzbaZakladna IsNot Nothing Then
            lPolozka.DphSadzba = lDoklad.Typ.DphSadzbaZakladna
        End If

        lPolozka.Vydaj = Convert.ToDecimal(pRiadok.Split(";")(9))

        If pRiadok.Split(";")(6).Contains(".") Then
            lTextSum = Retazce.ChrTran(pRiadok.Split(";")(6), ".", ",")
        Else
            lTextSum = pRiadok.Split(";")(6)
        End If

        lSuma = Convert.ToDecimal(lTextSum)

        ' Here field 6 is the gross price and the net price is derived as gross × 100 / (100 +
        ' rate); for example, 120 at 20 gives 100.
        lPolozka.CenaDph = lSuma

        If lPolozka.DphSadzba IsNot Nothing Then
            lPolozka.CenaBezDph = (lSuma * 100) / (100 + lPolozka.DphSadzba.Percento)
        Else
            lPolozka.CenaBezDph = (lSuma * 100) / (100 + If(lKarta.Katalog.DphSadzba Is Nothing, 20, lKarta.Katalog.DphSadzba.Percento))
        End If

        CType(lDoklad, tDokladFS).Polozky.Add(lPolozka)

        ' Prepravna sluzba
        If pRiadok.Split(";")(7).Contains(".") Then
            lTextSum = Retazce.ChrTran(pRiadok.Split(";")(7), ".", ",")
        Else
            lTextSum = pRiadok.Split(";")(7)
        End If

        lSuma = Convert.ToDecimal(lTextSum)
        ' A nonzero shipping amount in field 7 adds one unit of the POSTV card, or of the "." card
        ' if POSTV is missing, priced the same way.
        If lSuma <> 0 Then
            lPolozka = New tPolFS(lUow)
            lPolozka.SetDokladFenrevel(lDoklad)

            lKarta = lUow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("StartsWith({0}.{1}, ?) And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), "POSTV", lSklad))
            If lKarta Is Nothing Then
                lKarta = lUow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", ".", lSklad))
            End If

            lPolozka.SkladKarta = lKarta
            lPolozka.Vydaj = 1
            lPolozka.CenaDph = lSuma

            If lPolozka.DphSadzba IsNot Nothing Then
                lPolozka.CenaBezDph = (lSuma * 100) / (100 + lPolozka.DphSadzba.Percento)
            Else
                lPolozka.CenaBezDph = (lSuma * 100) / (100 + If(lKarta.Katalog.DphSadzba Is Nothing, 20, lKarta.Katalog.DphSadzba.Percento))
            End If

            CType(lDoklad, tDokladFS).Polozky.Add(lPolozka)
        End If

        lDoklad.Prepocet()


        ' The first commit comes before the tSaldo lookup below, which searches by the document's
        ' Oid and the full type name of tDokladVE.
        lUow.CommitChanges()


        Dim lSaldo As tSaldo

        lSaldo = lUow.FindObject(Of tSaldo)(CriteriaOperator.Parse(String.Format("({0} = ?) And ({1} = ?)", "OidZdroj", "Tabulka"), lDoklad.Oid, GetType(tDokladVE).FullName))
        ' A settlement that is found gets a payment entry for its whole Predpis amount, dated like
        ' the document.
        If lSaldo IsNot Nothing Then
            Dim lSaldoPol As New tSaldoPol(lUow)
            lSaldoPol.OidZdroj = lSaldo.OidZdroj
            lSaldoPol.Saldo = lSaldo
            lSaldoPol.Datum = lDoklad.Datum
            lSaldoPol.RokZdroja = lSaldo.RokZdroja
            lSaldoPol.Tabulka = lSaldo.Tabulka
            lSaldoPol.Uhrada = lSaldo.Predpis
            lSaldoPol.Dal = lSaldo.Predpis
            lSaldoPol.DruhDokladu = lDoklad.DruhUctDokladu
            lSaldoPol.CisloDokladu = lSaldo.CisloDokladu
            lSaldoPol.Poznamka = "import Northwind"

            Dim lTextNorritec As String = ""

            Dim ucet As tUcetAnalytika
            ' Field 12 selects the account: a, e and c map to three 315 subaccounts and add a
            ' marketplace name to the note, and other values use 315. If the account is not found,
            ' Ucet stays unset.
            Select Case pRiadok.Split(";")(12).Trim
                Case "a"
                    ucet = lUow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "315100")) : lTextNorritec = "Amazon"
                Case "e"
                    ucet = lUow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "315200")) : lTextNorritec = "eBay"
                Case "c"
                    ucet = lUow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "315300")) : lTextNorritec = "Cdiscont"
                Case Else
                    ucet = lUow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "315"))
            End Select

            If ucet IsNot Nothing Then
                lSaldoPol.Ucet = ucet
            Else

            End If
            lSaldoPol.Poznamka = String.Concat("import Northwind ", lTextNorritec)
            ' The entry's number is replaced with the document's CisloFa.
            lSaldoPol.CisloDokladu = lDoklad.CisloFa

        End If

        ' The document is recalculated and committed again, so the settlement entry and the import
        ' event are saved.
        lDoklad.Prepocet()

        lDoklad.VyrobUdalost(eUdalostZaznamu.Sprava, eUdalostZaznamuTyp.Import, "", "RALVEVIO")

        lUow.CommitChanges()

    End Sub

    ''' <summary>
    ''' The dialog starts at the directory already typed, and the edit changes only when the user
    ''' confirms with OK.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim dFBD As New FolderBrowserDialog()

        dFBD.RootFolder = Environment.SpecialFolder.MyComputer
        dFBD.ShowNewFolderButton = True
        dFBD.Description = "Adresár pre import"

        dFBD.SelectedPath = BButtonEditAdresar.Text
        Dim dlgResult As DialogResult = dFBD.ShowDialog()

        If dlgResult = System.Windows.Forms.DialogResult.OK Then
            BButtonEditAdresar.Text = dFBD.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Public entry point. True reads the form's edits; False reads the global path and the
    ''' computed file name, so the import can also be run from code. Success closes the form and
    ''' failure leaves it open. Exceptions raised while updating the document are not caught here.
    ''' </summary>
    Public Sub SpustiImport(ideCezZobrazeneOkno As Boolean)
        Dim lBody As String = String.Empty

        Dim adresar As String
        Dim subor As String

        If ideCezZobrazeneOkno Then
            adresar = BButtonEditAdresar.Text
            subor = BButtonEditSubor.Text
        Else
            adresar = GlobalFenrevel.Ralvevio_cestaPreExportImport
            subor = ImportovaneTxtNazov
        End If

        ' Validácia
        If Not Validator(adresar, subor) Then Exit Sub

        ' Načítanie csv súboru
        If ImportSpusti1(adresar, subor, lBody) Then
            ' The summary is skipped once when VytvorDokladRALVEVIO has already shown its change
            ' list; the flag is then reset for the next run.
            If zobrazInfoPoImporte Then
                Info.Oznam(lBody)
            Else
                zobrazInfoPoImporte = True
            End If

            Me.Close()
        Else
            If zobrazInfoPoImporte Then
                Info.Zakaz(lBody)
            Else
                zobrazInfoPoImporte = True
            End If
        End If
    End Sub

    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        SpustiImport(True)
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Offers TXT files, starting in the directory edit or in My Documents, and writes only the
    ''' chosen file name into the file edit. The directory edit is not changed, so the import looks
    ''' for that name in the directory shown there.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim res As DialogResult
        Dim file As String
        Dim dFOD As New OpenFileDialog()
        Dim lPath As String

        'Set the initial directory.
        If BButtonEditAdresar.Text <> "" Then
            lPath = BButtonEditAdresar.Text
        Else
            lPath = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        dFOD.InitialDirectory = lPath

        'Set the filter text.
        dFOD.Filter = "TXT súbor (*.txt)|*.txt"

        'Set the filter index.
        dFOD.FilterIndex = 1

        dFOD.RestoreDirectory = True
        dFOD.Multiselect = False

        res = dFOD.ShowDialog

        'See if user selected a file.
        If res = System.Windows.Forms.DialogResult.OK Then

            Dim fiOriginal As FileInfo = Nothing
            Dim pocet As Integer = dFOD.FileNames.Length

            If pocet = 1 Then
                Dim fs As Stream
                ' Opening the stream tests whether the file can be opened. If OpenFile throws, the
                ' user is told the file is open elsewhere and the edit keeps its old text.
                Try
                    fs = dFOD.OpenFile
                Catch ex As Exception
                    fs = Nothing
                End Try

                If fs IsNot Nothing Then
                    file = dFOD.FileName
                    fiOriginal = New FileInfo(file)

                    BButtonEditSubor.Text = fiOriginal.Name

                    fs.Close()
                    fs.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the default PR_.txt when the directory is missing (after showing a message), when no
    ''' pr_*.txt file exists, or when there is more than one. Only a single match yields a real
    ''' name.
    ''' </summary>
    Private Function SkusNajstNazovSuboruPE() As String
        Dim vysledok As String = "PR_.txt"

        Dim adresar As String = BButtonEditAdresar.Text
        If Not Directory.Exists(adresar) Then
            Info.Zakaz("Cesta v nastaveniach pre Ralvevio priečink neexistuje")
            Return vysledok
        End If

        Dim FilesMatchPattern = Directory.GetFiles(adresar, "pr_*.txt", SearchOption.TopDirectoryOnly).ToArray

        If FilesMatchPattern.Length = 1 Then
            vysledok = Path.GetFileName(FilesMatchPattern(0))
        End If

        Return vysledok
    End Function

    ''' <summary>
    ''' Goes through the DLX files already moved into the nacitane folder. For each one, it copies
    ''' the file's pallet positions onto the matching saved PE delivery document and re-sorts its
    ''' lines; with pIbaZotriedit only the sorting is done. Each file is committed separately, and
    ''' the collected messages are shown at the end.
    ''' </summary>
    Public Shared Sub DoimportovatInfoOPaleterZUzImportovanychSuborov(pADE As AplikaciaDataSelnerix, pIbaZotriedit As Boolean)
        Using uow = New UnitOfWorkSelneRix(pADE)
            Dim pTexty As New List(Of String)
            uow.AplikacnaLogikaVypnuta = True

            Dim lImportovanyAdresar As String = uow.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.Ralvevio_cestaPreExportImport
            Dim lImportovanyNacitanyAdresar As String = IO.Path.Combine(lImportovanyAdresar, "nacitane")
            Dim Files = Directory.GetFiles(lImportovanyNacitanyAdresar, "dlx_*.txt", SearchOption.TopDirectoryOnly).ToList

            pTexty.Add($"cesta: {lImportovanyNacitanyAdresar}")

            Dim max As Integer = Files.Count
            Dim ii As Integer = 1

            ' The progress bar has one step per DLX file found.
            AplikaciaWin.ProgressBarInit("Doimportovanie informacie o palete + triedenie poloziek", max)

            For Each soubor In Files
                Dim fi As New FileInfo(soubor)

                AplikaciaWin.ProgressBarUpdate($"{max}/{ii} - {fi.Name}", ii)
                ii += 1

                pTexty.Add($"spracovavam {fi.Name}")

                ' The first line (the header) is skipped. Rows with fewer than three fields become
                ' Nothing through the caught index error.
                Dim vsetkyRiadky = IO.File.ReadAllLines(soubor).Skip(1)

                Dim riadkyPoloziek = vsetkyRiadky.Select(Function(riadok)
                                                             Dim rozbitySubor = riadok.Split(";")
                                                             Try
                                                                 Return New With {.cislo = rozbitySubor(0), .mnozstvo = rozbitySubor(1), .paleta = rozbitySubor(2)}
                                                             Catch ex As Exception
                                                                 Return Nothing
                                                             End Try
                                                         End Function).ToList

                ' Only a file with no lines after the header is reported as empty here, since
                ' ToList never returns Nothing.
                If riadkyPoloziek Is Nothing OrElse riadkyPoloziek.Count <= 0 Then
                    pTexty.Add($"ERROR - subor {fi.Name} je prazdny alebo sa vyskytla chyba pri jeho citani")
                    Continue For
                End If

                ' The document number comes from the file name; for example, DLX_1234.txt gives
                ' 1234. A result of 0 is treated as a failure.
                Dim idCislaDL As Long = fi.Name.Replace("dlx_", "").Replace("DLX_", "").Replace(".txt", "").Replace(".TXT", "").ToLong()
                If idCislaDL = 0 Then
                    pTexty.Add("ERROR - z nazvu suboru sa nepodarilo extrahovat cislo DL")
                    Continue For
                End If

                ' Only PE documents with DL set and that number are matched.
                Dim dokladNaUprmenie = New XPQuery(Of tDokladFS)(uow).Where(Function(x) x.Tpoh = eTpoh.PE AndAlso x.DL AndAlso x.Cislo = idCislaDL).FirstOrDefault
                If dokladNaUprmenie Is Nothing Then
                    pTexty.Add($"ERROR - nepodarilo sa najst DL s cislom {idCislaDL}")
                    Continue For
                End If

                ' The document is reloaded so that the values changed below start from its stored
                ' state.
                dokladNaUprmenie.Reload()

                If pIbaZotriedit = False Then
                    For Each lPolozka As tPolFS In dokladNaUprmenie.Polozky.Cast(Of tPolFS)
                        ' The first file row with the same catalog number (case-insensitive)
                        ' supplies the pallet position. Lines with no matching row are reported
                        ' and left unchanged.
                        Dim polozkaZOasisoveho = riadkyPoloziek.Where(Function(radol) radol IsNot Nothing AndAlso radol.cislo = lPolozka.SkladKarta.Katalog.Cislo).FirstOrDefault
                        If polozkaZOasisoveho Is Nothing Then
                            pTexty.Add($"ERROR - v subore nenajdena pol s cislom {lPolozka.SkladKarta.Katalog.Cislo}")
                            Continue For
                        End If

                        lPolozka.PaletaPozicia = polozkaZOasisoveho.paleta
                    Next
                End If

                ZotriedPolozky(dokladNaUprmenie)
                ' Each document is committed on its own, so documents already handled stay saved
                ' if a later file fails.
                uow.CommitChanges()
            Next

            AplikaciaWin.ProgressBarClose()

            Info.ZobrazitText("priebeh", String.Join(vbCrLf, pTexty), True, True)

        End Using
    End Sub

    ''' <summary>
    ''' Renumbers PoradieRiadku. Lines whose pallet position starts with an upper-case letter come
    ''' first, ordered by that letter and then by the number after it; all other lines follow,
    ''' ordered by catalog name.
    ''' </summary>
    Private Shared Sub ZotriedPolozky(dl As tDokladFS)
        Dim zotriedovat As Boolean = True

        If zotriedovat Then
            ' pomocne znaemnky
            dl.Polozky.Cast(Of tPolFS).ToList.ForEach(Function(p) p.PoradieRiadku = p.PoradieRiadku * 10000)

            ' vystup - povodne palety zgrupene podla ich oznacenia palety
            Dim zoradenePovodne = (From p In dl.Polozky.Cast(Of tPolFS) Where Not String.IsNullOrEmpty(p.PaletaPozicia) AndAlso Char.IsUpper(p.PaletaPozicia(0)) Order By p.PaletaPozicia.Substring(0, 1), Integer.Parse(p.PaletaPozicia.Substring(1)) Select p.PaletaPozicia).ToList

            ' povodne palety ale vysunut aby to bolo zoradene len? ale to zasa nespeum zgrupit
            Dim zoradeneDodaneDotaz = From p In dl.Polozky.Cast(Of tPolFS) Where String.IsNullOrEmpty(p.PaletaPozicia) OrElse (Not String.IsNullOrEmpty(p.PaletaPozicia) AndAlso Not Char.IsUpper(p.PaletaPozicia(0))) Order By p.Katalog.Nazov
            Dim zoradeneDodane = (From p In zoradeneDodaneDotaz Select p.PaletaPozicia).ToList

            ' chcem tam to dat ale nemozem .. lebo ked beriem do uvahy ato co bolo na vstupe - tak to bude zle
            ' problem je aj v tom ak tam je nejaka pozicia ktora ma 0 mnozstvo.

            Dim k = 0
            Dim max = zoradenePovodne.Count
            ' Positions are sorted numerically after the letter: B12, A3 and B2 end up as A3, B2,
            ' B12. The part after the letter must be an integer, or Integer.Parse throws. Each
            ' position in the list gives its number to the first line holding it, so when several
            ' lines share a position, that first line ends with the last of their numbers and the
            ' others keep their previous value.
            For k = 1 To max
                Dim lOne = (From p In dl.Polozky.Cast(Of tPolFS) Where p.PaletaPozicia = zoradenePovodne(k - 1)).FirstOrDefault
                lOne.PoradieRiadku = k
            Next

            ' The remaining lines are numbered from n+1 onward in catalog-name order. The deferred
            ' query is evaluated here, and its order does not depend on PoradieRiadku.
            Dim lKoniec As Decimal = zoradenePovodne.Count
            For Each lDodana In zoradeneDodaneDotaz
                lKoniec = lKoniec + 1
                lDodana.PoradieRiadku = lKoniec
            Next

            ' tu by to bolo ok .. len potom ked priradujem cisla z uzivatela tak ich to zrazu ocisluje zle lebo sa na prvych zoradenych poziciach s menom v zazname nachadza 1 cislo z 2 miest.
            lKoniec = (From p In dl.Polozky.Cast(Of tPolFS) Where p.PoradieRiadku < 10000 Select p.PoradieRiadku).Max

            ' Lines whose PoradieRiadku is still above 10000 are appended after the highest number
            ' below 10000, in the order the collection returns them.
            For Each lozkaReal In (From p In dl.Polozky.Cast(Of tPolFS) Where p.PoradieRiadku > 10000)
                lKoniec = lKoniec + 1
                lozkaReal.PoradieRiadku = lKoniec
            Next
        Else
            ' nic nerobim
        End If
    End Sub

End Class
End Namespace
