' Imports cash-register documents from XML files in a chosen directory into the database, and can
' also turn a fixed-width text file into invoice records. The user picks a directory and a
' register (tPokladna) on the form. The import button runs Validator and then ImportSpusti, which
' hands each top-level *.xml file to ImportXML. ImportXML walks the Pokladna/Doklad/Radek nodes,
' builds a header through VytvorHlavickuXmlPokladna and its lines through VytvorPolozkuXmlPokladna
' for each document not yet stored, commits it, and then may attach a payment row to a matching
' tDokladVE or tDokladODPFV. The text path runs ImportSpusti1, ImportTXT and
' VytvorHlavickuTxtFaktura, and stock cards are created through ZalozKartu or ZalozKartuXML. The
' fields luow and xmlDoc are replaced for each file by ImportXML and read by the helper methods,
' so those helpers only work while an XML import is running.
Imports ObneDor.SelneRix.Data.XpoSelneRix
Imports System.Collections.Generic
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Base.ExtensionsString
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Retazce
Imports ObneDor.Fw.Data.XPObjectObneDor
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data.Pu
Imports System.Xml

Namespace SelneRix.Win.Pu
''' <summary>
''' Built on the application's bXtraForm; the constructor that takes AplikaciaWin is the one that
''' fills the register lookup and sets the icon.
''' </summary>
Public Class ImportIneXml_LorvezoPok
    Inherits bXtraForm


    ''' <summary>
    ''' Replaced with a new XMLHelper for each imported file, built from the source path and a
    ''' "Sprac_"-prefixed path inside the Zaloha directory.
    ''' </summary>
    Public lXml As XMLHelper


    ''' <summary>
    ''' Holds the XML document of the file currently being imported; ImportXML reloads it for each
    ''' file.
    ''' </summary>
    Private xmlDoc As XmlDocument

    ''' <summary>
    ''' Unit of work created anew for each file in ImportXML. VytvorHlavickuXmlPokladna and
    ''' VytvorPolozkuXmlFaktura3 use this field rather than their own parameter, so they only see
    ''' objects in the current file's unit of work.
    ''' </summary>
    Private luow As UnitOfWorkSelneRix

    Private lSklad As String
    Private lodkial As String
    Private lObjektImportu As XPObjectObneDor

#Region "CONSTRUCTOR"
    ''' <summary>
    ''' Konstruktor bez zadania tabulky.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Passes the application to the base form, keeps the caller's source text and optional import
    ''' object, fills the register lookup through InitValues and copies the main form's icon. The
    ''' parameterless constructor skips InitValues, so its lookup stays empty.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal odkial As String, _
              Optional ByVal objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        lodkial = odkial
        lObjektImportu = objektImportu

        ' Add any initialization after the InitializeComponent() call.
        InitValues()

        Me.Icon = AplikaciaWin.MainForm.Icon

    End Sub
    ''' <summary>
    ''' Loads all tPokladna records into the register lookup through its own unit of work. The
    ''' selected object therefore belongs to this unit of work, which is why ImportXML and
    ''' VytvorHlavickuXmlPokladna fetch the register again by Oid into luow before linking it.
    ''' </summary>
    Private Sub InitValues()
        Dim lUow As New UnitOfWorkSelneRix(AplikaciaData)
        Dim lXpc As XPCollectionSun

        lXpc = New XPCollectionSun(lUow, GetType(tPokladna))
        SpolFun.BindXpoLookup(BLookUpEditSklad, "Cislo", lXpc, "Oid", {"Cislo", "Nazov"}, Nothing, 0)


    End Sub

#End Region 'constructor

