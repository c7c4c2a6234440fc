' Drives a grid of phone-call records: it imports calls from the configured phone exchange every
' minute or on demand, and filters the grid by extension, date range and call type. Each quick
' filter writes its own criteria field, and NastavCriteriaPanelu ANDs the three into the server
' data source's fixed filter. Filter choices are saved to and restored from a settings file
' through PomObj. A button in SooLine cells links a number to an organization and copies that link
' onto every call from the number. Recordings are found on disk from the call time and extension
' and played through MCI. With Option Compare Text, every string = in this file (resource
' captions, field names) ignores case.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data.Esw
Imports System.Runtime.InteropServices
Imports System.IO
Imports ObneDor.EcoSun.Data.Fenrevel
Imports System.Text


Partial Public Class uPanelGridHovory
    Inherits uPanelGrid
    ''' <summary>
    ''' Criteria from the extension combo; Nothing means no extension filter.
    ''' </summary>
    Private CriteriaKlapka As CriteriaOperator = Nothing
    ''' <summary>
    ''' Criteria from the date combo; Nothing means any date.
    ''' </summary>
    Private CriteriaDatum As CriteriaOperator = Nothing
    ''' <summary>
    ''' Criteria from the call-type check items (Typ 1, 2 or 3); Nothing means all types.
    ''' </summary>
    Private CriteriaOstatne As CriteriaOperator = Nothing
    ''' <summary>
    ''' When False, NastavCriteriaPanelu returns at once, so filter changes build criteria but never
    ''' apply them.
    ''' </summary>
    Public UplatnitCriteria As Boolean = True

    ''' <summary>
    ''' Holds the filter settings read from or written to the file named by its Subor property;
    ''' mamNacitane tells the setup methods whether stored values exist.
    ''' </summary>
    Protected WithEvents PomObj As New OdkladaciObjektPanelHovory
    ''' <summary>
    ''' Typed view of the base class's application data, used for settings and import calls.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(oAplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property
    ''' <summary>
    ''' Single editor instance shared by all qualifying SooLine cells; CustomRowCellEdit re-copies
    ''' settings into it for each cell.
    ''' </summary>
    Public WithEvents itmButtonEdit As New RepositoryItemButtonEdit
    ''' <summary>
    ''' The Tick handler is wired here, and NastavTimerImportHovorov starts the timer from the Load
    ''' handler.
    ''' </summary>
    Private WithEvents TimerImportHovorov As New Timer()
    Private Const IntervalImportuMinuty As Integer = 1
    ''' <summary>
    ''' Set while an import runs so that overlapping Tick events skip instead of starting a second
    ''' import.
    ''' </summary>
    Private isImportRunning As Boolean = False


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Quick filters are filled before AddRepository configures the grid; setting a combo's
    ''' EditValue here can raise its EditValueChanged handler, which rebuilds the panel criteria.
    ''' </summary>
    Public Overrides Sub PoInit()
        MyBase.PoInit()

        NastavRychlyFilterKlapka()
        NastavRychlyFilterDatum()
        NastavOstatneKriteria()
        AddRepository()
    End Sub

    ''' <summary>
    ''' The two quick-filter combos are inserted into the main bar at fixed positions 9 and 10; the
    ''' import timer starts only outside design mode.
    ''' </summary>
    Private Sub uPanelGridHovory_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Exit Sub

        With BarHlavny.ItemLinks
            .Insert(9, BarEditItemRychlyFilterKlapka)
            BarEditItemRychlyFilterKlapka.Visibility = BarItemVisibility.Always
            .Insert(10, BarEditItemRychlyFilterDatum)
            BarEditItemRychlyFilterDatum.Visibility = BarItemVisibility.Always
        End With
        NastavTimerImportHovorov()
    End Sub

    Private Sub NastavTimerImportHovorov()
        ' Nastav interval a spusti timer
        TimerImportHovorov.Interval = IntervalImportuMinuty * 60 * 1000
        TimerImportHovorov.Start()
    End Sub

    ''' <summary>
    ''' Checks run before the flag is set, so a skipped tick never changes isImportRunning.
    ''' </summary>
    Private Sub TimerImportHovorov_Tick(sender As Object, e As EventArgs) Handles TimerImportHovorov.Tick
        If Systemove.IsDesignMode Then Exit Sub
        If isImportRunning Then
            Return ' Ak už prebieha import, nezačínaj nový
        End If

        If oAplikaciaData Is Nothing Then Exit Sub
        If Me.IsDisposed OrElse Not Me.IsHandleCreated Then Exit Sub

        isImportRunning = True
        ' The import runs with the splash hidden; exceptions are caught so a failed background
        ' import does not interrupt the user, and Finally clears the flag either way.
        Try
            SpustiImportHovorov(False)
            RefreshGrid()
        Catch ex As Exception
        Finally
            isImportRunning = False
        End Try
    End Sub

    ''' <summary>
    ''' Selects the importer by the exchange type in global settings; any other exchange type does
    ''' nothing.
    ''' </summary>
    Public Sub SpustiImportHovorov(splashVisibility As Boolean)
        Select Case ADE.Nastavenia.Global.TypUstredne
            Case eTypUstredne.Xapi
                Dim pImportXapi As New ImportXapi(ADE)
                pImportXapi.ImportHovorovOleDb(ADE, splashVisibility)
            Case eTypUstredne.Yeastar
                Dim pImportYeastar As New ImportYeastar
                pImportYeastar.ImportHovorov(ADE, splashVisibility)
                ' Re-reads the global settings object from its session so values changed in the
                ' database during the import are seen.
                ADE.Nastavenia.Global.Session.Reload(ADE.Nastavenia.Global)
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Manual import shows the splash, then refreshes the grid.
    ''' </summary>
    Private Sub BarButtonItemImportHovorov_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportHovorov.ItemClick
        SpustiImportHovorov(True)
        RefreshGrid()
    End Sub

    ''' <summary>
    ''' Builds the extension combo items as "Surname, Name (ext)" for persons of the own
    ''' organization, sorted by surname, behind a leading "all" item.
    ''' </summary>
    Private Sub NastavRychlyFilterKlapka()
        Dim pUzivatel As tUzivatel
        Dim pListHodnot As New List(Of String)
        ' Persons are limited to those whose organization is the configured own organization.
        Dim pListOsob As New XPCollectionSun(Me.Uow, GetType(tOsoba),
                                            CriteriaOperator.Parse("Organizacia.Oid = ?", CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid),
                                            New SortProperty("Priezvisko", DevExpress.Xpo.DB.SortingDirection.Ascending))

        pListHodnot.Add(My.Resources._Všetky)
        For Each vOsoba As tOsoba In pListOsob
            ' The user record is looked up by the Oid stored in the person's LoginUzivatel.
            pUzivatel = Me.Uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("Oid = ?", vOsoba.LoginUzivatel))
            ' An entry with a real extension needs Klapka > 0. When ObneDorDat is set, users
            ' marked Neplatny or without an extension are left out entirely; otherwise users
            ' without an extension are still listed with "(00)".
            If pUzivatel IsNot Nothing AndAlso pUzivatel.Klapka > 0 _
               AndAlso (Not CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.ObneDorDat OrElse Not pUzivatel.Neplatny) Then
                pListHodnot.Add(vOsoba.Priezvisko & ", " & vOsoba.Meno & " (" & pUzivatel.Klapka.ToString & ")")
            ElseIf Not CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.ObneDorDat Then
                pListHodnot.Add(vOsoba.Priezvisko & ", " & vOsoba.Meno & " (00)")
            End If
        Next
        ' Items are appended, so this setup expects an empty combo and runs once.
        Me.RepositoryItemComboBoxFilterKlapka.Items.AddRange(pListHodnot)
    End Sub

    Private Sub NastavHodnotyRychlyFilterDatum()
        Dim pListHodnot = New List(Of String)

        pListHodnot.Add(My.Resources._Všetky)
        pListHodnot.Add(My.Resources.Aktuálny_deň)
        pListHodnot.Add(My.Resources.Aktuálny_týždeň)
        pListHodnot.Add(My.Resources.Aktuálny_mesiac)

        Me.RepositoryItemComboBoxFilterDatum.Items.AddRange(pListHodnot)
    End Sub

    ''' <summary>
    ''' Uses the stored date choice only when PomObj was loaded and holds a value; otherwise the
    ''' first item ("all") is selected.
    ''' </summary>
    Private Sub NastavRychlyFilterDatum()
        NastavHodnotyRychlyFilterDatum()

        If Not PomObj.mamNacitane Then
            BarEditItemRychlyFilterDatum.EditValue = RepositoryItemComboBoxFilterDatum.Items(0).ToString
        Else
            If DataSpolFun.MaHodnotu(PomObj.TypFilterDatum) Then
                BarEditItemRychlyFilterDatum.EditValue = PomObj.TypFilterDatum
            Else
                BarEditItemRychlyFilterDatum.EditValue = RepositoryItemComboBoxFilterDatum.Items(0).ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the check states are set here; CriteriaOstatne is not changed, because setting Checked
    ''' does not raise the ItemClick handlers.
    ''' </summary>
    Private Sub NastavOstatneKriteria()
        If Not PomObj.mamNacitane Then
            BarCheckItemPrijate.Checked = False
            BarCheckItemVolane.Checked = False
            BarCheckItemZmeskane.Checked = False
            BarCheckItemVsetky.Checked = False
        Else
            BarCheckItemPrijate.Checked = PomObj.TypFilterPrijate
            BarCheckItemVolane.Checked = PomObj.TypFilterVolane
            BarCheckItemZmeskane.Checked = PomObj.TypFilterZmeskane
            BarCheckItemVsetky.Checked = PomObj.TypFilterVsetky
        End If
    End Sub

    ''' <summary>
    ''' GroupOperator.Combine skips Nothing operands, so each unset filter simply drops out, and
    ''' with all three unset the fixed filter is cleared.
    ''' </summary>
    Protected Overridable Sub NastavCriteriaPanelu()
        If Not UplatnitCriteria Then Exit Sub

        Dim pCriteria As CriteriaOperator

        pCriteria = GroupOperator.Combine(GroupOperatorType.And, CriteriaKlapka, CriteriaDatum)
        pCriteria = GroupOperator.Combine(GroupOperatorType.And, pCriteria, CriteriaOstatne)

        ' In the selection modes the criteria are built but neither the filter nor the status bar
        ' is updated.
        If Not (Rezim = ePanelRezim.VyberDat Or Rezim = ePanelRezim.VyberOsnova) Then
            If TypeOf DataSource Is XPServerCollectionSourceSun Then
                Dim pDS As XPServerCollectionSourceSun

                pDS = CType(DataSource, XPServerCollectionSourceSun)
                pDS.FixedFilterCriteria = pCriteria
            End If
            ObnovStatusBar()
        End If
    End Sub

    ''' <summary>
    ''' The extension is read back from the combo text, so a choice like "Surname, Name (123)"
    ''' filters calls whose Line or SooLine equals "123".
    ''' </summary>
    Private Sub BarEditItemRychlyFilterKlapka_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemRychlyFilterKlapka.EditValueChanged
        Dim pKlapka As String
        Dim pBezMena As String

        CriteriaKlapka = Nothing
        pKlapka = CStr(sender.EditValue)
        pBezMena = String.Empty
        If pKlapka IsNot Nothing Then
            pBezMena = VratKlapkuBezMena(pKlapka)
            ' An item without a parenthesized part yields an empty string and leaves the extension
            ' filter cleared.
            If Not String.IsNullOrEmpty(pBezMena) Then
                Me.CriteriaKlapka = CriteriaOperator.Parse("Line = ? OR SooLine = ?",
                                                           pBezMena,
                                                           pBezMena)
            End If
        End If
        NastavCriteriaPanelu()
    End Sub

    ''' <summary>
    ''' Compares the chosen text with the resource captions; any other value, including "all",
    ''' leaves CriteriaDatum as Nothing.
    ''' </summary>
    Private Sub BarEditItemRychlyFilterDatum_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemRychlyFilterDatum.EditValueChanged
        Dim pTypFilterDatum As String

        CriteriaDatum = Nothing
        pTypFilterDatum = sender.EditValue.ToString
        If pTypFilterDatum = My.Resources.Aktuálny_deň Then
            ' Both bounds are today's date, so only calls whose date part is today match.
            CriteriaDatum = CriteriaOperator.Parse("GetDate(Datum) >= ? AND GetDate(Datum) <= ?",
                                                   Now.Date,
                                                   Now.Date)
        End If
        If pTypFilterDatum = My.Resources.Aktuálny_týždeň Then
            CriteriaDatum = CriteriaOperator.Parse("IsThisWeek(Datum)")
        End If
        If pTypFilterDatum = My.Resources.Aktuálny_mesiac Then
            CriteriaDatum = CriteriaOperator.Parse("IsThisMonth(Datum)")
        End If
        NastavCriteriaPanelu()
    End Sub

    Public Overrides Sub RestoreControls(AkySubor As String, ByRef NameDir As String)
        MyBase.RestoreControls(AkySubor, NameDir)
    End Sub

    ''' <summary>
    ''' Loads stored settings when the file exists, then rebuilds the filters from them.
    ''' </summary>
    Public Overrides Sub RestoreControls(ByVal AkySubor As String)
        MyBase.RestoreControls(AkySubor)

        If Not String.IsNullOrEmpty(AkySubor) Then
            PomObj.Subor = AkySubor
            If My.Computer.FileSystem.FileExists(PomObj.Subor) Then
                PomObj.Nacitaj()
                PomObj.mamNacitane = True

                ' Checked is set directly here without raising the ItemClick handlers, so the
                ' matching CriteriaOstatne is set by hand; if several flags were stored, the last
                ' one checked (Zmeskane) wins.
                BarCheckItemPrijate.Checked = PomObj.TypFilterPrijate
                If PomObj.TypFilterPrijate Then
                    CriteriaOstatne = CriteriaOperator.Parse("Typ = 1")
                End If
                BarCheckItemVolane.Checked = PomObj.TypFilterVolane
                If PomObj.TypFilterVolane Then
                    CriteriaOstatne = CriteriaOperator.Parse("Typ = 2")
                End If
                BarCheckItemZmeskane.Checked = PomObj.TypFilterZmeskane
                If PomObj.TypFilterZmeskane Then
                    CriteriaOstatne = CriteriaOperator.Parse("Typ = 3")
                End If
                BarCheckItemVsetky.Checked = PomObj.TypFilterVsetky
                ' Setting EditValue raises the combo's change handler, which rebuilds
                ' CriteriaKlapka and reapplies all three criteria, CriteriaOstatne included.
                If Not String.IsNullOrEmpty(PomObj.Klapka) Then
                    BarEditItemRychlyFilterKlapka.EditValue = PomObj.Klapka
                End If
                If Not String.IsNullOrEmpty(PomObj.TypFilterDatum) Then
                    BarEditItemRychlyFilterDatum.EditValue = PomObj.TypFilterDatum
                End If
            End If
        End If
    End Sub

    Public Overrides Sub SaveControls(AkySubor As String, NameDir As String)
        MyBase.SaveControls(AkySubor, NameDir)
    End Sub

    ''' <summary>
    ''' Writes the current filter state into PomObj and saves it; an empty extension or date value
    ''' leaves the earlier stored value in place.
    ''' </summary>
    Public Overrides Sub SaveControls(ByVal AkySubor As String)
        Dim pKlapka As String

        MyBase.SaveControls(AkySubor)

        If Not String.IsNullOrEmpty(AkySubor) Then
            PomObj.Subor = AkySubor

            pKlapka = CStr(BarEditItemRychlyFilterKlapka.EditValue)
            If Not String.IsNullOrEmpty(pKlapka) Then
                PomObj.Klapka = pKlapka
            End If
            If DataSpolFun.MaHodnotu(BarEditItemRychlyFilterDatum.EditValue) Then
                PomObj.TypFilterDatum = BarEditItemRychlyFilterDatum.EditValue.ToString
            End If
            PomObj.TypFilterPrijate = BarCheckItemPrijate.Checked
            PomObj.TypFilterVolane = BarCheckItemVolane.Checked
            PomObj.TypFilterZmeskane = BarCheckItemZmeskane.Checked
            PomObj.TypFilterVsetky = BarCheckItemVsetky.Checked
            PomObj.Uloz()
        Else
            ' With no file name, PomObj is saved under whatever Subor it already holds.
            PomObj.Uloz()
        End If
    End Sub

    ''' <summary>
    ''' Returns the text between the last "(" and the last ")". For "Surname, Name (123)" the
    ''' indexes are 15 and 19, the length 4, and Substring(16, 3) gives "123". A "(" at position 0,
    ''' or no parentheses at all, gives an empty string.
    ''' </summary>
    Public Shared Function VratKlapkuBezMena(ByVal klapkaSMenom As String) As String
        Dim vVysledok As String = String.Empty

        Dim pIndexZaciatok As Integer = 0
        Dim pIndexKoniec As Integer = 0
        Dim pDlzka As Integer = 0

        If klapkaSMenom <> String.Empty Then
            pIndexZaciatok = klapkaSMenom.LastIndexOf("(")
            If pIndexZaciatok > 0 Then
                pIndexKoniec = klapkaSMenom.LastIndexOf(")")
                If pIndexKoniec > 0 Then
                    pDlzka = (pIndexKoniec - pIndexZaciatok)
                    If pDlzka > 0 Then
                        vVysledok = klapkaSMenom.Substring(pIndexZaciatok + 1, pDlzka - 1)
                    End If
                End If
            End If
        End If
        Return vVysledok
    End Function

    ''' <summary>
    ''' The three type check items act like radio buttons: checking one unchecks the others and sets
    ''' its Typ criteria; unchecking it clears the type filter.
    ''' </summary>
    Private Sub BarCheckItemPrijate_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemPrijate.ItemClick
        If BarCheckItemPrijate.Checked Then
            CriteriaOstatne = CriteriaOperator.Parse("Typ = 1")
            BarCheckItemVolane.Checked = False
            BarCheckItemZmeskane.Checked = False
            BarCheckItemVsetky.Checked = False
        Else
            CriteriaOstatne = Nothing
        End If
        NastavCriteriaPanelu()
    End Sub

    Private Sub BarCheckItemVolane_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemVolane.ItemClick
        If BarCheckItemVolane.Checked Then
            CriteriaOstatne = CriteriaOperator.Parse("Typ = 2")
            BarCheckItemPrijate.Checked = False
            BarCheckItemZmeskane.Checked = False
            BarCheckItemVsetky.Checked = False
        Else
            CriteriaOstatne = Nothing
        End If
        NastavCriteriaPanelu()
    End Sub

    Private Sub BarCheckItemZmeskane_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemZmeskane.ItemClick
        If BarCheckItemZmeskane.Checked Then
            CriteriaOstatne = CriteriaOperator.Parse("Typ = 3")
            BarCheckItemPrijate.Checked = False
            BarCheckItemVolane.Checked = False
            BarCheckItemVsetky.Checked = False
        Else
            CriteriaOstatne = Nothing
        End If
        NastavCriteriaPanelu()
    End Sub

    ''' <summary>
    ''' Checking "all" clears the other three and the type filter; unchecking it changes nothing.
    ''' </summary>
    Private Sub BarCheckItemVsetky_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemVsetky.ItemClick
        If BarCheckItemVsetky.Checked Then
            BarCheckItemPrijate.Checked = False
            BarCheckItemVolane.Checked = False
            BarCheckItemZmeskane.Checked = False
            CriteriaOstatne = Nothing
            NastavCriteriaPanelu()
        End If
    End Sub

    ''' <summary>
    ''' Makes the grid editable in place with the editor opening on mouse down, and starts focus on
    ''' the SooLine column so its button can be used.
    ''' </summary>
    Public Sub AddRepository()

        itmButtonEdit.BorderStyle = BorderStyles.UltraFlat
        itmButtonEdit.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat

        Me.GridView.OptionsBehavior.Editable = True
        Me.GridView.OptionsBehavior.EditingMode = DevExpress.XtraGrid.Views.Grid.GridEditingMode.Inplace
        Me.GridView.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDown
        Me.GridView.Columns("SooLine").OptionsColumn.AllowEdit = True
        Me.GridView.FocusedColumn = Me.GridView.Columns("SooLine")
    End Sub

    ''' <summary>
    ''' Gives a SooLine cell a button editor only when its value has more than four characters (such
    ''' as "0905123456", not "123") and the row has no organization name.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEdit(sender As Object, e As CustomRowCellEditEventArgs) Handles GridView.CustomRowCellEdit
        Dim pLV As GridView
        Dim pValueSoo As Object
        Dim pValueOrg As Object

        ' A SooLine column that already uses a hyperlink editor is left unchanged.
        If e.Column.FieldName = "SooLine" AndAlso TypeOf e.Column.ColumnEdit Is RepositoryItemHyperLinkEdit Then
            Exit Sub
        End If

        pLV = CType(sender, GridView)
        If e.Column.FieldName = "SooLine" Then
            e.Column.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
            pValueSoo = pLV.GetRowCellValue(e.RowHandle, pLV.Columns("SooLine"))
            pValueOrg = pLV.GetRowCellValue(e.RowHandle, pLV.Columns("Organizacia.Nazov"))
            If pValueSoo IsNot Nothing Then
                If pValueSoo.Length > 4 Then
                    If pValueOrg Is Nothing Then
                        ' Copies the cell's current editor settings into the shared button editor
                        ' before swapping it in.
                        itmButtonEdit.Assign(e.RepositoryItem)
                        e.RepositoryItem = itmButtonEdit
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Tells the base class that SooLine and Line hold phone numbers.
    ''' </summary>
    Protected Overrides Function JeTelefonnyGridLink(stlpec As String) As Boolean
        Return stlpec = "SooLine" OrElse stlpec = "Line"
    End Function

    ''' <summary>
    ''' Opens the dialog that assigns the focused call's number to an organization, then copies that
    ''' assignment onto every call with the same SooLine.
    ''' </summary>
    Private Sub itmButtonEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles itmButtonEdit.ButtonClick
        Dim pEdtPar As EditDetailParametre
        Dim pSOO As String
        Dim pHovor As tHovor
        Dim pHovorEdtr As EditCisloPridel
        Dim pTelCislo As tKomunikacneCislo
        Dim pPocHovor As XPCollection
        Dim pUow As UnitOfWorkSun

        pEdtPar = New EditDetailParametre
        With GridView
            ' A separate unit of work holds the call, the new number and the updated calls, so one
            ' commit saves them together.
            pUow = New UnitOfWorkEcoSun(oAplikaciaData)
            pHovor = pUow.FindObject(Of tHovor)(CriteriaOperator.Parse("Oid=?", CType(.GetRow(.FocusedRowHandle), tHovor).Oid))
            pSOO = pHovor.SooLine
            If pSOO IsNot Nothing Then
                pEdtPar.EditObjectType = GetType(tKomunikacneCislo)
                pEdtPar.Commit = True
                pEdtPar.AplikaciaWin = Me.oAplikaciaWin
                pEdtPar.Uow = pUow
                pEdtPar.UseMyUow = True
                pHovorEdtr = New EditCisloPridel(pEdtPar)
                pTelCislo = CType(pHovorEdtr.EditObject, tKomunikacneCislo)
                pTelCislo.Cislo = pSOO
                ' The new number is prefilled with the call's number and the telephone number type
                ' before the dialog opens.
                pTelCislo.TypCisla = pTelCislo.Session.FindObject(Of tTypCisla)(CriteriaOperator.Parse("TypID=?", eTypCisla.Telefón))
                pHovorEdtr.ShowDialog()
                pHovorEdtr.Dispose()
                pPocHovor = New XPCollectionSun(pUow, GetType(tHovor),
                                             CriteriaOperator.Parse("SooLine = ?", pSOO))

                ' The loop runs however the dialog was closed, copying whatever the number object
                ' holds at that point; Kontakt is set to the same organization as Organizacia.
                For Each pHovor In pPocHovor
                    pHovor.Organizacia = pTelCislo.Organizacia
                    pHovor.Kontakt = pTelCislo.Organizacia
                    pHovor.Prevadzka = pTelCislo.Prevadzka
                    pHovor.Osoba = pTelCislo.Osoba
                Next

                pUow.CommitChanges()
                ParentForm.Refresh()
                RefreshGrid()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Only Alt without Ctrl or Shift is handled: Alt+P plays and Alt+Z stops the recording; other
    ''' keys and combinations are ignored.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If Not e.Control AndAlso Not e.Alt AndAlso Not e.Shift Then

            Exit Sub
        End If
        If e.Control AndAlso Not e.Alt AndAlso Not e.Shift Then
            Exit Sub
        End If
        If Not e.Control AndAlso e.Alt AndAlso Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.P
                    PrehratAudioZaznam()
                Case Keys.Z
                    ZastavitAudioZaznam()
            End Select
            Exit Sub
        End If
    End Sub
    Private Sub BarButtonItemPrehratZaznam_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrehratZaznam.ItemClick
        PrehratAudioZaznam()
    End Sub

    Private Sub BarButtonItemZastavitZaznam_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZastavitZaznam.ItemClick
        ZastavitAudioZaznam()
    End Sub

    ''' <summary>
    ''' Plays nothing when no row is focused or no recorder folder is configured.
    ''' </summary>
    Private Sub PrehratAudioZaznam()
        Dim pHovor As tHovor
        pHovor = CType(GridView.GetRow(GridView.FocusedRowHandle), tHovor)
        If pHovor Is Nothing Then Exit Sub
        If String.IsNullOrEmpty(ADE.Nastavenia.Global.CrmXapiVisualRecorderCesta) Then Exit Sub
        PrehratAudioZaznamCore(pHovor)
    End Sub
    ''' <summary>
    ''' Looks in &lt;root&gt;\2N\yyyy\MM\dd for a yyMMdd_HHmmss_&lt;Line&gt;.txt file built from the
    ''' call time; that file holds the WAV name, looked up under &lt;root&gt;\Records with the same
    ''' date folders.
    ''' </summary>
    Private Sub PrehratAudioZaznamCore(pHovor As tHovor)
        Dim pError As String = String.Empty
        If ExtensionsDate.IsEmpty(pHovor.Datum) Then Exit Sub
        Dim SubDir = $"{pHovor.Datum.Year}\{pHovor.Datum.Month:00}\{pHovor.Datum.Day:00}"
        ' Year.ToString.Substring(2) keeps the last two digits of a four-digit year.
        Dim pTxt = New FileInfo(System.IO.Path.Combine(ADE.Nastavenia.Global.CrmXapiVisualRecorderCesta, "2N", SubDir, $"{pHovor.Datum.Year.ToString.Substring(2)}{pHovor.Datum.Month:00}{pHovor.Datum.Day:00}_{pHovor.Datum.Hour:00}{pHovor.Datum.Minute:00}{pHovor.Datum.Second:00}_{pHovor.Line.Trim}.txt"))
        If Not pTxt.Exists Then
            Info.Vystraha(String.Format(My.Resources.Pro_uPanelGridHovory_NeexistujeTXTSubor0, pTxt.FullName))
        Else
            Dim NameWav = Subory.FileToStr(pTxt.FullName)
            If NameWav.Length = 0 Then
                Info.Vystraha(String.Format(My.Resources.Pro_uPanelGridHovory_ChybaCitaniaTXTSuboru0, pTxt.FullName))
            Else
                ' Leading and trailing CR and LF characters are stripped from the name read from
                ' the text file.
                Dim pWav = New FileInfo(System.IO.Path.Combine(ADE.Nastavenia.Global.CrmXapiVisualRecorderCesta, "Records", SubDir, NameWav.Trim(vbCrLf.ToCharArray())))
                If Not pWav.Exists Then
                    Info.Vystraha(String.Format(My.Resources.Pro_uPanelGridHovory_NeexistujeWAVSubor0, pWav.FullName))
                Else
                    Try
                        Zvuky.Prehrat(pWav.FullName)
                    Catch ex As Exception
                        pError = ex.Message
                    End Try
                    If pError.IsNotEmpty Then
                        Info.Zakaz(String.Format(My.Resources.Pro_uPanelGridHovory_NieJeMoznePrehratSubor0, pWav.FullName), pError)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub ZastavitAudioZaznam()
        Zvuky.Zastavit()
    End Sub

    ''' <summary>
    ''' Plays WAV files through the Windows MCI string interface under the fixed alias MediaFile, so
    ''' only one recording can be open at a time.
    ''' </summary>
    Private Class Zvuky
        <DllImport("winmm.dll")>
        Private Shared Function mciSendString(command As String, buffer As System.Text.StringBuilder, bufferSize As Integer, hwndCallback As IntPtr) As Integer
        End Function

        Public Shared Sub Prehrat(pSubor As String)
            ' Closes any previous file first so the alias can be opened again; closing when
            ' nothing is open only returns an MCI error code, which is ignored.
            Zastavit()
            mciSendString($"open ""{pSubor}"" type waveaudio alias MediaFile", Nothing, 0, IntPtr.Zero)
            mciSendString("play MediaFile", Nothing, 0, IntPtr.Zero)
        End Sub

        Public Shared Sub Zastavit()
            mciSendString("close MediaFile", Nothing, 0, IntPtr.Zero)
        End Sub
    End Class
End Class
