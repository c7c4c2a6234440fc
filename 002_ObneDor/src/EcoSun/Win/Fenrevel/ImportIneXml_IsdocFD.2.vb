' Imports ISDOC received invoices from a folder the user picks, and writes a protocol file that
' records each run. InitValues fills the document-type and warehouse lookups when the form is
' built, and Validator checks the chosen directory. ImportSpusti then checks the directory and its
' Zaloha subfolder, runs the PDF and ISDOCX extraction steps, and lists the top-level .isdoc files
' after them. Each file goes to ImportXML_GPT, and its messages are collected for the caller. The
' shared writerTXT and resultFileName fields hold the open protocol until the loop ends.
Imports System.IO
Imports System.Text
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports Elcomm.ISDOC
Imports Newtonsoft.Json
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportIneXml_IsdocFD
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' UTF8Encoding(False) writes the protocol with no byte order mark.
    ''' </summary>
    Private ReadOnly utf8WithoutBom As New UTF8Encoding(False)

    ''' <summary>
    ''' Each run in ImportSpusti replaces this default with a full path that carries a timestamp.
    ''' </summary>
    Private resultFileName As String = "ISDOC_protokol.txt"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The origin and the optional import object are kept in fields, and the icon is copied from
    ''' the application's main form.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, odkial As String, Optional objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lodkial = odkial
        lObjektImportu = objektImportu

        ' This must come after InitializeComponent because it binds lookup editors that the
        ' designer creates.
        Call InitValues()

        Me.Icon = ObneDor.Fw.Win.AplikaciaWin.MainForm.Icon
    End Sub

    Private Sub InitValues()
        ' The lookup collections stay bound to this unit of work for as long as the form lives.
        Dim MainUow As New UnitOfWorkEcoSun(AplikaciaData)

        Dim xpc1 As New XPCollectionSun(MainUow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 100 OR TypPohybu.Kod = 115 OR TypPohybu.Kod = 118"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", xpc1, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)

        Dim xpc2 As New XPCollectionSun(MainUow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 215"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladuEU, "Kod", xpc2, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)

        ' The filter uses the same movement codes as the first lookup but keeps only types with
        ' Dobropis set.
        Dim xpc2b As New XPCollectionSun(MainUow, GetType(tDokladTyp), CriteriaOperator.Parse("(TypPohybu.Kod = 100 OR TypPohybu.Kod = 115 OR TypPohybu.Kod = 118) and Dobropis = True"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladuEUmimo, "Kod", xpc2b, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)

        Dim xpc3 As New XPCollectionSun(MainUow, GetType(tSklad))
        SpolFun.BindXpoLookup(BLookUpEditSklad, "Cislo", xpc3, "Oid", New String() {"Cislo", "Nazov"}, Nothing, 0)

        ' When the Fenix flag is set, the two layout items are hidden.
        If MainUow.AplikaciaData.SpolocneAppData.Fenix Then
            Me.LayoutControlItemFajkaKatalog.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.LayoutControlItemFajkaNeskladova.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Returns False and puts focus back on the directory editor when the text is empty or the
    ''' directory does not exist.
    ''' </summary>
    Private Function Validator() As Boolean

        If ExtensionsString.IsEmpty(BButtonEditAdresar.Text) Then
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
    ''' Returns True only if every listed file imports. Failure messages build up in pTextNavrat,
    ''' and the imported count is added at the end.
    ''' </summary>
    Private Function ImportSpusti(pAdresar As String, ByRef pTextNavrat As String) As Boolean

        Dim lOK As Boolean
        Dim lTextDoklad As String = String.Empty
        Dim lPocetSpracovany As Integer
        Dim lPoradie As Integer = 1


        lOK = True
        pTextNavrat = String.Empty

        Dim adresar As New DirectoryInfo(pAdresar)
        Dim zaloha = New DirectoryInfo(Path.Combine(adresar.FullName, "Zaloha"))

        ' Both directory checks return before any extraction or file work starts.
        If Subory.AdresarKontrola(adresar.FullName) = False Then
            pTextNavrat = $"Adresár ""{adresar.FullName}"" neexistuje!"
            Return False
        End If

        If Not Subory.AdresarKontrolaVytvor(zaloha.FullName, True) Then
            pTextNavrat = $"Nie je možné vytvoriť adresár ""{zaloha.FullName}""!"
            Return False
        End If

        ExtrakciaIsdoczPDF(adresar, zaloha)
        ExtrakciaIsdoczIsDOCx(adresar, zaloha)

        ' TopDirectoryOnly keeps files in the Zaloha subfolder out of the list.
        Dim files As FileInfo() = adresar.GetFiles("*.isdoc", SearchOption.TopDirectoryOnly)

        If files.Count = 0 Then
            pTextNavrat = $"Adresár ""{adresar.FullName}"" neobsahuje žiadne ISDOC súbory!"
            Return False
        End If

        Dim MainUow As New UnitOfWorkEcoSun(AplikaciaData)

        tempUserDirectory = adresar.FullName
        ' Month, day, hour and minute are padded to two digits, so month 3 becomes 03 and the
        ' names sort in time order.
        resultFileName = "ISDOC_protokol_" & Now.Year.ToString & "_" & Now.Month.ToString("00") & "_" & Now.Day.ToString("00") & "_" & Now.Hour.ToString("00") & "_" & Now.Minute.ToString("00") & ".txt"
        resultFileName = Path.Combine(tempUserDirectory, resultFileName)
        ' False overwrites a file with the same name rather than appending to it.
        writerTXT = My.Computer.FileSystem.OpenTextFileWriter(resultFileName, False, utf8WithoutBom)
        writerTXT.Write("Import došlých faktúr ISDOC: " & MainUow.AplikaciaData.AktualnyUzivatel.LoginMeno)
        writerTXT.WriteLine()

        ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress("ISDOC - FD", String.Empty, CStr(files.Count), -1, True, False)

        For Each fi In files

            lTextDoklad = String.Empty
            writerTXT.WriteLine()
            writerTXT.Write("*** Importovaný súbor: " & fi.FullName)
            writerTXT.WriteLine()
            ' The counter starts at 1, so the first label reads 1/N followed by the file's path.
            ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(String.Format("{0}/{1}: {2}", lPoradie, files.Count, fi.FullName), String.Empty, String.Empty, lPoradie, False, False)

            '---------------------------------------------------------------------------------------------------------------------------------------------------------------
            ' import (viac) faktur z ISDOC v containery
            If Not ImportXML_GPT(fi, adresar, zaloha, lTextDoklad) Then
                ' Each failing file adds its message and a line break.
                pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lTextDoklad, vbCrLf)
                lOK = False
            Else
                lPocetSpracovany += 1
            End If
            '---------------------------------------------------------------------------------------------------------------------------------------------------------------

            lPoradie += 1
        Next

        ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        writerTXT.WriteLine()
        writerTXT.Write("Koniec. Dátum importu " & Now.ToString & ".")
        ' The writer is closed before the shell opens the file, so the viewer sees the full
        ' protocol. UseShellExecute opens it in its associated application.
        writerTXT.Close()
        Dim pr As New Process
        pr.StartInfo.UseShellExecute = True
        pr.StartInfo.FileName = resultFileName
        pr.Start()
        pr.Close()
        writerTXT.Dispose()

        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, vbCrLf, lPocetSpracovany)
        ' Trimming removes the CR and LF from both ends. With no failures, the text starts with
        ' vbCrLf, so only the count line is left.
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray)

        Return lOK
    End Function


End Class
End Namespace