#Region "VALIDATE"
    ''' <summary>
    ''' Checks only the directory box: it must be non-empty and must exist. On failure it shows a
    ''' blocking message and moves focus back to the box so the user can correct it, and it returns
    ''' False.
    ''' </summary>
    Private Function Validator() As Boolean

        If BButtonEditAdresar.Text.IsEmpty Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Return False
        Else
            If Not My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) Then
                Info.Zakaz("Zadaný adresár neexistuje!")
                BButtonEditAdresar.Select()
                Return False
            End If

        End If

        Return True
    End Function

#End Region 'validation

#Region "IMPORT"
    ''' <summary>
    ''' Imports every *.xml file directly inside pAdresar and builds one summary text. Each failed
    ''' file adds its message plus CRLF and sets the result to False, but the loop goes on with the
    ''' remaining files. The count line is appended last, and the Trim strips CR/LF characters from
    ''' both ends. Example: three files where one fails with message M gives "M", CRLF, CRLF, "Počet
    ''' naimportovaných súborov: 2." and returns False.
    ''' </summary>
    Private Function ImportSpusti(ByVal pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim Result As Boolean
        Dim lZprava As String = String.Empty
        Result = True
        pTextNavrat = String.Empty

        Dim lAdresar As DirectoryInfo
        Dim lZaloha As DirectoryInfo

        lAdresar = New DirectoryInfo(pAdresar)
        ' The backup directory is a Zaloha subfolder of the import directory itself.
        lZaloha = New DirectoryInfo(Path.Combine(lAdresar.FullName, "Zaloha"))


        Dim lDokladov As Integer
        Dim lFiles As FileInfo()
        Dim lFile As FileInfo


        ' Both directory checks return early with a message and no file is touched.
        If Not Subory.AdresarKontrola(lAdresar.FullName) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", lAdresar.FullName)
            Return False
        End If
        ' If the backup folder cannot be ensured, the whole run stops before any file is read.
        If Not Subory.AdresarKontrolaVytvor(lZaloha.FullName, True) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", lZaloha.FullName)
            Return False
        End If

        ' TopDirectoryOnly keeps files already in the Zaloha subfolder out of the scan.
        lFiles = lAdresar.GetFiles("*.xml", SearchOption.TopDirectoryOnly)
        ' An empty directory counts as a failure, so the button handler shows this message as a
        ' blocking message and keeps the form open.
        If lFiles.Count = 0 Then
            pTextNavrat = String.Format("Adresár ""{0}"" neobsahuje žiadne XML súbory!", lAdresar.FullName)
            Return False
        End If
        Dim lUow As New UnitOfWorkSelneRix(AplikaciaData)

        For Each lFile In lFiles
            lZprava = String.Empty
            ' lZprava is reset before each call so that a failure message from one file never
            ' carries over to the next.
            If Not ImportXML(lFile, lAdresar, lZaloha, lZprava) Then
                pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lZprava, vbCrLf)
                Result = False
            Else
                lDokladov += 1
            End If

        Next
        ' Sprava o pocte naimportovanych suborov
        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, vbCrLf, lDokladov)

        ' Odstrihnut posledny vbCrLf

        pTextNavrat = (pTextNavrat).Trim(vbCrLf.ToCharArray)


        ' True only when every file returned True from ImportXML.
        Return Result
    End Function
    ''' <summary>
    ''' Imports one XML file: it creates new cash documents with their lines, commits each one,
    ''' links payments to matching invoices, and finally deletes the file. It returns False only
    ''' when the source file does not exist. Load and parse errors are not caught here and propagate
    ''' to the caller. Any Doklad that already exists for the same number, register and direction is
    ''' skipped, so importing the same file again creates no duplicates.
    ''' </summary>
    Private Function ImportXML(ByVal pSubor As FileInfo, ByVal pAdresar As DirectoryInfo, ByVal pZaloha As DirectoryInfo, _
ByRef pTextNavrat As String) As Boolean

        Dim Result As Boolean = True
        Dim Zaloha As String = "abcd"

        pTextNavrat = String.Empty

        Dim lSuborZaloha As FileInfo
        Dim lSubor As FileInfo

        ' Target path in the backup folder under the same file name; it is used below only to
        ' delete a file of that name.
        lSuborZaloha = New FileInfo(Path.Combine(pZaloha.FullName, pSubor.Name))
        lSubor = New FileInfo(Path.Combine(pAdresar.FullName, pSubor.Name))
        If Not lSubor.Exists Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", lSubor.FullName)
            Return False
        End If
        Dim SuborInfo As New FileInfo(lSubor.FullName)
        ' A fresh XMLHelper is built per file from the source path and a "Sprac_"-prefixed name in
        ' the backup folder.
        lXml = New XMLHelper(lSubor.FullName, Path.Combine(pZaloha.FullName, "Sprac_" + SuborInfo.Name))
        Dim i As Integer = 0
        ' The initial 3 is replaced by the real Doklad count before it is used for progress.
        Dim lMaxDoklad As Integer = 3
        Dim j As Integer = 0
        Dim lMaxpolozka As Integer = 3
        xmlDoc = New XmlDocument
        ' XmlDocument.Load throws on malformed XML, which aborts this file and the rest of the
        ' ImportSpusti loop.
        xmlDoc.Load(lSubor.FullName)
        ' One unit of work serves the whole file. Each document's CommitChanges also persists
        ' anything still pending from earlier documents in the same file.
        luow = New UnitOfWorkSelneRix(AplikaciaData)   ' Clasa zabezpecujici pripojeni do DB a vsechny prace s transakcema apod.
        Dim listDataPack As XmlNodeList
        Dim listDataPack0 As XmlNode
        Dim listDataPackDoklad As XmlNodeList
        Dim listDataPackDoklad0 As XmlNode

        Dim listDataPackPolozka As XmlNodeList
        Dim listDataPackPolozka0 As XmlNode
        '     Parametre vystaveneho dokladu         
        Dim lVystavPokladnica As tPokladna
        Dim lPokladnaHlavicka As tPokladnicnyDoklad
        Dim lPohyb As ePoklPohyb
        Dim lPokladnaPolozka As tPokladnicnyDokladPol

        Dim lPokladnaDoklad As Long = 0
        Dim lPokladnaDoklad_String As String
        Dim lOid As Guid
        ' Key za pokladnu
        lVystavPokladnica = Nothing
        ' Requires a register to be selected in the lookup. Its object comes from InitValues' unit
        ' of work, so only its Oid is used and the register is reloaded into luow.
        lOid = DirectCast(Me.BLookUpEditSklad.EditValue, tPokladna).Oid
        lVystavPokladnica = luow.FindObject(Of tPokladna)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), lOid))
        Dim CastKarta As Boolean = False

        ' A relative XPath from the document node, so it matches only a root element named
        ' Pokladna. The expected shape is Pokladna, then Doklad elements, then Radek children
        ' inside each Doklad.
        listDataPack = xmlDoc.SelectNodes("Pokladna")
        If listDataPack.Count > 0 Then  ' Test na existenci definice nodu

            listDataPack0 = Nothing
            listDataPack0 = listDataPack.Item(0)
            ' v ramci DEC vyberiem data zo sekcie DW_hlavicka
            listDataPackDoklad = listDataPack0.SelectNodes("Doklad")  ' v danom prípade časť z ÚCTO hlavičky

            ' A Pokladna root without Doklad nodes creates nothing, but the file is still deleted
            ' at the end.
            If listDataPackDoklad.Count > 0 Then
                lMaxDoklad = listDataPackDoklad.Count
                ' Progress starts with the file path, the document count, -1 and True. The loop
                ' then passes the current index, and -3 is sent after the loop.
                AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lMaxDoklad.ToString, -1, True, False)

                For i = 0 To listDataPackDoklad.Count - 1
                    listDataPackDoklad0 = listDataPackDoklad.Item(i)
                    ' The first document gets no label update, so with five documents the labels
                    ' read 1/5 through 4/5 for the second through fifth documents.
                    If i = 0 Then
                    Else
                        ' V prípade ak len ide o nastavenie textu progressBar-a
                        AplikaciaWin.AktualizujProgress(String.Format("Lorvezo-pokladna {0}/{1}: {2}", i, lMaxDoklad, listDataPackDoklad0("Cis_Doklad").InnerText), String.Empty, String.Empty, i, False, False)
                    End If
                    ' Prever ci to nie je duplicita.
                    ' Urcenie Pokladne cez cislo PV a cislo Pokladnicneho_dokladu

                    lPohyb = CType(If(listDataPackDoklad0("Druh_Platby").InnerText = "P", ePoklPohyb.Príjem, ePoklPohyb.Výdaj), ePoklPohyb)

                    ' Druh_Platby "P" means receipt and any other value means expense. Cis_Doklad
                    ' loses its first character and the rest is converted to Long: a value of one
                    ' letter followed by "000123" gives 123. Non-numeric digits throw
                    ' InvalidCastException, and an empty value makes Substring throw.
                    lPokladnaDoklad_String = listDataPackDoklad0("Cis_Doklad").InnerText.Substring(1, listDataPackDoklad0("Cis_Doklad").InnerText.Length - 1)
                    lPokladnaDoklad = CType(lPokladnaDoklad_String, Long)
                    ' Duplicate test on three keys together: document number, the register's Cislo
                    ' and the direction (PV). The same number may exist once as a receipt and once
                    ' as an expense.
                    lPokladnaHlavicka = luow.FindObject(Of tPokladnicnyDoklad)(CriteriaOperator.Parse(String.Format("{0}= ? And ({1}.{2} = ?) And {3}=?", "CisloDokladu", "Pokladna", "Cislo", "PV"), lPokladnaDoklad, lVystavPokladnica.Cislo, lPohyb))

                    ' Ak neexistuje, tak vytvara novu pokladnicnu knihu a hlavicku pokladnicneho_dokladu
                    If lPokladnaHlavicka Is Nothing Then  ' Musim naplnit polozku OK
                        ' Vytvorim hlavicku pokladňe

                        lPokladnaHlavicka = VytvorHlavickuXmlPokladna(luow, listDataPackDoklad0)

                        ' The header is created unsaved in luow; nothing reaches the database
                        ' until the CommitChanges below.
                        If lPokladnaHlavicka IsNot Nothing Then

                            ' Only the presence of a Cast_Karta node matters, not its text. The
                            ' flag is passed to every line, where it forces the 0% VAT rate and
                            ' account 31110 on receipts.
                            If Not listDataPackDoklad0("Cast_Karta") Is Nothing Then
                                CastKarta = True

                            Else
                                CastKarta = False
                            End If

                            ' Potom tu sa pusti sekcia polozky DW
                            listDataPackPolozka = listDataPackDoklad0.SelectNodes("Radek")
                            ' A Doklad without Radek nodes still gets a saved header with no
                            ' lines.
                            If listDataPackPolozka.Count > 0 Then ' Naplnenie polozky pokladnicneho dokladu

                                For j = 0 To listDataPackPolozka.Count - 1
                                    listDataPackPolozka0 = listDataPackPolozka.Item(j)

                                    ' The line is already linked to the header through
                                    ' PokladnaDoklad; adding it to Polozky as well keeps the
                                    ' header's collection current before Prepocet runs.
                                    lPokladnaPolozka = VytvorPolozkuXmlPokladna(luow, listDataPackPolozka0, lPokladnaHlavicka, CastKarta)

                                    If lPokladnaPolozka IsNot Nothing Then
                                        lPokladnaHlavicka.Polozky.Add(lPokladnaPolozka)

                                    End If
                                Next
                            End If
                        End If
                        ' Runs only after all lines are attached, so it sees the complete set of
                        ' lines.
                        lPokladnaHlavicka.Prepocet()
                        If Not listDataPackDoklad0("Cast_Karta") Is Nothing Then
                        End If

                        ' The file's document number is assigned again after Prepocet, so the
                        ' committed header carries the imported number.
                        lPokladnaHlavicka.AplikacnaLogikaVypnuta = True
                        lPokladnaHlavicka.CisloDokladu = lPokladnaDoklad

                        ' Persists the header, its lines and any organization, address or stock
                        ' card created in luow for this document.
                        luow.CommitChanges()

                        ' Saldo matching needs at least 23 characters in Poznamka. The 8
                        ' characters at positions 14 to 21 are the key that is compared with
                        ' Poznamka2 of the invoice and with the payment row's Poznamka. Poznamka
                        ' comes from Zarazeni or Ucel in VytvorHlavickuXmlPokladna.
                        If lPokladnaHlavicka.Poznamka.Length > 22 Then


                            Dim lDokladVE As tDokladVE
                            Dim lSaldoPol As tSaldoPol
                            ' A tDokladVE is looked for first; only when none matches does the
                            ' tDokladODPFV branch below run.
                            lDokladVE = luow.FindObject(Of tDokladVE)(CriteriaOperator.Parse(String.Format("{0}= ?", "Poznamka2"), lPokladnaHlavicka.Poznamka.Substring(14, 8)))
                            If lDokladVE IsNot Nothing Then

                                ' Looks for an existing payment row from this invoice that carries
                                ' the same key. If one exists, only its amount is refreshed, so
                                ' repeated imports do not stack payments.
                                lSaldoPol = luow.FindObject(Of tSaldoPol)(CriteriaOperator.Parse(String.Format("{0} = ? And {1} = ?", "OidZdroj", "Poznamka"), lDokladVE.Oid, lPokladnaHlavicka.Poznamka.Substring(14, 8)))
                                If lSaldoPol Is Nothing Then

                                    ' A new payment row copies the invoice's date, its year, its
                                    ' type name and its saldo, takes the header's Prijem as the
                                    ' amount, and is added both to the saldo's items and to the
                                    ' invoice's payments. These changes are made after the
                                    ' CommitChanges above, so they remain pending in luow until
                                    ' the next document created from the same file is committed.
                                    lSaldoPol = New tSaldoPol(luow)
                                    lSaldoPol.Typ = eSaldoPolTyp.Úhrada
                                    Dim PokladnicnaKniha As tPokladnicnyDoklad = Nothing
                                    lSaldoPol.FormaUhrady = eFormaUhrady.HOT
                                    lSaldoPol.Poznamka = lPokladnaHlavicka.Poznamka.Substring(14, 8)
                                    lSaldoPol.Uhrada = lPokladnaHlavicka.Prijem
                                    lSaldoPol.Datum = lDokladVE.Datum
                                    lSaldoPol.Tabulka = lDokladVE.GetType.ToString
                                    lSaldoPol.RokZdroja = lDokladVE.Datum.Year.ToString
                                    lSaldoPol.Saldo = lDokladVE.Saldo
                                    lDokladVE.Saldo.Polozky.Add(lSaldoPol)
                                    'NMSQ-877
                                    lDokladVE.Uhrady.Add(lSaldoPol)
                                Else
                                    ' On a match only the amount follows the header's current
                                    ' Prijem; the other fields keep their earlier values.
                                    lSaldoPol.Uhrada = lPokladnaHlavicka.Prijem
                                End If

                            Else 'ak je to ODV na pokladni 
                                Dim lDokladODP As tDokladODPFV
                                ' Same matching and payment-row logic as above, applied to
                                ' tDokladODPFV records keyed by the same 8 characters.
                                lDokladODP = luow.FindObject(Of tDokladODPFV)(CriteriaOperator.Parse(String.Format("{0}= ?", "Poznamka2"), lPokladnaHlavicka.Poznamka.Substring(14, 8)))
                                If lDokladODP IsNot Nothing Then
                                    Dim lSaldoPol2 As tSaldoPol
                                    lSaldoPol2 = luow.FindObject(Of tSaldoPol)(CriteriaOperator.Parse(String.Format("{0} = ? And {1} = ?", "OidZdroj", "Poznamka"), lDokladODP.Oid, lPokladnaHlavicka.Poznamka.Substring(14, 8)))
                                    If lSaldoPol2 Is Nothing Then

                                        lSaldoPol2 = New tSaldoPol(luow)
                                        lSaldoPol2.Typ = eSaldoPolTyp.Úhrada
                                        Dim PokladnicnaKniha As tPokladnicnyDoklad = Nothing
                                        lSaldoPol2.FormaUhrady = eFormaUhrady.HOT
                                        lSaldoPol2.Poznamka = lPokladnaHlavicka.Poznamka.Substring(14, 8)
                                        lSaldoPol2.Uhrada = lPokladnaHlavicka.Prijem
                                        lSaldoPol2.Datum = lDokladODP.Datum
                                        lSaldoPol2.Tabulka = lDokladODP.GetType.ToString
                                        lSaldoPol2.RokZdroja = lDokladODP.Datum.Year.ToString
                                        lSaldoPol2.Saldo = lDokladODP.Saldo
                                        lDokladODP.Saldo.Polozky.Add(lSaldoPol2)
                                        'NMSQ-877
                                        lDokladODP.Uhrady.Add(lSaldoPol2)
                                    Else
                                        lSaldoPol2.Uhrada = lPokladnaHlavicka.Prijem
                                    End If
                                Else ' nenasiel ani odb ani fa  vo vyroby budu veci

                                End If
                            End If
                        End If
                    Else   'Ak pokladnicny_doklad existuje , 

                    End If
                Next
                ' Final progress call with -3 after all documents are processed.
                AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

            End If
        End If
        ' Reached for every file that exists, including one without a Pokladna root or without
        ' Doklad nodes, so each processed file leaves the import directory and the next run does
        ' not read it again.
        Subory.SuborVymaz(lSuborZaloha.FullName)      ' Zabezpeci zmazanie po odsunuti na zalohu.

        Subory.SuborVymaz(lSubor.FullName)      ' Zabezpeci zmazanie po odsunuti na zalohu.

        Return Result
    End Function
    ''' <summary>
    ''' Builds or finds the header for one Doklad node and fills in its partner and note fields. It
    ''' repeats the register lookup and the duplicate test of ImportXML using the luow field, not
    ''' the louw parameter. An existing header is returned as well, but its organization, Poznamka
    ''' and ERP flag can still be overwritten here.
    ''' </summary>
    Private Function VytvorHlavickuXmlPokladna(ByVal louw As UnitOfWorkSelneRix, ByVal listDataPackDoklad0 As XmlNode) As tPokladnicnyDoklad


        Dim lVystavPokladnica As tPokladna
        Dim lOid As Guid
        ' Key za pokladnu
        lVystavPokladnica = Nothing
        lOid = DirectCast(Me.BLookUpEditSklad.EditValue, tPokladna).Oid
        lVystavPokladnica = luow.FindObject(Of tPokladna)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), lOid))

        'Parametre pokladnicneho dokladu  
        Dim lPohyb As ePoklPohyb
        ' Same direction rule as in ImportXML: "P" means receipt and any other text means expense.
        lPohyb = CType(If(listDataPackDoklad0("Druh_Platby").InnerText = "P", ePoklPohyb.Príjem, ePoklPohyb.Výdaj), ePoklPohyb)

        Dim lPokladnaDoklad As Long = 0
        Dim lPokladnaDoklad_String As String

        ' Same number derivation as in ImportXML: drop the first character and convert the rest to
        ' Long.
        lPokladnaDoklad_String = listDataPackDoklad0("Cis_Doklad").InnerText.Substring(1, listDataPackDoklad0("Cis_Doklad").InnerText.Length - 1)
        lPokladnaDoklad = CType(lPokladnaDoklad_String, Long)

        Dim lPokladnaHlavicka As tPokladnicnyDoklad = luow.FindObject(Of tPokladnicnyDoklad)(CriteriaOperator.Parse(String.Format("{0}= ? And ({1}.{2} = ?) And {3}=?", "CisloDokladu", "Pokladna", "Cislo", "PV"), lPokladnaDoklad, lVystavPokladnica.Cislo, lPohyb))

        If lPokladnaHlavicka Is Nothing Then


            ' A new header gets a fresh Oid, the register, the number, the direction and the
            ' document kind taken from the register's expense or receipt setting.
            lPokladnaHlavicka = New tPokladnicnyDoklad(luow)

            lPokladnaHlavicka.Oid = Guid.NewGuid()
            lPokladnaHlavicka.Pokladna = lVystavPokladnica
            lPokladnaHlavicka.CisloDokladu = lPokladnaDoklad
            lPokladnaHlavicka.PV = lPohyb
            ' Urcenie druhu Pokladnicneho_dokladu 

            lPokladnaHlavicka.DruhDokladu = If(lPohyb = ePoklPohyb.Výdaj, lVystavPokladnica.VydajDruhDokladu, lVystavPokladnica.PrijemDruhDokladu)

            ' The date must be in exactly dd.MM.yyyy format; with a Nothing provider the current
            ' culture is used, and any other shape throws FormatException.
            lPokladnaHlavicka.Datum = DateTime.ParseExact(listDataPackDoklad0("Datum").InnerText, "dd.MM.yyyy", Nothing)
            ' The amount for the header's own direction starts at 0, leaving the totals to the
            ' lines and to Prepocet.
            lPokladnaHlavicka.Zaradeny = True
            If lPohyb = ePoklPohyb.Výdaj Then
                lPokladnaHlavicka.Vydaj = 0
            End If
            If lPohyb = ePoklPohyb.Príjem Then
                lPokladnaHlavicka.Prijem = 0
            End If
        Else
        End If

        ' Urcenie Organizacie 
        If listDataPackDoklad0("Zarazeni") Is Nothing Then
            ' Without a Zarazeni node the document is tied to a partner, and Id_Organ and Naz_1
            ' must both be present. The partner is matched by exact Nazov only, so two partners
            ' with the same name resolve to one record.
            Dim ICO As String = listDataPackDoklad0("Id_Organ").InnerText
            Dim Nazov As String = listDataPackDoklad0("Naz_1").InnerText

            Dim lOrganizacieBase As tOrganizacia
            Dim lAdresyItem As tAdresa = Nothing
            Dim lSk As tStat = Nothing
            lOrganizacieBase = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ?", "Nazov"), Nazov))

            If lOrganizacieBase Is Nothing Then
                lOrganizacieBase = New tOrganizacia(luow)
                lOrganizacieBase.IdOrganizacie = ICO
                lOrganizacieBase.PoznamkaText = "Import Lorvezo"
                lOrganizacieBase.Nazov = Nazov
                ' Names shorter than 50 characters are kept whole; longer ones are cut to 45. A
                ' 49-character name stays as it is, while a 60-character name becomes its first 45
                ' characters.
                lOrganizacieBase.SkratenyNazov = If(Nazov.Length < 50, Nazov, Nazov.Substring(0, 45))
                ' Missing Ico_Organ gives an empty ICO. IC DPH is filled only when Dic_Organ
                ' exists, as "SK" followed by the DIC.
                lOrganizacieBase.ICO = If(listDataPackDoklad0("Ico_Organ") IsNot Nothing, listDataPackDoklad0("Ico_Organ").InnerText, "")

                If listDataPackDoklad0("Dic_Organ") IsNot Nothing Then
                    lOrganizacieBase.DIC = If(listDataPackDoklad0("Dic_Organ") IsNot Nothing, listDataPackDoklad0("Dic_Organ").InnerText, "")
                    lOrganizacieBase.ICDPH = "SK" & lOrganizacieBase.DIC
                End If
                lOrganizacieBase.TypPartnera = EnumTypPartnera.Odberatel
                lOrganizacieBase.Poznamka = "Lorvezo import"

                ' Fyz_Osoba codes 10, 20 and 30 choose the legal form. Any other code, or no node
                ' at all, gives Nezaradený.
                If listDataPackDoklad0("Fyz_Osoba") IsNot Nothing Then
                    If listDataPackDoklad0("Fyz_Osoba").InnerText = "10" Then
                        lOrganizacieBase.PravnySubjekt = EnumPravnySubjekt.Právnický
                    ElseIf listDataPackDoklad0("Fyz_Osoba").InnerText = "20" Then
                        lOrganizacieBase.PravnySubjekt = EnumPravnySubjekt.Fyzický
                    ElseIf listDataPackDoklad0("Fyz_Osoba").InnerText = "30" Then
                        lOrganizacieBase.PravnySubjekt = EnumPravnySubjekt.LOSP
                    Else : lOrganizacieBase.PravnySubjekt = EnumPravnySubjekt.Nezaradený
                    End If
                Else
                    lOrganizacieBase.PravnySubjekt = EnumPravnySubjekt.Nezaradený
                End If

                ' A single new address serves as both billing and postal address and is also added
                ' to the partner's address list.
                lAdresyItem = New tAdresa(luow)
                lAdresyItem.PSC = If(listDataPackDoklad0("Psc") Is Nothing, "", listDataPackDoklad0("Psc").InnerText)
                lAdresyItem.Ulica = If(listDataPackDoklad0("Ulice1") Is Nothing, "", listDataPackDoklad0("Ulice1").InnerText)
                lAdresyItem.Mesto = If(listDataPackDoklad0("Misto") Is Nothing, "", listDataPackDoklad0("Misto").InnerText)


                ' mozem sem urobit prepinac na odchyt AUX kontrolu

                If IsEmpty(listDataPackDoklad0("Stat").InnerText) Then
                    ' A Stat node is required. An empty value defaults to the record with Skratka3
                    ' "SVK"; otherwise the value is looked up by Skratka3, and an unknown code
                    ' leaves the country empty.
                    lSk = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka3"), "SVK"))
                    lAdresyItem.Stat = lSk
                Else
                    lSk = luow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka3"), listDataPackDoklad0("Stat").InnerText))
                    If lSk Is Nothing Then
                        lAdresyItem.Stat = Nothing
                    Else
                        lAdresyItem.Stat = lSk
                    End If
                End If

                lOrganizacieBase.FakturacnaAdresa = lAdresyItem
                lOrganizacieBase.PostovaAdresa = lAdresyItem

                lOrganizacieBase.Adresy.Add(lAdresyItem)

            End If
            ' Assigned whether the partner was found or just created; a found partner is not
            ' updated from the file.
            lPokladnaHlavicka.Organizacia = lOrganizacieBase


        Else

            If lPohyb = ePoklPohyb.Príjem Then
            Else
            End If
            ' With Zarazeni present no partner is set, and its text becomes the note that
            ' VytvorPolozkuXmlPokladna matches in its Select Case.
            If listDataPackDoklad0("Zarazeni") IsNot Nothing Then
                lPokladnaHlavicka.Poznamka = listDataPackDoklad0("Zarazeni").InnerText
            End If

            If listDataPackDoklad0("Poznamka") IsNot Nothing Then

            End If
        End If


        If listDataPackDoklad0("Ucet") IsNot Nothing Then
        End If

        ' Ucel replaces any note taken from Zarazeni, so when both nodes exist, Ucel decides both
        ' the account mapping of the lines and the saldo key used in ImportXML.
        If listDataPackDoklad0("Ucel") IsNot Nothing Then
            lPokladnaHlavicka.Poznamka = listDataPackDoklad0("Ucel").InnerText

        End If

        ' Case-sensitive substring test on the final note; a match sets the ERP flag.
        If lPokladnaHlavicka.Poznamka.Contains("kazka") Then
            lPokladnaHlavicka.ERP = True

        End If


        Return lPokladnaHlavicka
    End Function
    ''' <summary>
    ''' Builds one line from a Radek node. Account overrides are applied in a fixed order, and the
    ''' last one that fits wins: Ucet_Pol, then the Zakazka/Sklad rule, then a negative receipt,
    ''' then Cast_Karta, then the header note in the Select Case, and finally rounding text in
    ''' Pol_Text. Expense lines skip the first four steps. Pol_Text, Cast_B_D and Cast_S_Dph are
    ''' required nodes.
    ''' </summary>
    Private Function VytvorPolozkuXmlPokladna(ByVal luow As UnitOfWorkSelneRix, ByVal listDataPackPolozka0 As XmlNode, ByVal lPokladnaHlavicka As tPokladnicnyDoklad, ByVal Cast_karta As Boolean) As tPokladnicnyDokladPol

        Dim lPokladnaPolozka As tPokladnicnyDokladPol = Nothing
        lPokladnaPolozka = New tPokladnicnyDokladPol(luow)
        lPokladnaPolozka.Oid = Guid.NewGuid
        lPokladnaPolozka.PokladnaDoklad = lPokladnaHlavicka

        ' The line note starts as Pol_Text and is replaced by Zakazka when that node exists.
        lPokladnaPolozka.Poznamka = listDataPackPolozka0("Pol_Text").InnerText
        If listDataPackPolozka0("Zakazka") IsNot Nothing Then
            lPokladnaPolozka.Poznamka = listDataPackPolozka0("Zakazka").InnerText
        End If
        Dim lUcet As tUcetAnalytika
        Dim lHs As tHS

        If lPokladnaHlavicka.PV = ePoklPohyb.Príjem Then
            ' Dots are replaced with commas before Convert.ToDecimal, which uses the current
            ' culture. This assumes a culture with a comma decimal separator: "12.50" becomes
            ' "12,50" and then 12.5.
            lPokladnaPolozka.PrijemZaklad = Convert.ToDecimal(ChrTran(listDataPackPolozka0("Cast_B_D").InnerText, ".", ","))
            If listDataPackPolozka0("Cast_DPH") IsNot Nothing Then
                lPokladnaPolozka.PrijemDPH = Convert.ToDecimal(ChrTran(listDataPackPolozka0("Cast_DPH").InnerText, ".", ","))
            Else
                lPokladnaPolozka.PrijemDPH = 0
            End If

            lPokladnaPolozka.Prijem = Convert.ToDecimal(ChrTran(listDataPackPolozka0("Cast_S_Dph").InnerText, ".", ","))
            lPokladnaPolozka.Vydaj = 0

            ' An account number from the file is used only when it exists in tUcetAnalytika, and
            ' later rules can still replace it.
            If listDataPackPolozka0("Ucet_Pol") IsNot Nothing Then
                lUcet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), listDataPackPolozka0("Ucet_Pol").InnerText))
                If lUcet IsNot Nothing Then

                    lPokladnaPolozka.Ucet = lUcet
                End If

            End If
            ' Only when Zakazka is present is the account chosen by its first character and by
            ' whether a Sklad node exists. With Sklad, a K prefix gives 604101 and anything else
            ' gives 604100; without Sklad, the two give 602101 and 602100. An empty Zakazka makes
            ' Substring throw.
            Dim V, T As String
            V = "A"
            If listDataPackPolozka0("Zakazka") IsNot Nothing Then
                T = listDataPackPolozka0("Zakazka").InnerText
                V = T.Substring(0, 1)
                If listDataPackPolozka0("Sklad") IsNot Nothing Then

                    If V = "K" Then
                        lUcet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "604101"))
                    Else
                        lUcet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "604100"))
                    End If
                    lPokladnaPolozka.Ucet = lUcet
                Else
                    If V = "K" Then
                        lUcet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "602101"))
                    Else
                        lUcet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "602100"))
                    End If
                    lPokladnaPolozka.Ucet = lUcet
                End If

            End If
            ' A negative receipt total switches the account to 3150010, overriding the Zakazka
            ' rule.
            If lPokladnaPolozka.Prijem < 0 Then
                'NMSQ-867
                lUcet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "3150010"))
                lPokladnaPolozka.Ucet = lUcet
            End If

            ' Card payments always get the 0% rate and account 31110, whatever the line's own VAT
            ' data says.
            If Cast_karta Then
                lPokladnaPolozka.DphSadzba = luow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), 0))
                lUcet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "31110"))
                lPokladnaPolozka.Ucet = lUcet
            Else

                ' When the total equals the base, the line carries no VAT and gets the 0% rate;
                ' otherwise the rate is found by the Dph_Proc text. With a base of 100 and a total
                ' of 120, the Dph_Proc value is looked up; with 100 and 100, the 0% rate is used.
                If lPokladnaPolozka.Prijem = lPokladnaPolozka.PrijemZaklad Then
                    lPokladnaPolozka.DphSadzba = luow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), 0))
                Else
                    lPokladnaPolozka.DphSadzba = luow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), listDataPackPolozka0("Dph_Proc").InnerText))
                End If

            End If
        ElseIf lPokladnaHlavicka.PV = ePoklPohyb.Výdaj Then
            ' Expense lines use the same parsing and VAT rule but keep no account until the Select
            ' Case or the rounding check below.
            lPokladnaPolozka.VydajZaklad = Convert.ToDecimal(ChrTran(listDataPackPolozka0("Cast_B_D").InnerText, ".", ","))
            If listDataPackPolozka0("Cast_DPH") IsNot Nothing Then
                lPokladnaPolozka.VydajDPH = Convert.ToDecimal(ChrTran(listDataPackPolozka0("Cast_DPH").InnerText, ".", ","))
            Else
                lPokladnaPolozka.VydajDPH = 0
            End If
            lPokladnaPolozka.Vydaj = Convert.ToDecimal(ChrTran(listDataPackPolozka0("Cast_S_Dph").InnerText, ".", ","))
            lPokladnaPolozka.Prijem = 0
            If lPokladnaPolozka.Vydaj = lPokladnaPolozka.VydajZaklad Then
                lPokladnaPolozka.DphSadzba = luow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), 0))
            Else
                lPokladnaPolozka.DphSadzba = luow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), listDataPackPolozka0("Dph_Proc").InnerText))

            End If
        End If

        ' Exact match on the header note as set by Zarazeni or Ucel; notes not listed leave the
        ' account chosen above. The material and meal-voucher cases also set the HS code "0009" or
        ' "0010", as the inline labels describe.
        Select Case lPokladnaHlavicka.Poznamka
            Case "PREV" ' Prevodny príkaz z Pracovnej_pokladne

                lUcet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "261100"))
                lPokladnaPolozka.Ucet = lUcet

            Case "ODV" ' Odvod_na_sociálne_poistenie      

                lUcet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "261100"))
                lPokladnaPolozka.Ucet = lUcet
            Case "FV" ' Faktúry_ostatných_spoločnosti  

                lUcet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "31110"))
                lPokladnaPolozka.Ucet = lUcet


            Case "FD" ' Fakturacia_dieno 
                lUcet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "32110"))
                lPokladnaPolozka.Ucet = lUcet

            Case "MATSA" ' Materiál_s_DPH
                lUcet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "50110"))
                lPokladnaPolozka.Ucet = lUcet

                lHs = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), "0009"))

                lPokladnaPolozka.HS = lHs

            Case "MATSE" ' Materiál_bez_DPH
                lUcet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "50110"))
                lPokladnaPolozka.Ucet = lUcet
                lHs = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), "0010"))

                lPokladnaPolozka.HS = lHs
            Case "NDKI" ' Poukázka_DKI
                lUcet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "131101"))
                lPokladnaPolozka.Ucet = lUcet
            Case "NDMA" ' Poukázka_DMA
                lUcet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "131100"))
                lPokladnaPolozka.Ucet = lUcet
            Case "NDOB" ' Poukázka_DOB
                lUcet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "131103"))
                lPokladnaPolozka.Ucet = lUcet
            Case "NDRE" ' Poukázka_DRE
                lUcet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "131105"))
                lPokladnaPolozka.Ucet = lUcet
            Case "SLSA" ' Zvýhodnené_stravné_s_DPH
                lUcet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "51810"))
                lPokladnaPolozka.Ucet = lUcet
                lHs = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), "0009"))

                lPokladnaPolozka.HS = lHs

            Case "SLSE" ' Zvýhodnené_stravné_bez_DPH
                lUcet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "51810"))
                lPokladnaPolozka.Ucet = lUcet
                lHs = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), "0010"))

                lPokladnaPolozka.HS = lHs
        End Select
        ' The last override: any Pol_Text containing "zaokrouh" gets account 64840 and HS "0010",
        ' whatever was set before.
        If listDataPackPolozka0("Pol_Text").InnerText.Contains("zaokrouh") Then
            lUcet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "64840"))
            lPokladnaPolozka.Ucet = lUcet

            lHs = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), "0010"))

            lPokladnaPolozka.HS = lHs

        End If


        Return lPokladnaPolozka
    End Function
    ''' <summary>
    ''' Adds up to two tPolFS lines to a tDokladFS, one for Dph_Zak_Z and one for Dph_Bez_Z, or a
    ''' single line from Cast_Cel when neither node exists. Every line is attached to the header's
    ''' Polozky inside this method and the function returns Nothing, so callers find the lines on
    ''' the header. It reads the luow field and uses the card with catalog number "." in warehouse
    ''' "00".
    ''' </summary>
    Private Function VytvorPolozkuXmlFaktura3(ByVal louw As UnitOfWorkSelneRix, ByVal listDataPackDoklad0 As XmlNode, ByVal lOasisHlavicka As tDokladFS) As tPolFS
        Dim lOasisPolozka As tPolFS = Nothing

        Dim lKarta As tKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), ".", "00"))
        If Not listDataPackDoklad0("Dph_Zak_Z") Is Nothing Then

            lOasisPolozka = New tPolFS(luow)
            lOasisPolozka.SetDokladFenrevel(lOasisHlavicka)
            lOasisPolozka.SkladKarta = lKarta

            ' The sign of the amount sets Vydaj to -1 or 1, and the prices are stored as absolute
            ' values. For Dph_Zak_Z "-50.00" and Dph_Zak_D "-10.00" the result is Vydaj -1,
            ' CenaBezDph 50 and CenaDph 60.
            If Convert.ToDecimal(ChrTran(listDataPackDoklad0("Dph_Zak_Z").InnerText, ".", ",")) < 0 Then
                lOasisPolozka.Vydaj = -1
            Else
                lOasisPolozka.Vydaj = 1
            End If
            lOasisPolozka.DphSadzba = luow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), luow.AplikaciaDataSelneRix.ZakladnaSadzbaDPH))
            lOasisPolozka.CenaBezDph = Math.Abs(Convert.ToDecimal(ChrTran(listDataPackDoklad0("Dph_Zak_Z").InnerText, ".", ",")))
            lOasisPolozka.CenaDph = lOasisPolozka.CenaBezDph + Math.Abs(Convert.ToDecimal(ChrTran(listDataPackDoklad0("Dph_Zak_D").InnerText, ".", ",")))
            lOasisPolozka.MJ = luow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "ks"))
            lOasisPolozka.Poznamka = "Položka v základnej sadzbe"
            lOasisHlavicka.Polozky.Add(lOasisPolozka)

        End If
        If Not listDataPackDoklad0("Dph_Bez_Z") Is Nothing Then
            lOasisPolozka = New tPolFS(luow)
            lOasisPolozka.SetDokladFenrevel(lOasisHlavicka)
            lOasisPolozka.SkladKarta = lKarta

            ' The zero-rate line follows the same sign rule, and its price with VAT equals its
            ' base.
            If Convert.ToDecimal(ChrTran(listDataPackDoklad0("Dph_Bez_Z").InnerText, ".", ",")) < 0 Then
                lOasisPolozka.Vydaj = -1
            Else
                lOasisPolozka.Vydaj = 1
            End If
            lOasisPolozka.DphSadzba = luow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), "0"))
            lOasisPolozka.CenaBezDph = Math.Abs(Convert.ToDecimal(ChrTran(listDataPackDoklad0("Dph_Bez_Z").InnerText, ".", ",")))
            lOasisPolozka.CenaDph = lOasisPolozka.CenaBezDph
            lOasisPolozka.MJ = luow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "ks"))
            lOasisPolozka.Poznamka = "Položka v nulovej sadzbe"
            lOasisHlavicka.Polozky.Add(lOasisPolozka)

        End If

        ' Cast_Cel is used only when neither rate-specific node exists, so the same amount is
        ' never added twice.
        If listDataPackDoklad0("Dph_Zak_Z") Is Nothing And
            listDataPackDoklad0("Dph_Bez_Z") Is Nothing Then
            If Not listDataPackDoklad0("Cast_Cel") Is Nothing Then

                lOasisPolozka = New tPolFS(luow)
                lOasisPolozka.SetDokladFenrevel(lOasisHlavicka)
                lOasisPolozka.SkladKarta = lKarta

                ' VB's Or evaluates both operands, so Cast_Dane must exist whenever Cast_Cel does,
                ' even when Cast_Cel is already negative.
                If Convert.ToDecimal(ChrTran(listDataPackDoklad0("Cast_Cel").InnerText, ".", ",")) < 0 _
                    Or Convert.ToDecimal(ChrTran(listDataPackDoklad0("Cast_Dane").InnerText, ".", ",")) < 0 Then
                    lOasisPolozka.Vydaj = -1
                Else
                    lOasisPolozka.Vydaj = 1
                End If
                'napocita a kontroluje co odkial treba
                lOasisPolozka.CenaBezDph = Math.Abs(Convert.ToDecimal(ChrTran(listDataPackDoklad0("Cast_Cel").InnerText, ".", ",")))
                lOasisPolozka.CenaDph = lOasisPolozka.CenaBezDph + Math.Abs(Convert.ToDecimal(ChrTran(listDataPackDoklad0("Cast_Dane").InnerText, ".", ",")))
                lOasisPolozka.MJ = luow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "ks"))
                ' celkove vstupy su na 88000 a cieľova sadzba nam chýba
                If Convert.ToDecimal(ChrTran(listDataPackDoklad0("Cast_Dane").InnerText, ".", ",")) = 0 Then
                    lOasisPolozka.DphSadzba = luow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), "0"))
                    lOasisPolozka.Poznamka = "Položka v nulovej sadzbe"
                Else
                    lOasisPolozka.DphSadzba = luow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), luow.AplikaciaDataSelneRix.ZakladnaSadzbaDPH))
                    lOasisPolozka.Poznamka = "Položka v základnej sadzbe"
                End If
                lOasisHlavicka.Polozky.Add(lOasisPolozka)

            End If

        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Single-file text import with the same directory checks and summary format as ImportSpusti.
    ''' ImportTXT uses only the name of pSubor and combines it with pAdresar, so the file must lie
    ''' directly in that directory.
    ''' </summary>
    Private Function ImportSpusti1(ByVal pAdresar As String, ByVal pSubor As String, ByVal pSuborPol As String, ByRef pTextNavrat As String) As Boolean
        Dim Result As Boolean
        Dim lZprava As String = String.Empty
        Result = True
        pTextNavrat = String.Empty

        Dim SubInfo As New FileInfo(pSubor)
        Dim SubPolInfo As New FileInfo(pSuborPol)

        Dim lAdresar As DirectoryInfo
        Dim lZaloha As DirectoryInfo

        lAdresar = New DirectoryInfo(pAdresar)
        lZaloha = New DirectoryInfo(Path.Combine(lAdresar.FullName, "Zaloha"))

        'Pokladňa také IE nemá, budú *.txt súbory - po spracovaní presunuté

        Dim lDokladov As Integer
        If Not Subory.AdresarKontrola(lAdresar.FullName) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", lAdresar.FullName)
            Return False
        End If
        If Not Subory.AdresarKontrolaVytvor(lZaloha.FullName, True) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", lZaloha.FullName)
            Return False
        End If

        Dim lUow As New UnitOfWorkSelneRix(AplikaciaData)
        lZprava = String.Empty

        If Not ImportTXT(SubInfo, SubPolInfo, lAdresar, lZaloha, lZprava) Then
            pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lZprava, vbCrLf)
            Result = False
        Else
            lDokladov += 1
        End If

        ' Sprava o pocte naimportovanych suborov
        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, vbCrLf, lDokladov)

        ' Odstrihnut posledny vbCrLf

        pTextNavrat = (pTextNavrat).Trim(vbCrLf.ToCharArray)

        Return Result
    End Function
    ''' <summary>
    ''' Reads a whole fixed-width text file and turns each non-empty LF-separated line into one
    ''' tDokladVE invoice. Each line gets two commits, and the file is then moved into the backup
    ''' folder. Invoices already committed stay in the database even if the move fails and the
    ''' method returns False.
    ''' </summary>
    Private Function ImportTXT(ByVal pSubor As FileInfo, ByVal pSuborPol As FileInfo, ByVal pAdresar As DirectoryInfo, ByVal pZaloha As DirectoryInfo, _
    ByRef pTextNavrat As String) As Boolean
        Dim Result As Boolean = True

        Dim lSuborZaloha As FileInfo
        Dim lSubor As FileInfo

        Dim PocetPol As Integer = 0
        Dim hlavicka As String

        Dim lLinesCount As Integer

        Dim dictFieldsName As New Dictionary(Of Integer, String)


        pTextNavrat = String.Empty

        lSuborZaloha = New FileInfo(Path.Combine(pZaloha.FullName, pSubor.Name))
        lSubor = New FileInfo(Path.Combine(pAdresar.FullName, pSubor.Name))
        If Not lSubor.Exists Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", lSubor.FullName)
            Return False
        End If


        Try
            ' Any read error is treated like an empty file and reported below with the same
            ' message.
            hlavicka = Subory.FileToStr(lSubor.FullName)
        Catch ex As Exception
            hlavicka = String.Empty
        End Try

        PocetPol = 0
        If IsEmpty(hlavicka) Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", lSubor.FullName)
            Return False
        End If

        ' preratanie poctu riadkov
        lLinesCount = PocetVyskytov(hlavicka, vbCr)
        ' This count only feeds progress. CR characters are counted first; an LF-only file counts
        ' LFs minus one, so three LF-terminated lines give a maximum of 2.
        If lLinesCount = 0 Then
            lLinesCount = PocetVyskytov(hlavicka, vbLf) - 1
        End If

        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lLinesCount.ToString, -1, True, False)

        Dim luow As New UnitOfWorkSelneRix(AplikaciaData)

        ' Pokladný doklad 
        Dim lOasisHlavicka As tDokladVE = Nothing


        Dim lIndex As Integer = 0

        Dim Zk As Integer = 0
        Dim lIndexPol As Integer = 0
        Dim MC21 As Boolean = False

        ' Trim removes LF only, so a CR at the end of a line stays in Line. Fixed positions
        ' counted from the start are not affected.
        For Each Line As String In hlavicka.Split(vbLf)
            Line = Line.Trim(vbLf)
            lIndex += 1
            If Line = "" Then
            Else
                ' The first 8 characters must form an integer, otherwise InvalidCastException
                ' stops the whole file.
                Zk = CType(Line.Substring(0, 8), Integer)

                AplikaciaWin.AktualizujProgress($"{Line.Split(";"c)(0)}: {lIndex}/{lLinesCount}", String.Empty, String.Empty, lIndex, False, False)

                ' Order matters. The header is built, recalculated and committed with application
                ' logic on. Logic is then switched off while the credit flag, number, KV number,
                ' due date and account are forced, switched back on, and the header is
                ' recalculated and committed again.
                lOasisHlavicka = VytvorHlavickuTxtFaktura(Line, luow)

                lOasisHlavicka.Prepocet()
                luow.CommitChanges()

                lOasisHlavicka.AplikacnaLogikaVypnuta = True

                If lOasisHlavicka.Celkom < 0 Then
                    ' A negative total after the first recalculation marks the invoice as a credit
                    ' note.
                    lOasisHlavicka.Dobropis = True
                End If
                CType(lOasisHlavicka, tDokladFS).CisloFa = CType(Line.Substring(0, 8), Integer)
                ' The KV number is "00" followed by the same 8 characters: "00001234" gives
                ' CisloFa 1234 and CisloKV "0000001234".
                CType(lOasisHlavicka, tDokladPEVE).CisloKV = "00" & Line.Substring(0, 8)

                CType(lOasisHlavicka, tDokladFS).DatumSplatnosti = System.DateTime.ParseExact(Line.Substring(221, 8), "yyyyMMdd", Nothing)

                Dim ucet As tUcetAnalytika = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Ucet"), "31110"))
                lOasisHlavicka.Ucet = ucet

                lOasisHlavicka.AplikacnaLogikaVypnuta = False

                lOasisHlavicka.Prepocet()
                luow.CommitChanges()

            End If
        Next
        ' Final progress call with -3 after all lines are processed.
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        ' Odstranenie suboru 
        Subory.SuborVymaz(lSuborZaloha.FullName)      ' Zabezpeci zmazanie po odsunuti na zalohu.
        Try
            ' The existing backup of the same name was deleted just before this, because MoveTo
            ' throws when the target file already exists.
            lSubor.MoveTo(lSuborZaloha.FullName)
        Catch ex As Exception
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", lSubor.FullName, lSuborZaloha.FullName)
            Result = False
        End Try

        Return Result
    End Function

    ''' <summary>
    ''' Maps one fixed-width line onto an invoice header. The invoice is matched by CisloFa from
    ''' characters 0 to 7 and created when missing. The partner is matched first by DIC (138 to
    ''' 152), then by ICO (128 to 137 with spaces removed), and created with name 8 to 37, street 38
    ''' to 67 and city 68 to 97 when neither matches. Dates in yyyyMMdd come from 205, 213 and 221,
    ''' and the currency code is at 245, so each line needs at least 246 characters.
    ''' </summary>
    Private Function VytvorHlavickuTxtFaktura(ByVal ria As String, ByVal Uow As UnitOfWorkSelneRix) As tDokladVE
        Dim lOasisHlavicka As tDokladVE
        Dim user As tUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(Uow)

        lOasisHlavicka = Uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse(String.Format("{0}= ? ", "CisloFa"), CType(ria.Substring(0, 8), Integer)))
        If lOasisHlavicka Is Nothing Then
            lOasisHlavicka = New tDokladVE(Uow)
            CType(lOasisHlavicka, tDokladFS).CisloFa = CType(ria.Substring(0, 8), Integer)
            lOasisHlavicka.Oid = Guid.NewGuid
        Else
        End If
        ' Urcenie Organizacie 
        Dim lOrganizacia As tOrganizacia
        Dim lAdresyItem As tAdresa

        lOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? ", "DIC"), ria.Substring(138, 15)))
        If lOrganizacia Is Nothing Then
            lOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? ", "ICO"), ChrTran((ria.Substring(128, 10)).Trim, " ", "")))
            If lOrganizacia Is Nothing Then
                lOrganizacia = New tOrganizacia(Uow)
                lOrganizacia.Nazov = ria.Substring(8, 30)
                lAdresyItem = New tAdresa(Uow)
                lAdresyItem.Ulica = ria.Substring(38, 30)
                lAdresyItem.Mesto = ria.Substring(68, 30)
                lOrganizacia.FakturacnaAdresa = lAdresyItem
                lOrganizacia.Adresy.Add(lAdresyItem)
                lOrganizacia.DIC = ria.Substring(138, 15)
                lOrganizacia.ICO = ChrTran((ria.Substring(128, 10)).Trim, " ", "")
                ' The short name receives the raw 10-character ICO field, including any padding
                ' spaces.
                lOrganizacia.SkratenyNazov = ria.Substring(128, 10)
                lOrganizacia.EDIFakturacneMiesto = "import TXT"
            End If
        End If
        lOasisHlavicka.Organizacia = lOrganizacia
        ' The invoice copies the partner's current billing address, so a partner found by DIC or
        ' ICO keeps the address already on record.
        lOasisHlavicka.FakturacnaAdresa = lOrganizacia.FakturacnaAdresa

        lOasisHlavicka.Datum = System.DateTime.ParseExact(ria.Substring(205, 8), "yyyyMMdd", Nothing)
        ' The tax-liability date equals the document date, and both come from characters 205 to
        ' 212.
        lOasisHlavicka.DatumDanPln = System.DateTime.ParseExact(ria.Substring(205, 8), "yyyyMMdd", Nothing)
        CType(lOasisHlavicka, tDokladFS).DatumSplatnosti = System.DateTime.ParseExact(ria.Substring(221, 8), "yyyyMMdd", Nothing)
        lOasisHlavicka.DatumV = System.DateTime.ParseExact(ria.Substring(213, 8), "yyyyMMdd", Nothing)

        'Kurz
        If Not LTrim(ria.Substring(245, 1)) = "" Then
            ' Only a non-blank single character at position 245 triggers the currency lookup by
            ' Kod; a blank keeps whatever currency the invoice already had.
            lOasisHlavicka.Mena = Uow.FindObject(Of tMena)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), ria.Substring(245, 1)))
        End If
        If Not lOasisHlavicka.Mena Is Nothing Then
            ' The rate is taken for the tax-liability date, and the VAT rate reuses it; without a
            ' currency both stay unchanged.
            lOasisHlavicka.Kurz = lOasisHlavicka.Mena.DajKurzPreDatum(lOasisHlavicka.DatumDanPln)
            lOasisHlavicka.KurzDph = lOasisHlavicka.Kurz
        Else
        End If

        ' Requires a tDokladTyp selected in BLookUpEditTypDokladu. It is reloaded by Oid into Uow,
        ' and the type with Kod "200-00" is used when the reload finds nothing.
        Dim OID As Guid = DirectCast(Me.BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid
        Dim Dt As tDokladTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), OID))
        If Dt Is Nothing Then
            Dt = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "200-00"))
        End If
        lOasisHlavicka.Typ = Dt

        ' Marks the record as an invoice and not a delivery note.
        CType(lOasisHlavicka, tDokladFS).FA = True
        CType(lOasisHlavicka, tDokladFS).DL = False
        Return lOasisHlavicka
    End Function

    ''' <summary>
    ''' Turns one fixed-width item line into a tPolFS on the given invoice, using the invoice's own
    ''' unit of work. Layout: catalog number 8 to 24, name 25 to 54, warehouse 55 to 56, VAT percent
    ''' 58 to 59, quantity 60 to 70, base price 74 to 84, and price with VAT 86 to 96. A line whose
    ''' warehouse is unknown is skipped without any message.
    ''' </summary>
    Private Sub VytvorPolozkuTxtFaktura(ByVal pRiadok As String, ByVal pOasisHlavicka As tDokladVE)
        Dim lUow As UnitOfWorkSelneRix = CType(pOasisHlavicka, XpoSelneRix).Uow
        Dim lOasisPolozka As tPolFS

        Dim lKarta As tKarta
        Dim lDph As tDphSadzba
        Dim iCislo As String = ""

        ' Polozka faktura
        lOasisPolozka = Nothing

        iCislo = pRiadok.Substring(8, 17)
        ' The trimmed value is compared, but the card lookup below uses the padded 17-character
        ' string unless it was replaced by "MZ".
        If iCislo.Trim = "Z" Then iCislo = "MZ"

        Dim lSklad As tSklad = lUow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), pRiadok.Substring(55, 2)))

        If lSklad Is Nothing Then
            Exit Sub
        End If

        lOasisPolozka = New tPolFS(lUow)
        lOasisPolozka.SetDokladFenrevel(pOasisHlavicka)
        lKarta = lUow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), iCislo, lSklad.Cislo))
        If lKarta Is Nothing Then
            ' A missing card is created and committed in a separate unit of work by ZalozKartu and
            ' then loaded into lUow.
            lKarta = ZalozKartu(pRiadok, lUow, iCislo, lSklad)
        Else
        End If

        lOasisPolozka.Nazov = pRiadok.Substring(25, 30)

        lOasisPolozka.SkladKarta = lKarta
        ' The HS code is "00" followed by the warehouse number, so warehouse "05" gives "0005". A
        ' missing HS leaves the line's value unchanged.
        Dim lCisloHs As String = "00" & lSklad.Cislo
        Dim lHsFaPol As tHS = lUow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), lCisloHs))
        If Not lHsFaPol Is Nothing Then
            lOasisPolozka.HsFaPol = lHsFaPol
        End If
        '    'DPH
        If Not lKarta Is Nothing Then

            ' The catalog's VAT rate and unit come first; a rate found from the two-character
            ' percent field replaces that rate.
            lOasisPolozka.DphSadzba = lOasisPolozka.SkladKarta.Katalog.DphSadzba
            lOasisPolozka.MJ = lOasisPolozka.SkladKarta.Katalog.MJ
        Else
        End If

        lDph = lUow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Percento"), Convert.ToDecimal(ChrTran(pRiadok.Substring(58, 2), ".", ","))))

        If Not lDph Is Nothing Then
            lOasisPolozka.DphSadzba = lDph
        Else
            ' The base rate is used only when neither a card nor a matching percentage was found.
            If lKarta Is Nothing Then
                lDph = lUow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0}= ? ", "Percento"), lUow.AplikaciaDataSelneRix.ZakladnaSadzbaDPH))
                lOasisPolozka.DphSadzba = lDph
            End If
        End If

        lOasisPolozka.Vydaj = Convert.ToDecimal(ChrTran(pRiadok.Substring(60, 11), ".", ","))

        lOasisPolozka.CenaBezDph = Convert.ToDecimal(ChrTran(pRiadok.Substring(74, 11), ".", ","))
        lOasisPolozka.CenaDph = Convert.ToDecimal(ChrTran(pRiadok.Substring(86, 11), ".", ","))


        ' A negative base price is expressed as a negative quantity with positive prices: quantity
        ' 2 at -10 becomes quantity -2 at 10, and the price with VAT is made absolute as well.
        If lOasisPolozka.CenaBezDph < 0 Then
            lOasisPolozka.Vydaj = lOasisPolozka.Vydaj * -1
            lOasisPolozka.CenaBezDph = Math.Abs(lOasisPolozka.CenaBezDph)
            lOasisPolozka.CenaDph = Math.Abs(lOasisPolozka.CenaDph)
        End If

        CType(pOasisHlavicka, tDokladFS).Polozky.Add(lOasisPolozka)

    End Sub
    ''' <summary>
    ''' Creates a stock card in its own unit of work so that it is committed independently of the
    ''' caller's pending changes. It reuses a catalog entry with the same Cislo or creates one with
    ''' the given name, VAT rate and unit (with "ks" when Tj is Nothing), then returns the card
    ''' loaded into the caller's Uow by Oid. The note "Lorvezo Karta" is written to the catalog even
    ''' when an existing entry is reused.
    ''' </summary>
    Private Function ZalozKartuXML(ByVal Uow As UnitOfWorkSelneRix, ByVal iCislo As String, ByVal contiSklad As tSklad, ByVal Pol_Text As String, ByVal Dph_Proc As Decimal, ByVal Tj As String) As tKarta
        Dim katalog As tKatalog
        Dim karta As tKarta
        Dim objOid As Guid
        Dim lUowNewKarta = New UnitOfWorkSelneRix(Uow.AplikaciaData)

        Using lUowNewKarta
            katalog = lUowNewKarta.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("{0} = ? ", "Cislo"), iCislo))
            If katalog Is Nothing Then
                katalog = New tKatalog(lUowNewKarta)
                katalog.Cislo = iCislo
                katalog.Nazov = Pol_Text
                katalog.DphSadzba = lUowNewKarta.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Dph_Proc))
                katalog.MJ = lUowNewKarta.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), If(Tj Is Nothing, "ks", Tj)))
                katalog.Poznamka = "Lorvezo Katalog"
            Else
            End If

            karta = New tKartaSkladova(lUowNewKarta)

            karta.Katalog = katalog

            karta.Typ = eTypKarty.Tovar
            ' The warehouse is fetched again inside the new unit of work, because an XPO object
            ' cannot reference objects from another session.
            karta.Sklad = lUowNewKarta.GetObjectByOid(Of tSklad)(contiSklad)
            katalog.Poznamka = "Lorvezo Karta"

            lUowNewKarta.CommitChanges()
            objOid = karta.Oid
        End Using
        ' The returned card lives in the caller's Uow and can be assigned to lines there.
        Return Uow.GetObjectByKey(Of tKarta)(objOid)
    End Function

    ''' <summary>
    ''' Same pattern as ZalozKartuXML but driven by a text line: the catalog name comes from
    ''' characters 86 to 130, so the line needs at least 131 characters, and a new catalog always
    ''' gets the base VAT rate and unit "ks".
    ''' </summary>
    Private Function ZalozKartu(ByVal pRiadok As String, ByVal Uow As UnitOfWorkSelneRix, ByVal iEAN As String, ByVal contiSklad As tSklad) As tKarta
        Dim katalog As tKatalog
        Dim karta As tKarta
        Dim objOid As Guid
        Dim lUowNewKarta = New UnitOfWorkSelneRix(Uow.AplikaciaData)

        Using lUowNewKarta
            katalog = lUowNewKarta.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("{0} = ? ", "Cislo"), iEAN))
            If katalog Is Nothing Then

                katalog = New tKatalog(lUowNewKarta)
                katalog.Cislo = iEAN
                katalog.Nazov = pRiadok.Substring(86, 45)

                katalog.DphSadzba = lUowNewKarta.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Uow.AplikaciaDataSelneRix.ZakladnaSadzbaDPH))
                katalog.MJ = lUowNewKarta.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "ks"))
            Else
            End If
            karta = New tKartaSkladova(lUowNewKarta)
            karta.Katalog = katalog
            karta.Typ = eTypKarty.Tovar
            karta.Sklad = lUowNewKarta.GetObjectByOid(Of tSklad)(contiSklad)
            lUowNewKarta.CommitChanges()
            objOid = karta.Oid
        End Using
        ' Reloads the committed card into the caller's Uow so it can be set on the item being
        ' built there.
        Return Uow.GetObjectByKey(Of tKarta)(objOid)

    End Function


#End Region 'import

#Region "CONTROLS"
    ''' <summary>
    ''' Opens a folder dialog that starts at the current path in the box and writes the chosen
    ''' folder back only when the user confirms.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim fd As New FolderBrowserDialog
        fd.RootFolder = Environment.SpecialFolder.MyComputer
        fd.ShowNewFolderButton = True
        fd.Description = "Adresár pre import"
        fd.SelectedPath = BButtonEditAdresar.Text

        If fd.ShowDialog = Windows.Forms.DialogResult.OK Then
            BButtonEditAdresar.Text = fd.SelectedPath
        End If

    End Sub
    ''' <summary>
    ''' Validates the directory and runs the XML import. On success the summary is shown and the
    ''' form closes; on failure the combined text is shown as a blocking message and the form stays
    ''' open. Documents already committed by ImportXML stay saved, and every file it processed has
    ''' been deleted from the directory.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonImport.Click

        Dim lZprava As String = String.Empty

        If Not Validator() Then
            Exit Sub
        End If


        If ImportSpusti(BButtonEditAdresar.Text, lZprava) Then
            Info.Oznam(lZprava)
            Me.Close()
        Else
            Info.Zakaz(lZprava)
        End If


    End Sub

    ''' <summary>
    ''' Closes the form without importing.
    ''' </summary>
    Private Sub BSimpleButtonZrusit_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Picks one TXT file, starting in the import directory when one is entered and otherwise in My
    ''' Documents. The file is opened briefly only to test that it can be read; only its name is
    ''' kept, which matches ImportTXT combining the bare name with the import directory.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick

        Dim Dia As OpenFileDialog = New OpenFileDialog()
        Dim sFile As String
        Dim sFolder As String

        'aby zacalo hladat v adresari odkial sa to nahravalo naposledy
        If BButtonEditAdresar.Text <> "" Then
            sFolder = BButtonEditAdresar.Text
        Else
            sFolder = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        Dia.InitialDirectory = sFolder
        Dia.Filter = "TXT súbor (*.txt)|*.txt"
        Dia.FilterIndex = 1
        Dia.RestoreDirectory = True
        Dia.Multiselect = False

        If Dia.ShowDialog() = DialogResult.OK Then
            Dim fi As FileInfo = Nothing
            ' uspesne vybrany subor
            Dim pocet As Integer = Dia.FileNames.Length

            ' With Multiselect off a confirmed dialog returns one name, so this branch runs on
            ' every OK.
            If pocet = 1 Then
                Dim s As Stream
                Try

                    s = Dia.OpenFile() ' vrati Filestream alebo nic - zrejme test na otvorenost

                Catch
                    s = Nothing
                End Try

                ' If OpenFile throws, the stream stays Nothing and the user gets a message instead
                ' of a filled box.
                If Not s Is Nothing Then

                    sFile = Dia.FileName
                    fi = New FileInfo(sFile)
                    BButtonEditSubor.Text = fi.Name
                    s.Close()
                    s.Dispose()
                Else

                    ' Subor je otvoreny.
                    MsgBox("Súbor má niekto otvorený ...")

                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Same picker as BButtonEditSubor_ButtonClick, filling the items-file box instead; only the
    ''' file name is stored.
    ''' </summary>
    Private Sub BButtonEditSuborPol_ButtonClick_1(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSuborPol.ButtonClick


        Dim Dia As OpenFileDialog = New OpenFileDialog()
        Dim sFile As String
        Dim sFolder As String

        'aby zacalo hladat v adresari odkial sa to nahravalo naposledy
        If BButtonEditAdresar.Text <> "" Then
            sFolder = BButtonEditAdresar.Text
        Else
            sFolder = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        Dia.InitialDirectory = sFolder
        Dia.Filter = "TXT súbor (*.txt)|*.txt"
        Dia.FilterIndex = 1
        Dia.RestoreDirectory = True
        Dia.Multiselect = False

        If Dia.ShowDialog() = DialogResult.OK Then
            Dim fi As FileInfo = Nothing
            ' uspesne vybrany subor
            Dim pocet As Integer = Dia.FileNames.Length

            If pocet = 1 Then
                Dim s As Stream
                Try

                    s = Dia.OpenFile() ' vrati Filestream alebo nic - zrejme test na otvorenost

                Catch
                    s = Nothing
                End Try

                ' A file that cannot be opened leaves the box unchanged and shows a message.
                If Not s Is Nothing Then

                    sFile = Dia.FileName
                    fi = New FileInfo(sFile)
                    BButtonEditSuborPol.Text = fi.Name
                    s.Close()
                    s.Dispose()
                Else

                    ' Subor je otvoreny.
                    MsgBox("Súbor má niekto otvorený ...")

                End If

            End If

        End If

    End Sub


#End Region 'controls

End Class
End Namespace
