' Connects the program to a portable barcode terminal through the external synchronizer
' PtComm3.exe, which is driven by batch (.cmb) files written into a configured folder.
' Inicializacia must run first: it resolves the root folder, the synchronizer and the export and
' import subfolders, and the export and import methods refuse to work while those fields are still
' Nothing. Card export builds a semicolon-separated card list for one store, converts it with
' BConvert.exe and sends it with a download batch. Item import uploads a terminal file chosen by
' the document's class, turns each "key;quantity" line into a document item, then can delete the
' file on the terminal and moves the local copy into an archive folder. Errors go into the
' caller's list, and any Critical entry makes the operation return False.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.AppDialog
Imports System.Windows.Forms


''' <summary>
''' Card export and item import are implemented; the document export and import overrides always
''' report that the terminal does not support them.
''' </summary>
Public Class TerminalEanBrinotiaHT630
    Inherits TerminalEan


    ''' <summary>
    ''' Full path of PtComm3.exe in the root folder, set by Inicializacia and run for the export,
    ''' upload and delete batches.
    ''' </summary>
    Private EXE As IO.FileInfo
    Private AdresarRoot As IO.DirectoryInfo
    ''' <summary>
    ''' The export and import folders are only computed by Inicializacia; the operations create them
    ''' on demand, and a Nothing value tells them that initialization did not finish.
    ''' </summary>
    Private AdresarExport As IO.DirectoryInfo
    Private AdresarImport As IO.DirectoryInfo
    ''' <summary>
    ''' Created once in the constructor and used by card export to find the store and load cards;
    ''' item import uses the document's own unit of work instead, so new items share the document's
    ''' session.
    ''' </summary>
    Private ReadOnly Uow As UnitOfWorkEcoSun

    Sub New(pAWE As AplikaciaWinEcoSun)
        MyBase.New(pAWE)

        Uow = New UnitOfWorkEcoSun(Ade)
    End Sub

    ''' <summary>
    ''' Checks run in this order: base initialization, a non-empty folder setting, an existing
    ''' folder, an existing PtComm3.exe. Each check that fails sets pChyba and returns False before
    ''' the folder fields are assigned. When all pass, the base result is returned, so a base
    ''' failure still yields False although the folders are set.
    ''' </summary>
    Public Overrides Function Inicializacia(ByRef pChyba As String) As Boolean
        Dim lRet = MyBase.Inicializacia(pChyba)

        If ExtensionsString.IsEmpty(Ade.Nastavenia.Pocitac.BrinotiaAdresar) Then
            pChyba = "Nie je nastavený adresár pre synchronizáciu!"
            Return False
        End If

        AdresarRoot = New IO.DirectoryInfo(Ade.Nastavenia.Pocitac.BrinotiaAdresar)
        If AdresarRoot.Exists = False Then
            pChyba = $"Neexistuje adresár ""{AdresarRoot.FullName}"" (Adresár synchronizácie)!"
            Return False
        End If

        EXE = New IO.FileInfo(IO.Path.Combine(AdresarRoot.FullName, "PtComm3.exe"))
        If EXE.Exists = False Then
            pChyba = $"Neexistuje súbor ""{EXE.FullName}"" (PtComm synchronizátor)!"
            Return False
        End If

        ' The subfolders need not exist yet; AdresarKontrolaVytvor creates them when an operation
        ' needs them.
        AdresarExport = New IO.DirectoryInfo(IO.Path.Combine(AdresarRoot.FullName, "export"))
        AdresarImport = New IO.DirectoryInfo(IO.Path.Combine(AdresarRoot.FullName, "import"))

        Return lRet
    End Function

    ''' <summary>
    ''' Adds a Critical entry with pHlaska when the content is empty, and another when writing
    ''' pObsah to pSubor fails. The write is attempted in both cases.
    ''' </summary>
    Private Sub LogChyby(ByRef pChyby As List(Of ObneDor.Fw.Win.Info.ListRiadok), pSubor As String, pObsah As String, pHlaska As String)
        If ExtensionsString.IsEmpty(pObsah) Then
            pChyby.Add(New Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = pHlaska})
        End If
        If Subory.StrToFile(pObsah, pSubor, False, "") = False Then
            pChyby.Add(New Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = $"Nie je možné uložiť súbor: ""{pSubor}""!"})
        End If
    End Sub

    ''' <summary>
    ''' Download batch: sets the terminal time and overwrites both the text list and its converted
    ''' .blt copy. The file paths are relative ("export\..."), the same relative paths BConvert
    ''' receives in ExportKartyVsetko.
    ''' </summary>
    Private Function VytvorCmbExport(pSubor As IO.FileInfo) As Boolean
        Dim lCmb = String.Empty

        lCmb += $"ECHO: Nahravam data do terminalu{vbCrLf}"
        lCmb += $"DIRECTION: DOWNLOAD{vbCrLf}"
        lCmb += $"SETTIME{vbCrLf}"
        lCmb += $"FILE(OVERWRITE): export\ciselnik.txt{vbCrLf}"
        lCmb += $"FILE(OVERWRITE): export\ciselnik.blt{vbCrLf}"

        Return Subory.StrToFile(lCmb, pSubor.FullName, False, "")
    End Function

    ''' <summary>
    ''' Upload batch: DESTDIR is the local folder passed through Retazce.AddBs and upper-cased, and
    ''' FILE names the terminal file by its bare name, for example "vydaj.txt", so the upload lands
    ''' where ImportPolozkyVsetko then looks for lSubor.
    ''' </summary>
    Private Function VytvorCmbImport(pSubor As IO.FileInfo, pAdresar As String, pSuborObsah As String) As Boolean
        Dim lCmb = String.Empty
        Dim lAdresar = Retazce.AddBs(pAdresar).ToUpper

        lCmb += $"ECHO: Odosielam data z terminálu do PC{vbCrLf}"
        lCmb += $"DIRECTION: UPLOAD{vbCrLf}"
        lCmb += $"DESTDIR: {lAdresar}{vbCrLf}"
        lCmb += $"FILE(OVERWRITE): {pSuborObsah}{vbCrLf}"

        Return Subory.StrToFile(lCmb, pSubor.FullName, False, "")
    End Function

    ''' <summary>
    ''' Two-line batch that deletes the named file on the terminal; used only after a fully
    ''' successful import the user confirms.
    ''' </summary>
    Private Function VytvorCmbDelete(pSubor As IO.FileInfo, pSuborObsah As String) As Boolean
        Dim lCmb = String.Empty

        lCmb += $"ECHO: Pracujem{vbCrLf}"
        lCmb += $"DELETE: {pSuborObsah}{vbCrLf}"

        Return Subory.StrToFile(lCmb, pSubor.FullName, False, "")
    End Function

    ''' <summary>
    ''' Steps: clear errors, check initialization, ensure the export folder, require BConvert.exe,
    ''' write export.cmb, find the store, build ciselnik.txt. Only when no Critical entry exists
    ''' does it convert and transfer. It returns True once both programs have been launched; their
    ''' results are not checked.
    ''' </summary>
    Public Overrides Function ExportKartyVsetko(pSkladOid As System.Guid, ByRef pChyby As List(Of Info.ListRiadok)) As Boolean
        pChyby.Clear()

        If AdresarExport Is Nothing Then
            pChyby.Add(New Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = "Chybná inicializácia!"})
            Return False
        End If


        '01 adresar
        Dim lSklad As tSklad
        If Not Subory.AdresarKontrolaVytvor(AdresarExport.FullName, True) Then
            pChyby.Add(New Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = $"Nie je možné vytvoriť adresár ""{AdresarExport.FullName}""!"})
            Return False
        End If

        '04 convert
        Dim lSuborBConvert = New IO.FileInfo(IO.Path.Combine(AdresarRoot.FullName, "BConvert.exe"))
        If Not lSuborBConvert.Exists Then
            pChyby.Add(New Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = $"Neexistuje súbor ""{lSuborBConvert.FullName}""!"})
            Return False
        End If

        '05 cmb
        Dim lSuborCmb = New IO.FileInfo(IO.Path.Combine(AdresarExport.FullName, "export.cmb"))
        If Not VytvorCmbExport(lSuborCmb) Then
            pChyby.Add(New Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = $"Nie je možné vytvoriť súbor ""{lSuborCmb.FullName}""!"})
            Return False
        End If

        '07 export
        lSklad = Uow.FindObjectByOid(Of tSklad)(pSkladOid, False)
        If lSklad Is Nothing Then
            pChyby.Add(New Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = $"Neexistuje sklad s Oid = ""{pSkladOid}""!"})
            Return False
        End If

        '08 ciselník
        Dim lSuborCiselnik = New IO.FileInfo(IO.Path.Combine(AdresarExport.FullName, "ciselnik.txt"))
        Dim lObsahCiselnik = String.Empty
        ' A store with no cards leaves lObsahCiselnik empty, which LogChyby turns into a Critical
        ' error.
        ExportKarty(lSklad, lObsahCiselnik)

        'log
        LogChyby(pChyby, lSuborCiselnik.FullName, lObsahCiselnik, "Zoznam kariet je prázdy (ciselnik.txt)!")
        ' Any Critical entry, from an empty list or a failed write, stops here before the terminal
        ' is contacted, so the terminal keeps its previous list.
        If pChyby.Where(Function(x) x.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical).Count > 0 Then
            Return False
        End If

        '09 export.cmb
        Fw.Win.SpolFun.WaitForStartApp(True, "Komunikácia s terminálom...", "ČP", Nothing, Nothing, False)
        ' The input and output paths match the FILE lines in export.cmb, so this conversion has to
        ' run before PtComm3 sends ciselnik.blt.
        Systemove.Spust(lSuborBConvert.FullName, ProcessWindowStyle.Normal, True, False, {"/input:""export\ciselnik.txt"" /output:""export\ciselnik.blt"" /fieldno:1 /fieldsep:; /error:""export\chyba.txt"""})
        ' The COM port and terminal address come from the computer settings; the address is
        ' trimmed before use.
        Systemove.Spust(EXE.FullName, ProcessWindowStyle.Normal, True, False, {$"/exit /comport:{Ade.Nastavenia.Pocitac.BrinotiaComPort} /ptaddr:{Ade.Nastavenia.Pocitac.BrinotiaAdresa.Trim} /batch:""{lSuborCmb.FullName}"""})
        ' Closes the wait window opened before the two program runs.
        Fw.Win.SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
        Return True
    End Function

    ''' <summary>
    ''' Loads the store's cards through VratKartyView with the configured price level, shows a
    ''' splash sized to the record count, and writes one line per record with WriteLine. The whole
    ''' text is returned through pVysledok; an empty view yields an empty string. The splash is
    ''' closed after the loop.
    ''' </summary>
    Private Sub ExportKarty(pSklad As tSklad, ByRef pVysledok As String)
        pVysledok = String.Empty
        Dim lPozicia As Integer
        Dim lTextIO = New System.IO.StringWriter
        Dim lKlucovePole = Ade.Nastavenia.Pocitac.BrinotiaKlucovePole
        Dim lKartyView = VratKartyView(Uow, pSklad, Ade.Nastavenia.Pocitac.BrinotiaCena)
        Fw.Win.AplikaciaWin.SplashInit(lKartyView.Count, "Prenosný terminál, aktualizácia kariet", String.Empty, String.Empty, True, False)

        For Each lKartaRecord As ViewRecord In lKartyView
            lPozicia += 1
            ' Only the progress text; a record without a name shows "Bez názvu".
            Dim lPopis = If(lKartaRecord("Katalog.Nazov"), "Bez názvu").ToString
            Fw.Win.AplikaciaWin.SplashUpdate(lPopis, String.Empty, lPozicia, False)
            lTextIO.WriteLine(ExportKartyRiadok(lKartaRecord, lKlucovePole))
        Next
        pVysledok = lTextIO.ToString
        Fw.Win.AplikaciaWin.SplashClose(False)
    End Sub

    ''' <summary>
    ''' Builds "key;name;price", where the key is the EAN or the catalog number depending on the
    ''' setting, and the price is CenaDphPredaj formatted with ToStringInvariant(2, 2). For any
    ''' other key value the line stays empty.
    ''' </summary>
    Private Function ExportKartyRiadok(pKartaVR As ViewRecord, pKluc As tNastaveniaEcoSunPocitac.eKlucovePole) As String
        Dim lRiadok = String.Empty

        Dim lCislo = CStr(If(pKartaVR("Katalog.Cislo"), String.Empty)).ToString
        Dim lEan = CStr(If(pKartaVR("Katalog.EAN"), String.Empty)).ToString
        ExtensionsString.IfEmpty(lEan, lCislo)

        Dim lNazov = CStr(If(pKartaVR("Katalog.Nazov"), String.Empty)).ToString
        Dim lCena = CDec(pKartaVR("CenaDphPredaj")).ToStringInvariant(2, 2)

        Select Case pKluc
            Case tNastaveniaEcoSunPocitac.eKlucovePole.EAN
                lRiadok = $"{lEan};{lNazov};{lCena}"
            Case tNastaveniaEcoSunPocitac.eKlucovePole.Cislo
                lRiadok = $"{lCislo};{lNazov};{lCena}"
        End Select

        Return lRiadok
    End Function

    ''' <summary>
    ''' Moves the file into the "spracovany" subfolder for OK and into "zle" for any other value,
    ''' numbered by the count of existing "&lt;name&gt;_*.txt" files plus one. For example, with two
    ''' earlier vydaj_*.txt files in "spracovany", vydaj.txt becomes vydaj_00003.txt. A missing
    ''' source, a folder that cannot be created or a failed move ends the method quietly and leaves
    ''' the file where it was.
    ''' </summary>
    Private Sub SuborPreloz(pSubor As IO.FileInfo, pAkoPresun As eSuborPresun)
        If pSubor.Exists = False Then Exit Sub

        Dim lAdresar = New IO.DirectoryInfo(IO.Path.Combine(pSubor.DirectoryName, If(pAkoPresun = eSuborPresun.OK, "spracovany", "zle")))
        If Subory.AdresarKontrolaVytvor(lAdresar.FullName, True) = False Then Exit Sub

        Dim lCisloSuboru = lAdresar.GetFiles(String.Format("{0}_*.txt", IO.Path.GetFileNameWithoutExtension(pSubor.Name)), IO.SearchOption.TopDirectoryOnly).Count + 1
        Dim lSubor = New IO.FileInfo(IO.Path.Combine(pSubor.DirectoryName, If(pAkoPresun = eSuborPresun.OK, "spracovany", "zle"), $"{IO.Path.GetFileNameWithoutExtension(pSubor.Name)}_{lCisloSuboru:00000}.txt"))
        Try
            pSubor.MoveTo(lSubor.FullName)
        Catch ex As Exception
            'skipped
        End Try
    End Sub

    ''' <summary>
    ''' Always clears the list, adds the unsupported message and returns False.
    ''' </summary>
    Public Overrides Function ExportDokladyVsetko(pDoklady As List(Of tDoklad), ByRef pChyby As List(Of Info.ListRiadok)) As Boolean
        pChyby.Clear()
        pChyby.Add(New Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = $"Brinotia HT630 nepodporuje túto funkcionalitu!"})
        Return False
    End Function

    ''' <summary>
    ''' Always clears the list, adds the unsupported message and returns False.
    ''' </summary>
    Public Overrides Function ImportDokladyVsetko(ByRef pChyby As List(Of Info.ListRiadok)) As Boolean
        pChyby.Clear()
        pChyby.Add(New Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = $"Brinotia HT630 nepodporuje túto funkcionalitu!"})
        Return False
    End Function

    ''' <summary>
    ''' Steps: check initialization, ask the user for a store, pick the terminal file from the
    ''' document's class, upload it, parse each line into an item, recompute totals, optionally
    ''' delete the file on the terminal and archive the local copy. Bad lines are logged and
    ''' skipped, so good lines are still imported.
    ''' </summary>
    Public Overrides Function ImportPolozkyVsetko(pDoklad As tDoklad, ByRef pChyby As List(Of Info.ListRiadok)) As Boolean

        pChyby.Clear()
        If AdresarImport Is Nothing Then
            pChyby.Add(New Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = "Chybná inicializácia!"})
            Return False
        End If

        '00 vyber sklad
        Dim lDialogSklad As New DialogVyberSklad(AWE)
        ' Cancelling the store dialog is reported as a Critical error.
        If lDialogSklad.ShowDialog <> DialogResult.OK Then
            pChyby.Add(New Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = $"Operácia zrušená!"})
            Return False
        End If

        ' Looked up in the document's unit of work, so the cards found below and the new items
        ' belong to the document's session.
        Dim lSklad = pDoklad.Uow.FindObjectByOid(Of tSklad)(lDialogSklad.SkladOid, False)
        If lSklad Is Nothing Then
            pChyby.Add(New Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = $"Nenájdený sklad, Oid = ""{lDialogSklad.SkladOid}""!"})
            Return False
        End If

        Dim lTypKlucaKarty As String
        ' Maps the key setting to the catalog property used in the card criteria, for example EAN
        ' gives "Katalog.EAN = ?".
        Select Case Ade.Nastavenia.Pocitac.BrinotiaKlucovePole
            Case tNastaveniaEcoSunPocitac.eKlucovePole.EAN
                lTypKlucaKarty = "EAN"
            Case tNastaveniaEcoSunPocitac.eKlucovePole.Cislo
                lTypKlucaKarty = "Cislo"
            Case Else
                lTypKlucaKarty = String.Empty
        End Select

        Dim lAdresar As IO.DirectoryInfo = Nothing
        Dim lSubor As IO.FileInfo = Nothing
        Dim lCmb As IO.FileInfo = Nothing
        Dim lTyp As eTypDoklad

        'kontroly
        If TypeOf (pDoklad) Is tDokladVE Then
            lAdresar = New IO.DirectoryInfo(IO.Path.Combine(AdresarImport.FullName, "vydaj"))
            lSubor = New IO.FileInfo(IO.Path.Combine(lAdresar.FullName, "vydaj.txt"))
            lCmb = New IO.FileInfo(IO.Path.Combine(lAdresar.FullName, "vydaj.cmb"))
            lTyp = eTypDoklad.Vydaj
        End If

        If TypeOf (pDoklad) Is tDokladPE Then
            lAdresar = New IO.DirectoryInfo(IO.Path.Combine(AdresarImport.FullName, "prijem"))
            lSubor = New IO.FileInfo(IO.Path.Combine(lAdresar.FullName, "prijem.txt"))
            lCmb = New IO.FileInfo(IO.Path.Combine(lAdresar.FullName, "prijem.cmb"))
            lTyp = eTypDoklad.Prijem
        End If

        If TypeOf (pDoklad) Is tDokladVI Then
            lAdresar = New IO.DirectoryInfo(IO.Path.Combine(AdresarImport.FullName, "vydaj"))
            lSubor = New IO.FileInfo(IO.Path.Combine(lAdresar.FullName, "vydaj.txt"))
            lCmb = New IO.FileInfo(IO.Path.Combine(lAdresar.FullName, "vydaj.cmb"))
            lTyp = eTypDoklad.InternyVydaj
        End If

        If TypeOf (pDoklad) Is tDokladPI Then
            lAdresar = New IO.DirectoryInfo(IO.Path.Combine(AdresarImport.FullName, "prijem"))
            lSubor = New IO.FileInfo(IO.Path.Combine(lAdresar.FullName, "prijem.txt"))
            lCmb = New IO.FileInfo(IO.Path.Combine(lAdresar.FullName, "prijem.cmb"))
            lTyp = eTypDoklad.InternyPrijem
        End If

        If TypeOf (pDoklad) Is tDokladODPFV Then
            lAdresar = New IO.DirectoryInfo(IO.Path.Combine(AdresarImport.FullName, "vydaj"))
            lSubor = New IO.FileInfo(IO.Path.Combine(lAdresar.FullName, "vydaj.txt"))
            lCmb = New IO.FileInfo(IO.Path.Combine(lAdresar.FullName, "vydaj.cmb"))
            lTyp = eTypDoklad.ObjednavkaDosla
        End If

        If TypeOf (pDoklad) Is tDokladOVPFD Then
            lAdresar = New IO.DirectoryInfo(IO.Path.Combine(AdresarImport.FullName, "prijem"))
            lSubor = New IO.FileInfo(IO.Path.Combine(lAdresar.FullName, "prijem.txt"))
            lCmb = New IO.FileInfo(IO.Path.Combine(lAdresar.FullName, "prijem.cmb"))
            lTyp = eTypDoklad.ObjednavkaVystavena
        End If

        If TypeOf (pDoklad) Is tDokladInventura Then
            lAdresar = New IO.DirectoryInfo(IO.Path.Combine(AdresarImport.FullName, "invent"))
            lSubor = New IO.FileInfo(IO.Path.Combine(lAdresar.FullName, "inventur.txt"))
            lCmb = New IO.FileInfo(IO.Path.Combine(lAdresar.FullName, "inventur.cmb"))
            lTyp = eTypDoklad.Inventura
        End If

        ' No document class matched, so there is no folder, file or batch to use.
        If (lAdresar Is Nothing) Or (lSubor Is Nothing) Then
            pChyby.Add(New Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = "Chybná inicializácia!"})
            Return False
        End If

        '01 adresár pre import - vydaj, prijem
        If Not Subory.AdresarKontrolaVytvor(lAdresar.FullName, True) Then
            pChyby.Add(New Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = $"Nie je možné vytvoriť adresár ""{lAdresar.FullName}""!"})
            Return False
        End If

        '04 cmb
        If Not VytvorCmbImport(lCmb, lAdresar.FullName, lSubor.Name) Then
            pChyby.Add(New Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = $"Nie je možné vytvoriť súbor ""{lCmb.FullName}""!"})
            Return False
        End If

        '05 import
        Fw.Win.SpolFun.WaitForStartApp(True, "Komunikácia s terminálom...", "ČP", Nothing, Nothing, False)
        ' One PtComm3 run; whether it worked is judged only by whether lSubor exists afterwards.
        Systemove.Spust(EXE.FullName, ProcessWindowStyle.Normal, True, False, {$"/exit /comport:{Ade.Nastavenia.Pocitac.BrinotiaComPort} /ptaddr:{Ade.Nastavenia.Pocitac.BrinotiaAdresa.Trim} /batch:""{lCmb.FullName}"""})
        Fw.Win.SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)

        '06 subor
        If Not lSubor.Exists Then
            pChyby.Add(New Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = $"Z terminálu sa nenačítal súbor ""{lSubor.FullName}""!"})
            Return False
        End If

        Dim lObsah As String
        Try
            ' A read failure is treated like an empty file: reported, archived under "zle", and
            ' the import stops.
            lObsah = Subory.FileToStr(lSubor.FullName)
        Catch ex As Exception
            lObsah = String.Empty
        End Try

        If ExtensionsString.IsEmpty(lObsah) Then
            pChyby.Add(New Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = $"Nie je možné načítať, alebo je prázdny súbor ""{lSubor.FullName}""!"})
            SuborPreloz(lSubor, eSuborPresun.Chybny)
            Return False
        End If

        Dim lPocitadlo = 0
        ' Splitting on CR and then removing CR and LF handles CRLF endings: "A;1\r\nB;2" gives
        ' "A;1" and "B;2". lPocitadlo also counts blank pieces, so error messages give the line's
        ' position in the file.
        For Each lRiadok In lObsah.Split(New Char() {vbCr})
            lPocitadlo += 1
            lRiadok = lRiadok.Replace(vbCr, String.Empty).Replace(vbLf, String.Empty)

            If ExtensionsString.IsEmpty(lRiadok) Then
                Continue For
            End If

            ' Nothing means the line does not have exactly two fields or its quantity cannot be
            ' converted; the loop goes on so every bad line is reported.
            Dim lTxt = clsRiadokTXT.VratMa(lRiadok)
            If lTxt Is Nothing Then
                pChyby.Add(New Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = $"Chybný {lPocitadlo}. riadok v CSV ""{lRiadok}""!"})
                Continue For
            End If

            '00 vyhladam kartu
            Dim lKarta As tKarta = CType(pDoklad.Uow, Session). _
                FindObject(Of tKarta)(CriteriaOperator.Parse($"({NameOf(tKarta.Sklad)} = ?) And ({NameOf(tPol.Katalog)}.{lTypKlucaKarty} = ?)", lSklad.Oid, lTxt.Kluc))
            ' The criteria match the selected store and the catalog key, for example "(Sklad = ?)
            ' And (Katalog.EAN = ?)" with the store Oid and lTxt.Kluc. A key without a card is
            ' logged and skipped.
            If lKarta Is Nothing Then
                pChyby.Add(New Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = $"Nenájdená skladová karta, sklad: ""{lSklad.Cislo}"", {lTypKlucaKarty}: ""{lTxt.Kluc}""!"})
                Continue For
            End If

            '01 nacitam cenu
            CType(pDoklad, tDokladFenrevelShop).CenyNaKarte.ZaDatum = Now.Date
            CType(pDoklad, tDokladFenrevelShop).CenyNaKarte.CenovaHladina = Ade.Nastavenia.Pocitac.BrinotiaCena
            CType(pDoklad, tDokladFenrevelShop).CenyNaKarte.CenaVypocet = pDoklad.DphVypocet
            CType(pDoklad, tDokladFenrevelShop).CenyNaKarte.SkladNeviazany = lSklad.Neviazany
            pDoklad.Uow.PomocnyObjekt = CType(pDoklad, tDokladFenrevelShop).CenyNaKarte
            CType(pDoklad, tDokladFenrevelShop).CenyNaKarte.PripravPoliaPreCenuKarty(pDoklad.Uow)

            '02 sumarizacia
            Dim lPol As tPol = Nothing
            ' With BrinotiaKumulovat, a card already on the document gets the quantity added. For
            ' example "123;2" and "123;3" give one item with 5, and items present before the
            ' import are matched too. Without it, each line makes a new item.
            If Ade.Nastavenia.Pocitac.BrinotiaKumulovat Then
                ' Only tPol items are searched, and the first one whose card Oid matches is taken.
                lPol = pDoklad.PolozkyBase.OfType(Of tPol)().Where(Function(pol) pol.SkladKarta.Oid = lKarta.Oid).Select(Function(pol) pol).FirstOrDefault()
            End If

            '03 vytvorim polozku podla parametra
            If lPol Is Nothing Then
                ' The item class follows the document kind: tPolFS for issues and receipts,
                ' tPolOPF for orders, tPolInv for inventory.
                Select Case lTyp
                    Case eTypDoklad.Vydaj, eTypDoklad.Prijem, eTypDoklad.InternyVydaj, eTypDoklad.InternyPrijem
                        lPol = New tPolFS(pDoklad.Uow)

                    Case eTypDoklad.ObjednavkaDosla, eTypDoklad.ObjednavkaVystavena
                        lPol = New tPolOPF(pDoklad.Uow)

                    Case eTypDoklad.Inventura
                        lPol = New tPolInv(pDoklad.Uow)

                    Case Else
                        lPol = Nothing
                End Select
            End If

            If lPol Is Nothing Then
                pChyby.Add(New Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = $"Chybný typ importu položiek!"})
                Continue For
            End If

            '04 nastavim polozku (vysklad) a plpocitam podla nej sumarne hodnoty
            lPol.SetDokladFenrevelShop(CType(pDoklad, tDokladFenrevelShop))
            lPol.SkladKarta = lKarta
            lPol.Cislo = lKarta.Katalog.Cislo
            lPol.Nazov = lKarta.Katalog.NazovAleboVariantNazov
            lPol.DphSadzba = lKarta.DajDphSadzba
            lPol.MJ = lKarta.Katalog.MJ
            lPol.CenovaHladina = Ade.Nastavenia.Pocitac.BrinotiaCena

            '05 naskladnujem
            Select Case lTyp
                Case eTypDoklad.Vydaj, eTypDoklad.ObjednavkaDosla, eTypDoklad.InternyVydaj
                    lPol.Vydaj += lTxt.Mnozstvo
                    lPol.Vydaj_mj = lPol.Vydaj
                Case eTypDoklad.Prijem, eTypDoklad.Inventura, eTypDoklad.ObjednavkaVystavena, eTypDoklad.InternyPrijem
                    lPol.Prijem += lTxt.Mnozstvo
                    lPol.Prijem_mj = lPol.Prijem
            End Select
        Next

        '09 prepocitam doklad
        pDoklad.Sumcen(True)

        ' Totals are recomputed once after the loop, even when errors occurred, so items from good
        ' lines stay on the document. Success requires no Critical entry at all.
        Dim lOK = pChyby.Where(Function(x) x.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical).Count = 0
        If lOK Then
            '06 vymazem obsah terminalu
            If Info.Yn("Import prebehol v poriadku, vymazať doklad z terminálu?") Then
                ' Deleting is offered only on full success and done only after the user confirms,
                ' with its own delete.cmb in the same folder. If that batch cannot be written, the
                ' method returns False before the local file is archived.
                lCmb = New IO.FileInfo(IO.Path.Combine(lAdresar.FullName, "delete.cmb"))
                If Not VytvorCmbDelete(lCmb, lSubor.Name) Then
                    pChyby.Add(New Info.ListRiadok With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = $"Nie je možné vytvoriť súbor ""{lCmb.FullName}""!"})
                    Return False
                End If

                Fw.Win.SpolFun.WaitForStartApp(True, "Komunikácia s terminálom...", "ČP", Nothing, Nothing, False)
                Systemove.Spust(EXE.FullName, ProcessWindowStyle.Normal, True, False, {$"/exit /comport:{Ade.Nastavenia.Pocitac.BrinotiaComPort} /ptaddr:{Ade.Nastavenia.Pocitac.BrinotiaAdresa.Trim} /batch:""{lCmb.FullName}"""})
                Fw.Win.SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
            End If
        End If

        '07 premenovanie suboru
        SuborPreloz(lSubor, If(lOK, eSuborPresun.OK, eSuborPresun.Chybny))
        ' The uploaded file has been archived as processed or failed whether or not the terminal
        ' copy was deleted.
        Return lOK
    End Function

    '-----------------------------------------------------------------------------------------------

    Private Class clsRiadokTXT

        ''' <summary>
        ''' The first field exactly as read, compared against the EAN or catalog number without
        ''' trimming.
        ''' </summary>
        Public Kluc As String
        Public Mnozstvo As Decimal

        ''' <summary>
        ''' Splits on ";" and requires exactly two fields; the quantity goes through
        ''' ExtensionsString.ToDecimal, and an exception yields Nothing. For example "123;2;x" gives
        ''' Nothing because it has three fields.
        ''' </summary>
        Public Shared Function VratMa(pRiadok As String) As clsRiadokTXT
            Dim lRet As clsRiadokTXT = Nothing

            Dim lG = pRiadok.Split(";")

            If lG.Count <> 2 Then Return Nothing

            lRet = New clsRiadokTXT
            Try
                lRet.Kluc = lG(0)
                lRet.Mnozstvo = ExtensionsString.ToDecimal(lG(1))
            Catch ex As Exception
                lRet = Nothing
            End Try
            Return lRet
        End Function
    End Class

    ''' <summary>
    ''' Shared, so callers can check the configuration flag without creating a terminal; it returns
    ''' False unless the flag is on.
    ''' </summary>
    Public Shared Function VratJeZapnuty(pADE As AplikaciaDataEcosun) As Boolean
        Dim lRet As Boolean

        If pADE.Nastavenia.Pocitac.BrinotiaHT630Zapnuty Then
            lRet = True
        End If

        Return lRet
    End Function

    ''' <summary>
    ''' SuborPreloz sends OK to "spracovany" and every other value, Nedefinovany included, to "zle".
    ''' </summary>
    Private Enum eSuborPresun
        Nedefinovany
        OK
        Chybny
    End Enum

    ''' <summary>
    ''' Set from the document's class in ImportPolozkyVsetko; it decides the item class and whether
    ''' quantities go to Vydaj or Prijem.
    ''' </summary>
    Private Enum eTypDoklad
        Nedefinovany
        Vydaj           '-pri export z terminálu
        Prijem          '-pri export z terminálu
        Inventura       '-pri export z terminálu
        ObjednavkaDosla
        ObjednavkaVystavena
        InternyVydaj    '-pri export z terminálu
        InternyPrijem   '-pri export z terminálu
    End Enum

End Class
