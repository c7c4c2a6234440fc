' Imports sick-leave rows from one semicolon-separated CSV file into absence records of matching
' employments. The file chooser stores the chosen file in a field. The import button reads that
' file and skips rows with no digits in column 0 or with status "stornovaná". It finds the
' employment for each row, then updates an existing absence or creates a new one, which
' ZapisRiadokDoNepritomnosti fills from the row. All changes live in one unit of work that is
' committed once after the last row, and a line for each processed row is appended to the memo.
Option Strict On


Imports System.Globalization
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data


Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository


Namespace EcoSun.Win.Pam



    Public Class Import_ePN
        Inherits bXtraForm
        'Import .csv subora (struktura suboru definovana vo FSkupina: Obdobie zaevidovaneho nepritomnost,identifikator PN,Rodne cislo,Datum narodenia, Datum potvrdenia PN, Stav, Datum skutconeho zaciatku,Datum praceschopnosti,Vznec,Rola,Din dokumenta,Din kontroly,Pri

        Private fi As System.IO.FileInfo = Nothing
        ''' <summary>
        ''' When empty, the chooser starts in My Documents instead.
        ''' </summary>
        Private DefaultAdresar As String = String.Empty
        ''' <summary>
        ''' Every lookup and new record of an import goes through this unit of work, so nothing is
        ''' saved until CommitChanges runs.
        ''' </summary>
        Public ImpUow As UnitOfWorkEcoSun = Nothing
        Public WithEvents repositoryLookUpEditZnam As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        ''' <summary>
        ''' Full path of the chosen file, while the button edit shows only the file name.
        ''' </summary>
        Public lImportovanySubor As String = Nothing


        Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
            MyBase.New(lAplikaciaWin)

            InitializeComponent()
            ImpUow = New UnitOfWorkEcoSun(lAplikaciaWin.AplikaciaData)

            If Systemove.IsDesignMode = False Then
                InitProperties()
            End If
        End Sub

        Private Sub InitProperties()

        End Sub


        Private Sub BButtonEditImportovanySubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditImportovanySubor.ButtonClick
            Dim fdlg As New OpenFileDialog()
            Dim lAdresar As String
            If String.IsNullOrEmpty(DefaultAdresar) = False Then
                lAdresar = Retazce.AddBs(DefaultAdresar)
            Else
                lAdresar = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
            End If
            fdlg.InitialDirectory = lAdresar
            fdlg.Filter = "CSV súbor (*.csv)|*.csv"
            fdlg.FilterIndex = 1 ' defaultne vyberieme prvy (CSV súbory)
            fdlg.RestoreDirectory = True
            fdlg.Multiselect = False
            If (fdlg.ShowDialog() = DialogResult.OK) Then
                Dim Pocet As Int32 = fdlg.FileNames.Length
                If Pocet = 1 Then
                    ' The stream is opened and closed straight away, so a path is stored only if
                    ' the file could be opened.
                    Dim fs As System.IO.Stream = fdlg.OpenFile()
                    If fs IsNot Nothing Then
                        lImportovanySubor = fdlg.FileName
                        fi = New System.IO.FileInfo(lImportovanySubor)
                        BButtonEditImportovanySubor.Text = fi.Name
                        fs.Close()
                        fs.Dispose()
                    End If
                End If
            End If
        End Sub

        Private Sub BSimpleButtonKoniec_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click
            Me.Close()
        End Sub

        Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click

            Dim lRiadok As String
            Dim lLokObdobie As DateTime
            Dim lIPN As String = String.Empty
            Dim lRodneCislo As String = String.Empty
            Dim lObd As String = String.Empty

            If fi Is Nothing Then Exit Sub

            ' The file is decoded as windows-1250, so the Slovak literals compared below
            ' ("stornovaná", "úraz") can match.
            Using reader As System.IO.StreamReader = New System.IO.StreamReader(fi.FullName, System.Text.Encoding.GetEncoding("windows-1250"))

                Dim btn As tPamPracovnyPomer = Nothing
                Dim bdo As DateTime = Nothing
                Do
                    lRiadok = reader.ReadLine()

                    If lRiadok IsNot Nothing Then
                        Dim nr() As String = lRiadok.Split(New Char() {";"c})
                        ' IbaCisla takes column 0; a row that yields an empty result has no usable
                        ' identifier and is skipped.
                        lIPN = Retazce.IbaCisla(nr(0))

                        If String.IsNullOrEmpty(lIPN) Then
                            Continue Do
                        End If

                        If nr(5) = "stornovaná" Then Continue Do

                        ' Padding makes the keys match stored values, e.g. column 2 "12345678"
                        ' becomes "0012345678"; column 8 is padded to 12 characters.
                        lRodneCislo = nr(2).PadLeft(10, "0"c)
                        lObd = nr(8).PadLeft(12, "0"c)


                        ' Finds an employment by the employee's RodneCislo and ICPVznec; rows with
                        ' no match are logged in the Else branch.
                        btn = CType(ImpUow.FindObject(GetType(tPamPracovnyPomer), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=?", "Zamestnanec", "RodneCislo", "ICPVznec"), lRodneCislo, lObd)), tPamPracovnyPomer)
                        If btn IsNot Nothing Then
                            ' Employments that ended before the first day of the current period
                            ' are skipped, e.g. with Obdobie 3 one ending in month 2 of the
                            ' application year is ignored.
                            If btn.Koniec IsNot Nothing AndAlso btn.Koniec <> Nothing AndAlso btn.Koniec < New DateTime(ImpUow.AplikaciaData.ROT.AppRok.Rok.ToInteger, ImpUow.AplikaciaData.ROT.Obdobie, 1) Then
                                Continue Do
                            End If

                            ' Column 6 is the start date, parsed in sk-SK format; a row without it
                            ' is skipped, and a badly formed date throws before the commit.
                            If Not String.IsNullOrEmpty(nr(6)) Then bdo = DateTime.Parse(nr(6), CultureInfo.CreateSpecificCulture("sk-SK")) Else Continue Do

                            ' Exact match on employment, digits-only identifier and start date.
                            Dim lFilter As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", "PracPomer", "IdentifikatorPN", "ObdobieOd"), btn.Oid, lIPN, bdo)
                            Dim pn As tPamNepritomnost = ImpUow.FindObject(Of tPamNepritomnost)(lFilter)
                            If pn Is Nothing Then
                                bdo = DateTime.Parse(nr(6), CultureInfo.CreateSpecificCulture("sk-SK"))
                                ' Fallback match on employment and start date only, ignoring time,
                                ' for an absence whose identifier does not match.
                                pn = ImpUow.FindObject(Of tPamNepritomnost)(DevExpress.Data.Filtering.CriteriaOperator.FromLambda(Of tPamNepritomnost)(Function(n) n.PracPomer.Oid = btn.Oid And n.ObdobieOd.Date = bdo.Date))
                                If pn IsNot Nothing Then
                                    pn.IdentifikatorPN = nr(0)  'doplň identifikátor pre ďalší import

                                End If
                            End If

                            ' Existing records keep this label; the next line changes it when a
                            ' record is created.
                            Dim lAkcia As String = "Aktualizovaný:"
                            ' A new record starts as an imported, whole-day absence booked in the
                            ' application's current month and year.
                            If pn Is Nothing Then pn = New tPamNepritomnost(ImpUow) With {.PracPomer = btn, .ObdobieOd = bdo, .IdentifikatorPN = nr(0), .SposobZadania = enumSposobZadania.Import, .HodinovaNepritomnost = False, .PocetHodin = 0, .ImportWinPAM = False, .ImportDochadzky = False, .NarokMaterskej = Nothing, .MesiacZadania = ImpUow.AplikaciaData.ROT.Obdobie, .RokZadania = ImpUow.AplikaciaData.ROT.AppRok.Rok.ToInteger} : lAkcia = "Nový záznam:"
                            ' Runs for both new and existing records, so re-importing a row
                            ' overwrites its fields with the file's values.
                            Call ZapisRiadokDoNepritomnosti(ImpUow, pn, bdo, btn, nr)
                            BMemoEditPriebeh.Text = BMemoEditPriebeh.Text & $"{lAkcia} {pn.Popis} {vbNewLine}"
                            BMemoEditPriebeh.ScrollToCaret()

                        Else
                            ' The whole raw line is logged so the unmatched row can be found in
                            ' the file.
                            BMemoEditPriebeh.Text = BMemoEditPriebeh.Text & $"Riadok {lRiadok} - Nenašiel sa pracovný pomer!{vbNewLine}"
                            BMemoEditPriebeh.ScrollToCaret()
                        End If

                    End If
                Loop Until lRiadok Is Nothing
                ' Called only after the loop ends without an exception, so a failing row leaves
                ' all of the import's changes uncommitted.
                ImpUow.CommitChanges()
            End Using
        End Sub

        ''' <summary>
        ''' Copies the columns of one row onto the absence; rows need at least 20 columns, because
        ''' index 19 is read.
        ''' </summary>
        Private Sub ZapisRiadokDoNepritomnosti(in_ImpUow As UnitOfWorkEcoSun, ByRef in_ePN As tPamNepritomnost, in_ZaciatokPN As DateTime, in_PP As tPamPracovnyPomer, in_Riadok() As String)
            Dim lDovodPN As String = in_Riadok(1)
            ' Column 1 chooses the kind: "úraz" maps to PN_3_dni_a_pomoc, and any other value maps
            ' to PN.
            Select Case lDovodPN
                Case "úraz"
                    in_ePN.DruhNepritomnosti = enumDruhNepritomnosti.PN_3_dni_a_pomoc
                Case Else
                    in_ePN.DruhNepritomnosti = enumDruhNepritomnosti.PN
            End Select

            ' Column 7 is the date the person can work again; the absence ends the day before,
            ' e.g. PraceSchopnyOd on the 15th gives ObdobieDo on the 14th. When it is empty,
            ' ObdobieDo keeps its previous value.
            If Not String.IsNullOrEmpty(in_Riadok(7)) Then
                in_ePN.PraceSchopnyOd = DateTime.Parse(in_Riadok(7), CultureInfo.CreateSpecificCulture("sk-SK"))
                in_ePN.ObdobieDo = in_ePN.PraceSchopnyOd.AddDays(-1)
            End If
            ' The description is the employment number, the name immediately followed by the
            ' reason (no space between them), then " od: " and the start date as dd.MM.yyyy.
            in_ePN.Popis = in_PP.Cislo & " " & in_PP.Zamestnanec.PriezviskoMenoTitul & in_Riadok(1) & " od: " & in_ZaciatokPN.ToString("dd.MM.yyyy")
            in_ePN.RodneCislo_ePN = in_Riadok(2)
            in_ePN.Dovod = in_Riadok(1)
            in_ePN.Stav = in_Riadok(5)
            in_ePN.Rola = in_Riadok(9)
            ' Columns 10 and 11 are optional dates and keep their previous values when empty.
            If Not String.IsNullOrEmpty(in_Riadok(10)) Then in_ePN.DatumPodaniaOzn = DateTime.Parse(in_Riadok(10), CultureInfo.CreateSpecificCulture("sk-SK"))
            If Not String.IsNullOrEmpty(in_Riadok(11)) Then in_ePN.DatumKontroly = DateTime.Parse(in_Riadok(11), CultureInfo.CreateSpecificCulture("sk-SK"))
            ' Columns 12 to 19 are copied as raw text without checks.
            in_ePN.PriznakPN = in_Riadok(12)
            in_ePN.Krajina = in_Riadok(13)
            in_ePN.Obec = in_Riadok(14)
            in_ePN.Ulica = in_Riadok(15)
            in_ePN.Supisne = in_Riadok(16)
            in_ePN.Orientacne = in_Riadok(17)
            in_ePN.Poschodie = in_Riadok(18)
            in_ePN.CisloBytu = in_Riadok(19)
        End Sub

    End Class

End Namespace
