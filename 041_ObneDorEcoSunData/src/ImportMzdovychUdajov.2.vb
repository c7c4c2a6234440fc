' Imports payroll codebooks and personal attachments from a legacy Visual FoxPro payroll directory
' into the application's database through units of work. The two DBF imports follow one pattern:
' they open a VFP OLE DB connection with Set Deleted Off, fill the class-level DataSet through the
' class-level adapter, and report progress through the Informuj event (-1 with the total row count
' at the start, -3 with a running counter, -2 at the end). They also commit after each row.
' KonvertVfpPolozky, KontrolaMinusovych and KtorePole form one chain that turns a VFP item
' expression into a comma-separated list of signed property names. doplnlKATEGO builds the
' comma-separated category list used for posting definitions.
Imports System.IO
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Dbf.Import
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Partial Public Class ImportMzdovychUdajov
    Implements IDisposable
    ''' <summary>
    ''' Replaces every previously imported posting definition with the rows of uctuj.dbf found under
    ''' lAdresaPam\pamw\cisel\. Definitions not flagged Importovany are left untouched. If the file
    ''' is absent, nothing is deleted or created.
    ''' </summary>
    Private Sub importDefinicieUctovania(lAdresaPam As String)

        Dim lAdresaVfpCiselniky As String = String.Concat(lAdresaPam, "\pamw\cisel\")

        If Not My.Computer.FileSystem.FileExists(lAdresaVfpCiselniky & "uctuj.dbf") Then
            Exit Sub
        End If

        Dim connstr = "Provider=VFPOLEDB.1;Data Source=" & lAdresaVfpCiselniky

        Dim sql As String = String.Empty
        Dim komanda As VfpOleDb.OleDbCommand
        Using con As New VfpOleDb.OleDbConnection(connstr)
            con.Open()
            komanda = New VfpOleDb.OleDbCommand("Set Deleted Off", con)
            komanda.ExecuteNonQuery()

            sql = String.Format("Select deleted() As del_zaznam, PORCISLO, DRUHY , KATEGO, POLOZKY, UCETMD, UCETDAL, TYP, HS, Stredis, deliths, POIST, zozakaz, cozakaz, POZNAMKA FROM {0}uctuj", lAdresaVfpCiselniky)
            ' Overwrites the class-level adapter and ObneDorDSKmen, so these imports must not run
            ' concurrently on one instance; the DataSet is disposed after the connection closes.
            adapter = New VfpOleDb.OleDbDataAdapter(sql, con)
            ObneDorDSKmen = New DataSet()
            adapter.Fill(ObneDorDSKmen, "uctuj")
            Dim tabulka As DataTable = ObneDorDSKmen.Tables("uctuj")
            Dim pocet As Integer = tabulka.Rows.Count
            RaiseEvent Informuj("Import definície účtovania", String.Empty, String.Empty, -1, tabulka.Rows.Count)
            Using lUow As New UnitOfWorkEcoSun(AplikaciaData)
                Dim lDefiniciaZauctovaniaList As New List(Of tPamDefinicieZauctovania)
                ' The criteria select only definitions created by an earlier import, so hand-made
                ' definitions survive the re-import.
                Dim lDefiniciaZauctovaniaList2 As New XPCollectionSun(lUow, GetType(tPamDefinicieZauctovania), CriteriaOperator.Parse("Importovany=?", True))
                Dim i As Integer = 0
                If lDefiniciaZauctovaniaList2 IsNot Nothing Then
                    ' Copying into a plain list first means Delete runs over a separate list
                    ' rather than over the live collection being enumerated.
                    For Each caar As tPamDefinicieZauctovania In lDefiniciaZauctovaniaList2
                        lDefiniciaZauctovaniaList.Add(caar)
                    Next
                    For Each lDef In lDefiniciaZauctovaniaList
                        lDef.Delete()
                        RaiseEvent Informuj("Mazanie definície účtovania", String.Empty, String.Empty, -3, i)
                    Next
                    lUow.CommitChanges()
                End If


                Dim lDefiniciaZauctovania As tPamDefinicieZauctovania = Nothing
                Dim iSuclast As Integer = 0
                i = 0
                For Each row As DataRow In tabulka.Rows
                    If row.Item("del_zaznam") Then Continue For
                    ' Implicit conversion of the trimmed text to Decimal; a non-numeric PORCISLO
                    ' raises an exception and aborts the rest of the import.
                    Dim lPorCislo As Decimal = row.Item("porcislo").ToString.Trim
                    Dim lDruhyMzdVypl As Boolean = False
                    ' Each code found in DRUHY appends its group of employment types in fixed
                    ' order. For example, "001,004" gives "10,20,30,50,60", and "003" alone gives
                    ' "40".
                    lDruhyMzdVypl = row.Item("druhy").ToString.Trim.Contains("001")
                    Dim lDruhyVypl As String = String.Empty
                    If lDruhyMzdVypl Then
                        If String.IsNullOrEmpty(lDruhyVypl) Then
                            lDruhyVypl = "10,20,30"
                        Else
                            lDruhyVypl = lDruhyVypl & "," & "10,20,30"
                        End If
                    End If
                    lDruhyMzdVypl = row.Item("druhy").ToString.Trim.Contains("003")
                    If lDruhyMzdVypl Then
                        If String.IsNullOrEmpty(lDruhyVypl) Then
                            lDruhyVypl = "40"
                        Else
                            lDruhyVypl = lDruhyVypl & "," & "40"
                        End If
                    End If
                    lDruhyMzdVypl = row.Item("druhy").ToString.Trim.Contains("004")
                    If lDruhyMzdVypl Then
                        If String.IsNullOrEmpty(lDruhyVypl) Then
                            lDruhyVypl = "50,60"
                        Else
                            lDruhyVypl = lDruhyVypl & "," & "50,60"
                        End If
                    End If

                    Dim lPracFunkcia As String = String.Empty
                    Dim lKat11 As Boolean = False
                    Dim lKat12 As Boolean = False
                    Dim lKat22 As Boolean = False
                    Dim lKat31 As Boolean = False
                    Dim lKat41 As Boolean = False
                    Dim lKat62 As Boolean = False
                    Dim lKat72 As Boolean = False
                    Dim lKat82 As Boolean = False
                    ' KATEGO is tested for each two-digit code with a substring match, and each
                    ' hit appends that enum's integer value in the order tested. A field holding
                    ' "22,11" therefore yields the value for 11 followed by the value for 22.
                    lKat11 = row.Item("katego").ToString.Trim.Contains("11")
                    If lKat11 Then
                        doplnlKATEGO(lPracFunkcia, enumKategoriaCinnostPam.Jednicoví_zamestnanci)
                    End If
                    lKat12 = row.Item("katego").ToString.Trim.Contains("12")
                    If lKat12 Then
                        doplnlKATEGO(lPracFunkcia, enumKategoriaCinnostPam.Réžijní_zamestnanci)
                    End If
                    lKat22 = row.Item("katego").ToString.Trim.Contains("22")
                    If lKat22 Then
                        doplnlKATEGO(lPracFunkcia, enumKategoriaCinnostPam.THP_zamestnanci)
                    End If
                    lKat31 = row.Item("katego").ToString.Trim.Contains("31")
                    If lKat31 Then
                        doplnlKATEGO(lPracFunkcia, enumKategoriaCinnostPam.Pomocný_obslužný_personál)
                    End If
                    lKat41 = row.Item("katego").ToString.Trim.Contains("41")
                    If lKat41 Then
                        doplnlKATEGO(lPracFunkcia, enumKategoriaCinnostPam.Učni)
                    End If
                    lKat62 = row.Item("katego").ToString.Trim.Contains("62")
                    If lKat62 Then
                        doplnlKATEGO(lPracFunkcia, enumKategoriaCinnostPam.Réžijní_nevýrobná_činnosť)
                    End If
                    lKat72 = row.Item("katego").ToString.Trim.Contains("72")
                    If lKat72 Then
                        doplnlKATEGO(lPracFunkcia, enumKategoriaCinnostPam.THP_nevýrobná_činnosť)
                    End If
                    lKat82 = row.Item("katego").ToString.Trim.Contains("82")
                    If lKat82 Then
                        doplnlKATEGO(lPracFunkcia, enumKategoriaCinnostPam.POP_nevýrobná_činnosť)
                    End If

                    Dim lMzdPolozky As String = String.Empty
                    lMzdPolozky = KonvertVfpPolozky(row.Item("polozky").ToString.Trim)

                    Dim lAnalUcetMD As tUcetAnalytika = Nothing
                    ' An empty account field leaves that side Nothing instead of calling the
                    ' lookup.
                    If Not String.IsNullOrEmpty(row.Item("ucetmd").ToString.Trim) Then
                        lAnalUcetMD = ImportVfpEcosun.SGetAnalytika(lUow, row.Item("ucetmd").ToString.Trim)
                    End If
                    Dim lAnalUcetDAL As tUcetAnalytika = Nothing
                    If Not String.IsNullOrEmpty(row.Item("ucetdal").ToString.Trim) Then
                        lAnalUcetDAL = ImportVfpEcosun.SGetAnalytika(lUow, row.Item("ucetdal").ToString.Trim)
                    End If

                    ' Both lookups return Nothing when no match exists, and the definition is then
                    ' saved without a cost centre or health insurer.
                    Dim lHS As tHS = lUow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo=?", row.Item("stredis").ToString.Trim))
                    Dim lZP As tZdravPoistovna = lUow.FindObject(Of tZdravPoistovna)(CriteriaOperator.Parse("PamKodV1=?", row.Item("poist").ToString.Trim))

                    Dim lZoZakaz As String = row.Item("zozakaz").ToString.Trim
                    Dim lCoZakaz As String = row.Item("cozakaz").ToString.Trim
                    Dim lPoznamka As String = row.Item("poznamka").ToString.Trim

                    ' Rows without items, or without at least one account, are skipped before the
                    ' counter advances, so the -3 progress value counts only rows that reach the
                    ' save step.
                    If String.IsNullOrEmpty(lMzdPolozky) Then Continue For
                    If lAnalUcetDAL Is Nothing AndAlso lAnalUcetMD Is Nothing Then
                        Continue For
                    End If

                    i = i + 1
                    RaiseEvent Informuj("Import definície účtovania", String.Empty, String.Empty, -3, i)
                    lDefiniciaZauctovania = lUow.FindObject(Of tPamDefinicieZauctovania)(CriteriaOperator.Parse("PoradCislo=? And Importovany=?", lPorCislo, True))
                    If lDefiniciaZauctovania Is Nothing Then
                        lDefiniciaZauctovania = New tPamDefinicieZauctovania(lUow)
                        lDefiniciaZauctovania.PoradCislo = lPorCislo
                        lDefiniciaZauctovania.DruhyPracPomeru = lDruhyVypl
                        lDefiniciaZauctovania.PracovneFunkcie = lPracFunkcia
                        lDefiniciaZauctovania.MzdyPolozky = lMzdPolozky
                        lDefiniciaZauctovania.UcetDAL = lAnalUcetDAL
                        lDefiniciaZauctovania.UcetMD = lAnalUcetMD
                        lDefiniciaZauctovania.HS = lHS
                        lDefiniciaZauctovania.ZdravPoistovna = lZP
                        lDefiniciaZauctovania.Poznamka = lPoznamka
                        lDefiniciaZauctovania.Importovany = True
                    End If
                    ' Committing inside the loop persists each row separately, so an exception on
                    ' a later row leaves the earlier rows saved.
                    lUow.CommitChanges()

                Next
                RaiseEvent Informuj("Import definície účtovania - OK", String.Empty, String.Empty, -2, 0)
            End Using
        End Using

        ObneDorDSKmen.Dispose()

    End Sub
    ''' <summary>
    ''' Splits a VFP "+" expression, drops "0" terms and converts each remaining term. For example,
    ''' "M101+M103" becomes "+_HrubaMzda,+_ZdravotnePoistenieZamestnanec".
    ''' </summary>
    Private Function KonvertVfpPolozky(lvfpPolozky As String) As String
        Dim lKonvertVfpPolozky As String = String.Empty
        Dim lNovaPolozka As String = String.Empty
        Dim lpolozky() As String = lvfpPolozky.Split("+")
        If lpolozky.Count > 1 Then
            For i As Integer = 0 To lpolozky.Count - 1
                If lpolozky(i) = "0" Then Continue For
                lNovaPolozka = KontrolaMinusovych(lpolozky(i))
                ' A converted term is skipped when its text already occurs anywhere in the
                ' accumulated string, which is a substring test rather than a comparison of whole
                ' entries.
                If lKonvertVfpPolozky.Contains(lNovaPolozka) = False Then
                    If String.IsNullOrEmpty(lKonvertVfpPolozky) Then
                        lKonvertVfpPolozky = lNovaPolozka
                    Else
                        lKonvertVfpPolozky = String.Join(",", {lKonvertVfpPolozky, lNovaPolozka})
                    End If
                End If
            Next
        Else
            ' A lone "0" yields an empty result. Any other single term, including an empty field,
            ' goes through KontrolaMinusovych, and an empty field comes back as "+".
            If lpolozky(0) = "0" Then
            Else
                lKonvertVfpPolozky = lKonvertVfpPolozky & KontrolaMinusovych(lpolozky(0))
            End If
        End If
        Return lKonvertVfpPolozky
    End Function
    ''' <summary>
    ''' Turns one "+" term that may contain "-" into signed entries: the first part gets "+" and
    ''' later parts get "-", separated by ", ". For example, "M101-M103" gives "+_HrubaMzda,
    ''' -_ZdravotnePoistenieZamestnanec", and "M131" gives "+_CistyPrijem".
    ''' </summary>
    Private Function KontrolaMinusovych(lPolozka As String) As String
        Dim lKontrolaMinus As String = String.Empty
        Dim lpolozky() As String = lPolozka.Split("-")
        If lpolozky.Count > 1 Then
            For i = 0 To lpolozky.Count - 1
                If i = 0 Then
                    lKontrolaMinus = lKontrolaMinus & "+" & KtorePole(lpolozky(i))
                Else
                    lKontrolaMinus = lKontrolaMinus & "-" & KtorePole(lpolozky(i))
                End If
                If i < lpolozky.Count - 1 Then lKontrolaMinus = lKontrolaMinus & ", "
            Next
        Else
            lKontrolaMinus = lKontrolaMinus & "+" & KtorePole(lpolozky(0))
        End If
        Return lKontrolaMinus
    End Function
    ''' <summary>
    ''' Maps a VFP payroll field code to the matching property name, prefixed with an underscore.
    ''' "0" and an empty string map to an empty string.
    ''' </summary>
    Private Function KtorePole(lPolozka As String) As String
        Dim lPolozkReturn As String = String.Empty
        Select Case lPolozka
            Case Is = "0"
                lPolozkReturn = String.Empty
            Case Is = "M101"
                lPolozkReturn = "_HrubaMzda"
            Case Is = "M103"
                lPolozkReturn = "_ZdravotnePoistenieZamestnanec"
            Case Is = String.Empty

            Case Is = "M104"
                lPolozkReturn = "_NpOdvodZamestnanec"
            Case Is = "M102"
                lPolozkReturn = "_SpOdvodZamestnanec"
            Case Is = "M1_1022"
                lPolozkReturn = "_IpOdvodZamestnanec"
            Case Is = "M105"
                lPolozkReturn = "_PvnOdvodZamestnanec"
            Case Is = "M123"
                lPolozkReturn = "_Dan"
            Case Is = "M2_123"
                lPolozkReturn = "_DanovyBonus"
            Case Is = "M2_923"
                lPolozkReturn = "_DanOdvod"
            Case Is = "M131"
                lPolozkReturn = "_CistyPrijem"
            Case Is = "VYSKADSS1"
                lPolozkReturn = "_PrispevokSOLLATRA"
            Case Is = "POIS_P", "POIS_P2"
                lPolozkReturn = "_DDSZamestnanec"
            Case Is = "M915"
                lPolozkReturn = "_ZrazkySpolu"
            Case Is = "M1281"
                lPolozkReturn = "_NaUcet"
            Case Is = "M128"
                lPolozkReturn = "_NaVyplatu"
                '///////////////////////////////// odvody zamestnavatel  ///////////////////////////////////
            Case Is = "M107"
                lPolozkReturn = "_ZdravotnePoistenieZamestnavatel"
            Case Is = "M108"
                lPolozkReturn = "_NpOdvodZamestnavatel"
            Case Is = "M106"
                lPolozkReturn = "_SpOdvodZamestnavatel"
            Case Is = "M1_1062"
                lPolozkReturn = "_IpOdvodZamestnavatel"
            Case Is = "M109"
                lPolozkReturn = "_PvnOdvodZamestnavatel"
            Case Is = "M1_1065"
                lPolozkReturn = "_UpOdvodZamestnavatel"
            Case Is = "M1_1063"
                lPolozkReturn = "_GpOdvodZamestnavatel"
            Case Is = "M1_1064"
                lPolozkReturn = "_RfsOdvodZamestnavatel"
            Case Is = "POIS_Z", "POIS_Z2"
                lPolozkReturn = "_DDSZamestnavatel"
            Case Is = "M998"
                lPolozkReturn = "_VymeriavaciZakladZP"
            Case Is = "M2_VZ197"
                lPolozkReturn = "_VymeriavaciZakladZPDividendy"
            Case Is = "M996"
                lPolozkReturn = "_VymerZakladNPZamestnavatel"
            Case Is = "M995"
                lPolozkReturn = "_VymerZakladSPZamestnavatel"
            Case Is = "M1_992"
                lPolozkReturn = "_VymerZakladIPZamestnavatel"
            Case Is = "M997"
                lPolozkReturn = "_VymerZakladPvNZamestnavatel"
            Case Is = "M1_994"
                lPolozkReturn = "_VymerZakladUPZamestnavatel"
            Case Is = "M1_991"
                lPolozkReturn = "_VymerZakladGPZamestnavatel"
            Case Is = "M1_993"
                lPolozkReturn = "_VymerZakladRFSZamestnavatel"
            Case Is = "M9123"
                lPolozkReturn = "_ZakladMesacnejDane"
            Case Is = "M972"
                lPolozkReturn = "_Stravne"
            Case Is = "M964"
                lPolozkReturn = "_RocneZuctovanieDane"
            Case Is = "M2_964"
                lPolozkReturn = "_DanovyBonusRZD"
            Case Is = "M2_965"
                lPolozkReturn = "_ZamestnaneckaPremia"
            ' Unknown codes pass through unchanged, so they appear verbatim in the stored item
            ' list.
            Case Else
                lPolozkReturn = lPolozka
        End Select
        Return lPolozkReturn
    End Function

    ''' <summary>
    ''' Appends the numeric value of the category to the ByRef list, adding a comma only when the
    ''' list is already non-empty. For example, "" then 3 gives "3", and "3" then 5 gives "3,5".
    ''' </summary>
    Private Sub doplnlKATEGO(ByRef lkatego As String, ByVal lKategoria As Integer)
        If String.IsNullOrEmpty(lkatego) Then
            lkatego = String.Format("{0}", lKategoria.ToString)
        Else
            lkatego = String.Format("{0},{1}", lkatego, lKategoria.ToString)
        End If
    End Sub


    ''' <summary>
    ''' Adds job functions from funk.dbf that are not yet in the codebook, matching on Kod. Existing
    ''' entries keep their name and category, and nothing is deleted.
    ''' </summary>
    Public Sub importPracovnychFunkcii(lAdresaPam As String)
        Dim lAdresaVfpCiselniky As String = String.Concat(lAdresaPam, "\pamw\cisel\")

        If Not My.Computer.FileSystem.FileExists(lAdresaVfpCiselniky & "funk.dbf") Then
            Exit Sub
        End If
        Dim connstr = "Provider=VFPOLEDB.1;Data Source=" & lAdresaVfpCiselniky

        Dim sql As String = String.Empty
        Dim komanda As VfpOleDb.OleDbCommand
        Using con As New VfpOleDb.OleDbConnection(connstr)
            con.Open()
            komanda = New VfpOleDb.OleDbCommand("Set Deleted Off", con)
            komanda.ExecuteNonQuery()

            ' del_zaznam is selected but never read in this loop, so records marked deleted in the
            ' DBF are imported as well.
            sql = String.Format("Select deleted() As del_zaznam, kod As kod, nazov As nazov, kateg As kateg FROM {0}funk", lAdresaVfpCiselniky)
            adapter = New VfpOleDb.OleDbDataAdapter(sql, con)
            ObneDorDSKmen = New DataSet()
            adapter.Fill(ObneDorDSKmen, "funk")
            Dim tabulka As DataTable = ObneDorDSKmen.Tables("funk")
            Dim pocet As Integer = tabulka.Rows.Count
            RaiseEvent Informuj("Import čísleníka pracovných funkcií", String.Empty, String.Empty, -1, tabulka.Rows.Count)
            Using lUow As New UnitOfWorkEcoSun(AplikaciaData)
                Dim lCiselnik As tCisPracFunkciaPam = Nothing
                Dim iSuclast As Integer = 0
                Dim i As Integer = 0
                For Each row As DataRow In tabulka.Rows
                    Dim lKod As String = row.Item("kod").ToString.Trim
                    Dim lNazov As String = row.Item("nazov").ToString.Trim
                    Dim lKategoria As Integer = 0
                    If Not String.IsNullOrEmpty(row.Item("kateg").ToString.Trim) Then
                        ' Translates the VFP category code into this codebook's numbering from 1
                        ' to 8. Codes outside the listed eight leave the category at 0, and
                        ' non-numeric text makes CInt throw.
                        Select Case CInt(row.Item("kateg").ToString.Trim)
                            Case Is = 11   'enumKategoriaCinnostPam.Riadovy
                                lKategoria = 1
                            Case Is = 31
                                lKategoria = 2
                            Case Is = 82
                                lKategoria = 3
                            Case Is = 62
                                lKategoria = 4
                            Case Is = 12
                                lKategoria = 5
                            Case Is = 72
                                lKategoria = 6
                            Case Is = 22
                                lKategoria = 7
                            Case Is = 41
                                lKategoria = 8
                        End Select
                    End If
                    i = i + 1
                    RaiseEvent Informuj("Import číselníka pracovných funkcií", String.Empty, String.Empty, -3, i)
                    ' Codes repeated in the file create only one entry, because the first one is
                    ' committed before the next lookup.
                    lCiselnik = lUow.FindObject(Of tCisPracFunkciaPam)(CriteriaOperator.Parse("Kod=?", lKod))
                    If lCiselnik Is Nothing Then
                        lCiselnik = New tCisPracFunkciaPam(lUow)
                        lCiselnik.Kod = lKod
                        lCiselnik.Nazov = lNazov
                        lCiselnik.Kategoria = lKategoria
                        lCiselnik.Save()
                    End If
                    lUow.CommitChanges()

                Next
                RaiseEvent Informuj("Import číselníka pracovných funkcií - OK", String.Empty, String.Empty, -2, 0)
            End Using
        End Using

        ObneDorDSKmen.Dispose()

    End Sub

    ''' <summary>
    ''' Attaches files from lAdresaWinPAM\pamw\dokument\Personal\ to the person whose RodneCislo
    ''' equals the file name before its first dot. A file already attached to the same person under
    ''' the same name is skipped.
    ''' </summary>
    Private Sub ImportPrilohVFP(lAdresaWinPAM As String)

        Dim lAdresa As String = lAdresaWinPAM & "\pamw\dokument\Personal\"

        Dim lOsoba As tPamKmen
        Dim lKod As String = String.Empty
        Using lUow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim dirInfo As DirectoryInfo
            dirInfo = New IO.DirectoryInfo(lAdresa)
            Dim listInfo() As FileInfo
            ' GetFiles throws when the folder does not exist, because no existence check precedes
            ' it.
            listInfo = dirInfo.GetFiles("*.*")
            Dim i As Integer = 0
            For Each info As FileInfo In listInfo
                ' This early filter on the first character avoids the person lookup for names that
                ' cannot be numeric codes.
                If IsNumeric(Left(info.Name, 1)) = False Then
                    Continue For
                End If
                ' Clears the read-only attribute on disk as a side effect of the import, even for
                ' files later skipped.
                If info.IsReadOnly = True Then
                    info.IsReadOnly = False
                End If
                ' Both branches take the text before the first dot. For example, "123.scan.pdf"
                ' gives the code "123", which must then pass IsNumeric.
                Dim listname() = info.Name.Split(".")
                If listname.Count > 1 Then
                    lKod = listname(0)
                Else
                    lKod = listname(0)
                End If
                If IsNumeric(lKod) = False Then
                    Continue For
                End If

                lOsoba = lUow.FindObject(Of tPamKmen)(CriteriaOperator.Parse("RodneCislo=?", lKod))
                If lOsoba IsNot Nothing Then
                    ' Duplicates are detected by person and file name only, so a changed file with
                    ' the same name is not imported again.
                    Dim lPrilohaExist As tPriloha = lUow.FindObject(Of tPriloha)(CriteriaOperator.Parse("Osoba=? And NazovSuboru=?", lOsoba.Oid, info.Name))
                    If lPrilohaExist IsNot Nothing Then Continue For
                    Dim lPriloha As New tPriloha(lUow)
                    lPriloha.Osoba = lOsoba
                    lPriloha.NazovSuboru = info.Name
                    lPriloha.Pripona = info.Extension
                    ' The assignment from Now is immediately replaced, so the stored date is the
                    ' file's last write time.
                    lPriloha.DatumUlozenia = Now
                    lPriloha.DatumUlozenia = info.LastWriteTime
                    lPriloha.PovodnaCesta = info.DirectoryName
                    lPriloha.Velkost = info.Length
                    ' Reads the file from disk twice, once for the hash and once for its full
                    ' contents, which are stored in the attachment record.
                    lPriloha.HashCode = Subory.Hash(info.FullName)
                    lPriloha.Data = Subory.FileToByte(info.FullName)
                End If
                ' Commits once per file, including files whose person was not found, so each new
                ' attachment is saved on its own.
                lUow.CommitChanges()
            Next

        End Using

    End Sub

End Class
