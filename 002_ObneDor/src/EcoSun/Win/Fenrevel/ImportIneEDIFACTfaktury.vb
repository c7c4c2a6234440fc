' Windows form for importing one EDIFACT file. The user picks a directory, an .edi file, a
' document type filtered by the caller code, and a warehouse. The Import button runs Validator,
' then ImportSpusti1, which prepares a "nacitane" subfolder and passes the file to ImportCSV.
' ImportCSV checks the file and reports each problem as a message string, passed back up through
' ByRef parameters to the button handler, which shows it. ImportSpusti runs the same check for
' every .edi file in a directory, with a "Zaloha" subfolder, and the two header builders share
' writerTXT and the unit of work passed in. Option Compare Text makes every string comparison here
' case-insensitive.
Option Compare Text
Imports DevExpress.Xpo
Imports System.IO
Imports System.Text
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Public Class ImportIneEDIFACTfaktury
    Inherits Fw.Win.bXtraForm

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Full constructor used by callers. odkial is the caller code that later selects the
    ''' document-type filter and the wording of the result message.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, odkial As String, Optional ByVal objektImportu As Fw.Data.XPObjectObneDor = Nothing)

        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        lodkial = odkial
        lObjektImportu = objektImportu

        ' InitValues must run after lodkial is set, since it builds its movement-type filter from
        ' it.
        InitValues()

        Me.Icon = Fw.Win.AplikaciaWin.MainForm.Icon   ' Pridane kvoli zmene ikony pri Fw dialogoch
    End Sub


#Region "Deklarácie"
    Private tempUserDirectory As String

    Dim lodkial As String
    Dim lObjektImportu As Fw.Data.XPObjectObneDor

    ''' <summary>
    ''' Log writer that both header builders write to; it must be open before either of them is
    ''' called.
    ''' </summary>
    Private writerTXT As StreamWriter
    ''' <summary>
    ''' Passing False makes this encoding write UTF-8 without a byte order mark.
    ''' </summary>
    Private utf8WithoutBom As New UTF8Encoding(False)
    ''' <summary>
    ''' File name for the EDIFACT processing protocol.
    ''' </summary>
    Private resultFileName As String = "EDIFACT_protokol.txt"
#End Region


#Region "Privatne metody"

    ''' <summary>
    ''' Fills both lookups from one new unit of work, so the chosen document type and warehouse come
    ''' from the same session.
    ''' </summary>
    Private Sub InitValues()
        Dim lUow As New Data.UnitOfWorkEcoSun(Me.AplikaciaData)

        Dim xpc As Fw.Data.XPCollectionSun

        ' Caller code to movement type: PE gives 100, VE gives 200, OD and fenrevel give 400. Any other
        ' code, including "pol", falls back to 100.
        If lodkial = "PE" Then
            xpc = New Fw.Data.XPCollectionSun(lUow, GetType(Data.tDokladTyp), DevExpress.Data.Filtering.CriteriaOperator.Parse("TypPohybu.Kod = 100"))

        ElseIf lodkial = "VE" Then
            xpc = New Fw.Data.XPCollectionSun(lUow, GetType(Data.tDokladTyp), DevExpress.Data.Filtering.CriteriaOperator.Parse("TypPohybu.Kod = 200"))
        ElseIf lodkial = "OD" Then
            xpc = New Fw.Data.XPCollectionSun(lUow, GetType(Data.tDokladTyp), DevExpress.Data.Filtering.CriteriaOperator.Parse("TypPohybu.Kod = 400"))

        ElseIf lodkial = "fenrevel" Then
            xpc = New Fw.Data.XPCollectionSun(lUow, GetType(Data.tDokladTyp), DevExpress.Data.Filtering.CriteriaOperator.Parse("TypPohybu.Kod = 400"))
        Else
            xpc = New Fw.Data.XPCollectionSun(lUow, GetType(Data.tDokladTyp), DevExpress.Data.Filtering.CriteriaOperator.Parse("TypPohybu.Kod = 100"))

        End If

        ' The document type lookup displays Kod, shows Kod and Nazov columns and stores the Oid.
        ' Because of Option Compare Text, "pe" or "Pe" select the same filter as "PE".
        Fw.Win.SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", xpc, "Oid", New String() {"Kod", "Nazov"})


        ' Warehouses are not filtered; the lookup displays Cislo, shows Cislo and Nazov and stores
        ' the Oid.
        Fw.Win.SpolFun.BindXpoLookupView(BLookUpEditSklad, "Cislo", Fw.Data.DataSpolFun.GetView(Of Data.tSklad)(lUow), "Oid", New String() {"Cislo", "Nazov"})

    End Sub

    ''' <summary>
    ''' Checks only the directory field. An empty or nonexistent directory shows a prohibition
    ''' message, moves focus back to the field and returns False, so the Import handler stops before
    ''' any file access.
    ''' </summary>
    Private Function Validator() As Boolean

        If BButtonEditAdresar.Text.IsEmpty Then
            Fw.Win.Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Return False
        End If

        If Not My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) Then
            Fw.Win.Info.Zakaz("Zadaný adresár neexistuje!")
            BButtonEditAdresar.Select()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Batch variant: checks pAdresar, creates its Zaloha subfolder if needed, then runs ImportCSV
    ''' for every *.edi file directly in pAdresar, without searching subfolders. A failing file does
    ''' not stop the loop: its message is appended on its own line and the overall result becomes
    ''' False, while successes only raise the counter.
    ''' </summary>
    Private Function ImportSpusti(pAdresar As String, ByRef pTextNavrat As String) As Boolean

        Dim lSubor As String = String.Empty
        Dim lAdresar As DirectoryInfo
        Dim lZaloha As DirectoryInfo
        Dim lSubory As FileInfo()
        Dim lVysledok As Boolean = True
        Dim lPocetSpracovanych As Integer
        pTextNavrat = String.Empty


        lAdresar = New DirectoryInfo(pAdresar)
        lZaloha = New DirectoryInfo(Path.Combine(lAdresar.FullName, "Zaloha"))

        If Subory.AdresarKontrola(lAdresar.FullName) = False Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", lAdresar.FullName)
            Return False
        End If

        If Subory.AdresarKontrolaVytvor(lZaloha.FullName, True) = False Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", lZaloha.FullName)
            Return False
        End If

        lSubory = lAdresar.GetFiles("*.edi", SearchOption.TopDirectoryOnly)

        If lSubory.Count = 0 Then
            pTextNavrat = String.Format("Adresár ""{0}"" neobsahuje žiadne TXT súbory!", lAdresar.FullName)
            Return False
        End If

        For Each lIFile As FileInfo In lSubory

            lSubor = String.Empty

            If ImportCSV(lIFile, lAdresar, lZaloha, lSubor) = False Then
                pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lSubor, vbCrLf)
                lVysledok = False
            Else
                lPocetSpracovanych = lPocetSpracovanych + 1
            End If

        Next

        ' Example: with no failures pTextNavrat is empty, so this yields a CRLF followed by the
        ' count line, and the Trim below strips that leading CRLF to leave "Počet spracovaných
        ' súborov: 3.". With failures, a blank line separates the messages from the count.
        pTextNavrat = String.Format("{0}{1}Počet spracovaných súborov: {2}.", pTextNavrat, vbCrLf, lPocetSpracovanych)
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray)

        Return lVysledok

    End Function

    ''' <summary>
    ''' Single-file variant called by the Import button. ImportCSV looks the file up by name inside
    ''' pAdresar, so only the Name of pSubor matters. It uses a "nacitane" subfolder, and the
    ''' counter can only reach 0 or 1.
    ''' </summary>
    Private Function ImportSpusti1(pAdresar As String, pSubor As String, ByRef pTextNavrat As String) As Boolean


        Dim lSubor As String = String.Empty
        Dim lsubor1 As FileInfo
        Dim lAdresar As DirectoryInfo
        Dim lNacitane As DirectoryInfo
        Dim lVysledok As Boolean = True
        Dim lPocetSpracovanych As Integer
        pTextNavrat = String.Empty


        lsubor1 = New FileInfo(pSubor)
        lAdresar = New DirectoryInfo(pAdresar)
        lNacitane = New DirectoryInfo(Path.Combine(lAdresar.FullName, "nacitane"))

        If Subory.AdresarKontrola(lAdresar.FullName) = False Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", lAdresar.FullName)
            Return False
        End If

        If Subory.AdresarKontrolaVytvor(lNacitane.FullName, True) = False Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", lNacitane.FullName)
            Return False
        End If


        lSubor = String.Empty

        If ImportCSV(lsubor1, lAdresar, lNacitane, lSubor) = False Then
            pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lSubor, vbCrLf)
            lVysledok = False
        Else
            lPocetSpracovanych = lPocetSpracovanych + 1
        End If

        ' Caller code "pol", in any letter case, reports the count as files; every other caller
        ' reports it as items.
        If lodkial = "pol" Then
            pTextNavrat = String.Format("{0}{1}Počet spracovaných súborov: {2}.", pTextNavrat, vbCrLf, lPocetSpracovanych)
        Else
            pTextNavrat = String.Format("{0}{1}Počet spracovaných položiek: {2}.", pTextNavrat, vbCrLf, lPocetSpracovanych)
        End If
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray)

        Return lVysledok

    End Function

    ''' <summary>
    ''' Validates one file found by name in pAdresar; iFile is the same name inside pZaloha. The
    ''' checks run in this order: missing file, unreadable or empty content, no line terminators,
    ''' wrong header. Each failed check sets pTextNavrat to a message with the full path and returns
    ''' False.
    ''' </summary>
    Private Function ImportCSV(pSubor As FileInfo, pAdresar As DirectoryInfo, pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean

        Dim iFile As FileInfo
        Dim oFile As FileInfo
        Dim lSubor As String
        Dim lUspech As Boolean = True
        pTextNavrat = String.Empty
        iFile = New FileInfo(Path.Combine(pZaloha.FullName, pSubor.Name))
        oFile = New FileInfo(Path.Combine(pAdresar.FullName, pSubor.Name))


        If oFile.Exists = False Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", oFile.FullName)
            Return False
        End If


        Try
            ' A read failure is treated like an empty file, so the next check reports both cases
            ' with one message.
            lSubor = Subory.FileToStr(oFile.FullName)
        Catch ex As Exception
            lSubor = String.Empty
        End Try

        ' Kontrola
        If lSubor.IsEmpty Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", oFile.FullName)
            Return False
        End If


        ' Counting CR characters minus one gives -1 only when the file has no CR at all. Only then
        ' is the EDIFACT apostrophe segment terminator counted instead, and a file with neither is
        ' rejected. Example: "UNB...'UNH...'" has no CR and two apostrophes, so pocet becomes 1.
        Dim pocet As Integer = Retazce.PocetVyskytov(lSubor, vbCr) - 1      'Ak je end of line oddeleny CRLF
        If pocet < 0 Then
            pocet = Retazce.PocetVyskytov(lSubor, "'") - 1    ' ak je end of line oddeleny '
            If pocet < 0 Then
                ' Nie sú zadané záznamy
                pTextNavrat = String.Format("Súbor ""{0}"" neobsahuje zaznamy s oddelovacom ' !", oFile.FullName)
                Return False
            End If
        End If


        ' The content must start with the UNA service string or directly with the UNB header.
        ' Option Compare Text also accepts "una" or "unb".
        If lSubor.Substring(0, 3) = "UNB" Or lSubor.Substring(0, 3) = "UNA" Then
            'Ok
        Else
            ' Neobsahuje štruktúru
            pTextNavrat = String.Format("Súbor ""{0}"" neobsahuje UNB - štruktúru !", oFile.FullName)
            Return False
        End If


        pTextNavrat = "Import rozpracovaný. Koniec !"
        Return False

    End Function

    ''' <summary>
    ''' Builds a receipt header from the segment text ria. The key is the third "+"-separated field,
    ''' cut before the first ChrW(136) and with every "Ë" removed, looked up in VS_DL. Example: for
    ''' "AAA+BBB+12Ë3" the key is "123". If no receipt has that key, a new tDokladPE with a fresh
    ''' Guid, DL set and the given type is created in lUow and returned; otherwise Nothing is
    ''' returned. Both branches write a line to writerTXT.
    ''' </summary>
    Private Function VytvorEdifactHlavickuPE(lUow As Data.UnitOfWorkEcoSun, ria As String, pdokladTyp As Data.tDokladTyp, uzexistuje As String, zapisatdoklad As Boolean) As Data.tDokladPE
        Dim lDokladPE1 As Data.tDokladPE = Nothing
        ' VS_DL
        If lUow.FindObject(Of Data.tDokladPE)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}= ? ", "VS_DL"), New Object() {Retazce.ChrTran(ria.Split("+")(2).Split(ChrW(136))(0), "Ë", "")})) Is Nothing Then
            zapisatdoklad = True
            lDokladPE1 = New Data.tDokladPE(lUow)
            lDokladPE1.Oid = Guid.NewGuid()
            lDokladPE1.DL = True
            lDokladPE1.VS_DL = ria.Split("+")(2).Split(ChrW(136))(0)
            ' The stored VS_DL goes through the same cut and "Ë" removal as the lookup key above,
            ' so it equals the value that was searched for.
            lDokladPE1.VS_DL = Retazce.ChrTran(lDokladPE1.VS_DL, "Ë", "")
            lDokladPE1.CisloKV = lDokladPE1.VS
            lDokladPE1.Typ = pdokladTyp
            uzexistuje = "nie"
            writerTXT.Write("Spracujem príjemku :" & Retazce.ChrTran(ria.Split("+")(2).Split(ChrW(136))(0), "Ë", ""))
            writerTXT.WriteLine()
        Else

            uzexistuje = "ano"
            writerTXT.Write("Príjemka existuje VS_DL:" & Retazce.ChrTran(ria.Split("+")(2).Split(ChrW(136))(0), "Ë", ""))
            writerTXT.WriteLine()
        End If

        Return lDokladPE1
    End Function


    ''' <summary>
    ''' Builds an incoming-order header keyed on the second "+"-separated field, with "Ë" removed,
    ''' looked up in CisloExternejOBJ. A match returns Nothing. Otherwise a new tDokladODPFV with a
    ''' fresh Guid, PF cleared and the given type is created in lUow and returned. Both branches
    ''' write to writerTXT.
    ''' </summary>
    Private Function VytvorEdifactHlavickuOD(lUow As Data.UnitOfWorkEcoSun, ria As String, pdokladTyp As Data.tDokladTyp, uzexistuje As String, zapisatdoklad As Boolean) As Data.tDokladODPFV
        Dim lDokladODPFV As Data.tDokladODPFV = Nothing
        If lUow.FindObject(Of Data.tDokladODPFV)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}= ? ", "CisloExternejOBJ"), New Object() {Retazce.ChrTran(ria.Split("+")(1), "Ë", "")})) Is Nothing Then
            zapisatdoklad = True
            lDokladODPFV = New Data.tDokladODPFV(lUow)
            lDokladODPFV.Oid = Guid.NewGuid()
            lDokladODPFV.PF = False
            lDokladODPFV.CisloExternejOBJ = ria.Split("+")(1)
            lDokladODPFV.CisloKV = lDokladODPFV.VS
            lDokladODPFV.Typ = pdokladTyp
            uzexistuje = "nie"
            writerTXT.Write("Spracujem objednávku došlú :" & Retazce.ChrTran(ria.Split("+")(1), "Ë", ""))
            writerTXT.WriteLine()
        Else
            uzexistuje = "ano"
            writerTXT.Write("Objednávka došlá existuje VS_DL:" & Retazce.ChrTran(ria.Split("+")(2).Split(ChrW(136))(0), "Ë", ""))
            writerTXT.WriteLine()

        End If
        Return lDokladODPFV
    End Function

