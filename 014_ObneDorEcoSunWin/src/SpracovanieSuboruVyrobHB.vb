' Builds numbered export file names from a tCisHomeBank setting, finds the first unused one in the
' target directory and writes text into it. When HB is False, the print directory and a PDF
' extension are used instead. ZapisDoSuboru drives the flow: it may delete an earlier file, then
' calls NajdiVolnySubor, which makes sure the directory exists through preveAdresar and asks
' DajNazovSuboruHB for candidate names. It then writes the file and stores the path in
' SuborSCestou for UkazSubor. Option Compare Text makes the mask matching in the Select Case
' case-insensitive.
Option Compare Text

Imports System.Collections.ObjectModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class SpracovanieSuboruVyrobHB
    ''' <summary>
    ''' Mask names are read once in the constructor; indices 0 to 5 choose the order of description,
    ''' date and number in DajNazovSuboruHB.
    ''' </summary>
    Private lPoleMasiek() As Object
    ''' <summary>
    ''' True targets HomeDirectory and the configured extension; False targets TlaDirectory and
    ''' forces the PDF extension.
    ''' </summary>
    Private HB As Boolean = True

    Public Sub New(ByVal lhb As Boolean)
        Me.lPoleMasiek = DatoveFunkcieEcosun.dajPoleMaskHB()
        HB = lhb
    End Sub

    ''' <summary>
    ''' NajdiVolnySubor sets this to the bare name it found; CestaSuboru is set by preveAdresar to
    ''' the last directory it confirmed, and SuborSCestou by ZapisDoSuboru to the full path written.
    ''' </summary>
    Public NazovSuboru As String = String.Empty
    Public NazovTlaSuboru As String = String.Empty
    Public CestaSuboru As String = String.Empty
    Public SuborSCestou As String = String.Empty
    Public Function DajNazovSuboruHB(ByVal lEditCisHomeBank As tCisHomeBank, ByVal odCisla As Integer, ByVal daj_masku As Boolean, ByVal lerror As Boolean) As String
        'odCisla = v pripade ze je -1, tak sa berie z nastavenia, inak je pouzite toto cislo
        DajNazovSuboruHB = String.Empty
        'Madaj_masku = True vracia masku a nevracia cislo
        'ak False tak vracia fakticke cislo zo suboru
        Dim lDatum As String = String.Empty
        If lEditCisHomeBank.VkladatDatum = True Then
            ' The date part is "_" plus the year and the zero-padded month and day, taken from the
            ' clock on each call.
            lDatum = "_" & Now.Year.ToString() & Now.Month.ToString().PadLeft(2, "0"c) & Now.Day.ToString().PadLeft(2, "0"c)
        End If
        Dim lCislo As String = String.Empty
        If daj_masku = True Then
            ' Mask mode gives one "?" per digit of KonCisSub and no leading underscore, for use as
            ' a search pattern; a real number is zero-padded to the same width, e.g. KonCisSub 999
            ' and number 7 give "_007".
            lCislo = New String("?"c, lEditCisHomeBank.KonCisSub.ToString.Length)
        Else
            If odCisla = -1 Then
                lCislo = "_" & lEditCisHomeBank.ZacCisSub.ToString.PadLeft(lEditCisHomeBank.KonCisSub.ToString.Length, "0"c)
            Else
                lCislo = "_" & odCisla.ToString.PadLeft(lEditCisHomeBank.KonCisSub.ToString.Length, "0"c)
            End If
        End If
        Dim lKocovka As String = String.Empty
        ' With CisloDoKoncovy the number becomes the extension and leaves the name; the PDF and
        ' error overrides below replace that extension, so the name then carries no number at all.
        If lEditCisHomeBank.CisloDoKoncovy = True Then
            lKocovka = lCislo
            lCislo = String.Empty
        Else
            If lEditCisHomeBank.KocovkaSub <> String.Empty Then
                lKocovka = "_" & lEditCisHomeBank.KocovkaSub
            End If

        End If
        If Not HB Then
            lKocovka = "_PDF"
        End If

        Dim lPopisu As String = String.Empty
        If lEditCisHomeBank.NazovSuboru <> String.Empty Then
            lPopisu = "_" & lEditCisHomeBank.NazovSuboru
        End If
        If lerror Then
            lPopisu = "_Chyba"
            lKocovka = "_TXT"
        End If

        ' Strips the underscore each part carries so the extension follows the dot directly; the
        ' final DajPrec does the same for the first part of the name.
        lKocovka = DajPrec(lKocovka)

        ' Worked example for mask 0: "_X", no date, "_007" and extension "abc" join to
        ' "_X_007.abc", which is returned as "X_007.abc". Unknown masks fall back to the same
        ' order.
        Select Case lEditCisHomeBank.MaskaSuboru
            Case Me.lPoleMasiek(0).ToString
                DajNazovSuboruHB = lPopisu & lDatum & lCislo & "." & lKocovka
            Case Me.lPoleMasiek(1).ToString()
                DajNazovSuboruHB = lPopisu & lCislo & lDatum & "." & lKocovka
            Case Me.lPoleMasiek(2).ToString()
                DajNazovSuboruHB = lDatum & lCislo & lPopisu & "." & lKocovka
            Case Me.lPoleMasiek(3).ToString
                DajNazovSuboruHB = lDatum & lPopisu & lCislo & "." & lKocovka
            Case Me.lPoleMasiek(4).ToString
                DajNazovSuboruHB = lCislo & lDatum & lPopisu & "." & lKocovka
            Case Me.lPoleMasiek(5).ToString
                DajNazovSuboruHB = lCislo & lPopisu & lDatum & "." & lKocovka
            Case Else
                DajNazovSuboruHB = lPopisu & lDatum & lCislo & "." & lKocovka
        End Select

        DajNazovSuboruHB = DajPrec(DajNazovSuboruHB)
    End Function

    Private Function adresar(ByVal lEditCisHomeBank As tCisHomeBank) As String
        If HB Then
            Return lEditCisHomeBank.HomeDirectory
        Else
            Return lEditCisHomeBank.TlaDirectory
        End If
    End Function

    ''' <summary>
    ''' Returns an empty string when the target directory cannot be created.
    ''' </summary>
    Public Function NajdiVolnySubor(ByVal lEditCisHomeBank As tCisHomeBank, ByVal lenSubor As Boolean, ByVal lerror As Boolean) As String
        'ak je lenSubor = False, tak vrati aj s cestou, lenSubor = True, tak vrati iba názov
        NajdiVolnySubor = String.Empty
        If preveAdresar(adresar(lEditCisHomeBank)) Then
            Dim lNazov As String = String.Empty
            Dim lCesta As String = String.Empty
            Dim lCislo As Integer = lEditCisHomeBank.ZacCisSub

            lNazov = DajNazovSuboruHB(lEditCisHomeBank, -1, True, lerror)
            ' Counting the files that match the wildcard name lets the search start past numbers
            ' already in use, e.g. ZacCisSub 1 with 3 matches first tries 4; each taken number
            ' then adds one.
            Dim lFiles As ReadOnlyCollection(Of String) = FastDirectoryEnumerator.GetFiles(adresar(lEditCisHomeBank), FileIO.SearchOption.SearchTopLevelOnly, lNazov)
            Dim lCount As Integer = 0
            lCount = lFiles.Count
            lCislo = lCislo + lCount

            ' Holds the name from the previous pass; when a name repeats because the number is not
            ' part of it, the loop stops and returns that bare name, even if lenSubor is False,
            ' instead of running forever.
            Dim lPrechody As String = "889"

            Do
                lNazov = DajNazovSuboruHB(lEditCisHomeBank, lCislo, False, lerror)

                lCesta = IO.Path.Combine(adresar(lEditCisHomeBank), lNazov)

                If Not My.Computer.FileSystem.FileExists(lCesta) Then
                    Me.NazovSuboru = lNazov
                    If lenSubor Then
                        Return lNazov
                    Else
                        Return lCesta
                    End If
                End If

                lCislo = lCislo + 1

                If lPrechody.Trim.ToUpper = lNazov.Trim.ToUpper() Then
                    Return lNazov
                End If
                lPrechody = lNazov

            Loop

        End If
    End Function

    Private Function DajPrec(ByVal z_coho As String) As String
        Dim lZvysok As String = String.Empty
        If Not String.IsNullOrEmpty(z_coho) Then
            ' Removes only one leading underscore; null or empty input gives an empty string.
            If z_coho.Length > 0 And CStr(z_coho(0)) = "_" Then
                lZvysok = z_coho.Substring(1)
            Else
                lZvysok = z_coho
            End If
        End If
        Return lZvysok
    End Function

    Public Function DajCislovanyVolnyAdresar(ByVal lEditCisHomeBank As tCisHomeBank) As String
        Dim lCislo As Integer = 0
        Dim lCislovanyAdresar As String = String.Empty
        Dim lCesta As String = adresar(lEditCisHomeBank)

        ' Tries 00000, 00001 and so on under the base directory until a subdirectory does not
        ' exist, then creates it; if creation fails, the base directory is returned instead.
        Do
            lCislovanyAdresar = lCislo.ToString.PadLeft(5, "0"c).ToString & "\"
            lCesta = IO.Path.Combine(adresar(lEditCisHomeBank), lCislovanyAdresar)

            If Not My.Computer.FileSystem.DirectoryExists(lCesta) Then
                Exit Do
            End If
            lCislo = lCislo + 1
        Loop

        If preveAdresar(lCesta) Then
            Return lCesta
        Else
            Return adresar(lEditCisHomeBank)
        End If
    End Function

    Public Function preveAdresar(ByVal DisPath As String) As Boolean
        Dim lvysledok As Boolean = False
        ' If the directory cannot be created, a blocking message is shown and False is returned,
        ' leaving CestaSuboru unchanged.
        If Not My.Computer.FileSystem.DirectoryExists(DisPath) Then
            Try
                My.Computer.FileSystem.CreateDirectory(DisPath)
                lvysledok = True
            Catch ex As Exception
                Info.Zakaz(String.Format(My.Resources.Pro_PrikazHB_NieJeMozneVytvoritPriecinok0, DisPath))
            End Try
        Else
            lvysledok = True
        End If

        If lvysledok Then
            Me.CestaSuboru = DisPath
        End If
        Return lvysledok

    End Function

    Public Sub ZapisDoSuboru(ByVal lEditCisHomeBank As tCisHomeBank, ByVal coZapisat As String, ByVal bezHlasky As Boolean, ByVal lerror As Boolean, ByVal prepisovatSubor As Boolean, ByVal akypovodny As String)
        'ak prepisovatSubor je true, tak akypovodny obsahuje s adresarom nazvu povodneho suboru
        Dim lNazov As String = String.Empty
        Dim lCesta As String = String.Empty
        ' An existing original file is only deleted after a yes/no prompt; the new content still
        ' goes to a fresh numbered name, because lCesta is replaced below.
        If prepisovatSubor Then
            lCesta = akypovodny
            If Not String.IsNullOrEmpty(akypovodny) Then
                If prepisovatSubor Then
                    Dim lpovodnySubor As String = akypovodny
                    If IO.File.Exists(lpovodnySubor) Then
                        If Info.Yn(My.Resources.Pro_PrikazHB_PovodnySuborZmazatANOAbyNedosloKDvojitemuUhradeniu, lpovodnySubor) Then
                            My.Computer.FileSystem.DeleteFile(lpovodnySubor) 'prepisem povodny subor, lebo tentokrat bol zmeneny
                        End If
                    End If
                End If
            End If
        End If

        lCesta = NajdiVolnySubor(lEditCisHomeBank, False, lerror)

        If Not String.IsNullOrEmpty(lCesta) Then
            Dim lObsah As String = coZapisat
            Dim sw As IO.StreamWriter = Nothing
            ' PSD_TATRA and ESO_ESETE get UTF-8, which StreamWriter writes with a byte order mark;
            ' every other type gets Windows-1250. CreateNew throws if the path already exists.
            Select Case lEditCisHomeBank.XTypHB.IdTypeHB
                Case eTypyHomeBank.PSD_TATRA, eTypyHomeBank.ESO_ESETE
                    sw = New IO.StreamWriter(New IO.FileStream(lCesta, IO.FileMode.CreateNew, IO.FileAccess.ReadWrite), System.Text.Encoding.UTF8)
                Case Else
                    sw = New IO.StreamWriter(New IO.FileStream(lCesta, IO.FileMode.CreateNew, IO.FileAccess.ReadWrite), System.Text.Encoding.GetEncoding("windows-1250"))
            End Select
            sw.Write(lObsah)
            sw.Close()
            sw.Dispose()
            sw = Nothing

            If Not bezHlasky Then
                Info.Oznam(String.Format(My.Resources.Pro_PrikazHB_UlozeneDoSuboru0, lCesta))
            End If
            Me.SuborSCestou = lCesta
        End If

    End Sub

    Public Sub UkazSubor(ByVal lakySubor As String)
        ' An empty argument falls back to the file last written by ZapisDoSuboru.
        If String.IsNullOrEmpty(lakySubor) Then
            lakySubor = SuborSCestou
        End If

        If Subory.SubrKontrola(lakySubor) Then
            Try
                ' Passing the path to explorer.exe shows or opens it in the Windows shell.
                Process.Start("explorer.exe", lakySubor)
            Catch ex As System.ComponentModel.Win32Exception ' no explorer.exe (Mono): the file stays where it was written
            End Try
        Else
            Info.Oznam(My.Resources.Pro_PrikazHB_NenajdenySubor, lakySubor)
        End If

    End Sub

End Class
