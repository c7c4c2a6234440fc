' Windows form that takes a folder and one EDIFACT file (*.edi) from the user and runs checks on
' that file before import. The constructor stores the calling context and fills the document-type
' lookup, whose filter depends on that context, and the warehouse lookup. On the Import button,
' Validator checks the folder, then ImportSpusti1 makes a "nacitane" subfolder and passes the file
' to ImportCSV, which checks that it exists, that it can be read, how it is split into segments
' and how it starts. The header builders write their progress through writerTXT, so that writer
' has to be open before either of them runs.
Option Compare Text

Imports System.IO
Imports System.Text
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Fenrevel
Public Class ImportIneEDIFACTobjednavky

    Private tempUserDirectory As String
    Private lodkial As String
    Private lObjektImportu As XPObjectObneDor
    ''' <summary>
    ''' Shared log writer used by both header builders; nothing in them opens or checks it.
    ''' </summary>
    Private writerTXT As StreamWriter
    Private utf8WithoutBom As New UTF8Encoding(False)
    Private resultFileName As String = "EDIFACT_protokol.txt"

    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' The context code is stored before InitValues runs, because InitValues picks the
    ''' document-type filter from it.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, odkial As String, Optional objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        lodkial = odkial
        lObjektImportu = objektImportu
        InitValues()

        Me.Icon = AplikaciaWin.MainForm.Icon
    End Sub

    Private Sub InitValues()
        ' The unit of work is created here and then used by both lookup collections, so their
        ' objects stay tied to it for the life of the form.
        Dim lUow As New UnitOfWorkSelneRix(AplikaciaData)
        Dim dokladTypy As XPCollectionSun

        ' Option Compare Text makes these tests ignore case. "fenrevel" shares movement code 400 with
        ' "OD", and any other value falls back to 100.
        If lodkial = "PE" Then
            dokladTypy = New XPCollectionSun(lUow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 100"))
        ElseIf lodkial = "VE" Then
            dokladTypy = New XPCollectionSun(lUow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 200"))
        ElseIf lodkial = "OD" Then
            dokladTypy = New XPCollectionSun(lUow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 400"))
        ElseIf lodkial = "fenrevel" Then
            dokladTypy = New XPCollectionSun(lUow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 400"))
        Else
            dokladTypy = New XPCollectionSun(lUow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 100"))
        End If
        ' The lookup shows Kod and Nazov and keeps the chosen type's Oid as its value.
        SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladu, "Kod", dokladTypy, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)

        SpolFun.BindXpoLookupView(Me.BLookUpEditSklad, "Cislo", DataSpolFun.GetView(Of tSklad)(lUow, Nothing, Nothing), "Oid", New String() {"Cislo", "Nazov"}, Nothing, 0, -1, "EditValueObject")
    End Sub

    ''' <summary>
    ''' Returns False on the first failed check, shows a blocking message and moves focus back to
    ''' the folder editor, so the import never starts with an empty or missing folder.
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
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Batch variant: it sends every *.edi file directly in the folder (not in subfolders) to
    ''' ImportCSV with "Zaloha" as the backup folder. Each failure message is added to the result on
    ''' its own line and the loop carries on, so one bad file does not stop the rest. The result is
    ''' False if any file failed, and llcount counts only the files that passed.
    ''' </summary>
    Private Function ImportSpusti(pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim lImportOK As Boolean = True
        Dim ldirInfoVstup As DirectoryInfo
        Dim ldirInfoZaloha As DirectoryInfo
        Dim lsubory() As FileInfo
        Dim ltext As String
        Dim llcount As Integer

        ltext = String.Empty
        pTextNavrat = String.Empty
        ldirInfoVstup = New DirectoryInfo(pAdresar)
        ldirInfoZaloha = New DirectoryInfo(IO.Path.Combine(ldirInfoVstup.FullName, "Zaloha"))

        If Not Subory.AdresarKontrola(ldirInfoVstup.FullName) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", ldirInfoVstup.FullName)
            Return False
        End If

        ' The backup folder is made before any file is read, so a folder that cannot be created
        ' stops the run before any file is looked at.
        If Not Subory.AdresarKontrolaVytvor(ldirInfoZaloha.FullName, True) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", ldirInfoZaloha.FullName)
            Return False
        End If

        lsubory = ldirInfoVstup.GetFiles("*.edi", SearchOption.TopDirectoryOnly)
        If lsubory.Count() = 0 Then
            pTextNavrat = String.Format("Adresár ""{0}"" neobsahuje žiadne TXT súbory!", ldirInfoVstup.FullName)
            Return False
        End If

        For Each lsubor In lsubory
            ltext = String.Empty
            If Not ImportCSV(lsubor, ldirInfoVstup, ldirInfoZaloha, ltext) Then
                pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, ltext, vbCrLf)
                lImportOK = False
            Else
                llcount += 1
            End If
        Next
        pTextNavrat = String.Format("{0}{1}Počet spracovaných súborov: {2}.", pTextNavrat, vbCrLf, llcount)

        ' Removes the line breaks left at the ends of the text, so the message does not start or
        ' end with a blank line.
        pTextNavrat = pTextNavrat.Trim(vbCrLf)

        Return lImportOK

    End Function
    ''' <summary>
    ''' Single-file variant used by the Import button. llcount here is only ever 0 or 1, and the
    ''' closing wording says "files" only when the context is "pol" (matched without regard to
    ''' case).
    ''' </summary>
    Private Function ImportSpusti1(pAdresar As String, pSubor As String, ByRef pTextNavrat As String) As Boolean
        Dim lImportOK As Boolean = True
        Dim ldirInfoVstup As DirectoryInfo
        Dim ldirInfoZaloha As DirectoryInfo
        Dim lsubory As FileInfo
        Dim ltext As String
        Dim llcount As Integer

        ltext = String.Empty
        pTextNavrat = String.Empty


        ' pSubor holds only the file name taken from the file picker. ImportCSV joins its Name
        ' with pAdresar, so the file is read from the chosen folder even if it was picked from
        ' somewhere else.
        lsubory = New FileInfo(pSubor)
        ldirInfoVstup = New DirectoryInfo(pAdresar)
        ldirInfoZaloha = New DirectoryInfo(IO.Path.Combine(ldirInfoVstup.FullName, "nacitane"))
        If Not Subory.AdresarKontrola(ldirInfoVstup.FullName) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", ldirInfoVstup.FullName)
            Return False
        End If
        If Not Subory.AdresarKontrolaVytvor(ldirInfoZaloha.FullName, True) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", ldirInfoZaloha.FullName)
            Return False
        End If
        ltext = String.Empty
        If Not ImportCSV(lsubory, ldirInfoVstup, ldirInfoZaloha, ltext) Then
            pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, ltext, vbCrLf)
            lImportOK = False
        Else
            llcount += 1
        End If
        If lodkial = "pol" Then
            pTextNavrat = String.Format("{0}{1}Počet spracovaných súborov: {2}.", pTextNavrat, vbCrLf, llcount)
        Else
            pTextNavrat = String.Format("{0}{1}Počet spracovaných položiek: {2}.", pTextNavrat, vbCrLf, llcount)
        End If
        pTextNavrat = pTextNavrat.Trim(vbCrLf)
        Return lImportOK

    End Function

    ''' <summary>
    ''' Checks run in order: the file exists in pAdresar, it can be read and is not empty, it has
    ''' segment breaks, and it starts with an EDIFACT service segment. Each failure puts its own
    ''' message in pTextNavrat and returns False.
    ''' </summary>
    Private Function ImportCSV(pSubor As FileInfo, pAdresar As DirectoryInfo, pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim lImportOK As Boolean = True
        pTextNavrat = String.Empty
        Dim lsuborZaloha As New FileInfo(IO.Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim lsuborVstup As New FileInfo(IO.Path.Combine(pAdresar.FullName, pSubor.Name))
        Dim lsubor As String
        Dim lriadky As Integer
        If Not lsuborVstup.Exists Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", lsuborVstup.FullName)
            Return False
        End If

        ' Any read error is turned into an empty string, so an unreadable file and an empty file
        ' get the same message.
        Try
            lsubor = Subory.FileToStr(lsuborVstup.FullName)
        Catch ex As Exception
            lsubor = String.Empty
        End Try

        If lsubor.IsEmpty Then
            pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", lsuborVstup.FullName)
            Return False
        End If

        ' Segments are counted by carriage returns first. With none, the EDIFACT segment
        ' terminator ' is counted instead. For example, "UNB+x'UNH+y'" has no CR and two
        ' apostrophes, so lriadky = 1. A file with neither gives -1 and is rejected.
        lriadky = Retazce.PocetVyskytov(lsubor, vbCr) - 1
        If lriadky < 0 Then
            lriadky = Retazce.PocetVyskytov(lsubor, "'") - 1

            If lriadky < 0 Then
                pTextNavrat = String.Format("Súbor ""{0}"" neobsahuje zaznamy s oddelovacom ' !", lsuborVstup.FullName)
                Return False
            End If
        End If

        ' UNA (service string advice) or UNB (interchange header) must be the first three
        ' characters. Option Compare Text also accepts them in lower case.
        If lsubor.Substring(0, 3) = "UNB" Or lsubor.Substring(0, 3) = "UNA" Then
        Else
            pTextNavrat = String.Format("Súbor ""{0}"" neobsahuje UNB - štruktúru !", lsuborVstup.FullName)
            Return False
        End If
        pTextNavrat = "Import rozpracovaný. Koniec !"
        Return False

    End Function


    ''' <summary>
    ''' Builds the header of a receipt from a segment. Its key is the third "+" element cut at
    ''' ChrW(136) with "Ë" removed, so for "BGM+220+ABC123" the key is "ABC123". When a receipt with
    ''' that VS_DL already exists, only a log line is written and Nothing is returned. Otherwise a
    ''' new tDokladPE is created with a fresh Guid, DL = True and the given type.
    ''' </summary>
    Private Function VytvorEdifactHlavickuPE(lUow As UnitOfWorkSelneRix, ria As String, pdokladTyp As tDokladTyp, uzexistuje As String, zapisatdoklad As Boolean) As tDokladPE

        Dim dokladFlop As tDokladPE = Nothing

        If lUow.FindObject(Of tDokladPE)(CriteriaOperator.Parse(String.Format("{0}= ? ", "VS_DL"), Retazce.ChrTran(ria.Split("+"c)(2).Split(ChrW(136))(0), "Ë", ""))) Is Nothing Then
            zapisatdoklad = True
            dokladFlop = New tDokladPE(lUow)
            dokladFlop.Oid = Guid.NewGuid
            dokladFlop.DL = True 'True znamena Doklad PFD DL, FALSE Doklad PFD FS
            ' The key is taken from the segment first and then has "Ë" stripped in a second step,
            ' so the stored VS_DL matches the value searched for above.
            dokladFlop.VS_DL = ria.Split("+"c)(2).Split(ChrW(136))(0)
            dokladFlop.VS_DL = Retazce.ChrTran(dokladFlop.VS_DL, "Ë", "")
            ' CisloKV copies VS as it is at this point, just after the object is created.
            dokladFlop.CisloKV = dokladFlop.VS
            dokladFlop.Typ = pdokladTyp

            uzexistuje = "nie"
            writerTXT.Write("Spracujem príjemku :" & Retazce.ChrTran(ria.Split("+"c)(2).Split(ChrW(136))(0), "Ë", ""))
            writerTXT.WriteLine()


        Else
            uzexistuje = "ano"
            writerTXT.Write("Príjemka existuje VS_DL:" & Retazce.ChrTran(ria.Split("+"c)(2).Split(ChrW(136))(0), "Ë", ""))
            writerTXT.WriteLine()
        End If
        Return dokladFlop
    End Function
    ''' <summary>
    ''' Same pattern for an incoming order, but keyed by the second "+" element (for
    ''' "BGM+220+ABC123" that is "220"), matched against CisloExternejOBJ with "Ë" removed. Unlike
    ''' the receipt builder, it returns the existing order when one is found, so the caller gets an
    ''' object either way.
    ''' </summary>
    Private Function VytvorEdifactHlavickuOD(lUow As UnitOfWorkSelneRix, ria As String, pdokladTyp As tDokladTyp, uzexistuje As String, zapisatdoklad As Boolean) As tDokladODPFV

        Dim dokladFlop As tDokladODPFV = Nothing

        dokladFlop = lUow.FindObject(Of tDokladODPFV)(CriteriaOperator.Parse(String.Format("{0}= ? ", "CisloExternejOBJ"), Retazce.ChrTran(ria.Split("+"c)(1), "Ë", "")))
        If dokladFlop Is Nothing Then
            zapisatdoklad = True
            dokladFlop = New tDokladODPFV(lUow)
            dokladFlop.Oid = Guid.NewGuid
            dokladFlop.PF = False 'True znamena Doklad PFD DL, FALSE Doklad PFD IV

            dokladFlop.CisloExternejOBJ = ria.Split("+"c)(1)
            dokladFlop.CisloKV = dokladFlop.VS
            dokladFlop.Typ = pdokladTyp

            uzexistuje = "nie"
            writerTXT.Write("Spracujem objednávku došlú :" & Retazce.ChrTran(ria.Split("+"c)(1), "Ë", ""))
            writerTXT.WriteLine()

        Else
            uzexistuje = "ano"
            writerTXT.Write("Objednávka došlá existuje CisloExternejObj:" & Retazce.ChrTran(ria.Split("+"c)(1), "Ë", ""))
            writerTXT.WriteLine()
        End If
        Return dokladFlop
    End Function


    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim FolderBrowserDialog1 As New System.Windows.Forms.FolderBrowserDialog()
        FolderBrowserDialog1.RootFolder = Environment.SpecialFolder.MyComputer
        FolderBrowserDialog1.ShowNewFolderButton = True

        FolderBrowserDialog1.Description = "Adresár pre import"
        ' The dialog opens at the folder already typed in, and the path is only written back when
        ' the user confirms with OK.
        FolderBrowserDialog1.SelectedPath = BButtonEditAdresar.Text

        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            BButtonEditAdresar.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim lTextNavrat As String = String.Empty

        If Not Validator() Then
            Exit Sub
        End If

        ' The form closes only when the import reports success. On failure it stays open with the
        ' message, so the user can change the folder or file and try again.
        If ImportSpusti1(BButtonEditAdresar.Text, BButtonEditSubor.Text, lTextNavrat) Then
            Info.Oznam(lTextNavrat)
            Me.Close()
        Else
            Info.Zakaz(lTextNavrat)
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim openFileDialog1 As New OpenFileDialog()
        Dim fname As String
        Dim lAdresar As String
        'zistim adresar
        If Not BButtonEditAdresar.Text = "" Then
            lAdresar = BButtonEditAdresar.Text
        Else
            lAdresar = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        openFileDialog1.InitialDirectory = lAdresar
        openFileDialog1.Filter = "EDI súbor (*.edi)|*.edi"
        openFileDialog1.FilterIndex = 1
        openFileDialog1.RestoreDirectory = True
        openFileDialog1.Multiselect = False
        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim filen As FileInfo = Nothing
            Dim i As Integer = openFileDialog1.FileNames.Length

            If i = 1 Then
                Dim myStream As Stream
                ' Opening the stream checks that the file can be read. If another program holds it
                ' open, the call throws, myStream stays Nothing and the user gets a warning
                ' instead of the file name.
                Try
                    myStream = openFileDialog1.OpenFile
                Catch
                    myStream = Nothing
                End Try
                If (Not (myStream) Is Nothing) Then
                    fname = openFileDialog1.FileName()
                    filen = New FileInfo(fname)
                    ' Only the bare file name is kept. The import later looks for it inside the
                    ' folder typed in BButtonEditAdresar.
                    BButtonEditSubor.Text = filen.Name
                    myStream.Close()
                    myStream.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")

                End If
            End If
        End If

    End Sub
End Class
End Namespace
