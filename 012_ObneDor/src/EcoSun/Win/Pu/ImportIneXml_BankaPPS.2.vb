' Dialog for importing one selected PPS bank file from a chosen directory, so that the amount of a
' bank document line is split into postal money orders. The constructor stores the caller's
' context and the bank line. It then fills a cash-register lookup and a caption showing the
' amount. Validator checks the directory editor. ImportSpusti then checks the directory and
' creates a "Zaloha" backup subfolder. It passes the matching file to ImportXML, writes a
' timestamped protocol text file and opens it with the shell.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Data.Pu.CisloDokladuDal
Imports ObneDor.EcoSun.Data.Pu.SazbaDPHDal
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win

Imports DevExpress.Utils
Imports DevExpress.Data.Utils
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pu
Partial Public Class ImportIneXml_BankaPPS
    Inherits ObneDor.Fw.Win.bXtraForm


    ''' <summary>
    ''' Only builds the controls; InitValues is not run, so the lookup and the caption stay empty.
    ''' </summary>
    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' objektImportu defaults to Nothing, yet InitValues reads its Ciastka, so a bank document line
    ''' has to be passed for the form to open.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal odkial As String, Optional ByVal objektImportu As ObneDor.EcoSun.Data.tBankovyDokladPol = Nothing)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        lodkial = odkial
        lObjektImportu = objektImportu
        ' Must follow InitializeComponent and the assignment of lObjektImportu, because it fills
        ' controls and reads that object.
        InitValues()
        Icon = AplikaciaWin.MainForm.Icon
    End Sub

    Private Sub InitValues()
        ' Binds every tPokladna record to the lookup, storing Oid as the value and showing Cislo
        ' and Nazov as columns.
        Dim lsessio = New UnitOfWorkEcoSun(AplikaciaData)
        Dim lListPokladna As XPCollectionSun = New XPCollectionSun(lsessio, GetType(ObneDor.EcoSun.Data.tPokladna))
        ObneDor.Fw.Win.SpolFun.BindXpoLookup(BLookUpEditSklad, "Cislo", lListPokladna, "Oid", New String() {"Cislo", "Nazov"}, Nothing, 0)

        pObjektImportuBanka.Text = "Čiastku " & lObjektImportu.Ciastka.ToString & " rozpísať na poštové poukážky."
    End Sub

    ''' <summary>
    ''' Checks run in order, empty text first and then directory existence; on the first failure it
    ''' warns, focuses the editor and returns False.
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
    ''' koduje do utf-8 bez "BOM", bez BOM netlači v runme všeličo, a hlavne tie divné znaky do prvého riadku
    ''' </summary>
    ''' <remarks></remarks>
    Dim utf8WithoutBom As New System.Text.UTF8Encoding(False)


    ''' <summary>
    ''' Default only; ImportSpusti replaces it with a timestamped full path inside the import
    ''' directory.
    ''' </summary>
    Dim resultFileName As String = "PPS_protokol.txt"
    ''' <summary>
    ''' Spusti la import vsetkych suborov v zadanom adresari do Xpo objektov
    ''' </summary>
    ''' <param name="pAdresar">Adresar, z ktoreho sa maju importovat subory</param>
    ''' <param name="pTextNavrat">Text navratu, ak import nevysiel, napr. textova hlaska, preco sa exportovat nepodarilo</param>
    ''' <returns>vrati False, ak nastala chyba, a teda import suborov sa nepodaril</returns>
    ''' <remarks></remarks>
    Private Function ImportSpusti(ByVal pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim lImportVysiel As Boolean = True
        pTextNavrat = String.Empty
        Dim lAdresar As New System.IO.DirectoryInfo(pAdresar)
        ' The backup folder sits inside the import directory itself.
        Dim lAdresarZaloha = New System.IO.DirectoryInfo(IO.Path.Combine(lAdresar.FullName, "Zaloha"))
        If Subory.AdresarKontrola(lAdresar.FullName) = False Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", lAdresar.FullName)
            Return False
        End If
        If Subory.AdresarKontrolaVytvor(lAdresarZaloha.FullName, True) = False Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", lAdresarZaloha.FullName)
            Return False
        End If

        ' Subfolders are not searched, so the Zaloha folder's contents are never re-imported.
        Dim lSubory() As System.IO.FileInfo = lAdresar.GetFiles("*.*", System.IO.SearchOption.TopDirectoryOnly)
        ' An empty directory aborts before any protocol file is created.
        If lSubory.Count = 0 Then
            pTextNavrat = String.Format("Adresár ""{0}"" neobsahuje žiadne súbory!", lAdresar.FullName)
            Return False
        End If
        Dim lsession = New UnitOfWorkEcoSun(AplikaciaData)

        tempUserDirectory = lAdresar.FullName
        ' Month, day, hour and minute are zero-padded, so minute 5 becomes "_Min05"; two runs
        ' within the same minute produce the same name.
        resultFileName = "PPS_protokol_R" & Now.Year.ToString & "_M" & Now.Month.ToString("00") & "_D" & Now.Day.ToString("00") & "_H" & Now.Hour.ToString("00") & "_Min" & Now.Minute.ToString("00") & ".txt"
        resultFileName = System.IO.Path.Combine(tempUserDirectory, resultFileName)

        ' False means overwrite rather than append, so a same-minute rerun replaces the earlier
        ' protocol.
        writerTXT = My.Computer.FileSystem.OpenTextFileWriter(resultFileName, False, utf8WithoutBom)


        writerTXT.Write("Import PPS : " & lsession.AplikaciaData.AktualnyUzivatel.LoginMeno)
        writerTXT.WriteLine()
        Dim lText As String = String.Empty
        Dim lPocImportovanychSuborov As Integer

        For Each lSubor As System.IO.FileInfo In lSubory
            lText = String.Empty
            ' Only the file whose name equals the file-name editor text is imported; all others
            ' are skipped.
            If lSubor.Name = BButtonEditSuborPol.Text Then
                writerTXT.WriteLine()
                writerTXT.Write("*** Importovaný súbor : " & lSubor.FullName)
                writerTXT.WriteLine()
                'import suboru, a ak sa podarilo importovat, tak ho premiestnime do zalohy.
                If ImportXML(lSubor, lAdresar, lAdresarZaloha, lText) = False Then
                    ' A failure is recorded and the loop continues with the remaining files.
                    pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lText, vbNewLine)
                    lImportVysiel = False
                Else
                    lPocImportovanychSuborov += 1
                End If
            Else
                'Nic, idem dalej.
            End If
        Next

        writerTXT.WriteLine()
        writerTXT.Write("Koniec. Dátum importu " & Now.Date.ToString)
        writerTXT.Close()

        ' Opens the finished protocol in the default application for .txt files, which is why the
        ' writer is closed first.
        Dim p As New System.Diagnostics.Process()
        p.StartInfo.UseShellExecute = True
        p.StartInfo.FileName = resultFileName
        p.Start()
        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", lText, vbNewLine, lPocImportovanychSuborov)
        ' Strips CR and LF characters from both ends, so an empty lText leaves no leading blank
        ' line.
        pTextNavrat = pTextNavrat.Trim(vbNewLine.ToCharArray)
        ' False if any matching file failed, even when the count is above zero.
        Return lImportVysiel
    End Function

End Class
End Namespace