#End Region

#Region "Udalosti"


    ''' <summary>
    ''' Starts the folder browser at the current field value. The field changes only when the user
    ''' confirms with OK, so cancelling keeps the old directory.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim lDialog As New FolderBrowserDialog

        lDialog.RootFolder = System.Environment.SpecialFolder.MyComputer
        lDialog.ShowNewFolderButton = True

        lDialog.Description = "Adresár pre import"

        lDialog.SelectedPath = BButtonEditAdresar.Text

        If lDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            BButtonEditAdresar.Text = lDialog.SelectedPath
        End If

    End Sub


    ''' <summary>
    ''' A True result shows the message as information and closes the form. A False result shows it
    ''' as a prohibition and leaves the form open, so the user can change the inputs.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click

        Dim lText As String = String.Empty

        If Validator() = False Then Return

        If ImportSpusti1(BButtonEditAdresar.Text, BButtonEditSubor.Text, lText) Then
            Fw.Win.Info.Oznam(lText)
            Me.Close()
        Else
            Fw.Win.Info.Zakaz(lText)
        End If

    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Suggests the chosen directory as the starting folder, or My Documents with a trailing
    ''' backslash when the directory field is empty.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick

        Dim moje As OpenFileDialog = New OpenFileDialog
        Dim rozsirenie As String
        Dim udaj As String
        If BButtonEditAdresar.Text <> "" Then
            udaj = BButtonEditAdresar.Text
        Else
            udaj = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        moje.InitialDirectory = udaj
        moje.Filter = "EDI súbor (*.edi)|*.edi"
        moje.FilterIndex = 1
        moje.RestoreDirectory = True
        moje.Multiselect = False

        If moje.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim file As FileInfo = Nothing
            Dim len As Integer = moje.FileNames.Length
            Dim testStream As IO.Stream

            If len = 1 Then

                ' Opening the file is a probe. If it fails, for example because another program
                ' holds the file locked, testStream stays Nothing and the user is told the file is
                ' open elsewhere instead of the name being accepted.
                Try
                    testStream = moje.OpenFile()
                Catch

                    testStream = Nothing

                End Try


                If testStream IsNot Nothing Then
                    rozsirenie = moje.FileName

                    file = New FileInfo(rozsirenie)

                    ' Only the name is stored. The import later combines it with the directory
                    ' field, so the chosen file must lie in that directory.
                    BButtonEditSubor.Text = file.Name

                    ' The probe stream is closed at once, so the file is not held open while the
                    ' form waits for Import.
                    testStream.Close()
                    testStream.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If


            End If

        End If

    End Sub

#End Region

End Class
End Namespace
