' Lets the user keep, per computer, the paths of an import batch file, an export batch file and
' the two text data files. It also runs those batch files and moves device data through the text
' files. Settings are held in a tNastaveniaPCName record found by machine name and committed
' through the form's unit of work on Save. Export writes the rows selected in the calling grid
' panel to the export file as semicolon-separated lines. Import reads the import file and, for
' each line whose first field matches a device's EvidencneCislo, updates the device and completes
' its open regular inspection, then refreshes that panel.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports System.IO

Namespace EcoSun.Win.Vtz
Public Class OknoImportExportSafirs
    Inherits bXtraForm
    ''' <summary>
    ''' Unit of work for the settings record and for all import changes; export instead reads device
    ''' rows through Panel.Uow.
    ''' </summary>
    Private Uow As UnitOfWorkEcoSun
    Private EditObject As tNastaveniaPCName
    Private ParentObject As XPObjectObneDor
    'Uložím si Panel Grid, spomocou ktoreho sme otvorili editacny formular.
    Private Panel As uPanelGrid
    Dim GridObjekt As XPObjectObneDor
    Public IgnorovatOpravnenia As Boolean = False
    Protected ZmenovePrvky As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Used only when composing export lines; import splits on a literal semicolon instead.
    ''' </summary>
    Private oddelovacCSV As String = ";"
    ''' <summary>
    ''' Only the other constructor sets Uow, EditObject and Panel, which the button handlers rely
    ''' on.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' The lEditObject argument is not used; the edited record is chosen by machine name, so each
    ''' computer keeps its own paths.
    ''' </summary>
    Public Sub New(ByVal lUow As UnitOfWorkEcoSun, ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lEditObject As ObneDor.Fw.Data.XPObjectObneDor, ByVal lVolanyPanel As ObneDor.Fw.Win.uPanelGrid)

        MyBase.New(lAplikaciaWin)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Uow = lUow
        EditObject = Uow.FindObject(Of tNastaveniaPCName)(CriteriaOperator.Parse("PCName = ?", My.Computer.Name))
        If EditObject Is Nothing Then
            ' A new settings record exists only in Uow until Save commits it; Cancel leaves it
            ' uncommitted.
            EditObject = New tNastaveniaPCName(Uow)
            EditObject.PCName = My.Computer.Name
            EditObject.Uzivatel = AplikaciaData.AktualnyUzivatelFromUnit(Uow)
        End If
        ' The panel supplies the selected rows for export and is refreshed after each imported
        ' device.
        Panel = lVolanyPanel

        InitProperties()
    End Sub
    ''' <summary>
    ''' Copies the stored paths into the edit boxes; the run buttons later read EditValue from the
    ''' batch-file edit boxes.
    ''' </summary>
    Private Sub InitProperties()
        BButtonEditBATSuborImport.Text = EditObject.SuborSpustanieImport
        BButtonEditBATSuborExport.Text = EditObject.SuborSpustanieExport

        BButtonEditSuborPreImport.Text = EditObject.SuborPreImport
        BButtonEditSuborPreExport.Text = EditObject.SuborPreExport
    End Sub
    ''' <summary>
    ''' Each picker writes the chosen path into the settings object and mirrors it into its edit
    ''' box; nothing is stored until Save. The two batch-file pickers filter on .bat.
    ''' </summary>
    Private Sub BButtonEditBATSuborImport_ButtonClick(sender As Object, e As EventArgs) Handles BButtonEditBATSuborImport.ButtonClick
        Dim fd As OpenFileDialog = New OpenFileDialog()

        fd.InitialDirectory = CType(System.Environment.SpecialFolder.MyComputer, String)
        fd.Filter = "BAT súbory (*.bat)|*.bat"
        fd.FilterIndex = 1
        fd.RestoreDirectory = True

        If fd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            EditObject.SuborSpustanieImport = fd.FileName
            BButtonEditBATSuborImport.EditValue = EditObject.SuborSpustanieImport
        End If
    End Sub
    Private Sub BButtonEditBATSuborExport_ButtonClick(sender As Object, e As EventArgs) Handles BButtonEditBATSuborExport.ButtonClick
        Dim fd As OpenFileDialog = New OpenFileDialog()

        fd.InitialDirectory = CType(System.Environment.SpecialFolder.MyComputer, String)
        fd.Filter = "BAT súbory (*.bat)|*.bat"
        fd.FilterIndex = 1
        fd.RestoreDirectory = True

        If fd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            EditObject.SuborSpustanieExport = fd.FileName
            BButtonEditBATSuborExport.EditValue = EditObject.SuborSpustanieExport
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for the data files, filtered on .txt.
    ''' </summary>
    Private Sub BButtonEditSuborPreImport_ButtonClick(sender As Object, e As EventArgs) Handles BButtonEditSuborPreImport.ButtonClick
        Dim fd As OpenFileDialog = New OpenFileDialog()

        fd.InitialDirectory = CType(System.Environment.SpecialFolder.MyComputer, String)
        fd.Filter = "TXT súbory (*.txt)|*.txt"
        fd.FilterIndex = 1
        fd.RestoreDirectory = True

        If fd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            EditObject.SuborPreImport = fd.FileName
            BButtonEditSuborPreImport.EditValue = EditObject.SuborPreImport
        End If
    End Sub
    Private Sub BButtonEditSuborPreExport_ButtonClick(sender As Object, e As EventArgs) Handles BButtonEditSuborPreExport.ButtonClick
        Dim fd As OpenFileDialog = New OpenFileDialog()

        fd.InitialDirectory = CType(System.Environment.SpecialFolder.MyComputer, String)
        fd.Filter = "TXT súbory (*.txt)|*.txt"
        fd.FilterIndex = 1
        fd.RestoreDirectory = True

        If fd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            EditObject.SuborPreExport = fd.FileName
            BButtonEditSuborPreExport.EditValue = EditObject.SuborPreExport
        End If
    End Sub
    ''' <summary>
    ''' Commits every pending change in Uow, including a newly created settings record and any paths
    ''' picked since opening.
    ''' </summary>
    Private Sub BSimpleButtonSave_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSave.Click
        Uow.CommitChanges()
        Me.Close()
    End Sub
    Private Sub BSimpleButtonCancel_Click(sender As Object, e As EventArgs) Handles BSimpleButtonCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Collects the selected rows as Oid and type pairs, confirms with the user, then rewrites the
    ''' export file with a header and one line per device.
    ''' </summary>
    Private Sub BSimpleButtonPripravitExport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPripravitExport.Click
        Dim LvOidText As Object
        Dim LvObject As Object
        Dim LvObjectType As System.Type
        Dim LvDictionaryIdType As New Dictionary(Of String, System.Type)
        Dim lPHPZariadenie As tVtzZariadeniePHP
        Dim LvLine As String = String.Empty
        If Not Panel.GridView.DataSource Is Nothing Then
            Dim collectionType As Type = GlobalData.GetCollectionObjectType(Panel.GridView.DataSource)
        End If
        'Pokial nie je označený aspoň jeden záznam, tak sa nebudú vykonávať operácie
        Dim SelectedRows As Integer() = Panel.GridView.GetSelectedRows
        ' With nothing selected, the method warns and stops before touching the file.
        If SelectedRows.Length = 0 Then
            Info.Vystraha("Musíte označiť aspoň jeden záznam pre Export !")
            Exit Sub
        End If
        'Vytvorím kolekciu označených záznamov, lebo v každej transakcii bude bežná chvíľa menená posledná zmena
        For Each lRowHandle In SelectedRows
            GridObjekt = Panel.GridView.GetRow(lRowHandle)
            LvOidText = GridObjekt.GetMemberValue("Oid")
            LvObjectType = Panel.GridView.GetRow(lRowHandle).GetType()
            ' Dictionary.Add throws if two selected rows give the same Oid text, so keys must be
            ' unique.
            LvDictionaryIdType.Add(LvOidText.ToString(), LvObjectType)
        Next
        If Info.Yn(String.Format("Skutočne exportovať {0} označených záznamov ?", SelectedRows.Length)) Then
            ' The splash is shown only for more than one row; the same test before update and
            ' close keeps the three calls paired.
            If SelectedRows.Length > 1 Then
                AplikaciaWin.SplashInit(SelectedRows.Length, "Export údajov", String.Empty, String.Empty, True, False)
            End If
            Dim FileReader As StreamWriter
            ' The path comes from the stored settings record, not from the edit box text.
            Dim NastaveniaPC As tNastaveniaPCName = Uow.FindObject(Of tNastaveniaPCName)(CriteriaOperator.Parse("PCName = ?", My.Computer.Name))
            Dim SuborPreRevizia As String = NastaveniaPC.SuborPreExport
            Dim infoPreRevizia As New FileInfo(SuborPreRevizia)
            ' Deleting first means the append-mode writer below always starts a fresh file.
            If infoPreRevizia.Exists Then
                infoPreRevizia.Delete()
            End If
            'Vytvorím súborový čítač, a otvorím v ňom súbor pre REVIZIA
            FileReader = My.Computer.FileSystem.OpenTextFileWriter(SuborPreRevizia, True)
            ' Header names the five columns that each data line fills in the same order.
            LvLine = "EvidencneCislo;NazovPHP;UmiestnenieText;VyrobneCislo;PoradoveCislo"
            FileReader.Write(LvLine)
            FileReader.WriteLine()
            Dim iPrec As Integer = 0
            For Each lDictionaryObject As Object In LvDictionaryIdType
                iPrec += 1
                If SelectedRows.Length > 1 Then
                    AplikaciaWin.SplashUpdate(Me.Text, String.Empty, iPrec, False)
                End If
                ' Reloads each row in the grid's unit of work by its saved type and Oid; the cast
                ' below requires every selected row to be a tVtzZariadeniePHP.
                LvObject = Panel.Uow.FindObject(lDictionaryObject.Value, CriteriaOperator.Parse("Oid = ?", lDictionaryObject.Key))
                lPHPZariadenie = CType(LvObject, tVtzZariadeniePHP)
                LvLine = lPHPZariadenie.EvidencneCislo & oddelovacCSV

                ' A missing kind or blank description still emits the separator, so every line
                ' keeps five columns.
                If Not lPHPZariadenie.DruhZariadeniaPhp Is Nothing AndAlso Not String.IsNullOrEmpty(lPHPZariadenie.DruhZariadeniaPhp.Popis) Then
                    LvLine = LvLine & lPHPZariadenie.DruhZariadeniaPhp.Popis & oddelovacCSV
                Else
                    LvLine &= oddelovacCSV
                End If
                LvLine = LvLine & lPHPZariadenie.UmiestnenieText & oddelovacCSV
                LvLine = LvLine & lPHPZariadenie.SerioveCislo & oddelovacCSV
                'Pokiaľ neexistuje bude defaultné poradové číslo "001" / Poradové číslo hovorí o tom, že je to prvá z viacerých / druhá ....
                Dim lPoradoveCislo As String = CType(lPHPZariadenie, tVtzZariadeniePHP).PoradoveCislo
                ' Empty becomes "001"; "7" pads to "007"; "1234" stays "1234" because PadLeft
                ' never truncates.
                If String.IsNullOrEmpty(lPoradoveCislo) Then
                    lPoradoveCislo = "001"
                Else
                    lPoradoveCislo = lPoradoveCislo.PadLeft(3, "0"c)
                End If
                LvLine &= lPoradoveCislo
                FileReader.Write(LvLine)
                FileReader.WriteLine()
            Next
            FileReader.Close()
            If SelectedRows.Length > 1 Then
                AplikaciaWin.SplashClose(False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs the export batch file named in its edit box and blocks the form until the process
    ''' exits.
    ''' </summary>
    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonExport.Click
        Dim lTitleCaption As String = CStr(BButtonEditBATSuborExport.EditValue)
        If Not String.IsNullOrEmpty(lTitleCaption) Then
            Dim process1 As Process = New Process()
            ' An empty path or a missing file returns silently.
            If My.Computer.FileSystem.FileExists(lTitleCaption) = False Then Exit Sub

            process1.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            process1.StartInfo.FileName = lTitleCaption
            ' Working directory is the batch file's folder, taken up to the last backslash, so the
            ' path must contain one.
            process1.StartInfo.WorkingDirectory = lTitleCaption.Substring(0, lTitleCaption.LastIndexOf("\"c))
            process1.Start()
            process1.WaitForExit()
        End If
    End Sub
    ''' <summary>
    ''' Same as the export run, but for the import batch file.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim lTitleCaption As String = CStr(BButtonEditBATSuborImport.EditValue)
        If Not String.IsNullOrEmpty(lTitleCaption) Then
            Dim process1 As Process = New Process()
            If My.Computer.FileSystem.FileExists(lTitleCaption) = False Then Exit Sub
            process1.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            process1.StartInfo.FileName = lTitleCaption
            process1.StartInfo.WorkingDirectory = lTitleCaption.Substring(0, lTitleCaption.LastIndexOf("\"c))
            process1.Start()
            process1.WaitForExit()
        End If
    End Sub
    'Nájdu stav zariadenia, prípadne vytvorim pokiaľ neexistuje 
    Private Function ZistiVytvorStavZariadenia(ByVal StavZariadenia As String) As tStavZariadenia
        ' Returns the state named StavZariadenia, creating it when absent.
        Dim lStavZariadenia As tStavZariadenia = Uow.FindObject(Of tStavZariadenia)(CriteriaOperator.Parse("Nazov=?", StavZariadenia))
        If lStavZariadenia Is Nothing Then
            lStavZariadenia = New tStavZariadenia(Uow)
            lStavZariadenia.Nazov = StavZariadenia
            ' Committing at once lets later calls in the same import find this state instead of
            ' creating another with the same name.
            lStavZariadenia.SaveAndCommit()
        End If
        Return lStavZariadenia
    End Function

    Private Sub BSimpleButtonPripravitImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonNacitatImport.Click
        ' Maximum of 0: the splash only shows each line's text and count, not real progress.
        AplikaciaWin.SplashInit(0, "Prebieha import do aplikácie VTZ ...", "Import do aplikácie VTZ", String.Empty, True, False)

        Dim lImportFile As String = CType(BButtonEditSuborPreImport.EditValue, String)
        Dim FileReader As StreamReader

        Dim infoPreRevizia As New FileInfo(lImportFile)
        ' A missing import file closes the splash and returns without any message.
        If infoPreRevizia.Exists = False Then
            AplikaciaWin.SplashClose(False)
            Exit Sub
        End If
        'Vytvorím súborový čítač, a otvorím v ňom súbor pre export zariadení a revízií
        FileReader = My.Computer.FileSystem.OpenTextFileReader(lImportFile)
        Dim lLine As String
        Dim LvPole As String()
        Dim LvRevizia As tPrehliadka
        Dim lPHPZariadenie As tVtzZariadeniePHP
        Dim iPrec As Integer
        Do
            lLine = FileReader.ReadLine()
            iPrec += 1
            If lLine Is Nothing Then

                Exit Do
            Else
                'RIADOK V IMPORTE
                'EvidencneCislo;NazovPHP;UmiestnenieText;VyrobneCislo;PoradoveCislo;PrehliadkaVyhovujePrevadzke !! (0-Dobrý, 1-Oprava , 2-Vyradený);Poradove ČISLO
                AplikaciaWin.SplashUpdate(lLine, String.Empty, iPrec, False)

                ' Fields used: 0 evidence number, 5 result code, 6 ordinal, 7 inspection date. A
                ' matched line needs at least eight fields; lines whose first field matches no
                ' device are skipped.
                LvPole = lLine.Split(";"c)
                lPHPZariadenie = Uow.FindObject(Of tVtzZariadeniePHP)(CriteriaOperator.Parse("EvidencneCislo = ?", LvPole(0)))

                If Not lPHPZariadenie Is Nothing Then
                    ' Code 0 marks the device good and fit; 1 repair and 2 discarded mark it
                    ' unfit; any other value leaves state and fitness unchanged.
                    Select Case LvPole(5)
                        Case "0"
                            lPHPZariadenie.Stav = ZistiVytvorStavZariadenia("Dobrý")
                            lPHPZariadenie.VyhovujePrevadzke = True
                        Case "1"
                            lPHPZariadenie.Stav = ZistiVytvorStavZariadenia("Oprava")
                            lPHPZariadenie.VyhovujePrevadzke = False
                        Case "2"

                            lPHPZariadenie.Stav = ZistiVytvorStavZariadenia("Vyradený")
                            lPHPZariadenie.VyhovujePrevadzke = False
                    End Select
                    ' Stored exactly as read, without the three-digit padding export applies.
                    lPHPZariadenie.PoradoveCislo = LvPole(6)
                    lPHPZariadenie.SaveAndCommit()
                    ' Looks for the device's unfinished inspection of kind PHP whose inspection
                    ' type is named "Pravidelná prehliadka".
                    LvRevizia = Uow.FindObject(Of tPrehliadka)(CriteriaOperator.Parse("DruhVtz = ? And ZariadeniePHP = ? And DruhPrehliadky.Nazov = ? And Dokoncene = 0", EnumDruhVTZ.PHP, lPHPZariadenie, "Pravidelná prehliadka"))
                    If LvRevizia Is Nothing Then
                        ' When none exists, PrehliadkaJedna is called and the same query is
                        ' repeated; the next lines assume it now finds one. A new inspection gets
                        ' field 7 as both date and deadline, an existing one only as date.
                        DatoveFunkcieVtz.PrehliadkaJedna(lPHPZariadenie, Nothing)
                        'Načítám za dňa Importu, spoločne za dátum revízie a dátum revízie.
                        LvRevizia = Uow.FindObject(Of tPrehliadka)(CriteriaOperator.Parse("DruhVtz = ? And ZariadeniePHP = ? And DruhPrehliadky.Nazov = ? And Dokoncene = 0", EnumDruhVTZ.PHP, lPHPZariadenie, "Pravidelná prehliadka"))
                        ' The string-to-Date conversion follows the current culture, so field 7
                        ' must match its date format.
                        LvRevizia.Datum = CType(LvPole(7), Date)
                        LvRevizia.Termin = CType(LvPole(7), Date)
                    Else
                        LvRevizia.Datum = CType(LvPole(7), Date)

                    End If
                    LvRevizia.Vykonal = AplikaciaData.AktualnyUzivatelFromUnit(Uow)
                    ' Applies the result code again, this time to the inspection. Codes 1 and 2
                    ' also set Vyradene. Code 0 calls PrehliadkaJedna once more and reassigns the
                    ' device's good state.
                    Select Case LvPole(5)
                        Case "0"
                            LvRevizia.VyhovujePrevadzke = True
                            LvRevizia.StavZariadenia = ZistiVytvorStavZariadenia("Dobrý")
                            DatoveFunkcieVtz.PrehliadkaJedna(lPHPZariadenie, Nothing)
                            lPHPZariadenie.Stav = ZistiVytvorStavZariadenia("Dobrý")
                            lPHPZariadenie.SaveAndCommit()
                        Case "1"
                            LvRevizia.VyhovujePrevadzke = False
                            LvRevizia.Vyradene = True
                            LvRevizia.StavZariadenia = ZistiVytvorStavZariadenia("Oprava")
                        Case "2"
                            LvRevizia.VyhovujePrevadzke = False
                            LvRevizia.Vyradene = True
                            LvRevizia.StavZariadenia = ZistiVytvorStavZariadenia("Vyradený")
                    End Select
                    ' Marking it completed means the Dokoncene = 0 filter will not return it for
                    ' the next import of the same device.
                    LvRevizia.Dokoncene = True
                    LvRevizia.SaveAndCommit()

                    ' Refresh and Close run inside the loop for each matched line, and reading
                    ' continues with the next line.
                    Panel.RefreshGrid()
                    Me.Close()
                End If
            End If
        Loop
        ' Reached after ReadLine returns Nothing at end of file; the reader and splash are closed
        ' here.
        FileReader.Close()
        AplikaciaWin.SplashClose(False)

    End Sub
End Class
End Namespace
