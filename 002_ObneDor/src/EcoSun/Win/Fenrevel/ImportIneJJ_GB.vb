' Imports semicolon-separated CSV rows as sales documents. Each data row becomes one tDokladVE
' with its organization, billing address, one or two items and, when a settlement record exists, a
' payment entry. The Import button checks the chosen directory and passes it, with the selected
' file name, to ImportSpusti1. That method makes sure a "Zaloha" backup subfolder exists and calls
' ImportCSV, which splits the text into rows, calls VytvorDoklad for each data row and finally
' moves the file into the backup folder. Option Compare Text makes every = and Select Case string
' test in this file case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Dialog form built on the framework's bXtraForm. All import work runs on the UI thread from the
''' button handlers, and progress is reported through AplikaciaWin.AktualizujProgress.
''' </summary>
Public Class ImportIneJJ_GB
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Designer constructor. It leaves lodkial unset, so ImportCSV would process rows, and it does
    ''' not copy the main window's icon.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Source tag from the caller. ImportCSV compares it with "pol"; when it matches, the file is
    ''' moved to backup without any documents being created.
    ''' </summary>
    Private lodkial As String
    Private lObjektImportu As ObneDor.Fw.Data.XPObjectObneDor

    ''' <summary>
    ''' Runtime constructor. It hands the application object to the base form, stores the source tag
    ''' and the optional import object, and reuses the main window's icon.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, odkial As String, Optional ByVal objektImportu As ObneDor.Fw.Data.XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        lodkial = odkial
        lObjektImportu = objektImportu
        Me.Icon = AplikaciaWin.MainForm.Icon
    End Sub
    ''' <summary>
    ''' Guards the import. The directory text must be non-empty and must name an existing folder. On
    ''' failure the user gets a message and focus returns to the directory editor, so they can
    ''' correct it at once.
    ''' </summary>
    Private Function Validator() As Boolean
        If BButtonEditAdresar.Text.IsEmpty Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Return False
        End If
        If My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) = False Then
            Info.Zakaz("Zadaný adresár neexistuje!")
            BButtonEditAdresar.Select()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Imports every top-level *.csv in pAdresar. A failing file does not stop the loop: its error
    ''' text is collected and the remaining files still run. The result is False if any file failed.
    ''' For example, with three files where one fails, it returns False, and pTextNavrat holds that
    ''' one error followed by the count line showing 2.
    ''' </summary>
    Private Function ImportSpusti(ByVal pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim lTextLogu As String = String.Empty
        Dim lUspech As Boolean = True
        pTextNavrat = String.Empty
        Dim lDirectory As New IO.DirectoryInfo(pAdresar)
        ' The backup folder sits inside the import folder. GetFiles below searches only the top
        ' directory, so files already moved into Zaloha are not picked up again on a later run.
        Dim lZaloha As New IO.DirectoryInfo(IO.Path.Combine({lDirectory.FullName, "Zaloha"}))
        If Fw.Base.Subory.AdresarKontrola(lDirectory.FullName) = False Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", lDirectory.FullName)
            Return False
        End If
        ' The backup folder is confirmed before any file is touched, so a failure here aborts with
        ' nothing imported.
        If Fw.Base.Subory.AdresarKontrolaVytvor(lZaloha.FullName, True) = False Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", lZaloha.FullName)
            Return False
        End If
        Dim lSubory As IO.FileInfo() = lDirectory.GetFiles("*.csv", IO.SearchOption.TopDirectoryOnly)
        Dim pocetSuborov As Integer = 0
        ' An empty folder is reported as a failure, not as a successful import of zero files.
        If lSubory.Count = 0 Then
            pTextNavrat = String.Format("Adresár ""{0}"" neobsahuje žiadne CSV súbory!", lDirectory.FullName)
            Return False
        End If
        For Each lSubor As IO.FileInfo In lSubory
            lTextLogu = String.Empty
            ' lTextLogu is cleared for each file so that one file's error text cannot leak into
            ' the next. Each error is appended followed by CRLF.
            If ImportCSV(lSubor, lDirectory, lZaloha, lTextLogu) = False Then
                pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lTextLogu, vbCrLf)
                lUspech = False
            Else
                pocetSuborov += 1
            End If
        Next
        ' The count line is appended after any error lines. The trim then strips leading and
        ' trailing CR/LF. With no errors, "" + CRLF + "Počet …: 1." becomes just "Počet …: 1.".
        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, vbCrLf, pocetSuborov)
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray)
        Return lUspech
    End Function
    ''' <summary>
    ''' Single-file variant used by the Import button. pSubor usually holds only a file name, taken
    ''' from the file editor. ImportCSV uses only its Name and joins it with pAdresar, so the file
    ''' is always looked up inside the chosen directory.
    ''' </summary>
    Private Function ImportSpusti1(ByVal pAdresar As String, ByVal pSubor As String, ByRef pTextNavrat As String) As Boolean
        Dim lTextLogu As String = String.Empty
        Dim lUspech As Boolean = True
        pTextNavrat = String.Empty
        Dim lFile As New IO.FileInfo(pSubor)
        Dim lDirectory As New IO.DirectoryInfo(pAdresar)
        Dim lZaloha As New IO.DirectoryInfo(IO.Path.Combine({lDirectory.FullName, "Zaloha"}))
        If Fw.Base.Subory.AdresarKontrola(lDirectory.FullName) = False Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", lDirectory.FullName)
            Return False
        End If
        ' Same backup-folder check as the directory variant. It must succeed before ImportCSV,
        ' because ImportCSV moves the file into this folder.
        If Fw.Base.Subory.AdresarKontrolaVytvor(lZaloha.FullName, True) = False Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", lZaloha.FullName)
            Return False
        End If
        Dim pocetSuborov As Integer = 0
        lTextLogu = String.Empty
        ' The result is True only when ImportCSV both processed and moved the file. In that case
        ' the count line shows 1; otherwise it shows 0 beneath the error text.
        If ImportCSV(lFile, lDirectory, lZaloha, lTextLogu) = False Then
            pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lTextLogu, vbCrLf)
            lUspech = False
        Else
            pocetSuborov += 1
        End If
        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, vbCrLf, pocetSuborov)
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray)
        Return lUspech
    End Function
    ''' <summary>
    ''' Processes one file. It reads the whole text and, unless the source tag is "pol", creates a
    ''' document per data row. It then replaces any earlier backup copy with this file. An
    ''' unreadable, empty or missing file returns False and stays where it is. An exception thrown
    ''' inside VytvorDoklad is not caught here, so rows committed before it stay saved and the file
    ''' is not moved.
    ''' </summary>
    Private Function ImportCSV(ByVal pSubor As IO.FileInfo, ByVal pAdresar As IO.DirectoryInfo, ByVal pZaloha As IO.DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim lUspech As Boolean = True
        pTextNavrat = String.Empty
        ' Both paths are rebuilt from the directory and the file name. Only the Name of pSubor
        ' matters, not the folder it was created with.
        Dim lSuborZaloha As New IO.FileInfo(IO.Path.Combine({pZaloha.FullName, pSubor.Name}))
        Dim lSubor As New IO.FileInfo(IO.Path.Combine({pAdresar.FullName, pSubor.Name}))
        If lSubor.Exists = False Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", lSubor.FullName)
            Return False
        End If
        Dim obsahSuboru As String
        ' A read error is swallowed and treated like empty content. The check below then reports
        ' both cases with the same message.
        Try
            obsahSuboru = Fw.Base.Subory.FileToStr(lSubor.FullName)
        Catch ex As Exception
            obsahSuboru = String.Empty
        End Try
        If obsahSuboru.IsEmpty Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", lSubor.FullName)
            Return False
        End If
        ' Progress total. It counts CR characters and subtracts one for the header row. A header
        ' plus three data rows, each ending in CRLF, gives 4 CRs and a total of 3.
        Dim pocetVsetkych As Integer = Fw.Base.Retazce.PocetVyskytov(obsahSuboru, vbCr) - 1


        Dim lRiadky As String()
        Dim odkial As String = lodkial

        ' With the "pol" tag no row is processed, but the file still goes through the backup move
        ' below.
        If odkial = "pol" Then

        Else

            AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, pocetVsetkych.ToString, -1, True, False)
            ' The split is on CR only, so every piece after the first starts with the LF of the
            ' previous line ending. That is why each row is trimmed of CR and LF characters before
            ' use.
            lRiadky = obsahSuboru.Split(CChar(vbCr))
            Dim poradie As Integer = 0

            For Each riadok As String In lRiadky
                riadok = riadok.Trim(vbCrLf.ToCharArray)
                poradie += 1
                ' The progress text shows the first field and a running position such as "Name:
                ' 2/3". A trailing empty piece after the last line ending also advances the
                ' counter.
                AplikaciaWin.AktualizujProgress(String.Format("{0}: {1}/{2}", riadok.Split(";")(0), poradie, pocetVsetkych), String.Empty, String.Empty, poradie, False, False)
                ' The header row is recognized by its first field being "Meno". Under text
                ' comparison this also matches "MENO" or "meno".
                If riadok.Split(";")(0) = "Meno" Then
                Else
                    ' Blank rows are skipped. This check also protects the Substring(0, 1) below,
                    ' which would throw on an empty string.
                    If riadok = "" Then
                    Else
                        ' A row starting with ";" has an empty first field, the organization name,
                        ' and produces no document.
                        If riadok.Substring(0, 1) = ";" Then
                        Else
                            VytvorDoklad(riadok)
                        End If
                    End If
                End If
            Next
            AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        End If
        ' Any earlier backup with the same name is deleted first, because FileInfo.MoveTo throws
        ' when the destination already exists.
        Fw.Base.Subory.SuborVymaz(lSuborZaloha.FullName)
        Try
            ' A failed move is reported, but the documents created from this file are already
            ' committed.
            lSubor.MoveTo(lSuborZaloha.FullName)
        Catch ex As Exception
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", lSubor.FullName, lSuborZaloha.FullName)
            lUspech = False
        End Try
        Return lUspech
    End Function

    ''' <summary>
    ''' Creates and saves one document from one CSV row, in its own unit of work. Each row is
    ''' therefore committed independently of the others. Fields by index: 0 name, 1 street, 2 city,
    ''' 3 postal code, 4 country, 5 catalog-number prefix, 6 item price, 7 second amount, 9
    ''' quantity, 10 type code, 11 person flag, 12 channel code, 13 external order, 14 currency
    ''' code, 15 bank account or description, 16 HTS code, 17 country of origin.
    ''' </summary>
    Private Sub VytvorDoklad(ByVal pRiadok As String)
        Dim lDoklad As tDokladVE
        Dim lPol As tPolFS
        Dim lUowImpIneEK As UnitOfWorkEcoSun


        Dim lRozpustit As Boolean = False
        Dim lSklad As String
        Dim lSkladKarta As tKarta
        Dim lStat As tStat
        Dim lTyp As tDokladTyp
        Dim lCena As Decimal
        Dim lCenaText As String


        Dim lOrganizacia As tOrganizacia
        Dim lAdresa As tAdresa


        ' The checkbox value is overwritten right after. On leaving this block lRozpustit is
        ' False, and only the type-code branches below can turn it on.
        If CheckEditFajkaSDPH.Checked = True Then
            lRozpustit = True
        End If

        lRozpustit = False


        ' A fresh unit of work per row. Every object fetched or created for this document must
        ' come from it so that a single commit saves them together.
        lUowImpIneEK = New UnitOfWorkEcoSun(AplikaciaData)
        Dim lUzivatel As Fw.Data.tUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(lUowImpIneEK)
        Dim lNastaveniaOasisUzivatel As tNastaveniaOasisUzivatel
        ' Per-user settings supply the warehouse number used for the card lookups. When no
        ' warehouse is set, "00" is used.
        lNastaveniaOasisUzivatel = lUowImpIneEK.FindObject(Of tNastaveniaOasisUzivatel)(CriteriaOperator.Parse("Uzivatel = ?", lUzivatel))
        If lNastaveniaOasisUzivatel.Sklad Is Nothing Then
            lSklad = "00"
        Else
            lSklad = lNastaveniaOasisUzivatel.Sklad.Cislo
        End If

        lDoklad = New tDokladVE(lUowImpIneEK)
        ' The Oid is set explicitly because the settlement lookup after the commit searches by
        ' this value.
        lDoklad.Oid = Guid.NewGuid
        ' polozky is used only for field counts. Every field value is read by splitting pRiadok
        ' again, which gives the same pieces.
        Dim polozky As String() = pRiadok.Split(";"c)
        Dim lHlavnyUcet As tBankovyUcet = lUowImpIneEK.AplikaciaDataEcoSun.Nastavenia.Global.VlastnaOrganizacia.HlavnyUcet
        If lHlavnyUcet Is Nothing Then
            Info.Zakaz("Nie je zadaný HLAVNÝ bankový účet vlastnej organizácie ...")
        Else
        End If
        ' The main account is fetched again by key through this unit of work, so the document
        ' references an object from its own session.
        lDoklad.VlastnyBU = lUowImpIneEK.GetObjectByKey(Of tBankovyUcet)(lHlavnyUcet.Oid)
        Dim prFa As String = pRiadok.Split(";"c)(2)
        Dim psc As String = "gggg"
        ' The postal code used to match an existing organization is cut to its first 10
        ' characters. "12345678901" becomes "1234567890"; shorter codes are used unchanged.
        If pRiadok.Split(";"c)(3).Length > 10 Then
            psc = pRiadok.Split(";"c)(3).Substring(0, 10).PadLeft(10, "0"c)
        Else
            psc = pRiadok.Split(";"c)(3).Substring(0, pRiadok.Split(";"c)(3).Length)
        End If
        ' An existing organization matches only when name, billing postal code and billing city
        ' all equal fields 0, 3 and 2. Any difference leads to a new organization below.
        lOrganizacia = lUowImpIneEK.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ? and FakturacnaAdresa.PSC=? and FakturacnaAdresa.Mesto=?", "Nazov"), pRiadok.Split(";"c)(0), psc, prFa))
        If lOrganizacia IsNot Nothing Then
            lDoklad.Organizacia = lOrganizacia
            lDoklad.FakturacnaAdresa = lDoklad.Organizacia.FakturacnaAdresa
            ' The "o" flag marks the organization as a natural person. It is read only when the
            ' row has exactly 12 fields; otherwise the legal-subject value is left as it is.
            If polozky.Count = 12 Then
                If pRiadok.Split(";"c)(11) = "o" Or pRiadok.Split(";"c)(11) = "O" Then
                    lOrganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický
                End If
            End If
            ' Country names in several languages map to two-letter codes. Any other text is tried
            ' directly as a code, so a row can carry "AT" as well as a name.
            Select Case pRiadok.Split(";"c)(4)
                Case "Nemecko"
                    lStat = lUowImpIneEK.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "DE"))
                Case "Deutschland"
                    lStat = lUowImpIneEK.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "DE"))
                Case "France"
                    lStat = lUowImpIneEK.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "FR"))
                Case "Francia"
                    lStat = lUowImpIneEK.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "FR"))
                Case "Francúzsko"
                    lStat = lUowImpIneEK.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "FR"))
                Case "Italy"
                    lStat = lUowImpIneEK.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "IT"))
                Case "Italia"
                    lStat = lUowImpIneEK.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "IT"))
                Case "Taliansko"
                    lStat = lUowImpIneEK.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "IT"))
                Case "GB"
                    lStat = lUowImpIneEK.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "GB"))
                Case "DK"
                    lStat = lUowImpIneEK.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "DK"))
                Case Else
                    lStat = lUowImpIneEK.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), pRiadok.Split(";"c)(4)))
            End Select
            ' When the code lookup fails, the raw text is tried once more against the country
            ' name, Stat. If both fail, the address gets no country.
            If lStat Is Nothing Then
                lStat = lUowImpIneEK.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Stat"), pRiadok.Split(";"c)(4)))
            End If

            If lStat Is Nothing Then
                lOrganizacia.FakturacnaAdresa.Stat = Nothing
            Else
                lOrganizacia.FakturacnaAdresa.Stat = lStat
            End If
        Else

            ' No match means a new organization with a new billing address, built from the row's
            ' fields.
            lOrganizacia = New tOrganizacia(lUowImpIneEK)
            ' The identifier is capped at 18 characters, while Nazov keeps the full name. A
            ' 25-character name gets an 18-character id.
            If pRiadok.Split(";"c)(0).Length > 18 Then
                lOrganizacia.IdOrganizacie = pRiadok.Split(";"c)(0).Substring(0, 18)
            Else
                lOrganizacia.IdOrganizacie = pRiadok.Split(";"c)(0)
            End If
            lOrganizacia.Nazov = pRiadok.Split(";"c)(0)
            If polozky.Count = 12 Then
                If pRiadok.Split(";"c)(11) = "o" Or pRiadok.Split(";"c)(11) = "O" Then
                    lOrganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický
                End If
            End If
            lAdresa = New tAdresa(lUowImpIneEK)
            lAdresa.Ulica = pRiadok.Split(";"c)(1)
            lAdresa.Mesto = pRiadok.Split(";"c)(2)
            ' For a new address the postal code is cut to 8 characters. This differs from the 10
            ' characters used in the lookup above.
            If pRiadok.Split(";"c)(3).Length > 8 Then
                lAdresa.PSC = pRiadok.Split(";"c)(3).Substring(0, 8).PadLeft(8, "0"c)
            Else
                lAdresa.PSC = pRiadok.Split(";"c)(3)
            End If

            ' The original country text is kept in Popis even when it was translated to a code.
            lAdresa.Popis = pRiadok.Split(";"c)(4)
            Select Case pRiadok.Split(";"c)(4)
                Case "Nemecko"
                    lStat = lUowImpIneEK.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "DE"))
                Case "Deutschland"
                    lStat = lUowImpIneEK.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "DE"))
                Case "France"
                    lStat = lUowImpIneEK.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "FR"))
                Case "Francia"
                    lStat = lUowImpIneEK.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "FR"))
                Case "Francúzsko"
                    lStat = lUowImpIneEK.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "FR"))
                Case "Italy"
                    lStat = lUowImpIneEK.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "IT"))
                Case "Italia"
                    lStat = lUowImpIneEK.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "IT"))
                Case "Taliansko"
                    lStat = lUowImpIneEK.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "IT"))
                Case "GB"
                    lStat = lUowImpIneEK.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "GB"))
                Case "DK"
                    lStat = lUowImpIneEK.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), "DK"))
                Case Else
                    lStat = lUowImpIneEK.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skratka2"), pRiadok.Split(";"c)(4)))
            End Select
            If lStat Is Nothing Then
                lStat = lUowImpIneEK.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0} = ?", "Stat"), pRiadok.Split(";"c)(4)))
            End If

            If lStat Is Nothing Then
                lAdresa.Stat = Nothing
            Else
                lAdresa.Stat = lStat
            End If
            ' The new address becomes the billing address and is also added to the organization's
            ' address list.
            lOrganizacia.FakturacnaAdresa = lAdresa
            lOrganizacia.Adresy.Add(lAdresa)


        End If
        ' The organization and billing address are set again here so that both branches above end
        ' in the same state.
        lDoklad.Organizacia = lOrganizacia
        lDoklad.FakturacnaAdresa = lOrganizacia.FakturacnaAdresa
        ' Field 10 selects the document type. Three source codes are translated to type codes; any
        ' other value is tried directly as a Kod.
        Select Case pRiadok.Split(";"c)(10).Trim
            Case "11DE"
                lTyp = lUowImpIneEK.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "200-DE"))
            Case "1806"
                lTyp = lUowImpIneEK.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "200-FR"))
            Case "1814"
                lTyp = lUowImpIneEK.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "200-IT"))
            Case Else
                lTyp = lUowImpIneEK.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), pRiadok.Split(";"c)(10).Trim))
        End Select

        ' An unknown type code falls back to "200-00", so the document always gets a type when
        ' that code exists.
        If lTyp Is Nothing Then
            lTyp = lUowImpIneEK.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "200-00"))
        End If

        lDoklad.Typ = lTyp
        ' Every imported document is an invoice dated now: document date, tax-point date and the
        ' third date all use the same moment. Entry in a foreign currency is enabled.
        lDoklad.FA = True
        lDoklad.DL = False
        lDoklad.Datum = Now
        lDoklad.DatumDanPln = Now
        lDoklad.DatumV = Now
        lDoklad.ZadavatVCudzejMene = True
        ' A "GB" country with type "200-UK" uses GBP, at the rate for the tax-point date, for both
        ' the price rate and the VAT rate, and takes the external order number from field 13.
        If pRiadok.Split(";"c)(4) = "GB" And pRiadok.Split(";"c)(10).Trim = "200-UK" Then
            Dim lMenaLibra As tMena = lUowImpIneEK.FindObject(Of tMena)(CriteriaOperator.Parse(String.Format("{0}= ?", "KodMeny"), "GBP"))
            If lMenaLibra IsNot Nothing Then
                lDoklad.Mena = lMenaLibra
                lDoklad.Kurz = lMenaLibra.DajKurzPreDatum(lDoklad.DatumDanPln)
                lDoklad.KurzDph = lDoklad.Kurz
            Else
            End If
            lDoklad.CisloExternejOBJ = pRiadok.Split(";"c)(13)
        Else
            ' Other rows take the currency from field 14 when it is filled. If no currency with
            ' that code exists, Mena and Kurz are left untouched.
            If ExtensionsString.IsNotEmpty(pRiadok.Split(";"c)(14)) Then
                Dim lMena As tMena = lUowImpIneEK.FindObject(Of tMena)(CriteriaOperator.Parse(String.Format("{0}= ?", "KodMeny"), pRiadok.Split(";"c)(14)))
                If lMena IsNot Nothing Then
                    lDoklad.Mena = lMena
                    lDoklad.Kurz = lMena.DajKurzPreDatum(lDoklad.DatumDanPln)
                    lDoklad.KurzDph = lDoklad.Kurz
                Else
                End If
            End If
        End If
        ' These type codes mark a delivery-note document. They force warehouse "00" for the card
        ' lookups and take the external order number from field 13.
        If pRiadok.Split(";"c)(10).Trim = "217-A5" Or pRiadok.Split(";"c)(10).Trim = "219-CZ" Or pRiadok.Split(";"c)(10).Trim = "219-HU" Or pRiadok.Split(";"c)(10).Trim = "219-SE" Or pRiadok.Split(";"c)(10).Trim = "219-FR" Or pRiadok.Split(";"c)(10).Trim = "219-DK" Or pRiadok.Split(";"c)(10).Trim = "219-RO" Then
            lSklad = "00"
            lDoklad.DL = True
            lDoklad.CisloExternejOBJ = pRiadok.Split(";"c)(13)
            ' For "219-CZ", prices are treated as VAT-inclusive. Channel "k" or "l" replaces the
            ' document's bank account with the account whose IBANformat matches field 15.
            If pRiadok.Split(";"c)(10).Trim = "219-CZ" Then
                lRozpustit = True
                If pRiadok.Split(";"c)(12) = "k" Or pRiadok.Split(";"c)(12) = "l" Then
                    If ExtensionsString.IsNotEmpty(pRiadok.Split(";"c)(12)) Then
                        Dim lBankAE As tBankovyUcet = lUowImpIneEK.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse(String.Format("{0}= ?", "IBANformat"), Fw.Base.Retazce.ChrTran(pRiadok.Split(";"c)(15), " ", "")))
                        lBankAE = lUowImpIneEK.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse(String.Format("{0}= ?", "IBANformat"), pRiadok.Split(";"c)(15)))
                        If lBankAE IsNot Nothing Then
                            lDoklad.VlastnyBU = lBankAE
                        End If
                    End If
                End If
            End If
            ' "219-HU" also uses VAT-inclusive prices. Only channel "l" switches the bank account
            ' found through field 15.
            If pRiadok.Split(";"c)(10).Trim = "219-HU" Then
                lRozpustit = True
                If ExtensionsString.IsNotEmpty(pRiadok.Split(";"c)(12)) Then
                    If pRiadok.Split(";"c)(12) = "l" Then

                        Dim lBankAE As tBankovyUcet = lUowImpIneEK.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse(String.Format("{0}= ?", "IBANformat"), Fw.Base.Retazce.ChrTran(pRiadok.Split(";"c)(15), " ", "")))
                        lBankAE = lUowImpIneEK.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse(String.Format("{0}= ?", "IBANformat"), pRiadok.Split(";"c)(15)))
                        If lBankAE IsNot Nothing Then
                            lDoklad.VlastnyBU = lBankAE
                        End If
                    End If
                End If
            End If
            ' "219-RO" uses VAT-inclusive prices and switches the bank account for channel "g".
            If pRiadok.Split(";"c)(10).Trim = "219-RO" Then
                lRozpustit = True
                If ExtensionsString.IsNotEmpty(pRiadok.Split(";"c)(12)) Then
                    If pRiadok.Split(";"c)(12) = "g" Then

                        Dim lBankAE As tBankovyUcet = lUowImpIneEK.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse(String.Format("{0}= ?", "IBANformat"), Fw.Base.Retazce.ChrTran(pRiadok.Split(";"c)(15), " ", "")))
                        lBankAE = lUowImpIneEK.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse(String.Format("{0}= ?", "IBANformat"), pRiadok.Split(";"c)(15)))
                        If lBankAE IsNot Nothing Then
                            lDoklad.VlastnyBU = lBankAE
                        End If
                    End If
                End If
            End If
            ' "219-SE", "219-DK" and "219-RO" also use VAT-inclusive prices. For "219-SE" and
            ' "219-DK" this is the only change besides the shared delivery-note settings.
            If pRiadok.Split(";"c)(10).Trim = "219-SE" Or pRiadok.Split(";"c)(10).Trim = "219-DK" Or pRiadok.Split(";"c)(10).Trim = "219-RO" Then
                lRozpustit = True
            End If
        End If

        ' The item is created in the document's unit of work and passed to the document first. It
        ' is added to Polozky only after its card, rate and prices are set.
        lPol = New tPolFS(lUowImpIneEK)
        lPol.SetDokladFenrevel(lDoklad)
        ' The card is found by catalog-number prefix from field 5 within warehouse lSklad. When
        ' nothing matches, the placeholder card with catalog number "." is used, and the item name
        ' carries the text from field 5 instead.
        lSkladKarta = lUowImpIneEK.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("StartsWith({0}.{1}, ?) And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), pRiadok.Split(";"c)(5), lSklad))
        If lSkladKarta Is Nothing Then
            lSkladKarta = lUowImpIneEK.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), ".", lSklad))
            lPol.SkladKarta = lSkladKarta
            lPol.Nazov = pRiadok.Split(";"c)(5)
        Else
            lPol.SkladKarta = lSkladKarta
        End If

        ' A card that is not valid is also replaced by the placeholder card. Its name gets the
        ' prefix "Neplatna." so these items can be told apart from ones where no card was found.
        If lSkladKarta.PlatnostKarty = ePlatnostKarty.PlatnaKarta Then
        Else
            lSkladKarta = lUowImpIneEK.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), ".", lSklad))
            lPol.SkladKarta = lSkladKarta
            lPol.Nazov = "Neplatna." & pRiadok.Split(";"c)(5)
        End If
        ' VAT rate priority: the document type's base rate first, then the card's own rate, then
        ' the rate whose Percento equals the application's base VAT rate.
        If lDoklad.Typ.DphSadzbaZakladna IsNot Nothing Then
            lPol.DphSadzba = lDoklad.Typ.DphSadzbaZakladna
        End If
        If lPol.DphSadzba Is Nothing Then
            If lSkladKarta.DphSadzba IsNot Nothing Then
                lPol.DphSadzba = lSkladKarta.DphSadzba
            Else
                lPol.DphSadzba = lUowImpIneEK.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ? ", "Percento"), lUowImpIneEK.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
            End If
        End If

        ' Quantity is field 9, converted with the current culture.
        lPol.Vydaj = Convert.ToDecimal(pRiadok.Split(";"c)(9))

        ' A non-zero rate means the file price is in the foreign currency. Cm* fields hold foreign
        ' amounts, and the others hold the amount divided by Kurz.
        If lDoklad.Kurz <> 0 Then
            ' A dot is turned into a comma before Convert.ToDecimal, so the conversion relies on a
            ' current culture with a comma decimal separator. For example, "12.50" becomes
            ' "12,50", which is 12.5.
            If pRiadok.Split(";"c)(6).Contains(".") Then
                lCenaText = Fw.Base.Retazce.ChrTran(pRiadok.Split(";"c)(6), ".", ",")
            Else
                lCenaText = pRiadok.Split(";"c)(6)
            End If
            lCena = Convert.ToDecimal(lCenaText)
            ' With VAT-inclusive prices, the gross foreign price is converted first and the net is
            ' taken out of it. For a price of 24, Kurz 1.2 and 20 %: CenaDph 20, CenaBezDph
            ' 20·100/120 = 16.67, CmCenaBezDph 16.67·1.2 = 20.
            If lRozpustit Then
                lPol.CmCenaDph = lCena
                lPol.CenaDph = lPol.CmCenaDph / If(lDoklad.Kurz = 0, 1D, lDoklad.Kurz)
                If lPol.DphSadzba IsNot Nothing Then
                    lPol.CenaBezDph = (lPol.CenaDph * 100) / (100 + lPol.DphSadzba.Percento)
                Else
                    ' Without a rate on the item, the catalog's rate is used for the split, with
                    ' 20 % when the catalog has none. The item then takes the card's rate.
                    lPol.CenaBezDph = (lPol.CenaDph * 100) / (100 + If(lSkladKarta.Katalog.DphSadzba Is Nothing, 20D, lSkladKarta.Katalog.DphSadzba.Percento))
                    lPol.DphSadzba = lSkladKarta.DphSadzba
                End If
                lPol.CmCenaBezDph = lPol.CenaBezDph * lDoklad.Kurz
            Else
                ' Here the file price is the foreign net. For 10, Kurz 0.85 and 20 %: CenaBezDph
                ' 11.7647, CenaDph 14.1176, CmCenaDph 12.
                lPol.CmCenaBezDph = lCena
                lPol.CenaBezDph = lPol.CmCenaBezDph / If(lDoklad.Kurz = 0, 1D, lDoklad.Kurz)
                If lPol.DphSadzba IsNot Nothing Then
                    lPol.CenaDph = lPol.CenaBezDph * (100 + lPol.DphSadzba.Percento) / 100
                    lPol.CmCenaDph = lPol.CmCenaBezDph * (100 + lPol.DphSadzba.Percento) / 100
                Else
                    lPol.CenaDph = lPol.CenaBezDph * (100 + If(lSkladKarta.Katalog.DphSadzba Is Nothing, 20D, lSkladKarta.Katalog.DphSadzba.Percento)) / 100
                    lPol.CmCenaDph = lPol.CmCenaBezDph * (100 + If(lSkladKarta.Katalog.DphSadzba Is Nothing, 20D, lSkladKarta.Katalog.DphSadzba.Percento)) / 100
                    lPol.DphSadzba = lSkladKarta.DphSadzba
                End If
                ' Only the foreign gross is rounded, to 2 places with halves away from zero, for
                ' example 12.345 becomes 12.35. The domestic amounts keep full precision.
                lPol.CmCenaDph = Math.Round(lPol.CmCenaDph, 2, MidpointRounding.AwayFromZero)
            End If
        Else
            ' A zero rate means the price is already domestic, so only CenaDph and CenaBezDph are
            ' set, using the same split rules without currency conversion.
            If pRiadok.Split(";"c)(6).Contains(".") Then
                lCenaText = Fw.Base.Retazce.ChrTran(pRiadok.Split(";"c)(6), ".", ",")
            Else
                lCenaText = pRiadok.Split(";"c)(6)
            End If
            lCena = Convert.ToDecimal(lCenaText)
            If lRozpustit Then
                lPol.CenaDph = lCena
                If lPol.DphSadzba IsNot Nothing Then
                    lPol.CenaBezDph = lCena * 100 / (100 + lPol.DphSadzba.Percento)
                Else
                    lPol.CenaBezDph = lCena * 100 / (100 + If(lSkladKarta.Katalog.DphSadzba Is Nothing, 20D, lSkladKarta.Katalog.DphSadzba.Percento))
                End If
            Else
                lPol.CenaBezDph = lCena
                If lPol.DphSadzba IsNot Nothing Then
                    lPol.CenaDph = lCena * (100 + lPol.DphSadzba.Percento) / 100
                Else
                    lPol.CenaDph = lCena * (100 + If(lSkladKarta.Katalog.DphSadzba Is Nothing, 20D, lSkladKarta.Katalog.DphSadzba.Percento)) / 100
                End If
            End If
        End If


        lDoklad.Polozky.Add(lPol)
        ' Field 7 is a second amount. When it is non-zero, a second item is added for it; zero
        ' adds nothing.
        If pRiadok.Split(";"c)(7).Contains(".") Then
            lCenaText = Fw.Base.Retazce.ChrTran(pRiadok.Split(";"c)(7), ".", ",")
        Else
            lCenaText = pRiadok.Split(";"c)(7)
        End If
        lCena = Convert.ToDecimal(lCenaText)
        If lCena <> 0 Then
            lPol = New tPolFS(lUowImpIneEK)
            lPol.SetDokladFenrevel(lDoklad)
            ' The second item uses the card whose catalog number starts with "POSTV" in the same
            ' warehouse, or the placeholder "." card when there is none. Its quantity is fixed at
            ' 1.
            lSkladKarta = lUowImpIneEK.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("StartsWith({0}.{1}, ?) And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), "POSTV", lSklad))
            If lSkladKarta Is Nothing Then
                lSkladKarta = lUowImpIneEK.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"), ".", lSklad))
            End If
            lPol.SkladKarta = lSkladKarta
            lPol.Vydaj = 1
            If lDoklad.Typ.DphSadzbaZakladna IsNot Nothing Then
                lPol.DphSadzba = lDoklad.Typ.DphSadzbaZakladna
            End If
            ' The fallback for the second item is the catalog's rate rather than the card's rate,
            ' and then the application's base rate.
            If lPol.DphSadzba Is Nothing Then
                If lSkladKarta.Katalog.DphSadzba IsNot Nothing Then
                    lPol.DphSadzba = lSkladKarta.Katalog.DphSadzba
                Else
                    lPol.DphSadzba = lUowImpIneEK.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ? ", "Percento"), lUowImpIneEK.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
                End If
            End If

            ' Field 7 is read and converted again, and priced exactly like the main item: with
            ' foreign or domestic amounts, VAT-inclusive or net.
            If lDoklad.Kurz <> 0 Then
                If pRiadok.Split(";"c)(7).Contains(".") Then
                    lCenaText = Fw.Base.Retazce.ChrTran(pRiadok.Split(";"c)(7), ".", ",")
                Else
                    lCenaText = pRiadok.Split(";"c)(7)
                End If
                lCena = Convert.ToDecimal(lCenaText)
                If lRozpustit Then
                    lPol.CmCenaDph = lCena
                    lPol.CenaDph = lPol.CmCenaDph / If(lDoklad.Kurz = 0, 1D, lDoklad.Kurz)
                    If lPol.DphSadzba IsNot Nothing Then
                        lPol.CenaBezDph = (lPol.CenaDph * 100) / (100 + lPol.DphSadzba.Percento)
                    Else
                        lPol.CenaBezDph = (lPol.CenaDph * 100) / (100 + If(lSkladKarta.Katalog.DphSadzba Is Nothing, 20D, lSkladKarta.Katalog.DphSadzba.Percento))
                    End If
                    lPol.CmCenaBezDph = lPol.CenaBezDph * lDoklad.Kurz
                Else
                    lPol.CmCenaBezDph = lCena
                    lPol.CenaBezDph = lPol.CmCenaBezDph / If(lDoklad.Kurz = 0, 1D, lDoklad.Kurz)
                    If lPol.DphSadzba IsNot Nothing Then
                        lPol.CenaDph = lPol.CenaBezDph * (100 + lPol.DphSadzba.Percento) / 100
                        lPol.CmCenaDph = lPol.CmCenaBezDph * (100 + lPol.DphSadzba.Percento) / 100
                    Else
                        lPol.CenaDph = lPol.CenaBezDph * (100 + If(lSkladKarta.Katalog.DphSadzba Is Nothing, 20D, lSkladKarta.Katalog.DphSadzba.Percento)) / 100
                        lPol.CmCenaDph = lPol.CmCenaBezDph * (100 + If(lSkladKarta.Katalog.DphSadzba Is Nothing, 20D, lSkladKarta.Katalog.DphSadzba.Percento)) / 100
                    End If
                    lPol.CmCenaDph = Math.Round(lPol.CmCenaDph, 2, MidpointRounding.AwayFromZero)
                End If
            Else
                If pRiadok.Split(";"c)(7).Contains(".") Then
                    lCenaText = Fw.Base.Retazce.ChrTran(pRiadok.Split(";"c)(7), ".", ",")
                Else
                    lCenaText = pRiadok.Split(";"c)(7)
                End If
                lCena = Convert.ToDecimal(lCenaText)
                If lRozpustit Then
                    lPol.CenaDph = lCena
                    If lPol.DphSadzba IsNot Nothing Then
                        lPol.CenaBezDph = lCena * 100 / (100 + lPol.DphSadzba.Percento)
                    Else
                        lPol.CenaBezDph = lCena * 100 / (100 + If(lSkladKarta.Katalog.DphSadzba Is Nothing, 20D, lSkladKarta.Katalog.DphSadzba.Percento))
                    End If
                Else
                    lPol.CenaBezDph = lCena
                    If lPol.DphSadzba IsNot Nothing Then
                        lPol.CenaDph = lCena * (100 + lPol.DphSadzba.Percento) / 100
                    Else
                        lPol.CenaDph = lCena * (100 + If(lSkladKarta.Katalog.DphSadzba Is Nothing, 20D, lSkladKarta.Katalog.DphSadzba.Percento)) / 100
                    End If
                End If
            End If


            lDoklad.Polozky.Add(lPol)
        End If
        ' The note goes on lPol, which is the last item created: the second item when field 7 was
        ' non-zero, otherwise the main item. Or evaluates all three tests, so the row must have at
        ' least 18 fields to reach this point.
        If ExtensionsString.IsNotEmpty(pRiadok.Split(";"c)(15)) Or ExtensionsString.IsNotEmpty(pRiadok.Split(";"c)(16)) Or ExtensionsString.IsNotEmpty(pRiadok.Split(";"c)(17)) Then
            ' The note is built in the order HTS code, Description, Country of origin. Empty
            ' fields are left out, and the text is converted to RTF.
            lPol.Poznamka = Fw.Base.Retazce.Text2Rtf(If(ExtensionsString.IsNotEmpty(pRiadok.Split(";"c)(16)), "HTS code : " + pRiadok.Split(";"c)(16).Trim + vbNewLine, "") + If(ExtensionsString.IsNotEmpty(pRiadok.Split(";"c)(15)), "Description : " + pRiadok.Split(";"c)(15).Trim + vbNewLine, "") + If(ExtensionsString.IsNotEmpty(pRiadok.Split(";"c)(17)), "Country of origin : " + pRiadok.Split(";"c)(17).Trim, ""))
        End If

        ' Totals are recalculated and the document is committed before the settlement record is
        ' searched for. If no record is found, the row ends without a payment entry.
        lDoklad.Prepocet()
        lUowImpIneEK.CommitChanges()


        'hladame aby saldo vedelo kam sa pripasovat
        Dim javohZloz As Boolean = False
        Dim sal As tSaldo

        ' The settlement record is matched by this document's Oid together with the full type name
        ' of tDokladVE as the table.
        sal = lUowImpIneEK.FindObject(Of tSaldo)(CriteriaOperator.Parse(String.Format("({0} = ?) And ({1} = ?)", "OidZdroj", "Tabulka"), lDoklad.Oid, GetType(tDokladVE).FullName))
        If sal IsNot Nothing Then
            ' The new settlement item copies source, year, table and number from the record.
            ' Uhrada and Dal both equal Predpis, so the entry pays the full amount.
            Dim lnewZlozPol As New tSaldoPol(lUowImpIneEK)
            lnewZlozPol.OidZdroj = sal.OidZdroj
            lnewZlozPol.Saldo = sal
            lnewZlozPol.Datum = lDoklad.Datum
            lnewZlozPol.RokZdroja = sal.RokZdroja
            lnewZlozPol.Tabulka = sal.Tabulka
            lnewZlozPol.Uhrada = sal.Predpis
            lnewZlozPol.Dal = sal.Predpis
            lnewZlozPol.DruhDokladu = lDoklad.DruhUctDokladu
            lnewZlozPol.CisloDokladu = sal.CisloDokladu
            lnewZlozPol.Poznamka = "import Contoso"

            Dim uca As tUcetAnalytika
            Dim AnMIESTO As String = ""
            ' The channel code in field 12 chooses the analytic account and the label for the
            ' note. An unknown code uses account "315" and an empty label.
            Select Case pRiadok.Split(";"c)(12).Trim
                Case "a"
                    uca = lUowImpIneEK.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "315100"))
                    AnMIESTO = "Amazon"
                Case "e"
                    uca = lUowImpIneEK.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "315200"))
                    AnMIESTO = "eBay"
                Case "c"
                    uca = lUowImpIneEK.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "315300"))
                    AnMIESTO = "Cdiscont"
                Case "k"
                    uca = lUowImpIneEK.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "315500"))
                    AnMIESTO = "Kaufland"
                Case "l"
                    uca = lUowImpIneEK.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "315400"))
                    AnMIESTO = "315400"
                Case "s"
                    uca = lUowImpIneEK.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "315350"))
                    AnMIESTO = "CDON SEK"
                Case "r"
                    uca = lUowImpIneEK.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "315700"))
                    AnMIESTO = "Rakuten"
                Case "fd"
                    uca = lUowImpIneEK.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "315760"))
                    AnMIESTO = "FYNDIQ DKK (AKCENTA)"
                Case "j"
                    uca = lUowImpIneEK.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "315750"))
                    AnMIESTO = "JOOM EUR"
                Case "ff"
                    uca = lUowImpIneEK.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "315770"))
                    AnMIESTO = "FYNDIQ FI EUR"
                Case "fs"
                    uca = lUowImpIneEK.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "315780"))
                    AnMIESTO = "FYNDIQ SE SEK (AKCENTA)"
                Case "g"
                    uca = lUowImpIneEK.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "315790"))
                    AnMIESTO = "eMag"
                Case Else
                    uca = lUowImpIneEK.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), "315"))
            End Select
            ' When the account does not exist, the item is saved without an account.
            If uca IsNot Nothing Then
                lnewZlozPol.Ucet = uca
            Else
                'mozno pozriet na danu zlozku asi ze drobna stratka ale neresim
            End If
            ' The note gets the channel label added, and the document number is replaced with the
            ' document's invoice number.
            lnewZlozPol.Poznamka = "import Contoso " + AnMIESTO
            lnewZlozPol.CisloDokladu = lDoklad.CisloFa
        End If
        ' A second recalculation and commit store the settlement item, which is created after the
        ' first commit.
        lDoklad.Prepocet()
        lUowImpIneEK.CommitChanges()
    End Sub
    ''' <summary>
    ''' Opens a folder picker that starts at the current directory text, and writes the chosen path
    ''' back only when the user confirms.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim FBD As New System.Windows.Forms.FolderBrowserDialog
        FBD.RootFolder = System.Environment.SpecialFolder.MyComputer
        FBD.ShowNewFolderButton = True
        FBD.Description = "Adresár pre import"
        FBD.SelectedPath = BButtonEditAdresar.Text
        If FBD.ShowDialog = DialogResult.OK Then
            BButtonEditAdresar.Text = FBD.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' The directory must pass Validator first. On success the summary is shown and the form
    ''' closes. On failure the messages are shown and the form stays open for another try.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButtonImport.Click
        Dim lTextNavrat As String = String.Empty
        If Validator() = False Then
            Return
        End If
        If ImportSpusti1(BButtonEditAdresar.Text, BButtonEditSubor.Text, lTextNavrat) = True Then
            Info.Oznam(lTextNavrat)
            Me.Close()
        Else
            Info.Zakaz(lTextNavrat)
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets the user pick one CSV file. Only its name is stored, so the import looks for it in the
    ''' folder given in the directory field.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick


        Dim DialogOtvorSubor As New OpenFileDialog
        Dim SuborLokVyb As String
        Dim Adr As String

        ' The picker starts in the chosen import directory, or in My Documents when that field is
        ' empty.
        If BButtonEditAdresar.Text <> "" Then
            Adr = BButtonEditAdresar.Text
        Else
            Adr = Fw.Base.Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        DialogOtvorSubor.InitialDirectory = Adr
        DialogOtvorSubor.Filter = "CSV súbor (*.csv)|*.csv"
        DialogOtvorSubor.FilterIndex = 1
        DialogOtvorSubor.RestoreDirectory = True
        DialogOtvorSubor.Multiselect = False

        If DialogOtvorSubor.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim InputFile As IO.FileInfo = Nothing
            Dim iPocet_Vybranych_Suborov As Integer
            iPocet_Vybranych_Suborov = DialogOtvorSubor.FileNames.Length
            If iPocet_Vybranych_Suborov = 1 Then
                Dim fs As System.IO.Stream
                ' Opening the file tests whether it can be read. If it cannot, the name is not
                ' stored and the user is told the file is open elsewhere.
                Try
                    fs = DialogOtvorSubor.OpenFile
                Catch
                    fs = Nothing
                End Try

                If Not fs Is Nothing Then
                    SuborLokVyb = DialogOtvorSubor.FileName()
                    InputFile = New System.IO.FileInfo(SuborLokVyb)
                    ' Only the bare name goes into the editor, and the test stream is closed right
                    ' after.
                    BButtonEditSubor.Text = InputFile.Name
                    fs.Close()
                    fs.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If
            End If
        End If
    End Sub


End Class
End Namespace
