Imports System.IO
Imports System.Text

' Written from the callers (041 tParagon, tPripad): file helpers they call on Subory.
Partial Public Module Subory

    ''' <summary> Zruší súboru príznak "len na čítanie" (napr. po skopírovaní predvoleného súboru); chýbajúci súbor nechá tak. </summary>
    Public Sub OdstranSuborReadOnly(ByVal pSubor As String)
        If String.IsNullOrEmpty(pSubor) OrElse Not File.Exists(pSubor) Then Exit Sub
        Dim atributy As FileAttributes = File.GetAttributes(pSubor)
        If (atributy And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then File.SetAttributes(pSubor, atributy And Not FileAttributes.ReadOnly)
    End Sub

    ''' <summary>
    ''' Vytvorí zástupcu (Windows .lnk) pCiel v priečinku pAdresar s názvom pNazov & ".lnk": shell link s lokálnou
    ''' cestou k cieľu (priečinok alebo súbor), ako ho číta Prieskumník.
    ''' </summary>
    Public Sub CreateShortCut(ByVal pCiel As String, ByVal pAdresar As String, ByVal pNazov As String)
        Dim cestaCiela As Byte() = Encoding.Default.GetBytes(pCiel.Replace("/"c, "\"c) & ChrW(0))
        Dim jeAdresar As Boolean = Directory.Exists(pCiel)
        Using ms As New MemoryStream, w As New BinaryWriter(ms)
            ' ShellLinkHeader (76 bajtov): HasLinkInfo, bez IDListu a reťazcov.
            w.Write(&H4C)
            w.Write(New Guid("00021401-0000-0000-C000-000000000046").ToByteArray())
            w.Write(&H2)                                       ' LinkFlags: HasLinkInfo
            w.Write(If(jeAdresar, &H10, &H20))                 ' FileAttributes: DIRECTORY / ARCHIVE
            w.Write(0L) : w.Write(0L) : w.Write(0L)             ' Creation/Access/Write time
            w.Write(0)                                         ' FileSize
            w.Write(0)                                         ' IconIndex
            w.Write(1)                                         ' ShowCommand: SW_SHOWNORMAL
            w.Write(CShort(0)) : w.Write(CShort(0))            ' HotKey, Reserved1
            w.Write(0) : w.Write(0)                            ' Reserved2, Reserved3
            ' LinkInfo: VolumeID (pevný disk, bez menovky) a LocalBasePath.
            Const hlavicka As Integer = &H1C
            Const velkostVolumeId As Integer = &H11
            Dim offsetCesty As Integer = hlavicka + velkostVolumeId
            Dim offsetPripony As Integer = offsetCesty + cestaCiela.Length
            w.Write(offsetPripony + 1)                         ' LinkInfoSize
            w.Write(hlavicka)                                  ' LinkInfoHeaderSize
            w.Write(1)                                         ' LinkInfoFlags: VolumeIDAndLocalBasePath
            w.Write(hlavicka)                                  ' VolumeIDOffset
            w.Write(offsetCesty)                               ' LocalBasePathOffset
            w.Write(0)                                         ' CommonNetworkRelativeLinkOffset
            w.Write(offsetPripony)                             ' CommonPathSuffixOffset
            w.Write(velkostVolumeId)                           ' VolumeIDSize
            w.Write(3)                                         ' DriveType: DRIVE_FIXED
            w.Write(0)                                         ' DriveSerialNumber
            w.Write(&H10)                                      ' VolumeLabelOffset
            w.Write(CByte(0))                                  ' VolumeLabel ""
            w.Write(cestaCiela)                                ' LocalBasePath
            w.Write(CByte(0))                                  ' CommonPathSuffix ""
            w.Write(0)                                         ' TerminalBlock
            w.Flush()
            AdresarKontrolaVytvor(pAdresar, True)
            File.WriteAllBytes(Path.Combine(pAdresar, pNazov & ".lnk"), ms.ToArray())
        End Using
    End Sub

End Module
