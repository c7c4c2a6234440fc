' Lists bank statement documents for the bank chosen in a bar editor, and lets the user import
' statements from SEPA XML files, through the ApiTatrabanka helper or from a saved JSON file. It
' also re-runs pre-posting, renumbers statements and opens overview and closing forms. PoInit
' creates VyberBank, which holds the selected bank key, and nearly every action and the edit-form
' hooks read it, so PoInit has to run before them. XML imports work in the panel's Uow and commit
' after each statement. The API and JSON imports open their own UnitOfWorkEcoSun instead.
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Win.SpolFunES
Imports System.Windows.Forms
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pu
    Partial Public Class uPanelGridBankovyDoklad
        Inherits Fw.Win.uPanelGrid

        ''' <summary>
        ''' SetOpenFileDialog recreates this before each file pick, and the handlers set it back to
        ''' Nothing, so it is only meaningful while a handler runs.
        ''' </summary>
        Public OpenFileDialog As OpenFileDialog
        ''' <summary>
        ''' Helper for the file or split part being processed right now; the import handler
        ''' reassigns it for each one.
        ''' </summary>
        Public lXml As XMLHelper
        ''' <summary>
        ''' Raw loaded document, used only to count child nodes when choosing between single and
        ''' multiple statement import.
        ''' </summary>
        Public xmlDoc1 As System.Xml.XmlDocument
        ''' <summary>
        ''' Assigned in PoInit and wraps BarEditItemVyberBanky; handlers read EmptyKey and
        ''' VybranyKluc from it.
        ''' </summary>
        Public VyberBank As VyberBankyHelper

        ''' <summary>
        ''' Only read here, and passed unchanged to FormPrecislovanieDokladov.
        ''' </summary>
        Public OdkialAgenda As String

        ''' <summary>
        ''' Only the designer controls are built here; bar setup and bank selection wait until
        ''' PoInit.
        ''' </summary>
        Sub New()
            'Ak je definovany editform a gridform, potom automaticky dava dotaz na prededitform - ten ak sa zrusu, potom sa uz nestartuje editform
            'Pre zisteni nazvu formularov tento form si nezistuje, pretoze sa nastartuje az na pozadovany datovy stranke

            InitializeComponent() 'Je tu volane public aj kvoli editoru pre umoznenie inicializacie
            If Not Systemove.IsDesignMode Then
            End If
        End Sub

        ''' <summary>
        ''' Adds BarActions to the main bar at position 10 and hides the two import buttons whose
        ''' feature is off. VyberBank is created before the base PoInit call, so it already exists
        ''' when that call runs.
        ''' </summary>
        Public Overrides Sub PoInit()
            ' Barmanager je inicializovany a napojeny 
            PridajPolozkyNaHlavnyBar(BarActions, 10)
            If Not ApiTatrabanka.AktivneApiTB(oAplikaciaData) Then
                BarButtonItemImportZAPITB.Visibility = BarItemVisibility.Never
            End If

            If Not Systemove.VyvojarskyMod Then
                BarButtonItemImportTBAPIzJSON.Visibility = BarItemVisibility.Never
            End If

            VyberBank = New VyberBankyHelper(Me, BarEditItemVyberBanky)

            MyBase.PoInit()
        End Sub

        ''' <summary>
        ''' Fresh dialog that starts in the selected bank's import folder, made to end in a
        ''' backslash by AddBs. It falls back to the default folder when no bank is found or the
        ''' path is empty.
        ''' </summary>
        Public Sub SetOpenFileDialog()
            OpenFileDialog = New System.Windows.Forms.OpenFileDialog
            Dim lBanka As tBanka = Uow.GetObjectByKey(Of tBanka)(VyberBank.VybranyKluc)

            If lBanka IsNot Nothing Then
                If lBanka.ImportVypisCesta <> String.Empty Then
                    OpenFileDialog.InitialDirectory = lBanka.ImportVypisCesta.AddBs
                End If
            End If

            OpenFileDialog.Filter = "XML súbory (*.xml)|*.xml"
            OpenFileDialog.FilterIndex = 1
            ' RestoreDirectory puts the process current directory back after the dialog closes.
            OpenFileDialog.RestoreDirectory = True
        End Sub

        ''' <summary>
        ''' Picks the import path from the document's child node count. One node, or node 1 with
        ''' exactly one child, is imported as one statement. Otherwise each child of node 1 is split
        ''' into its own file and imported separately.
        ''' </summary>
        Private Sub BarButtonItemImportVypisov_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportVypisov.ItemClick
            Dim lSubor As FileInfo
            Dim lImport As ImportVypisov
            Dim lImportMultiple As ImportVypisov
            Dim lNovyVypis As tBankovyDoklad

            SetOpenFileDialog()

            If OpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim lNazovSuboru As String = OpenFileDialog.FileName

                If Info.Yn("Importovať XML výpis zo súboru: ", lNazovSuboru) Then
                    lSubor = New FileInfo(lNazovSuboru)

                    xmlDoc1 = New System.Xml.XmlDocument()
                    ' With no resolver, external DTDs and entities are not fetched while loading.
                    xmlDoc1.XmlResolver = Nothing
                    xmlDoc1.Load(lNazovSuboru)

                    If xmlDoc1.ChildNodes.Count = 1 Then
                        ' The helper gets the source path and a "Sprac_" prefixed output path in
                        ' the same folder. Namespaces are removed before the lookups below, which
                        ' use unprefixed element names.
                        lXml = New XMLHelper(lNazovSuboru, IO.Path.Combine(lSubor.DirectoryName, "Sprac_" + lSubor.Name))
                        lXml.RemoveNamespaces()

                        Dim lIBAN As String = String.Empty
                        lIBAN = lXml.GetElementValueByPath("//Stmt/Acct/Id/IBAN")

                        ' An empty IBAN at this path means the file is not in the expected SEPA
                        ' layout. The import stops without committing.
                        If lIBAN.IsEmpty Then
                            Info.Zakaz("Bankový výpis " & lNazovSuboru & " nie je v správnom SEPA formáte")
                            Exit Sub
                        End If

                        lImport = New ImportVypisov(Uow, lNazovSuboru)
                        ' The target bank is found by the statement's IBAN, not by the bank
                        ' selected in the panel, so a statement can land in another bank than the
                        ' one being viewed.
                        Dim lBanka As tBanka = lImport.DajBankuPodlaIBAN(lXml.GetElementValueByPath("//Stmt/Acct/Id/IBAN"))

                        If lBanka IsNot Nothing Then
                            ' Foreign-currency banks accept only statements whose Ccy matches
                            ' their currency code; for example, a USD statement is refused for a
                            ' EUR bank.
                            If lBanka.Devizova Then
                                Dim lMena As String = lXml.GetElementValueByPath("//Stmt/Acct/Ccy")
                                If lBanka.Mena.KodMeny <> lMena Then
                                    Info.Zakaz("Nie je možné importovať bankový výpis " & lNazovSuboru & " v mene " & lMena & " do banky v mene " & lBanka.Mena.KodMeny)
                                    Exit Sub
                                End If
                            End If

                            ' A Nothing result ends the handler before the commit and before
                            ' RefreshGrid.
                            lNovyVypis = lImport.ImportujVypis
                            If lNovyVypis Is Nothing Then
                                OpenFileDialog = Nothing
                                Exit Sub
                            End If
                            ' Pre-posting runs before the single CommitChanges, so the statement
                            ' and its postings are saved together, and only then is the result
                            ' file shown.
                            lNovyVypis.PredkontujHB()

                            Uow.CommitChanges()
                            lImport.UkazVyslednySubor()
                        Else
                            Info.Zakaz("Bankový výpis obsahuje neznámy IBAN " & lIBAN)
                        End If
                    Else
                        ' Node 1 is taken as the root; with one node in front of it, that is
                        ' usually the XML declaration. A root with exactly one child goes through
                        ' the same single-statement flow as above.
                        If xmlDoc1.ChildNodes.Item(1).ChildNodes.Count = 1 Then

                            lXml = New XMLHelper(lNazovSuboru, IO.Path.Combine(lSubor.DirectoryName, "Sprac_" + lSubor.Name))
                            lXml.RemoveNamespaces()

                            Dim lIBAN As String = String.Empty
                            lIBAN = lXml.GetElementValueByPath("//Stmt/Acct/Id/IBAN")
                            If lIBAN.IsEmpty Then
                                Info.Zakaz("Bankový výpis " & lNazovSuboru & " nie je v správnom SEPA formáte")
                                Exit Sub
                            End If

                            lImport = New ImportVypisov(Uow, lNazovSuboru)
                            Dim lBanka As tBanka = lImport.DajBankuPodlaIBAN(lXml.GetElementValueByPath("//Stmt/Acct/Id/IBAN"))

                            If lBanka IsNot Nothing Then
                                If lBanka.Devizova Then
                                    Dim lMena As String = lXml.GetElementValueByPath("//Stmt/Acct/Ccy")
                                    If lBanka.Mena.KodMeny <> lMena Then
                                        Info.Zakaz("Nie je možné importovať bankový výpis " & lNazovSuboru & " v mene " & lMena & " do banky v mene " & lBanka.Mena.KodMeny)
                                        Exit Sub
                                    End If
                                End If

                                lNovyVypis = lImport.ImportujVypis

                                If lNovyVypis Is Nothing Then
                                    OpenFileDialog = Nothing
                                    Exit Sub
                                End If
                                lNovyVypis.PredkontujHB()

                                Uow.CommitChanges()
                                lImport.UkazVyslednySubor()
                            Else
                                Info.Zakaz("Bankový výpis obsahuje neznámy IBAN " & lIBAN)
                            End If
                        Else
                            ' Multi-statement path: each child of the root is written to its own
                            ' file named by its zero-based index, so child 2 of "vypis.xml"
                            ' becomes "2_vypis.xml" in the same folder. An existing file of that
                            ' name is overwritten.
                            Dim lath1 As String
                            Dim lath2 As String
                            Dim A As Integer = 0
                            Dim DIN As DirectoryInfo = New DirectoryInfo(lSubor.DirectoryName)
                            Dim arFiles() As FileInfo

                            For A = 0 To xmlDoc1.ChildNodes.Item(1).ChildNodes.Count - 1
                                lath1 = xmlDoc1.ChildNodes.Item(1).ChildNodes.Item(A).OuterXml

                                My.Computer.FileSystem.WriteAllText(IO.Path.Combine(lSubor.DirectoryName, A.ToString & "_" & lSubor.Name), lath1, False)

                                lath2 = A.ToString & "_" & lSubor.Name
                                arFiles = DIN.GetFiles(lath2, SearchOption.TopDirectoryOnly)
                                Dim lSubormulti As FileInfo = New FileInfo(lath2)
                                lXml = New XMLHelper(IO.Path.Combine(lSubor.DirectoryName, lSubormulti.Name), IO.Path.Combine(lSubor.DirectoryName, "Sprac_" + lSubormulti.Name))
                                lXml.RemoveNamespaces()

                                Dim lIBAN As String = String.Empty
                                lIBAN = lXml.GetElementValueByPath("//Stmt/Acct/Id/IBAN")
                                ' Exit For stops at the first part without an IBAN, but parts
                                ' already committed stay saved, and the summary message below
                                ' still appears.
                                If lIBAN.IsEmpty Then
                                    Info.Zakaz("Bankový výpis " & lNazovSuboru & " nie je v správnom SEPA formáte")
                                    Exit For
                                End If

                                Dim lVypisHB As Boolean = True
                                lImportMultiple = New ImportVypisov(Uow, IO.Path.Combine(lSubor.DirectoryName, A.ToString & "_" & lSubor.Name), True)
                                Dim lBanka As tBanka = lImportMultiple.DajBankuPodlaIBAN(lXml.GetElementValueByPath("//Stmt/Acct/Id/IBAN"))

                                If lBanka IsNot Nothing Then
                                    If lBanka.Devizova Then
                                        Dim lMena As String = lXml.GetElementValueByPath("//Stmt/Acct/Ccy")
                                        ' This mismatch uses Exit Sub, so unlike the IBAN check it
                                        ' skips the summary and the grid refresh. Earlier parts
                                        ' stay committed.
                                        If lBanka.Mena.KodMeny <> lMena Then
                                            Info.Zakaz("Nie je možné importovať bankový výpis " & lNazovSuboru & " v mene " & lMena & " do banky v mene " & lBanka.Mena.KodMeny)
                                            Exit Sub
                                        End If
                                    End If

                                    lNovyVypis = lImportMultiple.ImportujVypis

                                    If lNovyVypis Is Nothing Then
                                        OpenFileDialog = Nothing
                                        Exit Sub
                                    End If
                                    lNovyVypis.PredkontujHB()

                                    ' Each part is committed on its own. An unknown IBAN only
                                    ' warns, and the loop goes on to the next part.
                                    Uow.CommitChanges()
                                Else
                                    Info.Zakaz("Bankový výpis obsahuje neznámy IBAN " & lIBAN)
                                End If
                            Next
                            ' The message reports the number of child nodes in the file, whether
                            ' or not each part was imported.
                            lXml = New XMLHelper(lNazovSuboru, IO.Path.Combine(lSubor.DirectoryName, "Sprac_" + lSubor.Name))
                            Info.Vystraha("Bankový výpis bol naimportovaný " & lNazovSuboru, "Spolu " & xmlDoc1.ChildNodes.Item(1).ChildNodes.Count.ToString & " výpisov.")
                        End If
                    End If
                End If
            End If

            ' Reached on every path that does not exit early: clears the dialog and reloads the
            ' grid.
            OpenFileDialog = Nothing
            RefreshGrid()
        End Sub

        ''' <summary>
        ''' Shows the result file for a chosen statement file without importing or committing
        ''' anything.
        ''' </summary>
        Private Sub BarButtonItemZobrazitInfo_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazitInfo.ItemClick
            Dim lSubor As FileInfo
            Dim lImport As ImportVypisov
            SetOpenFileDialog()

            If OpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim lNazovSuboru As String = OpenFileDialog.FileName

                lImport = New ImportVypisov(Uow, lNazovSuboru)
                lImport.UkazVyslednySubor()
            End If
            OpenFileDialog = Nothing
        End Sub

        ''' <summary>
        ''' For new or edit display modes a bank must be selected. Otherwise nespusti is set so the
        ''' edit form does not start. Both currency branches set EditBankovyDoklad, which
        ''' PredEditFormShow later casts to.
        ''' </summary>
        Public Sub MyPredEditForm(EditMod As EditMod, ByRef nespusti As Boolean) Handles MyBase.PredEditForm
            ' Tento editor sa spusti vzdy okrem delete
            If EditMod = Fw.Win.EditMod.ZobrazitNovy Or EditMod = Fw.Win.EditMod.ZobrazitOpravu Then
                ' Delete and other modes pass straight through with no check.
                Dim VybrBanka As tBanka
                If VyberBank.EmptyKey Then
                    Info.Vystraha("Pre dopísanie bankového výpisu musí byť vybraná banka!")
                    nespusti = True
                    Exit Sub
                End If

                VybrBanka = Uow.GetObjectByKey(Of tBanka)(VyberBank.VybranyKluc)
                If VybrBanka.Mena IsNot Nothing Then
                    EditForm = GetType(EditBankovyDoklad)
                Else
                    EditForm = GetType(EditBankovyDoklad)
                End If
                Dim lp As New GridFormParametre
                lp.RezimFormu = eFormRezim.Novy    'asi by sa to nemalo prave tunatvrdo takto zadavat aby sme vedeli zistit, ci je to Zobrazenia , oprava , novy , copy, atd... pocas behu 
                lp.PanelRezim = ePanelRezim.Opravovaci    'asi by sa to nemalo prave tunatvrdo takto zadavat aby sme vedeli zistit, ci je to Zobrazeci, editovaci atd...
            End If
            Exit Sub
        End Sub

        ''' <summary>
        ''' Puts the selected bank on the document being edited. The bank is loaded in the
        ''' document's own session, since XPO rejects references to objects from another session.
        ''' </summary>
        Private Sub uPanelGridPokladnaDoklad_PredEditFormShow(EditFormular As _frmEditDetail) Handles MyBase.PredEditFormShow
            'Po spusteni vytvori akusi cast na iba vybranym objektom
            'ak je definovany editform a gridform, potom automaticky dava dotaz na prededitform - ten ak sa zrusu, potom sa uz nestartuje editform
            Dim VybrBanka As tBanka

            ' If VyberBank is Nothing, this comparison gives Nothing, which counts as false, so
            ' the bank is not assigned.
            If VyberBank?.EmptyKey = False Then
                Dim lBankovyDoklad As tBankovyDoklad = CType(CType(EditFormular, EditBankovyDoklad).EditObject, tBankovyDoklad)
                VybrBanka = lBankovyDoklad.Uow.GetObjectByKey(Of tBanka)(VyberBank.VybranyKluc)
                lBankovyDoklad.Banka = VybrBanka 'Musi byt predtym inak sa spusta trigger OnChanged
                If VybrBanka IsNot Nothing Then
                End If
            End If

        End Sub

        ''' <summary>
        ''' Overridovaná funkcia, ktorá vracia text do filter panelu
        ''' </summary>
        Public Overrides Function filterPanelPopis() As String
            ' Builds " Banka: <hint>" and then either " Všetky" when nothing is selected or "
            ' č.<value>", followed by a tab. For example, EditValue 3 gives " Banka: <hint> č.3"
            ' and a tab.
            Dim lString As String = String.Empty
            lString += " Banka: " & BarEditItemVyberBanky.Hint.ToString
            If BarEditItemVyberBanky.EditValue.ToString = String.Empty Then
                lString += " Všetky" & vbTab
            Else
                lString += " č." & BarEditItemVyberBanky.EditValue.ToString & vbTab
            End If
            Return lString
        End Function

        ''' <summary>
        ''' Does nothing without a focused row. Otherwise it shows the postings from GetKontacie in
        ''' a modal grid and disposes the grid afterwards.
        ''' </summary>
        Private Sub BarButtonItemKontacia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKontacia.ItemClick
            If FocusedObject Is Nothing Then
                Exit Sub
            End If
            Dim GK As New GridKontacia(oAplikaciaWin, FocusedObject, CType(FocusedObject, tBankovyDoklad).GetKontacie)
            GK.ShowDialog()
            GK.Dispose()
        End Sub

        Private Sub BarButtonItemHromadneParovanie_ItemClick(sender As Object, e As ItemClickEventArgs)
        End Sub

        ''' <summary>
        ''' Delegates the service correction of the focused document, passing this panel along.
        ''' </summary>
        Private Sub BarButtonItemServisnaOprava_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemServisnaOprava.ItemClick
            ServisnaOpravaDokladu(FocusedObject, oAplikaciaWin, Me)
        End Sub

        ''' <summary>
        ''' Re-runs pre-posting on the focused statement, commits the panel Uow and reloads the
        ''' grid.
        ''' </summary>
        Private Sub BarButtonItemPredkontovat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPredkontovat.ItemClick
            If FocusedObject IsNot Nothing Then
                CType(FocusedObject, tBankovyDoklad).PredkontujHB()
                Uow.CommitChanges()
                RefreshGrid()
            End If
        End Sub

        ''' <summary>
        ''' Selecting a bank is optional here. If one is selected, it must have a currency, or the
        ''' form is refused. With no selection the closing form gets Nothing as the bank.
        ''' </summary>
        Private Sub BarButtonItemZKR_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZKR.ItemClick
            Dim lBanka As tBanka = Nothing
            If VyberBank.EmptyKey = False Then
                lBanka = Uow.GetObjectByKey(Of tBanka)(VyberBank.VybranyKluc)
                If lBanka.Mena Is Nothing Then
                    Info.Zakaz("Banka musí byť vedená v cudzej mene")
                    Exit Sub
                End If
            End If

            Dim lFormZavierkaKr As New FormZavierkoveKrPU(oAplikaciaWin, False, lBanka, Me)
            lFormZavierkaKr.ShowDialogSun(Me)
            lFormZavierkaKr.Dispose()
        End Sub

        ''' <summary>
        ''' Renumbering needs a selected bank. The form returns the criteria to renumber, and
        ''' Nothing means nothing is done.
        ''' </summary>
        Private Sub BarButtonItemPrecislovanie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrecislovanie.ItemClick
            If VyberBank.EmptyKey Then
                Info.Zakaz("Banka musí byť vybratá.")
                Exit Sub
            End If
            Dim lBanka As tBanka = Uow.GetObjectByKey(Of tBanka)(VyberBank.VybranyKluc)

            Dim lFormPrecislovanieDokladov As New FormPrecislovanieDokladov(oAplikaciaWin, lBanka, OdkialAgenda)

            If lFormPrecislovanieDokladov.ShowDialogSun(Me) = Windows.Forms.DialogResult.OK Then
                Dim lCriteria As CriteriaOperator = lFormPrecislovanieDokladov.DajCriteria
                If lCriteria IsNot Nothing Then

                    Dim lPrepocty As New PrepoctyPu(oAplikaciaData)

                    Try
                        ' The progress handler is attached only while renumbering runs. The
                        ' Finally block detaches it even if PrecislujBankoveVypisy throws.
                        AddHandler lPrepocty.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
                        lPrepocty.PrecislujBankoveVypisy(lCriteria)
                    Finally
                        RemoveHandler lPrepocty.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
                    End Try
                    RefreshGrid()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Passes the selected key, even when it is empty, to the overview form, which is disposed
        ''' when it closes.
        ''' </summary>
        Private Sub ShowFormBankaPrehlady()
            Using Frm As New FormBankaPrehlady(oAplikaciaWin, VyberBank.VybranyKluc)
                Frm.ShowDialog()
            End Using
        End Sub

        Private Sub BarButtonItemStavBanky_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemStavBanky.ItemClick
            ShowFormBankaPrehlady()
        End Sub

        Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
            ' Only Alt+F3 without Ctrl opens the overview; every other key combination is ignored
            ' here.
            If (e.Control = False) And (e.Alt = True) Then
                Select Case e.KeyCode
                    Case Keys.F3
                        ShowFormBankaPrehlady()
                    Case Else
                        'Nothing
                End Select
            End If
        End Sub

        ''' <summary>
        ''' Any change in the grid's row count triggers a full refresh.
        ''' </summary>
        Private Sub uPanelGridBankovyDoklad_GridRowCountChanged() Handles MyBase.GridRowCountChanged
            RefreshGrid()
        End Sub

        ''' <summary>
        ''' API import needs a selected bank. It uses its own unit of work for the date dialog and
        ''' for the pairing step.
        ''' </summary>
        Private Sub BarButtonItemImportZAPITB_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportZAPITB.ItemClick
            If VyberBank.EmptyKey Then
                Info.Zakaz("Banka musí byť vybratá.")
                Exit Sub
            End If

            Using lUow As New UnitOfWorkEcoSun(oAplikaciaData)
                Dim lBanka As tBanka = lUow.GetObjectByKey(Of tBanka)(VyberBank.VybranyKluc)
                Dim FormVyber As New FormVyberDatumovApiTB(oAplikaciaWin, lBanka)
                If FormVyber.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Info.Cakaj(True, "Prebieha import výpisov z API...")
                    Cursor.Current = Cursors.WaitCursor
                    ' Returns a pair. A non-empty Item1 is the error text to show, and Item2 holds
                    ' the keys of the created documents.
                    Dim lHlaska = ApiTatrabanka.DajBankovyVypis(oAplikaciaData, VyberBank.VybranyKluc, FormVyber.BDateEditOd.EditValue, FormVyber.BDateEditDo.EditValue, FormVyber.BCheckEditParovatUhrady.Checked)
                    Cursor.Current = Cursors.Default
                    Info.Cakaj(False, "Prebieha import výpisov z API...")
                    If lHlaska.Item1.IsNotEmpty Then
                        Info.Zakaz(lHlaska.Item1)
                    Else
                        ' With pairing checked, each created document is loaded in lUow, paired
                        ' and committed one at a time. BCheckEditParovatLenAkZhoda decides whether
                        ' to pair only on a match.
                        If FormVyber.BCheckEditParovatUhrady.Checked Then
                            For Each item In lHlaska.Item2
                                Dim lDoklad As tBankovyDoklad = lUow.GetObjectByKey(Of tBankovyDoklad)(item)
                                AutomatickeParovaniePlatieb(oAplikaciaWin, lDoklad, FormVyber.BCheckEditParovatLenAkZhoda.Checked)
                                lUow.CommitChanges()
                            Next
                        End If
                        RefreshGrid()
                    End If
                End If
            End Using
        End Sub

        ''' <summary>
        ''' Button shown only in developer mode. It imports statements from a JSON file picked in
        ''' the log folder, with no pairing step. Cancelling exits inside the Using block, so lUow
        ''' is still disposed.
        ''' </summary>
        Private Sub BarButtonItemImportTBAPIzJSON_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportTBAPIzJSON.ItemClick
            If VyberBank.EmptyKey Then
                Info.Zakaz("Banka musí byť vybratá.")
                Exit Sub
            End If

            Using lUow As New UnitOfWorkEcoSun(oAplikaciaData)
                Dim lBanka As tBanka = lUow.GetObjectByKey(Of tBanka)(VyberBank.VybranyKluc)

                Dim FolderDlg As New OpenFileDialog
                FolderDlg.Filter = "JSON súbory (*.json)|*.json"
                FolderDlg.InitialDirectory = oAplikaciaData.Cesty.LogDir.AddBs
                If FolderDlg.ShowDialog <> Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If

                Dim lJson As String = System.IO.File.ReadAllText(FolderDlg.FileName)
                Info.Cakaj(True, "Prebieha import výpisov z API...")
                Cursor.Current = Cursors.WaitCursor
                ' Returns a pair whose Item1 is error text, and the grid is refreshed only when
                ' that text is empty.
                Dim lHlaska = ApiTatrabanka.DajBankovyVypisZJSON(oAplikaciaData, VyberBank.VybranyKluc, lJson)
                Cursor.Current = Cursors.Default
                Info.Cakaj(False, "Prebieha import výpisov z API...")
                If lHlaska.Item1.IsNotEmpty Then
                    Info.Zakaz(lHlaska.Item1)
                Else
                    RefreshGrid()
                End If
            End Using

        End Sub
    End Class
End Namespace
