''' <summary>
''' Copies RTF templates into the web folder named in the global settings, either from a given file
''' list or from the site templates folder (plus an optional subfolder) together with the user
''' templates folder. Both public entry points call PreverWebAdresar first, which resolves
''' webAdresar and sets Vystraha when it fails. prelozsubor then replaces each target file and
''' updates the shared counters. Progress goes out through priebeh with code 0 for each file and
''' code 1 for the final summary, and only the whole-folder path sends that summary.
''' </summary>
Public Class CopySablonNaWebHelper
    Private oAplikaciaData As Fw.Data.AplikaciaData
    Private subDir As String
    Private jednorazove As Boolean
    Private webAdresar As String
    ''' <summary>
    ''' Set when the web folder is empty or unreachable and never cleared on success, so it keeps
    ''' the text of the last failure.
    ''' </summary>
    Public Vystraha As String

    Public Sub New(lAplikaciaData As Fw.Data.AplikaciaData, ljednorazove As Boolean, lsubdir As String)
        oAplikaciaData = lAplikaciaData
        subDir = lsubdir
        jednorazove = ljednorazove
    End Sub

    Public Sub PrelozNaWebAnySuboryAdresar(lsubory As String())
        If PreverWebAdresar() Then
            If lsubory IsNot Nothing Then
                PrekopirujSablonyNaWeb(lsubory)
            End If
        End If
    End Sub

    Public Sub PrelozNaWebAllSablonyAdresar()
        If PreverWebAdresar() Then
            PrekopirujSablonyNaWeb(webAdresar)
        End If
    End Sub

    Private Function PreverWebAdresar() As Boolean
        webAdresar = oAplikaciaData.NastaveniaFw.Global.WebAdresar

        If Not String.IsNullOrEmpty(webAdresar) Then
            webAdresar = Fw.Base.Retazce.AddBs(webAdresar)
            If Not My.Computer.FileSystem.DirectoryExists(webAdresar) Then
                Vystraha = "Neviem sa spojiť z web adresárom" & vbNewLine & webAdresar
                Return False
            End If
        Else
            ' Callers with jednorazove True get False with no warning when the path is empty.
            If Not jednorazove Then
                Vystraha = "Nie je nastavená cesta WebAdresar." & vbNewLine & "Nastavnie/Globálne nastavenie odosielania e-mailov"
            End If
            Return False
        End If
        Return True
    End Function

    Private Sub PrekopirujSablonyNaWeb(lsubory As String())
        ' celkovyPocet counts every entry, including files prelozsubor skips because they don't
        ' exist, so the total can be larger than porca.
        celkovyPocet = lsubory.Length
        For Each File In lsubory
            prelozsubor(File)
        Next
    End Sub

    Private Sub PrekopirujSablonyNaWeb(webAdresar As String)
        Dim lAdresar = Fw.Base.Retazce.AddBs(oAplikaciaData.Cesty.DefaultDir(Fw.Base.Cesty.eTypDefault.Sablony, Fw.Base.EnumDefDir.SiteDir)) & If(subDir.IsEmpty, String.Empty, subDir & "\")
        Dim siteSablony = Fw.Base.FastDirectoryEnumerator.GetFilesArray(lAdresar, "*.rtf", IO.SearchOption.TopDirectoryOnly)
        lAdresar = Fw.Base.Retazce.AddBs(oAplikaciaData.Cesty.UsersDir("Šablóny", True, String.Empty, "", False))
        Dim lAdresarSablon = Fw.Base.FastDirectoryEnumerator.GetFilesArray(lAdresar, "*.rtf", IO.SearchOption.TopDirectoryOnly)

        ' Files with the same name in both folders map to one target, so whichever is processed
        ' later deletes and replaces the earlier copy.
        For Each File In lAdresarSablon
            Fw.Base.ExtensionsArray.Add(siteSablony, File)
        Next

        celkovyPocet = siteSablony.Length
        For Each File In siteSablony
            prelozsubor(File)
        Next

        ' Sends the last per-file line again with code 0, then the summary with code 1.
        RaiseEvent priebeh(priebehstr, 0)
        priebehstr = $"Do web adresára {webAdresar}" + vbNewLine +
                     $" Prekopírovaných: {porca} z {celkovyPocet} -  súborov   OK:{pocetDobrych} ERR:{pocetZly}"

        RaiseEvent priebeh(priebehstr, 1)

    End Sub

    Dim attribute As IO.FileAttributes = IO.FileAttributes.Normal
    ''' <summary>
    ''' These add up across calls on one instance; only celkovyPocet is reassigned for each batch.
    ''' </summary>
    Dim pocetDobrych, pocetZly, porca, celkovyPocet As Integer
    Dim priebehstr As String

    Public Event priebeh(lstr As String, ako As Integer)

    Private Sub prelozsubor(file As String)
        Dim cieloveMeno = String.Empty
        Dim chyba As Boolean = False

        Dim oSubor As System.IO.FileInfo
        Dim novySubor As System.IO.FileInfo

        chyba = False

        oSubor = New System.IO.FileInfo(file)
        If oSubor.Exists Then
            porca += 1

            cieloveMeno = webAdresar & oSubor.Name

            novySubor = New System.IO.FileInfo(cieloveMeno)
            ' Shows the counts from before this file is handled. For example, the third of five
            ' files, after two good copies, reads (3/5) OK:2 ERR:0.
            priebehstr = $" ({porca}/{celkovyPocet}) -  súbor:{novySubor.Name}   OK:{pocetDobrych} ERR:{pocetZly}"
            RaiseEvent priebeh(priebehstr, 0)

            Try
                If novySubor.Exists Then
                    ' Setting Normal clears read-only so Delete can succeed; if this step throws,
                    ' it counts as one error and the copy is skipped.
                    IO.File.SetAttributes(novySubor.FullName, attribute)
                    novySubor.Delete()
                End If
            Catch ex As Exception
                pocetZly += 1
                chyba = True
            End Try

            If Not chyba Then
                Try
                    ' AllDialogs shows the shell progress and error dialogs, and DoNothing stops a
                    ' user cancel from raising an exception here.
                    My.Computer.FileSystem.CopyFile(oSubor.FullName, novySubor.FullName, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
                    IO.File.SetAttributes(novySubor.FullName, attribute)
                    pocetDobrych += 1
                Catch ex As Exception
                    chyba = True
                    pocetZly += 1
                End Try
            End If
        End If
    End Sub

End Class
