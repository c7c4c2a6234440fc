' Imports a legacy payroll system's Visual FoxPro data into EcoSun objects: posting definitions
' from uctuj.dbf, the work-function code list from funk.dbf, and personnel attachment files from a
' documents folder. Each table import opens an OLE DB connection to the cisel folder and fills the
' class-level DataSet through the shared adapter field. It then walks the rows inside one unit of
' work, committing per row, and disposes the DataSet once the connection is closed. Posting item
' expressions pass from KonvertVfpPolozky to KontrolaMinusovych to KtorePole, which renames each
' code. Progress goes out through Informuj: -1 carries the row total, -3 a running count, and -2
' marks completion.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.Data.OleDb
Imports System.IO

Namespace EcoSun.Data.Pam
Partial Public Class ImportMzdovychUdajov
    Implements IDisposable

    ''' <summary>
    ''' Rebuilds the imported posting definitions. It deletes every earlier imported one, then
    ''' creates one definition per usable uctuj row. Manually created definitions (Importovany not
    ''' set) are left alone.
    ''' </summary>
    Private Sub importDefinicieUctovania(lAdresaPam As String)
        Dim lAdresaCis As String = lAdresaPam & "\pamw\cisel\"
        ' Without uctuj.dbf the method returns before any existing definition is deleted.
        If Not My.Computer.FileSystem.FileExists(lAdresaCis & "uctuj.dbf") Then
            Exit Sub
        End If
        Dim lConnection As String = "Provider=VFPOLEDB.1;Data Source=" & lAdresaCis
        Dim lPredosly As String = String.Empty
        Dim lSQLText As String = lPredosly
        Using Con As New OleDb.OleDbConnection(lConnection)
            Dim lCmd As OleDbCommand
            Con.Open()
            ' With Deleted Off, VFP also returns rows marked for deletion. The deleted() column in
            ' the query flags them so the loop can skip them explicitly.
            lCmd = New OleDbCommand("Set Deleted Off", Con)
            lCmd.ExecuteNonQuery()

            lSQLText = String.Format("Select deleted() As del_zaznam, PORCISLO, DRUHY , KATEGO, POLOZKY, UCETMD, UCETDAL, TYP, HS, Stredis, deliths, POIST, zozakaz, cozakaz, POZNAMKA FROM {0}uctuj", lAdresaCis)
            adapter = New OleDbDataAdapter(lSQLText, Con)
            ObneDorDSKmen = New DataSet()
            adapter.Fill(ObneDorDSKmen, "uctuj")
            Dim lTable As DataTable = ObneDorDSKmen.Tables("uctuj")
            Dim lPocetVsetkych As Integer = lTable.Rows.Count
            RaiseEvent Informuj("Import definície účtovania", String.Empty, String.Empty, -1, lTable.Rows.Count)

            Using uow As New UnitOfWorkEcoSun(AplikaciaData)
                Dim lXPCollectionDefinicieZauctovania As List(Of tPamDefinicieZauctovania)
                lXPCollectionDefinicieZauctovania = New List(Of tPamDefinicieZauctovania)
                ' Only records from an earlier import match, so this is the set that the re-import
                ' replaces.
                Dim lDefinicieZauctovania As New XPCollectionSun(uow, GetType(tPamDefinicieZauctovania), CriteriaOperator.Parse("Importovany=?", True))
                Dim lpocet As Integer = 0
                If lDefinicieZauctovania IsNot Nothing Then
                    ' The matches are first copied into a plain list and deleted in a second pass,
                    ' so deleting does not happen while the XPCollection is being enumerated.
                    For Each lDef As tPamDefinicieZauctovania In lDefinicieZauctovania
                        lXPCollectionDefinicieZauctovania.Add(lDef)
                    Next
                    For Each def In lXPCollectionDefinicieZauctovania
                        def.Delete()
                        RaiseEvent Informuj("Mazanie definície účtovania", String.Empty, String.Empty, -3, lpocet)
                    Next
                    ' Deletions are committed before any new definition is created.
                    uow.CommitChanges()
                End If

                Dim lPamDefiniciaZauctovania As tPamDefinicieZauctovania = Nothing
                Dim lporadi As Integer = 0
                lpocet = 0
                For Each lRow As DataRow In lTable.Rows
                    ' Rows VFP has marked deleted are ignored.
                    If lRow.Item("del_zaznam") Then
                        Continue For
                    End If
                    ' The text value is converted implicitly to Decimal and later serves as the
                    ' PoradCislo lookup key.
                    Dim porcislo As Decimal = lRow.Item("porcislo").ToString.Trim
                    Dim DruhyPracPomeru As String
                    Dim KategoriaObdobie As String
                    Dim MzdyPolozky As String
                    Dim UcetMD As tUcetAnalytika
                    Dim UcetDal As tUcetAnalytika
                    Dim HS As tHS
                    Dim ZdravPoistovna As tZdravPoistovna
                    Dim ZOZakaz As String
                    Dim COZakaz As String
                    Dim Poznamka As String

                    Dim lTrue As Boolean = False
                    ' Each legacy code found in druhy adds its employment types to a comma list:
                    ' 001 gives 10,20,30, 003 gives 40, 004 gives 50,60. For example, "001 004"
                    ' yields "10,20,30,50,60".
                    lTrue = lRow.Item("druhy").ToString.Trim.Contains("001")
                    DruhyPracPomeru = String.Empty
                    If lTrue Then
                        If String.IsNullOrEmpty(DruhyPracPomeru) Then
                            DruhyPracPomeru = "10,20,30"
                        Else
                            DruhyPracPomeru = DruhyPracPomeru & ",10,20,30"
                        End If
                    End If
                    lTrue = lRow.Item("druhy").ToString.Trim.Contains("003")
                    If lTrue Then
                        If String.IsNullOrEmpty(DruhyPracPomeru) Then
                            DruhyPracPomeru = "40"
                        Else
                            DruhyPracPomeru = DruhyPracPomeru & ",40"
                        End If
                    End If
                    lTrue = lRow.Item("druhy").ToString.Trim.Contains("004")
                    If lTrue Then
                        If String.IsNullOrEmpty(DruhyPracPomeru) Then
                            DruhyPracPomeru = "50,60"
                        Else
                            DruhyPracPomeru = DruhyPracPomeru & ",50,60"
                        End If
                    End If
                    KategoriaObdobie = String.Empty
                    Dim lobdobie11, lobdobie12, lobdobie22, lobdobie31, lobdobie41, lobdobie62, lobdobie72, lobdobie82 As Boolean
                    lobdobie11 = False
                    lobdobie12 = False
                    lobdobie22 = False
                    lobdobie31 = False
                    lobdobie41 = False
                    lobdobie62 = False
                    lobdobie72 = False
                    lobdobie82 = False
                    ' Each two-digit legacy category found anywhere in katego appends a mapped
                    ' number, using the same mapping as importPracovnychFunkcii. Output order
                    ' follows the order of these checks, not the input: katego "31 11" gives
                    ' "1,2".
                    lobdobie11 = lRow.Item("katego").ToString.Trim.Contains("11")
                    If lobdobie11 Then
                        doplnlKATEGO(KategoriaObdobie, 1)
                    End If
                    lobdobie12 = lRow.Item("katego").ToString.Trim.Contains("12")
                    If lobdobie12 Then
                        doplnlKATEGO(KategoriaObdobie, 5)
                    End If
                    lobdobie22 = lRow.Item("katego").ToString.Trim.Contains("22")
                    If lobdobie22 Then
                        doplnlKATEGO(KategoriaObdobie, 7)
                    End If
                    lobdobie31 = lRow.Item("katego").ToString.Trim.Contains("31")
                    If lobdobie31 Then
                        doplnlKATEGO(KategoriaObdobie, 2)
                    End If
                    lobdobie41 = lRow.Item("katego").ToString.Trim.Contains("41")
                    If lobdobie41 Then
                        doplnlKATEGO(KategoriaObdobie, 8)
                    End If
                    lobdobie62 = lRow.Item("katego").ToString.Trim.Contains("62")
                    If lobdobie62 Then
                        doplnlKATEGO(KategoriaObdobie, 4)
                    End If
                    lobdobie72 = lRow.Item("katego").ToString.Trim.Contains("72")
                    If lobdobie72 Then
                        doplnlKATEGO(KategoriaObdobie, 6)
                    End If
                    lobdobie82 = lRow.Item("katego").ToString.Trim.Contains("82")
                    If lobdobie82 Then
                        doplnlKATEGO(KategoriaObdobie, 3)
                    End If
                    MzdyPolozky = String.Empty
                    ' Converts the legacy item expression into the comma-separated list of signed
                    ' field names stored in MzdyPolozky.
                    MzdyPolozky = KonvertVfpPolozky(lRow.Item("polozky").ToString.Trim)
                    UcetMD = Nothing
                    If Not String.IsNullOrEmpty(lRow.Item("ucetmd").ToString.Trim) Then
                        ' The account is resolved only when the column has text; otherwise it
                        ' stays Nothing.
                        UcetMD = ImportVfpEcosun.SGetAnalytika(uow, lRow.Item("ucetmd").ToString.Trim)
                    End If
                    UcetDal = Nothing
                    If Not String.IsNullOrEmpty(lRow.Item("ucetdal").ToString.Trim) Then
                        UcetDal = ImportVfpEcosun.SGetAnalytika(uow, lRow.Item("ucetdal").ToString.Trim)
                    End If
                    ' When no HS or insurer matches the code, FindObject yields Nothing and the
                    ' definition is saved without that reference.
                    HS = uow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo=?", lRow.Item("stredis").ToString.Trim))
                    ZdravPoistovna = uow.FindObject(Of tZdravPoistovna)(CriteriaOperator.Parse("PamKodV1=?", lRow.Item("poist").ToString.Trim))
                    ZOZakaz = lRow.Item("zozakaz").ToString.Trim
                    COZakaz = lRow.Item("cozakaz").ToString.Trim
                    Poznamka = lRow.Item("poznamka").ToString.Trim
                    ' Rows that produce no items, or that have neither account, are skipped
                    ' without being counted or committed.
                    If String.IsNullOrEmpty(MzdyPolozky) Then
                        Continue For
                    End If
                    If UcetDal Is Nothing AndAlso UcetMD Is Nothing Then
                        Continue For
                    End If
                    lpocet += 1
                    RaiseEvent Informuj("Import definície účtovania", String.Empty, String.Empty, -3, lpocet)
                    ' When a later row repeats a porcislo already imported in this run, the
                    ' existing definition is found and left unchanged, so the first row's values
                    ' win.
                    lPamDefiniciaZauctovania = uow.FindObject(Of tPamDefinicieZauctovania)(CriteriaOperator.Parse("PoradCislo=? And Importovany=?", porcislo, True))
                    If lPamDefiniciaZauctovania Is Nothing Then
                        lPamDefiniciaZauctovania = New tPamDefinicieZauctovania(uow)
                        lPamDefiniciaZauctovania.PoradCislo = porcislo
                        lPamDefiniciaZauctovania.DruhyPracPomeru = DruhyPracPomeru
                        lPamDefiniciaZauctovania.PracovneFunkcie = KategoriaObdobie
                        lPamDefiniciaZauctovania.MzdyPolozky = MzdyPolozky
                        lPamDefiniciaZauctovania.UcetDAL = UcetDal
                        lPamDefiniciaZauctovania.UcetMD = UcetMD
                        lPamDefiniciaZauctovania.HS = HS
                        lPamDefiniciaZauctovania.ZdravPoistovna = ZdravPoistovna
                        lPamDefiniciaZauctovania.Poznamka = Poznamka
                        lPamDefiniciaZauctovania.Importovany = True
                    End If
                    ' Commits after each processed row, so rows already saved stay saved if a
                    ' later row fails.
                    uow.CommitChanges()
                Next
                RaiseEvent Informuj("Import definície účtovania - OK", String.Empty, String.Empty, -2, 0)

            End Using
        End Using
        ' The DataSet is a class field shared by the imports, so it is released only after the
        ' connection and unit of work are closed.
        ObneDorDSKmen.Dispose()
    End Sub

    ''' <summary>
    ''' The legacy expression is a "+"-joined list of terms. Each term other than "0" is converted
    ''' by KontrolaMinusovych, and the results are joined with ",". A converted term whose text
    ''' already occurs anywhere in the accumulated string is not added again. Example: "M101+M123"
    ''' gives "+_HrubaMzda,+_Dan".
    ''' </summary>
    Private Function KonvertVfpPolozky(lvfpPolozky As String) As String
        Dim lPolozkyDohromady As String = String.Empty
        Dim lPolozkyDohromady2 As String = String.Empty
        Dim lPolozky As String() = lvfpPolozky.Split("+")
        ' A single term needs no joining. A lone "0" leaves the result empty, and the caller then
        ' skips the row.
        If lPolozky.Count > 1 Then
            For i = 0 To lPolozky.Count - 1
                If lPolozky(i) = "0" Then Continue For
                lPolozkyDohromady2 = KontrolaMinusovych(lPolozky(i))
                If Not lPolozkyDohromady.Contains(lPolozkyDohromady2) Then
                    If String.IsNullOrEmpty(lPolozkyDohromady) Then
                        lPolozkyDohromady = lPolozkyDohromady2
                    Else
                        lPolozkyDohromady = String.Join(",", lPolozkyDohromady, lPolozkyDohromady2)
                    End If
                End If
            Next
        Else
            If lPolozky(0) <> "0" Then lPolozkyDohromady = lPolozkyDohromady & KontrolaMinusovych(lPolozky(0))
        End If
        Return lPolozkyDohromady
    End Function

    ''' <summary>
    ''' Splits one term on "-". The first part is prefixed "+", each later part "-", and the parts
    ''' are joined with ", ". Example: "M101-M103" gives "+_HrubaMzda,
    ''' -_ZdravotnePoistenieZamestnanec", while "M131" alone gives "+_CistyPrijem".
    ''' </summary>
    Private Function KontrolaMinusovych(lPolozka As String) As String
        Dim lPolozkeDohromady As String = String.Empty
        Dim lPolozky As String() = lPolozka.Split("-")
        If lPolozky.Count > 1 Then
            For i = 0 To lPolozky.Count - 1
                If i = 0 Then
                    lPolozkeDohromady = lPolozkeDohromady & "+" & KtorePole(lPolozky(i))
                Else
                    lPolozkeDohromady = lPolozkeDohromady & "-" & KtorePole(lPolozky(i))
                End If
                If i < lPolozky.Count - 1 Then lPolozkeDohromady &= ", "
            Next
        Else
            lPolozkeDohromady = lPolozkeDohromady & "+" & KtorePole(lPolozky(0))
        End If
        Return lPolozkeDohromady
    End Function

    ''' <summary>
    ''' Maps a legacy item code to the underscore-prefixed PAM field name. "0" and the empty string
    ''' give an empty name. Any code not listed is returned unchanged, so it passes through into
    ''' MzdyPolozky as is.
    ''' </summary>
    Private Function KtorePole(lPolozka As String) As String
        Dim lPolozkaPam As String = String.Empty
        Select Case lPolozka
            Case "0"
                lPolozkaPam = String.Empty
            Case "M101"
                lPolozkaPam = "_HrubaMzda"
            Case "M103"
                lPolozkaPam = "_ZdravotnePoistenieZamestnanec"
            ' No body here, so an empty code keeps the initial empty result.
            Case String.Empty
            Case "M104"
                lPolozkaPam = "_NpOdvodZamestnanec"
            Case "M102"
                lPolozkaPam = "_SpOdvodZamestnanec"
            Case "M1_1022" 'new
                lPolozkaPam = "_IpOdvodZamestnanec"
            Case "M105"
                lPolozkaPam = "_PvnOdvodZamestnanec"
            Case "M123"
                lPolozkaPam = "_Dan"
            Case "M2_123"
                lPolozkaPam = "_DanovyBonus"
            Case "M2_923"
                lPolozkaPam = "_DanOdvod"
            Case "M131"
                lPolozkaPam = "_CistyPrijem"
            Case "VYSKADSS1"
                lPolozkaPam = "_PrispevokSOLLATRA"
            ' Both legacy variants map to the same employee supplementary pension field, as do
            ' POIS_Z and POIS_Z2 further down for the employer.
            Case "POIS_P", "POIS_P2"
                lPolozkaPam = "_DDSZamestnanec"
            Case "M915"
                lPolozkaPam = "_ZrazkySpolu"
            Case "M1281"
                lPolozkaPam = "_NaUcet"
            Case "M128"
                lPolozkaPam = "_NaVyplatu"
            Case "M107"
                lPolozkaPam = "_ZdravotnePoistenieZamestnavatel"
            Case "M108"
                lPolozkaPam = "_NpOdvodZamestnavatel"
            Case "M106"
                lPolozkaPam = "_SpOdvodZamestnavatel"
            Case "M1_1062" 'new
                lPolozkaPam = "_IpOdvodZamestnavatel"
            Case "M109"
                lPolozkaPam = "_PvnOdvodZamestnavatel"
            Case "M1_1065" 'new
                lPolozkaPam = "_UpOdvodZamestnavatel"
            Case "M1_1063" 'new
                lPolozkaPam = "_GpOdvodZamestnavatel"
            Case "M1_1064" 'new
                lPolozkaPam = "_RfsOdvodZamestnavatel"
            Case "POIS_Z", "POIS_Z2"
                lPolozkaPam = "_DDSZamestnavatel"
            Case "M998"
                lPolozkaPam = "_VymeriavaciZakladZP"
            Case "M2_VZ197"
                lPolozkaPam = "_VymeriavaciZakladZPDividendy"
            Case "M996"
                lPolozkaPam = "_VymerZakladNPZamestnavatel"
            Case "M995"
                lPolozkaPam = "_VymerZakladSPZamestnavatel"
            Case "M1_992"
                lPolozkaPam = "_VymerZakladIPZamestnavatel"
            Case "M997"
                lPolozkaPam = "_VymerZakladPvNZamestnavatel"
            Case "M1_994"
                lPolozkaPam = "_VymerZakladUPZamestnavatel"
            Case "M1_991"
                lPolozkaPam = "_VymerZakladGPZamestnavatel"
            Case "M1_993"
                lPolozkaPam = "_VymerZakladRFSZamestnavatel"
            Case "M9123"
                lPolozkaPam = "_ZakladMesacnejDane"
            Case "M972"
                lPolozkaPam = "_Stravne"
            Case "M964"
                lPolozkaPam = "_RocneZuctovanieDane"
            Case "M2_964"
                lPolozkaPam = "_DanovyBonusRZD"
            Case "M2_965"
                lPolozkaPam = "_ZamestnaneckaPremia"
            Case Else
                lPolozkaPam = lPolozka
        End Select
        Return lPolozkaPam
    End Function

    ''' <summary>
    ''' Appends a category number to the ByRef comma list, adding a comma only when the list already
    ''' has content. For example, "" with 1 becomes "1", then adding 5 gives "1,5".
    ''' </summary>
    Private Sub doplnlKATEGO(ByRef lkatego As String, lKategoria As Integer)
        If String.IsNullOrEmpty(lkatego) Then
            lkatego = String.Format("{0}", lKategoria.ToString)
        Else
            lkatego = String.Format("{0},{1}", lkatego, lKategoria.ToString)
        End If
    End Sub

    ''' <summary>
    ''' Loads the work-function code list from funk.dbf. Functions whose Kod already exists are kept
    ''' as they are, so a rerun only adds new codes.
    ''' </summary>
    Public Sub importPracovnychFunkcii(lAdresaPam As String)
        Dim lAdresaCis As String = lAdresaPam & "\pamw\cisel\"
        If Not My.Computer.FileSystem.FileExists(lAdresaCis & "funk.dbf") Then
            Exit Sub
        End If
        Dim lConnection As String = "Provider=VFPOLEDB.1;Data Source=" & lAdresaCis
        Dim lPredosly As String = String.Empty
        Dim lSQLText As String = lPredosly
        Using Con As New OleDbConnection(lConnection)
            Dim lCmd As OleDbCommand
            Con.Open()
            lCmd = New OleDbCommand("Set Deleted Off", Con)
            lCmd.ExecuteNonQuery()

            ' The deleted() flag is selected, but this loop does not test it.
            lSQLText = String.Format("Select deleted() As del_zaznam, kod As kod, nazov As nazov, kateg As kateg FROM {0}funk", lAdresaCis)
            adapter = New OleDbDataAdapter(lSQLText, Con)
            ObneDorDSKmen = New DataSet()
            adapter.Fill(ObneDorDSKmen, "funk")
            Dim lTable As DataTable = ObneDorDSKmen.Tables("funk")
            Dim lPocetVsetkych As Integer = lTable.Rows.Count
            RaiseEvent Informuj("Import čísleníka pracovných funkcií", String.Empty, String.Empty, -1, lTable.Rows.Count)

            Using uow As New UnitOfWorkEcoSun(AplikaciaData)
                Dim lCisPracFun As tCisPracFunkciaPam = Nothing
                Dim lporadi As Integer = 0
                Dim lpocet As Integer = 0
                For Each lRow As DataRow In lTable.Rows
                    Dim lKod As String = lRow.Item("kod").ToString.Trim
                    Dim lNazov As String = lRow.Item("nazov").ToString.Trim
                    Dim lKategoria As Integer = 0
                    ' Legacy categories map to enumKategoriaCinnostPam values: 11→1, 31→2, 82→3,
                    ' 62→4, 12→5, 72→6, 22→7, 41→8. A blank or unlisted number stays 0.
                    ' Non-numeric text makes CInt throw and stops the import.
                    If Not String.IsNullOrEmpty(lRow.Item("kateg").ToString.Trim) Then
                        Select Case CInt(lRow.Item("kateg").ToString.Trim)
                            Case 11
                                lKategoria = 1
                            Case 31
                                lKategoria = 2
                            Case 82
                                lKategoria = 3
                            Case 62
                                lKategoria = 4
                            Case 12
                                lKategoria = 5
                            Case 72
                                lKategoria = 6
                            Case 22
                                lKategoria = 7
                            Case 41
                                lKategoria = 8
                        End Select
                    End If
                    lpocet += 1
                    RaiseEvent Informuj("Import číselníka pracovných funkcií", String.Empty, String.Empty, -3, lpocet)
                    ' Kod is the match key. An existing record's name and category are not updated
                    ' from the file.
                    lCisPracFun = uow.FindObject(Of tCisPracFunkciaPam)(CriteriaOperator.Parse("Kod=?", lKod))
                    If lCisPracFun Is Nothing Then
                        lCisPracFun = New tCisPracFunkciaPam(uow)
                        lCisPracFun.Kod = lKod
                        lCisPracFun.Nazov = lNazov
                        ' The mapped integer is cast straight to the enum, so 0 becomes whatever
                        ' member has that value.
                        lCisPracFun.Kategoria = CType(lKategoria, enumKategoriaCinnostPam)
                        lCisPracFun.Save()
                    End If
                    uow.CommitChanges()
                Next
                RaiseEvent Informuj("Import číselníka pracovných funkcií - OK", String.Empty, String.Empty, -2, 0)
            End Using
        End Using
        ObneDorDSKmen.Dispose()
    End Sub

    ''' <summary>
    ''' Attaches files from the legacy Personal documents folder to employees. A file's base name is
    ''' matched against tPamKmen.RodneCislo, and each match is stored with its content and hash.
    ''' </summary>
    Private Sub ImportPrilohVFP(lAdresaWinPAM As String)
        Dim lAdresaPriloh As String = lAdresaWinPAM & "\pamw\dokument\Personal\"
        Dim lOsoba As tPamKmen
        Dim lMeno As String = String.Empty
        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim lDirectoryInfo As DirectoryInfo = New DirectoryInfo(lAdresaPriloh)
            Dim lListoffiles As FileInfo() = lDirectoryInfo.GetFiles("*.*")
            Dim InformujPoradie As Integer = 0
            For Each lFileInfo As FileInfo In lListoffiles
                ' A cheap first filter on the first character. The full base-name check follows
                ' after splitting.
                If Not IsNumeric(Left(lFileInfo.Name, 1)) Then Continue For
                ' The read-only flag is cleared on the source file itself before it is read.
                If lFileInfo.IsReadOnly Then lFileInfo.IsReadOnly = False
                ' The base name is the text before the first dot, so both "123.pdf" and
                ' "123.a.pdf" give "123".
                Dim lNameFile As String() = lFileInfo.Name.Split(".")
                If lNameFile.Count > 1 Then
                    lMeno = lNameFile(0)
                Else
                    lMeno = lNameFile(0)
                End If
                ' Names with non-digit parts after the first character are skipped here.
                If Not IsNumeric(lMeno) Then Continue For
                lOsoba = uow.FindObject(Of tPamKmen)(CriteriaOperator.Parse("RodneCislo=?", lMeno))
                If Not lOsoba Is Nothing Then
                    ' An attachment with the same person and file name means the file was imported
                    ' before. Skipping it lets the import be rerun without duplicates.
                    Dim lPriloha = uow.FindObject(Of tPriloha)(CriteriaOperator.Parse("Osoba=? And NazovSuboru=?", lOsoba.Oid, lFileInfo.Name))
                    If lPriloha IsNot Nothing Then
                        Continue For
                    Else
                        lPriloha = New tPriloha(uow)
                        lPriloha.Osoba = lOsoba
                        lPriloha.NazovSuboru = lFileInfo.Name
                        lPriloha.Pripona = lFileInfo.Extension
                        lPriloha.DatumUlozenia = Now()
                        ' The value that remains stored is the file's last write time, not the
                        ' import time.
                        lPriloha.DatumUlozenia = lFileInfo.LastWriteTime
                        lPriloha.PovodnaCesta = lFileInfo.DirectoryName
                        lPriloha.Velkost = lFileInfo.Length
                        ' Subory helpers supply the content hash and the full file bytes, so the
                        ' attachment no longer depends on the original folder.
                        lPriloha.HashCode = Subory.Hash(lFileInfo.FullName)
                        lPriloha.Data = Subory.FileToByte(lFileInfo.FullName)
                    End If
                End If

                ' Commits once per file. For skipped or unmatched files nothing is pending.
                uow.CommitChanges()
            Next

        End Using

    End Sub
End Class
End Namespace
