' Imports semicolon-separated CSV invoice exports from a chosen folder into issued-invoice
' documents. A second mode only updates due dates on documents that already exist. ImportSpusti
' walks every top-level CSV file, hands it to ImportCSV or ImportSplatnost depending on the
' opravaSplatnost flag, and each routine then moves the file into a Zaloha subfolder. ImportCSV
' groups consecutive FV lines by invoice number, finds or builds the header through
' VytvorHlavicku, adds one item per line through VytvorPolozku or VytvorPolozku343, and commits
' each finished document before starting the next. The field opakovane carries state from header
' to item creation, and missing cards are created and committed in their own unit of work by
' ZalozKartuUcet or ZalozKartuCislo. Option Compare Text makes every string comparison here
' case-insensitive, including the "FV", "Doklad" and "stary" checks.
Option Compare Text

Imports System
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.TextEdit
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports System.Windows.Forms
Imports ObneDor.Fw.Base
Imports System.ComponentModel.DataAnnotations
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.Word.Utils
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Public Class ImportIneEKS
    Inherits ObneDor.Fw.Win.bXtraForm
    ''' <summary>
    ''' Starts as the constructor's odkial argument, then VytvorHlavicku overwrites it with "novy"
    ''' or "stary" for each new invoice number. VytvorPolozku and VytvorPolozku343 only branch on
    ''' "stary", so any other value makes every line a new item.
    ''' </summary>
    Dim opakovane As String
    Dim lObjektImportu As ObneDor.Fw.Data.XPObjectObneDor
    Dim ParZatazenkaP As String
    Dim ZatazenkyCisla As String

    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Chooses the per-file routine in ImportSpusti: False runs ImportCSV and True runs
    ''' ImportSplatnost. Only the due-date button sets it and nothing here clears it, so a later
    ''' Import click on the same form also takes the due-date path.
    ''' </summary>
    Private opravaSplatnost As Boolean = False

    ''' <summary>
    ''' Binds the two document-type lookups, copies the main form's icon when a main form exists,
    ''' and preloads the import folder from the global ZatazenkaCesta setting with "\out" appended.
    ''' For example, a setting of C:\Data gives C:\Data\out.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal odkial As String, Optional ByVal objektImportu As ObneDor.Fw.Data.XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        opakovane = odkial
        ZatazenkyCisla = ""
        lObjektImportu = objektImportu
        InitValues()
        If ObneDor.Fw.Win.AplikaciaWin.MainForm IsNot Nothing Then Me.Icon = ObneDor.Fw.Win.AplikaciaWin.MainForm.Icon
        Dim lUow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        BButtonEditAdresar.Text = lUow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaCesta & "\out"

    End Sub

    ''' <summary>
    ''' Fills the first lookup with document types whose movement code is 200 and the second with
    ''' those whose code is 215. Each lookup shows Kod and Nazov and keys on Oid, and VytvorHlavicku
    ''' reads both selections when it builds a new header.
    ''' </summary>
    Private Sub InitValues()
        Dim lPageUow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim nakup As ObneDor.Fw.Data.XPCollectionSun
        nakup = New ObneDor.Fw.Data.XPCollectionSun(lPageUow, GetType(ObneDor.EcoSun.Data.tDokladTyp), DevExpress.Data.Filtering.CriteriaOperator.Parse("TypPohybu.Kod = 200"))
        ObneDor.Fw.Win.SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", nakup, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)
        Dim predaj As ObneDor.Fw.Data.XPCollectionSun
        predaj = New ObneDor.Fw.Data.XPCollectionSun(lPageUow, GetType(ObneDor.EcoSun.Data.tDokladTyp), DevExpress.Data.Filtering.CriteriaOperator.Parse("TypPohybu.Kod = 215"))
        ObneDor.Fw.Win.SpolFun.BindXpoLookup(BLookUpEditTypDokladuEU, "Kod", predaj, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)

    End Sub
    ''' <summary>
    ''' Guards both import buttons. An empty or non-existent folder shows a blocking message,
    ''' focuses the folder box and returns False, so ImportSpusti never runs.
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
    ''' Processes every *.csv in the folder's top level only, so files already moved into the Zaloha
    ''' subfolder are not picked up again. A failing file does not stop the loop: its message is
    ''' appended, the overall result becomes False, and the remaining files are still imported. For
    ''' three files with one failure, the text is that file's message, a blank line and a count of
    ''' 2, and the method returns False.
    ''' </summary>
    Public Function ImportSpusti(ByVal pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim lMedzivysledok As String = String.Empty
        Dim lNavratZakaz As Boolean = True
        pTextNavrat = String.Empty
        Dim lAdresar As New System.IO.DirectoryInfo(pAdresar)
        ' The backup folder lives inside the import folder and is created if missing. The whole
        ' import stops when it cannot be created.
        Dim lAdresarZaloha As New System.IO.DirectoryInfo(System.IO.Path.Combine(lAdresar.FullName, "Zaloha"))
        If Not ObneDor.Fw.Base.Subory.AdresarKontrola(lAdresar.FullName) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", lAdresar.FullName)
            Return False
        End If
        If Not ObneDor.Fw.Base.Subory.AdresarKontrolaVytvor(lAdresarZaloha.FullName, True) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", lAdresarZaloha.FullName)
            Return False
        End If
        Dim lSubory() As System.IO.FileInfo = lAdresar.GetFiles("*.csv", System.IO.SearchOption.TopDirectoryOnly)
        If lSubory.Count = 0 Then
            pTextNavrat = String.Format("Adresár ""{0}"" neobsahuje žiadne CSV súbory!", lAdresar.FullName)
            Return False
        End If
        Dim lImportovaneSubory As Integer
        For Each lSubor In lSubory
            lMedzivysledok = String.Empty
            If opravaSplatnost = True Then
                If Not ImportSplatnost(lSubor, lAdresar, lAdresarZaloha, lMedzivysledok) Then
                    pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lMedzivysledok, vbCrLf)
                    lNavratZakaz = False
                Else
                    lImportovaneSubory += 1
                End If
            Else
                If Not ImportCSV(lSubor, lAdresar, lAdresarZaloha, lMedzivysledok) Then
                    pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lMedzivysledok, vbCrLf)
                    lNavratZakaz = False
                Else
                    lImportovaneSubory += 1
                End If
            End If
        Next
        ' The count line follows the per-file messages. Trim strips CR and LF only at both ends,
        ' so when nothing failed the leading line break disappears and only the count remains.
        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, vbCrLf, lImportovaneSubory)
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray)
        Return lNavratZakaz
    End Function


    ''' <summary>
    ''' Reads one file, turns its FV lines into documents and moves the file to the backup folder.
    ''' Returns False with a message when the file is missing, unreadable or empty, or when the
    ''' final move fails. Exceptions from parsing a line (too few fields, a bad number or date) are
    ''' not caught here: the file stays in place while documents committed earlier remain saved.
    ''' </summary>
    Private Function ImportCSV(ByVal pSubor As System.IO.FileInfo, ByVal pAdresar As System.IO.DirectoryInfo, ByVal pZaloha As System.IO.DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim lNavratOK As Boolean = True
        Dim lSubor As System.IO.FileInfo
        Dim lSuborZaloha As System.IO.FileInfo
        Dim Obsah As String
        pTextNavrat = String.Empty
        lSuborZaloha = New System.IO.FileInfo(System.IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        lSubor = New System.IO.FileInfo(System.IO.Path.Combine(pAdresar.FullName, pSubor.Name))
        If lSubor.Exists = False Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", lSubor.FullName)
            Return False
        End If
        Try
            ' Any read error becomes an empty string, so it is reported through the same
            ' empty-content message below.
            Obsah = ObneDor.Fw.Base.Subory.FileToStr(lSubor.FullName)
        Catch ex As Exception
            Obsah = String.Empty
        End Try
        If Obsah.IsEmpty Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", lSubor.FullName)
            Return False
        End If
        Dim lCount As Integer
        ' The number of CR characters serves as the progress total. It is one less than the number
        ' of lines when the last line has no trailing line break.
        lCount = ObneDor.Fw.Base.Retazce.PocetVyskytov(Obsah, vbCr)
        ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lCount.ToString, -1, True, False)
        Dim lUow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim HvOasis As ObneDor.EcoSun.Data.tDokladVE = Nothing
        Dim PolozkaOasisFS As ObneDor.EcoSun.Data.tPolFS = Nothing
        Dim PolozkaOasis343 As ObneDor.EcoSun.Data.tPolFS = Nothing
        Dim ciFaktura As String = ""
        Dim ciKV As String = ""
        Dim ciSplatnost As String = ""
        Dim lPoradie As Integer = 0

        ' Splitting on CR alone and then trimming CR and LF handles both CRLF and bare CR line
        ' endings. Blank lines are skipped before they are counted.
        For Each polozkaEKS As String In Obsah.Split(vbCr)
            polozkaEKS = polozkaEKS.Trim(vbCrLf.ToCharArray)
            If polozkaEKS = "" Then Continue For
            lPoradie = lPoradie + 1
            ' Keeps the progress position inside the total. For example, three lines with only two
            ' CRs give lCount 2, and the third line is shown as 1 instead of 3.
            If lPoradie > lCount Then
                lPoradie = lCount - 1
            End If

            ' Reads columns 2 and 11 of every non-blank line, non-FV lines included. Each line
            ' therefore needs at least twelve semicolon-separated fields, or an exception is
            ' raised here.
            ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(String.Format("EKS {0}/{1}: FV {2}/{3}: ", lPoradie, lCount, polozkaEKS.Split(";")(2), polozkaEKS.Split(";")(11)), String.Empty, String.Empty, lPoradie, False, False)

            ' Only FV lines are imported; other record types appear in the progress display and
            ' are then ignored. With Option Compare Text, "fv" matches as well.
            If polozkaEKS.Split(";")(1) = "FV" Then
                ' A change of invoice number ends the current document, so lines must be grouped
                ' by invoice. For 1001, 1001, 1002 the third line commits the 1001 document and
                ' starts a new header. For 1001, 1002, 1001 the last line reopens the committed
                ' 1001 document through VytvorHlavicku in "stary" mode.
                If ciFaktura <> polozkaEKS.Split(";")(2) Then
                    'uloz doklad pre predosly zaznam
                    If HvOasis IsNot Nothing Then
                        ' Finalizes with the values of the group's last line, held in ciFaktura,
                        ' ciKV and ciSplatnost. AplikacnaLogikaVypnuta is set after Prepocet and
                        ' before the remaining assignments and SaldoPrepocet. The commit writes
                        ' the header, its items and any new organization together.
                        HvOasis.Prepocet()
                        HvOasis.AplikacnaLogikaVypnuta = True
                        HvOasis.CisloFa = Convert.ToInt64(ciFaktura)
                        HvOasis.CisloKV = ciKV
                        HvOasis.DatumSplatnosti = Convert.ToDateTime(ciSplatnost)
                        HvOasis.SaldoPrepocet()
                        lUow.CommitChanges()
                    End If


                    ' Also sets opakovane, which the item call below depends on.
                    HvOasis = VytvorHlavicku(lUow, pSubor.Name, polozkaEKS)
                End If
                ' Items whose column-11 account starts with 343 go through VytvorPolozku343.
                ' Column 11 needs at least three characters, or Substring throws.
                If polozkaEKS.Split(";")(11).Substring(0, 3) <> "343" Then
                    PolozkaOasisFS = VytvorPolozku(lUow, polozkaEKS, HvOasis)
                    HvOasis.Polozky.Add(PolozkaOasisFS)
                Else
                    PolozkaOasis343 = VytvorPolozku343(lUow, polozkaEKS, HvOasis)
                    HvOasis.Polozky.Add(PolozkaOasis343)
                End If

                ' Stored after the item is created, so the next line can detect a new invoice and
                ' the finalization uses this line's reference and due date.
                ciFaktura = polozkaEKS.Split(";")(2)
                ciKV = polozkaEKS.Split(";")(10)
                ciSplatnost = polozkaEKS.Split(";")(13)

            End If
        Next

        ' The last group has no following invoice number to trigger its save, so it is finalized
        ' here with the same steps. A file without FV lines saves nothing but is still moved to
        ' backup.
        If HvOasis IsNot Nothing Then
            HvOasis.Prepocet()
            HvOasis.AplikacnaLogikaVypnuta = True
            HvOasis.CisloFa = Convert.ToInt64(ciFaktura)
            HvOasis.CisloKV = ciKV
            HvOasis.DatumSplatnosti = Convert.ToDateTime(ciSplatnost)
            HvOasis.SaldoPrepocet()
            lUow.CommitChanges()
        End If
        ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        ' FileInfo.MoveTo fails when the target exists, so any earlier backup with the same name
        ' is deleted first. A failed move returns False even though the documents are already
        ' committed.
        ObneDor.Fw.Base.Subory.SuborVymaz(lSuborZaloha.FullName)
        Try
            lSubor.MoveTo(lSuborZaloha.FullName)
        Catch ex As Exception
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", lSubor.FullName, lSuborZaloha.FullName)
            lNavratOK = False
        End Try
        Return lNavratOK
    End Function


    ''' <summary>
    ''' Returns the header for the invoice number in column 2. That is either an existing document
    ''' with that CisloFa, left unchanged with opakovane set to "stary", or a new unsaved document
    ''' filled from the line with opakovane set to "novy". The new header uses column 4 for its
    ''' dates, 8 for the organization id, 9 for the account, 10 for VS and CisloKV, 12 for the HS
    ''' number, 13 for the due date, 14 and 15 for ICO and ICDPH, and 17 for an optional
    ''' establishment id.
    ''' </summary>
    Private Function VytvorHlavicku(ByVal Uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun, ByVal pSuborMeno As String, ByVal pRiadok As String) As ObneDor.EcoSun.Data.tDokladVE
        Dim Hlavicka As ObneDor.EcoSun.Data.tDokladVE = Nothing
        Dim ciFaktura As String = ""
        Dim ciKP As String = ""
        ciFaktura = pRiadok.Split(";")(2)
        ciKP = pRiadok.Split(";")(12)
        Hlavicka = Uow.FindObject(Of ObneDor.EcoSun.Data.tDokladVE)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "CisloFa"), Convert.ToInt64(ciFaktura)))
        If Hlavicka Is Nothing Then
            opakovane = "novy"
            Hlavicka = New ObneDor.EcoSun.Data.tDokladVE(Uow)
            Hlavicka.Oid = Guid.NewGuid

            Dim TypEKS As ObneDor.EcoSun.Data.tDokladTyp = Nothing
            Dim ciTypEKS As String = "200-EKS"
            TypEKS = Uow.FindObject(Of ObneDor.EcoSun.Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), ciTypEKS))

            Dim lTD As Guid = Guid.Empty
            ' The user's selection in the first lookup wins. When nothing is selected or the Oid
            ' query finds no type, the type with code 200-00 is used. The second lookup falls back
            ' to 215-00 the same way.
            If BLookUpEditTypDokladu.EditValue IsNot Nothing Then lTD = DirectCast(DirectCast(BLookUpEditTypDokladu.EditValue, ObneDor.EcoSun.Data.tDokladTyp), ObneDor.Fw.Data.XPObjectObneDor).Oid
            Dim TypDokladu As ObneDor.EcoSun.Data.tDokladTyp = Uow.FindObject(Of ObneDor.EcoSun.Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), lTD))
            If TypDokladu Is Nothing Then
                TypDokladu = Uow.FindObject(Of ObneDor.EcoSun.Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "200-00"))
            End If

            Dim lTDPredaj As Guid = Guid.Empty
            If BLookUpEditTypDokladuEU.EditValue IsNot Nothing Then lTDPredaj = DirectCast(DirectCast(BLookUpEditTypDokladuEU.EditValue, ObneDor.EcoSun.Data.tDokladTyp), ObneDor.Fw.Data.XPObjectObneDor).Oid
            Dim TypDokladuPredaj As ObneDor.EcoSun.Data.tDokladTyp = Uow.FindObject(Of ObneDor.EcoSun.Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), lTDPredaj))
            If TypDokladuPredaj Is Nothing Then
                TypDokladuPredaj = Uow.FindObject(Of ObneDor.EcoSun.Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "215-00"))
            End If
            ' Column 9 chooses between the two types: the value 31102 takes the second lookup's
            ' type and any other value takes the first. The item methods may later replace this
            ' type with 200-dbp when a price is negative.
            If pRiadok.Split(";")(9) <> "31102" Then
                Hlavicka.Typ = TypDokladu
            Else
                Hlavicka.Typ = TypDokladuPredaj
            End If
            Hlavicka.FA = True
            Hlavicka.DL = False
            Hlavicka.VS = pRiadok.Split(";")(10)
            Hlavicka.CisloOP = ciFaktura
            Hlavicka.CisloKV = pRiadok.Split(";")(10)

            ' Datum, DatumDanPln and DatumV all come from column 4 and DatumSplatnosti from column
            ' 13, each parsed with the current culture.
            Hlavicka.Datum = Convert.ToDateTime(pRiadok.Split(";")(4))
            Hlavicka.DatumDanPln = Convert.ToDateTime(pRiadok.Split(";")(4))
            Hlavicka.DatumV = Convert.ToDateTime(pRiadok.Split(";")(4))
            Hlavicka.DatumSplatnosti = Convert.ToDateTime(pRiadok.Split(";")(13))
            Hlavicka.Popis = pSuborMeno

            Dim Ucet As String = "31101"
            ' The header account and HS are set only when a matching record exists. Otherwise they
            ' keep their defaults and no error is raised.
            Dim OasisUcet As ObneDor.EcoSun.Data.tUcetAnalytika = Uow.FindObject(Of ObneDor.EcoSun.Data.tUcetAnalytika)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}= ? ", "Ucet"), pRiadok.Split(";")(9)))
            If OasisUcet IsNot Nothing Then Hlavicka.Ucet = OasisUcet
            Dim OasisHS As ObneDor.EcoSun.Data.tHS = Uow.FindObject(Of ObneDor.EcoSun.Data.tHS)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), pRiadok.Split(";")(12)))
            If OasisHS IsNot Nothing Then Hlavicka.HS = OasisHS

            ' Organizations are matched on the id in column 8. A missing one is created in the
            ' same unit of work, with a name built from the line, and is saved with the document.
            ' For example, id 57, ICO 123 and ICDPH X9 give "ID:57 ICO:123 ICDPH:X9".
            Dim ineOrg As ObneDor.EcoSun.Data.tOrganizacia = Uow.FindObject(Of ObneDor.EcoSun.Data.tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}= ? ", "IdOrganizacie"), pRiadok.Split(";")(8)))
            If ineOrg Is Nothing Then
                ineOrg = New ObneDor.EcoSun.Data.tOrganizacia(Uow)
                ineOrg.IdOrganizacie = pRiadok.Split(";")(8)
                ineOrg.Nazov = "ID:" & pRiadok.Split(";")(8) & " ICO:" & pRiadok.Split(";")(14) & " ICDPH:" & pRiadok.Split(";")(15)
                ineOrg.ICO = pRiadok.Split(";")(14)
                ineOrg.ICDPH = pRiadok.Split(";")(15)
            End If
            Hlavicka.Organizacia = ineOrg
            ' The billing address is copied only when the organization has one. ICDPH is copied
            ' either way.
            If ineOrg.FakturacnaAdresa IsNot Nothing Then Hlavicka.FakturacnaAdresa = Hlavicka.Organizacia.FakturacnaAdresa
            Hlavicka.ICDPH = ineOrg.ICDPH

            ' Column 17 is optional. The establishment is looked up only when the line has at
            ' least eighteen fields and the value is non-empty, and its address and assigned
            ' person are copied when present.
            If pRiadok.Split(";").Length > 17 Then
                If pRiadok.Split(";")(17) <> "" Then
                    Dim Prevadzka As ObneDor.EcoSun.Data.tPrevadzka = Uow.FindObject(Of ObneDor.EcoSun.Data.tPrevadzka)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}= ? ", "IdPrevadzky"), pRiadok.Split(";")(17)))
                    If Prevadzka IsNot Nothing Then
                        Hlavicka.Prevadzka = Prevadzka
                        If Prevadzka.FakturacnaAdresa IsNot Nothing Then Hlavicka.AdresaDorucenia = Prevadzka.FakturacnaAdresa
                        If Prevadzka.Priradeny IsNot Nothing Then Hlavicka.Zodpovedny = Prevadzka.Priradeny
                    End If
                End If
            End If

        Else
            opakovane = "stary"
        End If


        Return Hlavicka

    End Function

    ''' <summary>
    ''' Builds or reuses one item for a non-343 line, with quantity 1 and the unit price from column
    ''' 5. Column 11 serves as the account for the card lookup and for all three item accounts. In
    ''' "stary" mode it overwrites an existing item on the header that has the same card, so two
    ''' lines with the same account in one invoice update one item and the later price wins.
    ''' </summary>
    Private Function VytvorPolozku(ByVal Uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun, ByVal pRiadok As String, ByVal OasisHlavicka As ObneDor.EcoSun.Data.tDokladVE) As ObneDor.EcoSun.Data.tPolFS
        Dim OasisPolozkaFS As ObneDor.EcoSun.Data.tPolFS = Nothing
        Dim StrediskoCode As String = "01"
        Dim ciUcet As String = pRiadok.Split(";")(11)
        Dim iText1 = ""

        Dim druhCasti As String = "."
        Dim nMnozstvo As Decimal = 1
        ' Dots become commas before Convert.ToDecimal, which parses with the current culture.
        ' Under a decimal-comma culture "12.50" becomes "12,50" and yields 12.5.
        Dim nUnitPrice As String = Retazce.ChrTran(pRiadok.Split(";")(5), ".", ",")

        Dim karta As ObneDor.EcoSun.Data.tKarta = Nothing

        ' Warehouse 01 is tried first, then 00. If neither exists, the card queries below fail on
        ' FenrevelSklad.Cislo.
        Dim FenrevelSklad As ObneDor.EcoSun.Data.tSklad = Uow.FindObject(Of ObneDor.EcoSun.Data.tSklad)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), StrediskoCode))
        If FenrevelSklad Is Nothing Then
            FenrevelSklad = Uow.FindObject(Of ObneDor.EcoSun.Data.tSklad)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), "00"))
        End If

        Dim UcetKontroly As ObneDor.EcoSun.Data.tUcetAnalytika = Uow.FindObject(Of ObneDor.EcoSun.Data.tUcetAnalytika)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}= ? ", "Ucet"), pRiadok.Split(";")(11)))

        ' When column 11 names an existing account, the card is the non-stock card tied to that
        ' account in this warehouse, created by ZalozKartuUcet if absent. Otherwise every such
        ' line shares the card whose catalog number is ".", created by ZalozKartuCislo.
        If UcetKontroly IsNot Nothing Then
            karta = Uow.FindObject(Of ObneDor.EcoSun.Data.tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0}.{1}= ?) And ({2}.{3} = ?)", "UcetNeskladovy", "Ucet", "Sklad", "Cislo"), ciUcet, FenrevelSklad.Cislo))
            If karta Is Nothing Then
                karta = ZalozKartuUcet(pRiadok, Uow, druhCasti, FenrevelSklad, ciUcet)
            End If
        Else
            karta = Uow.FindObject(Of ObneDor.EcoSun.Data.tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0}.{1}= ?) And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), druhCasti, FenrevelSklad.Cislo))
            If karta Is Nothing Then
                karta = ZalozKartuCislo(pRiadok, Uow, druhCasti, FenrevelSklad, ciUcet)
            End If
        End If

        ' The card key is the only match criterion for reusing an item in "stary" mode.
        Dim kod As Guid = karta.Oid
        Dim OasisGuid As Guid = OasisHlavicka.Oid
        Dim OasisPosition As Boolean = True

        If opakovane = "stary" Then
            For Each lPOS As ObneDor.EcoSun.Data.tPolFS In OasisHlavicka.Polozky
                ' Matching is by card alone, not by price or line position, and stops at the first
                ' hit.
                If lPOS.SkladKarta.Oid = kod Then
                    OasisPosition = False
                    OasisPolozkaFS = lPOS
                    Exit For
                End If
            Next

            ' An item added to an existing document gets the note "Dopísaná nová.", while items of
            ' a newly created document get "Prvý import".
            If OasisPosition = True Then
                OasisPolozkaFS = New ObneDor.EcoSun.Data.tPolFS(Uow)
                OasisPolozkaFS.SetDokladFenrevel(OasisHlavicka)
                OasisPolozkaFS.SkladKarta = karta
                OasisPolozkaFS.Poznamka = Retazce.Text2Rtf("Dopísaná nová.")
            End If
        Else
            OasisPolozkaFS = New ObneDor.EcoSun.Data.tPolFS(Uow)
            OasisPolozkaFS.SetDokladFenrevel(OasisHlavicka)
            OasisPolozkaFS.Poznamka = Retazce.Text2Rtf("Prvý import")
            OasisPolozkaFS.SkladKarta = karta


        End If


        ' The unit comes from the card's catalog when the catalog has one; otherwise the item
        ' keeps its default.
        If karta IsNot Nothing Then
            If karta.Katalog.MJ IsNot Nothing Then
                OasisPolozkaFS.MJ = karta.Katalog.MJ
            End If
        End If

        ' Column 9, the header account, sets the DPH rate: 31101 takes the application's base
        ' rate, and any other value takes the 0 percent rate.
        If pRiadok.Split(";")(9) = "31101" Then
            OasisPolozkaFS.DphSadzba = Uow.FindObject(Of ObneDor.EcoSun.Data.tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
        Else
            OasisPolozkaFS.DphSadzba = Uow.FindObject(Of ObneDor.EcoSun.Data.tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), "0"))
        End If

        OasisPolozkaFS.Vydaj = Convert.ToDecimal(nMnozstvo)
        OasisPolozkaFS.Vydaj_mj = Convert.ToDecimal(nMnozstvo)
        OasisPolozkaFS.CenaBezDph = Convert.ToDecimal(nUnitPrice)
        ' A negative price is stored positive and the quantity negative, so -20 gives price 20 and
        ' quantity -1. CisloPovodnejFA becomes "0", and the header gets Dobropis and type 200-dbp.
        ' A single negative line switches the whole header.
        If OasisPolozkaFS.CenaBezDph < 0 Then
            OasisPolozkaFS.CenaBezDph = OasisPolozkaFS.CenaBezDph * -1
            OasisPolozkaFS.Vydaj = OasisPolozkaFS.Vydaj * -1
            OasisPolozkaFS.Vydaj_mj = OasisPolozkaFS.Vydaj_mj * -1
            OasisPolozkaFS.CisloPovodnejFA = "0"
            OasisHlavicka.Dobropis = True
            OasisHlavicka.Typ = Uow.FindObject(Of ObneDor.EcoSun.Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "200-dbp"))
        End If

        ' All three item accounts point to the same column-11 account. If that account does not
        ' exist, FindObject returns Nothing for all three.
        OasisPolozkaFS.UcetFaPol = Uow.FindObject(Of ObneDor.EcoSun.Data.tUcetAnalytika)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), pRiadok.Split(";")(11)))
        OasisPolozkaFS.UcetSklDL = Uow.FindObject(Of ObneDor.EcoSun.Data.tUcetAnalytika)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), pRiadok.Split(";")(11)))
        OasisPolozkaFS.UcetSklMD = Uow.FindObject(Of ObneDor.EcoSun.Data.tUcetAnalytika)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), pRiadok.Split(";")(11)))

        Return OasisPolozkaFS

    End Function

    ''' <summary>
    ''' Uses the same card lookup and item reuse as VytvorPolozku, for lines whose column-11 account
    ''' starts with 343. Here the rate is always 0 percent, the quantity is 0, and the column-5
    ''' amount goes into both CenaBezDph and CenaDph.
    ''' </summary>
    Private Function VytvorPolozku343(ByVal Uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun, ByVal pRiadok As String, ByVal OasisHlavicka As ObneDor.EcoSun.Data.tDokladVE) As ObneDor.EcoSun.Data.tPolFS
        Dim OasisPolozkaFS As ObneDor.EcoSun.Data.tPolFS = Nothing
        Dim StrediskoCode As String = "01"
        Dim ciUcet As String = pRiadok.Split(";")(11)
        Dim iText1 = ""

        Dim druhCasti As String = "."
        Dim nMnozstvo As Decimal = 1
        Dim nUnitPrice As String = Retazce.ChrTran(pRiadok.Split(";")(5), ".", ",")

        Dim karta As ObneDor.EcoSun.Data.tKarta = Nothing

        Dim FenrevelSklad As ObneDor.EcoSun.Data.tSklad = Uow.FindObject(Of ObneDor.EcoSun.Data.tSklad)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), StrediskoCode))
        If FenrevelSklad Is Nothing Then
            FenrevelSklad = Uow.FindObject(Of ObneDor.EcoSun.Data.tSklad)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}= ? ", "Cislo"), "00"))
        End If

        Dim UcetKontroly As ObneDor.EcoSun.Data.tUcetAnalytika = Uow.FindObject(Of ObneDor.EcoSun.Data.tUcetAnalytika)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}= ? ", "Ucet"), pRiadok.Split(";")(11)))

        If UcetKontroly IsNot Nothing Then
            karta = Uow.FindObject(Of ObneDor.EcoSun.Data.tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0}.{1}= ?) And ({2}.{3} = ?)", "UcetNeskladovy", "Ucet", "Sklad", "Cislo"), ciUcet, FenrevelSklad.Cislo))
            If karta Is Nothing Then
                karta = ZalozKartuUcet(pRiadok, Uow, druhCasti, FenrevelSklad, ciUcet)
            End If
        Else
            karta = Uow.FindObject(Of ObneDor.EcoSun.Data.tKarta)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0}.{1}= ?) And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), druhCasti, FenrevelSklad.Cislo))
            If karta Is Nothing Then
                karta = ZalozKartuCislo(pRiadok, Uow, druhCasti, FenrevelSklad, ciUcet)
            End If
        End If

        Dim kod As Guid = karta.Oid
        Dim OasisGuid As Guid = OasisHlavicka.Oid
        Dim OasisPosition As Boolean = True
        If opakovane = "stary" Then
            For Each lPOS As ObneDor.EcoSun.Data.tPolFS In OasisHlavicka.Polozky
                If lPOS.SkladKarta.Oid = kod Then
                    OasisPosition = False
                    OasisPolozkaFS = lPOS
                    Exit For
                End If
            Next
            If OasisPosition = True Then
                OasisPolozkaFS = New ObneDor.EcoSun.Data.tPolFS(Uow)
                OasisPolozkaFS.SetDokladFenrevel(OasisHlavicka)
                OasisPolozkaFS.SkladKarta = karta
                OasisPolozkaFS.Poznamka = Retazce.Text2Rtf("Dopísaná nová.")
            End If
        Else
            OasisPolozkaFS = New ObneDor.EcoSun.Data.tPolFS(Uow)
            OasisPolozkaFS.SetDokladFenrevel(OasisHlavicka)
            OasisPolozkaFS.Poznamka = Retazce.Text2Rtf("Prvý import")
            OasisPolozkaFS.SkladKarta = karta


        End If

        If karta IsNot Nothing Then
            If karta.Katalog.MJ IsNot Nothing Then
                OasisPolozkaFS.MJ = karta.Katalog.MJ
            End If
        End If

        OasisPolozkaFS.DphSadzba = Uow.FindObject(Of ObneDor.EcoSun.Data.tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), "0"))

        ' With quantity 0, the negation below leaves it at 0 and only the price sign flips.
        ' CenaDph keeps the original signed amount because it is set before the check.
        OasisPolozkaFS.Vydaj = 0
        OasisPolozkaFS.Vydaj_mj = 0
        OasisPolozkaFS.CenaBezDph = Convert.ToDecimal(nUnitPrice)
        OasisPolozkaFS.CenaDph = Convert.ToDecimal(nUnitPrice)
        If OasisPolozkaFS.CenaBezDph < 0 Then
            OasisPolozkaFS.CenaBezDph = OasisPolozkaFS.CenaBezDph * -1
            OasisPolozkaFS.Vydaj = OasisPolozkaFS.Vydaj * -1
            OasisPolozkaFS.Vydaj_mj = OasisPolozkaFS.Vydaj_mj * -1
            OasisPolozkaFS.CisloPovodnejFA = "0"
            OasisHlavicka.Dobropis = True
            OasisHlavicka.Typ = Uow.FindObject(Of ObneDor.EcoSun.Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "200-dbp"))
        End If

        OasisPolozkaFS.UcetFaPol = Uow.FindObject(Of ObneDor.EcoSun.Data.tUcetAnalytika)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), pRiadok.Split(";")(11)))
        OasisPolozkaFS.UcetSklDL = Uow.FindObject(Of ObneDor.EcoSun.Data.tUcetAnalytika)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), pRiadok.Split(";")(11)))
        OasisPolozkaFS.UcetSklMD = Uow.FindObject(Of ObneDor.EcoSun.Data.tUcetAnalytika)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), pRiadok.Split(";")(11)))

        Return OasisPolozkaFS

    End Function

    ''' <summary>
    ''' Adds the column-5 amount to the item's existing CenaBezDph to give CenaDph and sets the base
    ''' DPH rate. For example, CenaBezDph 100 and a column value of 21.00 give CenaDph 121. It
    ''' changes and returns the same item instance.
    ''' </summary>
    Private Function PrepisPolozku(ByVal Uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun, ByVal pRiadok As String, ByVal oasisPolozka As ObneDor.EcoSun.Data.tPolFS) As ObneDor.EcoSun.Data.tPolFS
        Dim OasisPolozkaFS As ObneDor.EcoSun.Data.tPolFS = oasisPolozka

        Dim nUnitPrice As String = Retazce.ChrTran(pRiadok.Split(";")(5), ".", ",")
        OasisPolozkaFS.CenaDph = OasisPolozkaFS.CenaBezDph + Convert.ToDecimal(nUnitPrice)
        OasisPolozkaFS.DphSadzba = Uow.FindObject(Of ObneDor.EcoSun.Data.tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
        Return OasisPolozkaFS
    End Function


    ''' <summary>
    ''' Creates a non-stock card in the given warehouse for the catalog numbered iCislo. If that
    ''' catalog is missing, it is created first with the name "Neexistuje ucet " plus the account,
    ''' the base DPH rate and unit ks. The separate unit of work is committed at once, so card and
    ''' catalog stay saved even if the caller's document is never committed. The card is then loaded
    ''' into the caller's Uow by key, so it can be assigned to objects of that session.
    ''' </summary>
    Private Function ZalozKartuCislo(ByVal pRiadok As String, ByVal Uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun, ByVal iCislo As String, ByVal contiSklad As ObneDor.EcoSun.Data.tSklad, ByVal iUcet As String) As ObneDor.EcoSun.Data.tKarta
        Dim lUow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Uow.AplikaciaData)
        Dim IneKatalog As ObneDor.EcoSun.Data.tKatalog
        Dim TheKarta As ObneDor.EcoSun.Data.tKarta
        Dim kod As Guid
        Using lUow
            IneKatalog = lUow.FindObject(Of ObneDor.EcoSun.Data.tKatalog)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ? ", "Cislo"), iCislo))
            If IneKatalog Is Nothing Then
                IneKatalog = New ObneDor.EcoSun.Data.tKatalog(lUow)
                IneKatalog.Cislo = iCislo
                IneKatalog.Nazov = "Neexistuje ucet " & iUcet
                IneKatalog.DphSadzba = lUow.FindObject(Of ObneDor.EcoSun.Data.tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
                IneKatalog.MJ = lUow.FindObject(Of ObneDor.EcoSun.Data.tMJ)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "ks"))
            End If
            TheKarta = New ObneDor.EcoSun.Data.tKartaNeskladova(lUow)
            TheKarta.Katalog = IneKatalog
            TheKarta.Typ = 0
            ' XPO objects may only reference objects of their own session, so the warehouse from
            ' the caller's unit of work is fetched again in lUow.
            TheKarta.Sklad = lUow.GetObjectByOid(Of ObneDor.EcoSun.Data.tSklad)(contiSklad)
            lUow.CommitChanges()
            kod = TheKarta.Oid
        End Using
        Return Uow.GetObjectByKey(Of ObneDor.EcoSun.Data.tKarta)(kod)

    End Function

    ''' <summary>
    ''' Works like ZalozKartuCislo, except that the catalog is numbered and named with the account
    ''' itself. The card's UcetNeskladovy is set to the column-11 account, which is the value the
    ''' caller's next lookup on UcetNeskladovy.Ucet matches.
    ''' </summary>
    Private Function ZalozKartuUcet(ByVal pRiadok As String, ByVal Uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun, ByVal iCislo As String, ByVal contiSklad As ObneDor.EcoSun.Data.tSklad, ByVal iUcet As String) As ObneDor.EcoSun.Data.tKarta
        Dim lUow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Uow.AplikaciaData)
        Dim IneKatalog As ObneDor.EcoSun.Data.tKatalog
        Dim TheKarta As ObneDor.EcoSun.Data.tKarta
        Dim kod As Guid
        Using lUow
            IneKatalog = lUow.FindObject(Of ObneDor.EcoSun.Data.tKatalog)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ? ", "Cislo"), iUcet))
            If IneKatalog Is Nothing Then
                IneKatalog = New ObneDor.EcoSun.Data.tKatalog(lUow)
                IneKatalog.Cislo = iUcet
                IneKatalog.Nazov = iUcet
                IneKatalog.DphSadzba = lUow.FindObject(Of ObneDor.EcoSun.Data.tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
                IneKatalog.MJ = lUow.FindObject(Of ObneDor.EcoSun.Data.tMJ)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "ks"))
            End If
            TheKarta = New ObneDor.EcoSun.Data.tKartaNeskladova(lUow)
            TheKarta.Katalog = IneKatalog
            TheKarta.Typ = 0
            TheKarta.UcetNeskladovy = lUow.FindObject(Of ObneDor.EcoSun.Data.tUcetAnalytika)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), pRiadok.Split(";")(11)))
            TheKarta.Sklad = lUow.GetObjectByOid(Of ObneDor.EcoSun.Data.tSklad)(contiSklad)
            lUow.CommitChanges()
            kod = TheKarta.Oid
        End Using
        Return Uow.GetObjectByKey(Of ObneDor.EcoSun.Data.tKarta)(kod)

    End Function


    ''' <summary>
    ''' Opens a folder picker at the current folder text and writes the chosen path back only when
    ''' the user confirms.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim lFolderBrowserDialog As New System.Windows.Forms.FolderBrowserDialog
        lFolderBrowserDialog.RootFolder = System.Environment.SpecialFolder.MyComputer
        lFolderBrowserDialog.ShowNewFolderButton = True
        lFolderBrowserDialog.Description = "Adresár pre import"
        lFolderBrowserDialog.SelectedPath = BButtonEditAdresar.Text
        If lFolderBrowserDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            BButtonEditAdresar.Text = lFolderBrowserDialog.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Runs the normal import. On full success it shows the summary and closes the form; otherwise
    ''' it shows the collected messages as a blocking notice and keeps the form open.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim lTextNavrat As String = String.Empty
        If Not Validator() Then Exit Sub
        If ImportSpusti(BButtonEditAdresar.Text, lTextNavrat) Then
            Info.Oznam(lTextNavrat)
            Me.Close()
        Else
            Info.Zakaz(lTextNavrat)
        End If

    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets the user pick one CSV and shows only its file name. The file is opened once and closed
    ''' again to check that it can be opened, and a failed open shows a message instead.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim suborOpen As New System.Windows.Forms.OpenFileDialog()
        Dim vybrany As String
        Dim cestaSpocitavana As String
        If BButtonEditAdresar.Text <> "" Then
            cestaSpocitavana = BButtonEditAdresar.Text
        Else
            cestaSpocitavana = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        suborOpen.InitialDirectory = cestaSpocitavana
        suborOpen.Filter = "CSV súbor (*.csv)|*.csv"
        suborOpen.FilterIndex = 1
        suborOpen.RestoreDirectory = True
        suborOpen.Multiselect = False

        If suborOpen.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim lSubor As System.IO.FileInfo = Nothing
            ' Multiselect is off, so a confirmed dialog returns exactly one name and only the Case
            ' 1 branch runs.
            Select Case suborOpen.FileNames.Length
                Case 1
                    Dim lStream As System.IO.Stream
                    Try
                        lStream = suborOpen.OpenFile()
                    Catch
                        lStream = Nothing
                    End Try

                    If (lStream IsNot Nothing) Then

                        vybrany = suborOpen.FileName
                        lSubor = New System.IO.FileInfo(vybrany)
                        BButtonEditSubor.Text = lSubor.Name
                        lStream.Close()
                        lStream.Dispose()
                    Else
                        MsgBox("Súbor má niekto otvorený ...")
                    End If

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Switches the form to due-date mode before validation, so even a rejected folder leaves the
    ''' flag set. The rest mirrors the Import button.
    ''' </summary>
    Private Sub BSimpleButtonSplatnost_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSplatnost.Click
        opravaSplatnost = True
        Dim lTextNavrat As String = String.Empty
        If Not Validator() Then Exit Sub
        If ImportSpusti(BButtonEditAdresar.Text, lTextNavrat) Then
            Info.Oznam(lTextNavrat)
            Me.Close()
        Else
            Info.Zakaz(lTextNavrat)
        End If
    End Sub

    ''' <summary>
    ''' Updates due dates only. For each line whose column 0 is not "Doklad", it finds the document
    ''' whose CisloFa equals column 1, sets DatumSplatnosti from column 13, runs SaldoPrepocet and
    ''' commits. Lines whose invoice is not found are skipped without a message. File checks,
    ''' progress and the move to backup work as in ImportCSV.
    ''' </summary>
    Private Function ImportSplatnost(ByVal pSubor As System.IO.FileInfo, ByVal pAdresar As System.IO.DirectoryInfo, ByVal pZaloha As System.IO.DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim lNavratOK As Boolean = True
        Dim lSubor As System.IO.FileInfo
        Dim lSuborZaloha As System.IO.FileInfo
        Dim Obsah As String
        pTextNavrat = String.Empty
        lSuborZaloha = New System.IO.FileInfo(System.IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        lSubor = New System.IO.FileInfo(System.IO.Path.Combine(pAdresar.FullName, pSubor.Name))
        If lSubor.Exists = False Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", lSubor.FullName)
            Return False
        End If
        Try
            Obsah = ObneDor.Fw.Base.Subory.FileToStr(lSubor.FullName)
        Catch ex As Exception
            Obsah = String.Empty
        End Try
        If Obsah.IsEmpty Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", lSubor.FullName)
            Return False
        End If
        Dim lCount As Integer
        lCount = ObneDor.Fw.Base.Retazce.PocetVyskytov(Obsah, vbCr)
        ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lCount.ToString, -1, True, False)
        Dim lUow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim HvOasis As ObneDor.EcoSun.Data.tDokladVE = Nothing
        Dim PolozkaOasisFS As ObneDor.EcoSun.Data.tPolFS = Nothing
        Dim PolozkaOasis343 As ObneDor.EcoSun.Data.tPolFS = Nothing
        Dim ciFaktura As String = ""
        Dim lPoradie As Integer = 0

        For Each polozkaEKS As String In Obsah.Split(vbCr)
            polozkaEKS = polozkaEKS.Trim(vbCrLf.ToCharArray)
            If polozkaEKS = "" Then Continue For
            lPoradie = lPoradie + 1
            If lPoradie > lCount Then
                lPoradie = lCount - 1
            End If

            ' Progress reads columns 1 and 11 of every line, the Doklad row included, so each line
            ' needs at least twelve fields.
            ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(String.Format("Pelvino {0}/{1}: FV {2}/{3}: ", lPoradie, lCount, polozkaEKS.Split(";")(1), polozkaEKS.Split(";")(11)), String.Empty, String.Empty, lPoradie, False, False)

            ' Column 0 equal to Doklad, in any letter case, marks the header row; every other row
            ' is treated as data.
            If polozkaEKS.Split(";")(0) <> "Doklad" Then
                HvOasis = lUow.FindObject(Of ObneDor.EcoSun.Data.tDokladVE)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "CisloFa"), Convert.ToInt64(polozkaEKS.Split(";")(1))))
                If HvOasis IsNot Nothing Then
                    HvOasis.AplikacnaLogikaVypnuta = True
                    HvOasis.CisloFa = Convert.ToInt64(polozkaEKS.Split(";")(1))
                    HvOasis.DatumSplatnosti = Convert.ToDateTime(polozkaEKS.Split(";")(13))
                    HvOasis.SaldoPrepocet()
                    ' Committing per line means rows before a failing row stay saved when a later
                    ' conversion throws.
                    lUow.CommitChanges()
                End If
            End If
        Next

        ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        ' The existing backup is removed first because MoveTo does not overwrite its target.
        ObneDor.Fw.Base.Subory.SuborVymaz(lSuborZaloha.FullName)
        Try
            lSubor.MoveTo(lSuborZaloha.FullName)
        Catch ex As Exception
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", lSubor.FullName, lSuborZaloha.FullName)
            lNavratOK = False
        End Try
        Return lNavratOK
    End Function

End Class
End Namespace
