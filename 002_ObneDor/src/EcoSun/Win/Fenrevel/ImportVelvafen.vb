' Imports documents from a Visual FoxPro table chosen by the user into EcoSun data objects. The
' user picks a .dbf file, a warehouse and a document type in lookups that InitValues fills. The
' import button runs Validator and then ImportSpusti, which prepares a Zaloha folder next to the
' file and calls Import. Import reads the rows through OLE DB ordered by document number, builds
' one tDokladVE header with tPolFS items per number, skips numbers already in the database, and
' commits each document through UlozDoklad. It then moves the source file into Zaloha and returns
' a summary message to the click handler.
Option Compare Text

Imports System.IO
Imports ObneDor.Fw.Base.ExtensionsString
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports System.Data.OleDb
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Fenrevel

Public Class ImportVelvafen

    Private Tpoh As eTpoh
    ''' <summary>
    ''' Number of distinct document numbers in the file. Import sets it before the row loop and uses
    ''' it for the progress text and the final message.
    ''' </summary>
    Dim pocetDokladov As Integer = 0
    ''' <summary>
    ''' Application data that every unit of work here is built from. Only the two-argument
    ''' constructor assigns it.
    ''' </summary>
    Dim oAplikaciaData As AplikaciaData

    Public Sub New(ByVal oAplikaciaData As AplikaciaData)
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The data must be stored before InitValues runs, because InitValues builds a unit of work
    ''' from it.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaData As AplikaciaData, ByVal pTpoh As eTpoh)
        oAplikaciaData = lAplikaciaData
        Me.Tpoh = pTpoh
        ' Tento volanie je vyžadené dizajnérom.
        InitializeComponent()

        ' Pridajte prípadnú inicializáciu po volaní InitializeComponent().
        InitValues()
        Me.Icon = AplikaciaWin.MainForm.Icon
    End Sub

    Private Sub InitValues()
        ' The lookup collections stay bound to this unit of work, so Import reloads the chosen
        ' document type into its own session before using it.
        Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)

        SpolFun.BindXpoLookupView(BLookUpEditSklad, "Cislo" _
                                  , DataSpolFun.GetView(Of tSklad)(uow, Nothing, Nothing) _
                                  , "Typ!", {"Cislo", "Nazov"}, Nothing, 0, -1, "EditValueObject")
        ' The three type lookups differ only in the TypPohybu.Kod criterion (200, 215, 217).
        ' Import reads only BLookUpEditTypDokladu.
        Dim coll As New XPCollectionSun(uow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 200"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod" _
                              , coll, "Oid", {"Kod", "Nazov"}, Nothing, 0)

        Dim coll2 As New XPCollectionSun(uow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 215"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladuEU, "Kod" _
                              , coll2, "Oid", {"Kod", "Nazov"}, Nothing, 0)

        Dim coll3 As New XPCollectionSun(uow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 217"))
        SpolFun.BindXpoLookup(BLookUpEditTypDokladuEUmimo, "Kod" _
                              , coll3, "Oid", {"Kod", "Nazov"}, Nothing, 0)

    End Sub

    ''' <summary>
    ''' Checks only that a file path was entered. When it is empty, the user sees a prohibition
    ''' message and focus returns to the file editor.
    ''' </summary>
    Private Function Validator() As Boolean

        If IsEmpty(BButtonEditSubor.Text) Then
            Info.Zakaz({"Nie je vybraný súbor pre import!"})
            BButtonEditSubor.Select()
            Return False
        End If
        Return True

    End Function

    ''' <summary>
    ''' pAdresar holds the full path of the chosen .dbf file, not a folder.
    ''' </summary>
    Private Function ImportSpusti(ByVal pAdresar As String, ByRef pTextNavrat As String) As Boolean

        Dim vysledok As Boolean = True
        Dim textNR As String = String.Empty
        pTextNavrat = String.Empty

        Dim lSubor As New IO.FileInfo(pAdresar)
        ' For C:\data\velvafen.dbf the backup folder is C:\data\Zaloha. It is created if missing,
        ' and failure ends the import with a message.
        Dim lZaloha As New DirectoryInfo(IO.Path.Combine(lSubor.Directory.FullName, "Zaloha"))
        If Not Subory.AdresarKontrolaVytvor(lZaloha.FullName, True) Then
            pTextNavrat = $"Nie je možné vytvoriť adresár ""{lZaloha.FullName}""!"
            Return False
        End If

        Dim uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(oAplikaciaData)
        textNR = String.Empty

        If Not Import(lSubor, lZaloha, pTextNavrat) Then
            vysledok = False
        End If

        Return vysledok

    End Function

    ' *** import velvafen.dbf
    Public Function Import(ByVal pSubor As FileInfo, ByVal pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        pTextNavrat = String.Empty
        ' Target path of the file after import: same name, inside the backup folder.
        Dim presunutSubor As New FileInfo(IO.Path.Combine(pZaloha.FullName, pSubor.Name))

        Dim startingConnectionString As String
        Dim v As Integer
        Dim suborInfo = pSubor
        If Not suborInfo.Exists Then
            pTextNavrat = $"Súbor ""{suborInfo.FullName}"" neexistuje!"
            Return False
        End If
        v = 0
        Dim sklad As Guid = CType(BLookUpEditSklad.EditValue, Guid)
        Dim typ As Guid = CType(BLookUpEditTypDokladu.EditValue, tDokladTyp).Oid

        Using unitOfWork As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(oAplikaciaData)
            ' The Data Source is the file's folder, so the provider treats the .dbf files in it as
            ' tables.
            startingConnectionString = $"Provider=VFPOLEDB.1;Data Source={suborInfo.Directory.FullName}"
            Using startingConnection As OleDbConnection = New OleDbConnection(startingConnectionString)
                Dim cisloDokladu As Integer
                Dim icoOrganizacie As String
                startingConnection.Open()
                ' This count reads the table by the fixed name velvafen, while the row query below
                ' uses the chosen file's path.
                Dim cmdText As String = $"SELECT cisdok FROM velvafen GROUP BY cisdok"
                Dim dataAdapter As OleDbDataAdapter = New OleDbDataAdapter(cmdText, startingConnection)
                Dim ds = New DataSet()
                dataAdapter.Fill(ds, suborInfo.Name)
                Dim dt1 = ds.Tables(suborInfo.Name)
                ' GROUP BY returns one row per distinct cisdok, so rows numbered 5, 5, 7 give a
                ' count of 2. The count includes numbers that are later skipped because they
                ' already exist.
                pocetDokladov = dt1.Rows.Count
                AplikaciaWin.AktualizujProgress("Import VELVAFEN", String.Empty, dt1.Rows.Count.ToString(), -1, False, False)

                ' Ordering by cisdok is required, because the loop starts a new document whenever
                ' the number differs from the previous row's.
                cmdText = $"Select cisdok, por, datum, cbu, ico, textico, davka, jkpov, textjkp, hmotnost, text1, text2 FROM {suborInfo.Directory.FullName}\{suborInfo.Name} order by cisdok"
                dataAdapter = New OleDbDataAdapter(cmdText, startingConnection)
                ds = New DataSet()
                dataAdapter.Fill(ds, suborInfo.Name)
                Dim dt = ds.Tables(suborInfo.Name)

                v = 1
                Dim miestoD As Integer = 0
                Dim doklad As tDokladVE = Nothing
                Dim polozka As tPolFS = Nothing
                Dim dokladExistuje As Boolean = False
                ' Loading the type by key into the import's unit of work keeps the reference
                ' assigned to each document in the same session as the document.
                Dim tt As tDokladTyp = unitOfWork.GetObjectByKey(Of tDokladTyp)(typ)

                For Each row As DataRow In dt.Rows
                    ' cisloDokladu is declared outside the loop, so after the loop it still holds
                    ' the last row's number for the final save.
                    cisloDokladu = row("cisdok")
                    Dim por As Integer = row("por")
                    Dim datum As Date = row("datum")
                    Dim cbu As String = row("cbu").ToString.Trim
                    icoOrganizacie = row("ico").ToString.Trim
                    Dim textico As String = row("textico").ToString.Trim
                    Dim davka As String = row("davka").ToString.Trim
                    Dim jkpov As String = row("jkpov").ToString.Trim
                    Dim textjkp As String = row("textjkp").ToString.Trim
                    Dim hmotnost As Decimal = row("hmotnost")
                    Dim text1 As String = row("text1").ToString.Trim
                    Dim text2 As String = row("text2").ToString.Trim

                    ' miestoD is the number of the document being filled. For rows 5, 5, 7: row
                    ' one starts document 5, row two only adds an item, and row three saves 5 and
                    ' starts 7. The last document is saved after the loop.
                    If Not miestoD = cisloDokladu Then

                        AplikaciaWin.AktualizujProgress($"Doklad {cisloDokladu} ({v}/{pocetDokladov})", String.Empty, String.Empty, v, False, False)
                        v += 1
                        If doklad IsNot Nothing Then
                            UlozDoklad(unitOfWork, doklad, miestoD)
                        End If
                        ' uložiť hlavičku
                        doklad = unitOfWork.Query(Of tDokladVE).Where(Function(d) d.Cislo = cisloDokladu).Select(Function(d) d).FirstOrDefault
                        ' An existing document with this number is left untouched. miestoD is not
                        ' updated, so each further row with the same number comes back here,
                        ' repeats the query and is skipped.
                        If doklad IsNot Nothing Then
                            dokladExistuje = True
                            doklad = Nothing
                            Continue For
                        Else
                            dokladExistuje = False
                            miestoD = cisloDokladu
                            doklad = New tDokladVE(unitOfWork)
                            doklad.DL = True
                            doklad.Cislo = cisloDokladu
                            doklad.Datum = datum
                            doklad.DatumDanPln = datum
                            doklad.DatumV = datum
                            doklad.Typ = tt

                            Dim organizacia As tOrganizacia = unitOfWork.Query(Of tOrganizacia).Where(Function(o) o.ICO = icoOrganizacie).Select(Function(o) o).FirstOrDefault
                            ' The organization is matched by ICO. If none is found, a new one is
                            ' created with textico as its name and committed together with the
                            ' document.
                            If organizacia Is Nothing Then
                                organizacia = New tOrganizacia(unitOfWork)
                                organizacia.ICO = icoOrganizacie
                                organizacia.Nazov = textico
                            End If
                            doklad.Organizacia = organizacia
                            ' tu začnú položky
                        End If
                    End If
                    ' The empty True branch means rows of a skipped document add no items.
                    If dokladExistuje Then
                    Else
                        polozka = New tPolFS(unitOfWork)
                        polozka.DokladFS = doklad
                        polozka.PoradieRiadku = por
                        polozka.Vydaj = hmotnost
                        polozka.Vydaj_mj = hmotnost
                        ' Every item gets the non-stock card with catalog number "." in the
                        ' selected warehouse. FindObject yields Nothing when no such card exists.
                        polozka.SkladKarta = unitOfWork.FindObject(Of tKartaNeskladova)(CriteriaOperator.Parse("Katalog.Cislo=? and Sklad.Oid=?", ".", sklad))
                        polozka.Nazov = textjkp
                        ' Batch and the two text columns go on separate lines and are converted to
                        ' RTF for the note.
                        polozka.Poznamka = Retazce.Text2Rtf($"{davka}{vbNewLine}{text1}{vbNewLine}{text2}")
                    End If

                Next row
                ' Saves the last document. If the file had no rows, or the last number was
                ' skipped, doklad is Nothing and UlozDoklad returns at once.
                UlozDoklad(unitOfWork, doklad, cisloDokladu)
            End Using
        End Using

        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        ' FileInfo.MoveTo fails when the destination exists, so an older backup with the same name
        ' is deleted first.
        Subory.SuborVymaz(presunutSubor.FullName)
        Try
            suborInfo.MoveTo(presunutSubor.FullName)
        Catch ex As Exception
            pTextNavrat = $"Súbor ""{suborInfo.FullName}"" nie je možné presunúť do ""{presunutSubor.FullName}""!"
        End Try
        ' The message reports pocetDokladov, which counts every distinct number in the file,
        ' skipped ones included.
        pTextNavrat = $"Importovaných {pocetDokladov} dokladov"
        Return True
    End Function

    ''' <summary>
    ''' Recalculates the document, commits it, then writes the number from the file again with
    ''' application logic switched off and commits a second time. The stored Cislo is therefore the
    ''' file's cisdok, whatever the first commit left in it.
    ''' </summary>
    Private Sub UlozDoklad(ByVal uow As UnitOfWorkEcoSun, ByVal doklad As tDokladVE, ByVal cislo As Integer)
        If doklad Is Nothing Then
            Exit Sub
        End If

        doklad.Prepocet()
        uow.CommitChanges()
        doklad.AplikacnaLogikaVypnuta = True

        ' The flag is cleared after the second commit so later edits of this object run with
        ' normal logic.
        doklad.Cislo = cislo
        uow.CommitChanges()
        doklad.AplikacnaLogikaVypnuta = False
    End Sub

    ''' <summary>
    ''' On success the summary is shown and the form closes. On failure the form stays open with the
    ''' error text.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click

        Dim mp As String = String.Empty

        If Not Validator() Then
            Exit Sub
        End If

        If ImportSpusti(BButtonEditSubor.Text, mp) Then
            Info.Oznam({mp})
            Close()
        Else
            Info.Zakaz({mp})
        End If

    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub

    Private Sub BButtonEditSubor_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        ' Limits selection to a single .dbf file and returns to the previous directory after the
        ' dialog closes.
        Dim eOFD As New System.Windows.Forms.OpenFileDialog()

        eOFD.Filter = "DBF súbor (*.dbf)|*.dbf"
        eOFD.FilterIndex = 1
        eOFD.RestoreDirectory = True
        eOFD.Multiselect = False

        If (eOFD.ShowDialog() = DialogResult.OK) Then
            Dim oStream As System.IO.Stream
            Dim nazov As String
            Dim lSubor As System.IO.FileInfo = Nothing
            Dim pocet As Integer = eOFD.FileNames.Length

            If pocet = 1 Then
                Try
                    ' The file is opened only to test that it can be read. A failure is reported
                    ' as the file being open elsewhere, and the path is not filled in.
                    oStream = eOFD.OpenFile()
                Catch
                    oStream = Nothing
                End Try

                If (Not (oStream Is Nothing)) Then
                    nazov = eOFD.FileName
                    lSubor = New System.IO.FileInfo(nazov)
                    BButtonEditSubor.Text = lSubor.FullName
                    ' The test stream is released at once so the import can open the file through
                    ' OLE DB.
                    oStream.Close()
                    oStream.Dispose()

                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If

            End If
        End If

    End Sub

End Class

End Namespace
