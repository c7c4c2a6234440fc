' Provides a form where the user picks a directory; the form imports every XML file at the top
' level of that directory and writes a text protocol of the run. The constructor that takes the
' application object fills the warehouse and document-type lookups through InitValues. Validator
' checks the chosen directory, and ImportSpusti then hands each file to ImportXML. The writerTXT
' writer is shared between ImportSpusti and the per-file import.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.IO
Imports System.Text

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportIneXml_LorvezoFa
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' UTF8Encoding(False) writes the protocol without a byte-order mark at the start of the file.
    ''' </summary>
    Dim utf8WithoutBom As New UTF8Encoding(False)
    ''' <summary>
    ''' This is only a default. ImportSpusti replaces it with a timestamped full path inside the
    ''' import directory.
    ''' </summary>
    Dim resultFileName As String = "Lorvezo_protokol.txt"

    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal odkial As String, Optional ByVal objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()
        lodkial = odkial
        lObjektImportu = objektImportu
        ' InitValues runs after InitializeComponent because it binds lookup editors that
        ' InitializeComponent creates.
        InitValues()


        Me.Icon = AplikaciaWin.MainForm.Icon

    End Sub
    ''' <summary>
    ''' All lookup collections share one unit of work. The three document-type lookups are filtered
    ''' by movement-type codes 200, 215 and 217. BLookUpEditSklad is bound first to a view and then
    ''' again to a collection of all tSklad objects.
    ''' </summary>
    Private Sub InitValues()
        Dim lUnitOfWork As New UnitOfWorkEcoSun(AplikaciaData)
        Dim lXPobjektysk As XPCollectionSun
        SpolFun.BindXpoLookupView(BLookUpEditSklad, "Cislo", DataSpolFun.GetView(Of tSklad)(lUnitOfWork, Nothing, Nothing), "Typ!", {"Cislo", "Nazov"}, Nothing, 0, -1, "EditValueObject")
        lXPobjektysk = New XPCollectionSun(lUnitOfWork, GetType(tDokladTyp), DevExpress.Data.Filtering.CriteriaOperator.Parse("TypPohybu.Kod = 200"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", lXPobjektysk, "Oid", {"Kod", "Nazov"}, Nothing, 0)
        lXPobjektysk = New XPCollectionSun(lUnitOfWork, GetType(tDokladTyp), DevExpress.Data.Filtering.CriteriaOperator.Parse("TypPohybu.Kod = 215"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladuEU, "Kod", lXPobjektysk, "Oid", {"Kod", "Nazov"}, Nothing, 0)
        lXPobjektysk = New XPCollectionSun(lUnitOfWork, GetType(tDokladTyp), DevExpress.Data.Filtering.CriteriaOperator.Parse("TypPohybu.Kod = 217"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladuEUmimo, "Kod", lXPobjektysk, "Oid", {"Kod", "Nazov"}, Nothing, 0)
        lXPobjektysk = New XPCollectionSun(lUnitOfWork, GetType(tSklad))
        SpolFun.BindXpoLookup(BLookUpEditSklad, "Cislo", lXPobjektysk, "Oid", {"Cislo", "Nazov"}, Nothing, 0)

    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, which shows a message and moves focus
    ''' back to the directory editor.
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
    ''' Returns True only if every XML file imports. Each error message is collected in pTextNavrat
    ''' on its own line, and the last line gives the number of imported files.
    ''' </summary>
    Private Function ImportSpusti(pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim lReturnValue As Boolean = True
        Dim lError As String = String.Empty
        pTextNavrat = String.Empty
        Dim diTemp = New IO.DirectoryInfo(pAdresar)
        Dim lDirZalohy As New DirectoryInfo(Path.Combine(diTemp.FullName, "Zaloha"))

        If Not Subory.AdresarKontrola(diTemp.FullName) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", diTemp.FullName)
            Return False
        End If

        ' The "Zaloha" backup subfolder must exist before any file is processed, because ImportXML
        ' receives it.
        If Not Subory.AdresarKontrolaVytvor(lDirZalohy.FullName, True) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", lDirZalohy.FullName)
            Return False
        End If

        ' TopDirectoryOnly keeps files inside the Zaloha subfolder from being imported again.
        Dim lAktFileList = diTemp.GetFiles("*.xml", SearchOption.TopDirectoryOnly)

        If lAktFileList.Count = 0 Then
            pTextNavrat = String.Format("Adresár ""{0}"" neobsahuje žiadne XML súbory!", diTemp.FullName)
            Return False
        End If

        Dim lUnitOfWork As New UnitOfWorkEcoSun(AplikaciaData)

        tempUserDirectory = diTemp.FullName
        ' The name is built from the current time, so 3 becomes "M03". A second run in the same
        ' minute gets the same name, and opening with append False overwrites the earlier file.
        resultFileName = "Lorvezo_protokol_R" & Now.Year.ToString & "_M" & Now.Month.ToString("00") & "_D" & Now.Day.ToString("00") & "_H" & Now.Hour.ToString("00") & "_Min" & Now.Minute.ToString("00") & ".txt"
        resultFileName = IO.Path.Combine(tempUserDirectory, resultFileName)
        writerTXT = My.Computer.FileSystem.OpenTextFileWriter(resultFileName, False, utf8WithoutBom)

        writerTXT.Write("Import predfaktúr, preddavkových daňových dokladov a vyúčtovacích faktúr : " & lUnitOfWork.AplikaciaData.AktualnyUzivatel.LoginMeno)
        writerTXT.WriteLine()
        Dim lImpCount As Integer
        ' A failed file does not stop the loop, and lError is cleared before each file.
        For Each lFileInfo In lAktFileList
            lError = String.Empty
            writerTXT.WriteLine()
            writerTXT.Write("*** Importovaný súbor : " & lFileInfo.FullName)
            writerTXT.WriteLine()

            If Not ImportXML(lFileInfo, diTemp, lDirZalohy, lError) Then
                pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lError, vbNewLine)
                lReturnValue = False
            Else
                lImpCount += 1
            End If
        Next
        writerTXT.WriteLine()
        writerTXT.Write("Koniec. Dátum importu " & Now.Date.ToString & ".")
        writerTXT.Close()
        ' UseShellExecute set to True opens the finished protocol in the application associated
        ' with .txt files.
        Dim prcStartInfo As New System.Diagnostics.Process()
        prcStartInfo.StartInfo.UseShellExecute = True
        prcStartInfo.StartInfo.FileName = resultFileName
        prcStartInfo.Start()

        ' With no errors, the text starts with vbCrLf. Trim removes it, so the message starts with
        ' the count.
        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, vbCrLf, lImpCount)
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray)

        Return lReturnValue

    End Function
End Class

End Namespace
