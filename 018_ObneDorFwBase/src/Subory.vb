Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Práca so súbormi a priečinkami. Text sa bez udaného kódovania číta a zapisuje
''' v kódovej stránke Windows-1250.
''' </summary>
Partial Public Module Subory

    Private ReadOnly Property PredvoleneKodovanie As Encoding
        Get
            Return Encoding.GetEncoding(1250)
        End Get
    End Property

    Private Function Kodovanie(ByVal pKodovanie As String) As Encoding
        If String.IsNullOrEmpty(pKodovanie) Then Return PredvoleneKodovanie
        Return Encoding.GetEncoding(pKodovanie)
    End Function

    ''' <summary> True, keď priečinok existuje. </summary>
    Public Function AdresarKontrola(ByVal pAdresar As String) As Boolean
        Return Not String.IsNullOrEmpty(pAdresar) AndAlso Directory.Exists(pAdresar)
    End Function

    ''' <summary>
    ''' True, keď priečinok existuje; keď nie a pVytvor je zapnuté, vytvorí ho
    ''' (aj s nadradenými). False, keď priečinok nie je a vytvoriť sa nedal.
    ''' </summary>
    Public Function AdresarKontrolaVytvor(ByVal pAdresar As String, Optional ByVal pVytvor As Boolean = True) As Boolean
        If String.IsNullOrEmpty(pAdresar) Then Return False
        If Directory.Exists(pAdresar) Then Return True
        If Not pVytvor Then Return False
        Try
            Directory.CreateDirectory(pAdresar)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary> Zapíše text do súboru (pridá na koniec, ak pPridat); chýbajúci priečinok vytvorí. </summary>
    Public Function StrToFile(ByVal Text As String, ByVal filename As String, Optional ByVal pPridat As Boolean = False, Optional ByVal pKodovanie As String = "") As Boolean
        Try
            Dim adresar As String = Path.GetDirectoryName(Path.GetFullPath(filename))
            If Not String.IsNullOrEmpty(adresar) Then Directory.CreateDirectory(adresar)
            Using sw As New StreamWriter(filename, pPridat, Kodovanie(pKodovanie))
                sw.Write(Text)
            End Using
            Return True
        Catch ex As Exception
            Trace.WriteLine($"StrToFile {filename}: {ex.Message}")
            Return False
        End Try
    End Function

    ''' <summary> Zapíše bajty do súboru (pridá na koniec, ak pPridat); chýbajúci priečinok vytvorí. </summary>
    Public Function StrToFile(ByVal Data As Byte(), ByVal filename As String, Optional ByVal pPridat As Boolean = False) As Boolean
        Try
            Dim adresar As String = Path.GetDirectoryName(Path.GetFullPath(filename))
            If Not String.IsNullOrEmpty(adresar) Then Directory.CreateDirectory(adresar)
            Using fs As New FileStream(filename, If(pPridat, FileMode.Append, FileMode.Create), FileAccess.Write)
                If Data IsNot Nothing Then fs.Write(Data, 0, Data.Length)
            End Using
            Return True
        Catch ex As Exception
            Trace.WriteLine($"StrToFile {filename}: {ex.Message}")
            Return False
        End Try
    End Function

    ''' <summary> Obsah textového súboru (Windows-1250, ak nie je udané iné kódovanie alebo BOM). </summary>
    Public Function FileToStr(ByVal filename As String, Optional ByVal pKodovanie As Encoding = Nothing) As String
        Using sr As New StreamReader(filename, If(pKodovanie, PredvoleneKodovanie), True)
            Return sr.ReadToEnd
        End Using
    End Function

    ''' <summary> Obsah súboru ako bajty. </summary>
    Public Function FileToByte(ByVal filename As String) As Byte()
        Return File.ReadAllBytes(filename)
    End Function

    ''' <summary> Zmaže súbor, ak existuje (aj keď je iba na čítanie). True, keď súbor už nie je. </summary>
    Public Function SuborVymaz(ByVal filename As String) As Boolean
        Try
            If File.Exists(filename) Then
                File.SetAttributes(filename, FileAttributes.Normal)
                File.Delete(filename)
            End If
            Return Not File.Exists(filename)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary> Kontrolný súčet (MD5, hexadecimálne) obsahu súboru. </summary>
    Public Function Hash(ByVal filename As String) As String
        Using md5 As MD5 = MD5.Create, fs As FileStream = File.OpenRead(filename)
            Return BitConverter.ToString(md5.ComputeHash(fs)).Replace("-", "")
        End Using
    End Function

    ''' <summary> Skopíruje priečinok so všetkými podpriečinkami a súbormi (existujúce súbory prepíše). </summary>
    Public Sub CopyDirectory(ByVal Zdroj As String, ByVal Ciel As String)
        Directory.CreateDirectory(Ciel)
        For Each subor In Directory.GetFiles(Zdroj)
            File.Copy(subor, Path.Combine(Ciel, Path.GetFileName(subor)), True)
        Next
        For Each priecinok In Directory.GetDirectories(Zdroj)
            CopyDirectory(priecinok, Path.Combine(Ciel, Path.GetFileName(priecinok)))
        Next
    End Sub

    ''' <summary>Deletes a folder with everything in it; a missing folder is left as it is.</summary>
    Public Sub AdresarVymazat(ByVal cesta As String, Optional ByVal ajPodadresare As Boolean = True)
        If Directory.Exists(cesta) Then Directory.Delete(cesta, ajPodadresare)
    End Sub

    ''' <summary>Deletes what a folder holds (files and subfolders) and keeps the folder; items in use are skipped.</summary>
    Public Sub AdresarVymazatLenObsah(ByVal cesta As String)
        If Not Directory.Exists(cesta) Then Return
        For Each subor In Directory.GetFiles(cesta)
            Try
                File.Delete(subor)
            Catch ex As IOException
            Catch ex As UnauthorizedAccessException
            End Try
        Next
        For Each adresar In Directory.GetDirectories(cesta)
            Try
                Directory.Delete(adresar, True)
            Catch ex As IOException
            Catch ex As UnauthorizedAccessException
            End Try
        Next
    End Sub

    ''' <summary>The program file's version and its build time (last write), for the About box.</summary>
    Public Function ProgramVerziaDatumCas(ByVal cesta As String) As String
        Dim verzia = FileVersionInfo.GetVersionInfo(cesta).FileVersion
        Return String.Format("{0} {1:dd.MM.yyyy HH:mm}", verzia, File.GetLastWriteTime(cesta))
    End Function
    ''' <summary> Ako sa dá do súboru zapisovať (pre zámky zdrojového riadenia); mená sú tie, ktoré používa 036. </summary>
    Public Enum eTypReadOnly
        nazapisovanie = 0
        JeReadOnly = 1
        readonly_ = 1
        [ReadOnly] = 1
        Neexistuje = 2
        nefunguje = 2
        ' Further names other files use; each has a value of its own (none of the cases above).
        IsReadOnly = JeReadOnly
    End Enum

    ''' <summary> Súbor neexistuje, je len na čítanie, alebo sa doň dá zapisovať. </summary>
    Public Function JeSuborReadOnly(ByVal pSubor As String) As eTypReadOnly
        If String.IsNullOrEmpty(pSubor) OrElse Not File.Exists(pSubor) Then Return eTypReadOnly.Neexistuje
        If (File.GetAttributes(pSubor) And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then Return eTypReadOnly.JeReadOnly
        Return eTypReadOnly.nazapisovanie
    End Function

    ''' <summary> Názov súboru, v ktorom je každý nepoužiteľný znak nahradený znakom pNahrada. </summary>
    Public Function VratKorektnyNazovSuboru(ByVal pNazov As String, ByVal pNahrada As Char) As String
        If String.IsNullOrEmpty(pNazov) Then Return pNazov
        Dim zlé = Path.GetInvalidFileNameChars()
        Return New String(pNazov.Select(Function(c) If(zlé.Contains(c), pNahrada, c)).ToArray())
    End Function

    ''' <summary>
    ''' Ikona druhu súboru (16×16) podľa prípony: list papiera s jej prvým písmenom (asociované
    ''' ikony systému tu nie sú); priečinok bez prípony.
    ''' </summary>
    Public Function TypSuboruIkona(ByVal pPripona As String) As Image
        Dim bmp As New Bitmap(16, 16)
        Using g = Graphics.FromImage(bmp)
            Dim znak = If(pPripona, "").TrimStart("."c)
            If znak.Length = 0 Then
                g.FillRectangle(Brushes.Goldenrod, 1, 4, 14, 10)
            Else
                g.FillRectangle(Brushes.White, 2, 1, 12, 14)
                g.DrawRectangle(Pens.Gray, 2, 1, 11, 13)
                Using f As New Font(FontFamily.GenericSansSerif, 6.5F)
                    g.DrawString(znak.Substring(0, 1).ToUpperInvariant(), f, Brushes.SteelBlue, 3, 3)
                End Using
            End If
        End Using
        Return bmp
    End Function

End Module
