' Provides a form for entering and correcting tPamOdchylky records for one chosen deviation code
' in the application's current year and period. Choosing a code in the deviation lookup filters
' the grid to matching records and sets the value captions. Choosing an employment relation fills
' PracPomer and shows whether it ended before, or starts after, the current period. Moving focus
' in the grid swaps EditObject and copies its values into the editors through GridChanged. Every
' save button goes through Uloz, which writes the unbound fields, calls the base save, reloads the
' grid and refocuses the saved row, while lNovy tracks new versus correction mode.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Base
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data


Namespace EcoSun.Win.Pam
Public Class EditOdchylkyPodlaKodu

    ''' <summary>
    ''' Created only by InitProperties, so it stays Nothing under the parameterless constructor or
    ''' in design mode, and the handlers that test it then do nothing.
    ''' </summary>
    Private lOdchylkyDataSource As XPCollectionSun = Nothing
    ''' <summary>
    ''' Period written into each saved record by UlozNebindovanePolia. It starts at the
    ''' application's current year and period and is replaced in Load by the edited record's own
    ''' values when the record is not new.
    ''' </summary>
    Private lMesiac As Integer
    Private lRok As Integer
    ''' <summary>
    ''' Guards the deviation handler against re-entry while it changes the grid criteria and the
    ''' edit object.
    ''' </summary>
    Private lChangingFilter As Boolean = False
    Private _lNovy As Boolean = False

    ''' <summary>
    ''' Does not call InitProperties, so the grid source and lookups stay unbound under this
    ''' constructor.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.

        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        lRok = AplikaciaData.ROT.AppRok.Rok.ToInteger
        lMesiac = AplikaciaData.ROT.Obdobie
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        lRok = AplikaciaData.ROT.AppRok.Rok.ToInteger
        lMesiac = AplikaciaData.ROT.Obdobie
        ' InitProperties builds XPO collections on EditUnitOfWork and reads EditObject, so it runs
        ' only outside the designer.
        If Not Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub

    ''' <summary>
    ''' The setter also rebuilds the window title. For example, assigning False while the deviation
    ''' lookup shows "X" gives "Odchýlka podľa kódu: X    Oprava".
    ''' </summary>
    Private Property lNovy() As Boolean
        Get
            Return _lNovy
        End Get
        Set(ByVal value As Boolean)
            _lNovy = value
            Me.Text = $"Odchýlka podľa kódu: {BSearchLookUpEditXnoOchylka.Text}" & IIf(lNovy, "    Nový", "    Oprava")
        End Set
    End Property

    ''' <summary>
    ''' Leaves new mode by discarding the unsaved new object and taking the grid's focused row as
    ''' the object being corrected. Then it refocuses that row and loads its values into the
    ''' editors. When already correcting, nothing happens.
    ''' </summary>
    Public Sub SetUpEditMode()
        If lNovy Then
            lNovy = False
            ' Set before Remove so that removing the unsaved new object also deletes it instead of
            ' only detaching it from the collection.
            EditCollection.DeleteObjectOnRemove = True
            EditCollection.Remove(EditObject)
            EditObject = CType(DataGridViewOdchylkaPodlaKodu.GridView.GetFocusedRow, tPamOdchylky)
            MyBase.EditMod = EditMod.Edit
            EditCollection.Add(EditObject)
            ' LocateByValue returns a negative handle when the Oid is not in the filtered grid.
            ' Focus and editors are then left as they were.
            Dim lIndex As Integer = DataGridViewOdchylkaPodlaKodu.GridView.LocateByValue("Oid", EditObject.Oid)
            If lIndex >= 0 Then
                DataGridViewOdchylkaPodlaKodu.GridView.FocusedRowHandle = lIndex
                GridChanged(EditObject)
            End If
            Me.ActiveControl = BSearchLookUpEditXnoZamestnanec
        End If
    End Sub

    Private Sub InitProperties()
        lOdchylkyDataSource = New XPCollectionSun(EditUnitOfWork, GetType(tPamOdchylky))
        Dim lSort As New SortingCollection
        ' The grid lists records oldest first by creation log date.
        lSort.Add(New SortProperty("LogDatumVytvorenia", DevExpress.Xpo.DB.SortingDirection.Ascending))
        lOdchylkyDataSource.Sorting = lSort
        DataGridViewOdchylkaPodlaKodu.ZobrazitBarNadpis = False
        DataGridViewOdchylkaPodlaKodu.InitAsParent(lOdchylkyDataSource, Nothing,
                                                   AplikaciaWin, False, False, Nothing)
        DataGridViewOdchylkaPodlaKodu.NieBaseGridDvojklik = True
        DataGridViewOdchylkaPodlaKodu.NechcemNovyDvojklik = True

        ' The employee lookup offers tPamPracovnyPomer objects, displays CelyNazovPP and searches
        ' by Cislo and by the employee's surname, first name and title path.
        BindSearchLookUpEdit(BSearchLookUpEditXnoZamestnanec, $"{"CelyNazovPP"}",
                             New XPCollectionSun(EditUnitOfWork, GetType(tPamPracovnyPomer)), Nothing,
                             {$"{"Cislo"}", $"{"Zamestnanec"}.{"PriezviskoMenoTitul"}"}, 0)
        BSearchLookUpEditXnoZamestnanec.PamEnter = True
        ' The deviation lookup only offers tDefiniciaMzdovaPolozka rows whose Viditelnost equals
        ' 20.
        BindSearchLookUpEdit(BSearchLookUpEditXnoOchylka, "CelyNazov",
                             New XPCollectionSun(EditUnitOfWork, GetType(tDefiniciaMzdovaPolozka), CriteriaOperator.Parse($"{"Viditelnost"}=?", 20)),
                             Nothing, {$"{"Kod"}", $"{"Nazov"}"}, 0)
        BSearchLookUpEditXnoOchylka.PamEnter = True

        BSearchLookUpEditXnoOchylka.VypniEditTlacitka = True
        BSearchLookUpEditXnoZamestnanec.VypniEditTlacitka = True
        BSearchLookUpEditXnoZamestnanec.VypniTriBodkyTlacitka = True
        DataGridViewOdchylkaPodlaKodu.IsEditForm = True
        ' Warns only for a new record whose parent employment relation has a Koniec earlier than
        ' day 1 of the current period. For period 3, a Koniec on the last day of month 2 of that
        ' year triggers the warning.
        If EditObject.NovyZaznam AndAlso ParentObject IsNot Nothing AndAlso
           CType(ParentObject, tPamPracovnyPomer).Koniec IsNot Nothing AndAlso
           CType(ParentObject, tPamPracovnyPomer).Koniec <> Date.MinValue AndAlso
           CType(ParentObject, tPamPracovnyPomer).Koniec < New Date(AplikaciaData.ROT.AppRok.Rok.ToInteger, AplikaciaData.ROT.Obdobie, 1) Then
            Info.Vystraha("Pozor, zapisujete záznam pre pracovný pomer po skončení!")
        End If
    End Sub

    ''' <summary>
    ''' Ignored in new mode so that the unsaved new object is not replaced by a grid row. Before
    ''' switching, the current object is unlocked. If the new row is Nothing, the editors are
    ''' reloaded from the unchanged EditObject.
    ''' </summary>
    Private Sub GridView_RowChanged(ByVal sender As Object,
                                    ByVal e As FocusedRowObjectChangedEventArgs)
        If Not lNovy Then
            ZamokWin.Odomkni(EditObject, AplikaciaData)
            If Not IsNothing(e.Row) Then
                EditObject = CType(e.Row, tPamOdchylky)
            End If
            GridChanged(EditObject)
        End If
    End Sub

    ''' <summary>
    ''' SetUpEditControls runs first, so in new mode the values are cleared before PracPomer is
    ''' assigned. The status label is refreshed even when the text is "-" or empty, using whatever
    ''' PracPomer the object already holds.
    ''' </summary>
    Private Sub BSearchLookUpEditXnoZamestnanec_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditXnoZamestnanec.EditValueChanged
        SetUpEditControls()
        If BSearchLookUpEditXnoZamestnanec.Text <> "-" AndAlso
           Not String.IsNullOrEmpty(BSearchLookUpEditXnoZamestnanec.Text) Then
            CType(EditObject, tPamOdchylky).PracPomer = BSearchLookUpEditXnoZamestnanec.EditValue
            NastavTextLayout()
        End If
        OznaceniePoSkonceniPP(CType(EditObject, tPamOdchylky).PracPomer)
    End Sub

    ''' <summary>
    ''' Setting the two lookup values can raise their EditValueChanged handlers, which refilter the
    ''' grid and write Odchylka and PracPomer back into EditObject.
    ''' </summary>
    Private Sub GridChanged(ByVal lRow As tPamOdchylky)
        BCalcEditHodnota1.EditValue = lRow.Hodnota1
        BCalcEditHodnota2.EditValue = lRow.Hodnota2
        BSearchLookUpEditXnoOchylka.EditValue = lRow.Odchylka
        BSearchLookUpEditXnoZamestnanec.EditValue = lRow.PracPomer
    End Sub

    ''' <summary>
    ''' Shows the value editors only when an employee is chosen. The deviation's TypOdchylky then
    ''' supplies captions and decimal places. For example, DecimalPosition(0) = 2 gives the mask and
    ''' display format "n2" for Hodnota1.
    ''' </summary>
    Private Sub SetUpEditControls()
        If BSearchLookUpEditXnoZamestnanec.Text <> "-" AndAlso
           Not String.IsNullOrEmpty(BSearchLookUpEditXnoZamestnanec.Text) Then
            If lNovy Then
                BCalcEditHodnota1.EditValue = Nothing
                BCalcEditHodnota2.EditValue = Nothing
            End If
            If BSearchLookUpEditXnoOchylka.Text <> "-" AndAlso
               Not String.IsNullOrEmpty(BSearchLookUpEditXnoOchylka.Text) Then
                Dim lFormat As PamHelper.TypOdchylkyFormat = PamHelper.GetFormatForTypOdchylky(CType(BSearchLookUpEditXnoOchylka.EditValue, tDefiniciaMzdovaPolozka).TypOdchylky.ToString)

                LayoutControlHodnota1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlHodnota1.Text = lFormat.Caption(0)
                CType(BCalcEditHodnota1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit).Mask.EditMask = "n" & lFormat.DecimalPosition(0).ToString
                CType(BCalcEditHodnota1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit).DisplayFormat.FormatString = "n" & lFormat.DecimalPosition(0).ToString

                ' The second value is shown only when the format has a second caption and the
                ' definition sets TestovatUdaj2. Otherwise it is hidden and its value cleared.
                If lFormat.Caption.Length > 1 AndAlso CType(BSearchLookUpEditXnoOchylka.EditValue, tDefiniciaMzdovaPolozka).TestovatUdaj2 Then
                    LayoutControlHodnota2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    LayoutControlHodnota2.Text = lFormat.Caption(1)
                    CType(BCalcEditHodnota2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit).Mask.EditMask = "n" & lFormat.DecimalPosition(1).ToString
                    CType(BCalcEditHodnota2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit).DisplayFormat.FormatString = "n" & lFormat.DecimalPosition(1).ToString
                Else
                    LayoutControlHodnota2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    BCalcEditHodnota2.EditValue = Nothing
                End If
            End If

        Else
            LayoutControlHodnota1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlHodnota2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            ' The focus move is skipped before InitProperties has run.
            If Not IsNothing(lOdchylkyDataSource) Then
                Me.ActiveControl = BSearchLookUpEditXnoZamestnanec
            End If
        End If

    End Sub

    ''' <summary>
    ''' In new mode the cursor starts on the deviation lookup. In correction mode the record's row
    ''' is focused, and its year and month become lRok and lMesiac so that a resave keeps the
    ''' record's own period.
    ''' </summary>
    Private Sub EditOdchylkyPodlaKodu_Load(sender As Object, e As EventArgs) Handles Me.Load
        DataGridViewOdchylkaPodlaKodu.BarHlavny.Visible = False
        lNovy = EditObject.NovyZaznam
        SetUpEditControls()
        If Not lNovy Then
            Dim lIndex As Integer = DataGridViewOdchylkaPodlaKodu.GridView.LocateByValue("Oid", EditObject.Oid)
            If lIndex >= 0 Then
                DataGridViewOdchylkaPodlaKodu.GridView.FocusedRowHandle = lIndex
                GridChanged(EditObject)
            End If

            lRok = CType(EditObject, tPamOdchylky).Rok
            lMesiac = CType(EditObject, tPamOdchylky).Mesiac
            Me.ActiveControl = BSearchLookUpEditXnoZamestnanec
        Else
            Me.ActiveControl = BSearchLookUpEditXnoOchylka
        End If
        BTextEditMesiac.EditValue = lMesiac
        BTextEditRok.EditValue = lRok
        ' Attached only after the initial row focus, so setting FocusedRowHandle above does not
        ' run GridView_RowChanged.
        AddHandler DataGridViewOdchylkaPodlaKodu.GridView.FocusedRowObjectChanged, AddressOf GridView_RowChanged
        ' When a deviation is already chosen, the cursor goes straight to the employee lookup.
        If DataSpolFun.MaHodnotu(BSearchLookUpEditXnoOchylka.EditValue) Then BSearchLookUpEditXnoZamestnanec.Select()
    End Sub

    Private Sub BSearchLookUpEditXnoOdchylka_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditXnoOchylka.EditValueChanged
        If IsNothing(lOdchylkyDataSource) Or lChangingFilter Then Exit Sub
        lChangingFilter = True
        Dim lFilter As CriteriaOperator
        If Not BSearchLookUpEditXnoOchylka.Text = "-" AndAlso
           Not String.IsNullOrEmpty(BSearchLookUpEditXnoOchylka.Text) Then
            ' The filter uses the application's current year and period from AplikaciaData.ROT,
            ' not lRok and lMesiac.
            lFilter = CriteriaOperator.Parse("Odchylka.Kod=? And Rok=? And Mesiac=?",
                                             CType(BSearchLookUpEditXnoOchylka.EditValue, tDefiniciaMzdovaPolozka).Kod,
                                                         AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie)
            lOdchylkyDataSource.Criteria = lFilter
            ' The title tests EditObject.NovyZaznam here, not lNovy.
            Me.Text = $"Odchýlka podľa kódu: {BSearchLookUpEditXnoOchylka.Text}" & IIf(EditObject.NovyZaznam, "    Nový", "    Oprava")

            NastavTextLayout()
            CType(EditObject, tPamOdchylky).Odchylka = CType(BSearchLookUpEditXnoOchylka.EditValue, tDefiniciaMzdovaPolozka)
        Else
            ' With no deviation chosen, the criteria compare Odchylka.Kod with a null parameter
            ' and the title shows a blank code.
            lFilter = CriteriaOperator.Parse("Odchylka.Kod=?", Nothing)
            lOdchylkyDataSource.Criteria = lFilter
            Me.Text = $"Odchýlka podľa kódu: {" "}" & IIf(EditObject.NovyZaznam, "    Nový", "    Oprava")
        End If

        lChangingFilter = False

        ' Copies the finished title into the bar caption before the bar is redrawn.
        BarStaticItemNadpis.Caption = Me.Text
        RefreshBarNadpis()
    End Sub

    ''' <summary>
    ''' Saves and leaves the form ready for another new record with the same deviation code.
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        Uloz("novy")
    End Sub

    ''' <summary>
    ''' Saves in the normal way and then closes the form.
    ''' </summary>
    Public Overrides Sub BarKlikUlozZavri()
        Uloz("edit")
        Me.Close()
    End Sub

    Public Overrides Sub BarKlikUloz()
        Uloz("edit")
    End Sub

    ''' <summary>
    ''' Listed codes get fixed captions. Some cases set only one caption and keep the other from
    ''' SetUpEditControls. Any other code takes both captions from the definition's JednotkaUdaj1
    ''' and JednotkaUdaj2.
    ''' </summary>
    Private Sub NastavTextLayout()
        Select Case CType(BSearchLookUpEditXnoOchylka.EditValue, tDefiniciaMzdovaPolozka).Kod
            Case "126", "2151"
                LayoutControlHodnota1.Text = "Deň od"
                LayoutControlHodnota2.Text = "deň do"
            Case "3150", "2650", "3650", "4650", "5650"
                LayoutControlHodnota1.Text = "Deň"
            Case "713"
                LayoutControlHodnota2.Text = "Čiastka"
            Case "8123", "8812"
                LayoutControlHodnota1.Text = "Čiastka"
            Case "33187", "4852"
                LayoutControlHodnota1.Text = "Počet dní"
            Case "927"
                LayoutControlHodnota1.Text = "Počet hodín"
                LayoutControlHodnota2.Text = "Počet dní"

            Case Else
                LayoutControlHodnota1.Text = CType(BSearchLookUpEditXnoOchylka.EditValue, tDefiniciaMzdovaPolozka).JednotkaUdaj1
                LayoutControlHodnota2.Text = CType(BSearchLookUpEditXnoOchylka.EditValue, tDefiniciaMzdovaPolozka).JednotkaUdaj2
        End Select

    End Sub

    ''' <summary>
    ''' The deviation value and Oid are captured before the base save runs. The save path then
    ''' depends on lNovy and on tlacidlo being "novy" or "edit".
    ''' </summary>
    Private Sub Uloz(ByVal tlacidlo As String)
        Dim lFirstIDObjectOdchylka As Object = BSearchLookUpEditXnoOchylka.EditValue
        Dim lOID As Guid = CType(EditObject, tPamOdchylky).Oid
        UlozNebindovanePolia()
        If lNovy Then
            'novy
            CType(EditObject, tPamOdchylky).Hodnota1 = BCalcEditHodnota1.EditValue
            CType(EditObject, tPamOdchylky).Hodnota2 = BCalcEditHodnota2.EditValue
            If BSearchLookUpEditXnoOchylka.Text <> "-" AndAlso
               Not String.IsNullOrEmpty(BSearchLookUpEditXnoOchylka.Text) Then
                CType(EditObject, tPamOdchylky).Odchylka = BSearchLookUpEditXnoOchylka.EditValue
            End If
            If BSearchLookUpEditXnoZamestnanec.Text <> "-" AndAlso
               Not String.IsNullOrEmpty(BSearchLookUpEditXnoZamestnanec.Text) Then
                CType(EditObject, tPamOdchylky).PracPomer = BSearchLookUpEditXnoZamestnanec.EditValue
            End If
            ' A new record gets a fresh Guid on each save. lOID follows it so the reloaded grid
            ' can find the saved row.
            CType(EditObject, tPamOdchylky).Oid = Guid.NewGuid
            lOID = CType(EditObject, tPamOdchylky).Oid
            If tlacidlo = "novy" Then
                MyBase.BarKlikNovy()
                lNovy = True 'po uložení je vždy true
            Else
                MyBase.BarKlikUloz()
                lNovy = False
            End If
            ' Restoring the value raises the deviation handler again, which reapplies the grid
            ' filter and the Odchylka assignment.
            BSearchLookUpEditXnoOchylka.EditValue = lFirstIDObjectOdchylka 'kvoli typu odchylky, lebo ho prepisuje na nothing
            If lNovy Then
                BCalcEditHodnota1.EditValue = Nothing
                BCalcEditHodnota2.EditValue = Nothing
                BSearchLookUpEditXnoZamestnanec.EditValue = Nothing
                Me.ActiveControl = BSearchLookUpEditXnoZamestnanec
            Else
                BCalcEditHodnota1.Focus()
            End If
        Else
            'editovatel
            If tlacidlo = "novy" Then
                ' From correction mode, Nový calls the base new action and clears the employee and
                ' values. It keeps the deviation code so the next record is entered under the same
                ' code.
                MyBase.BarKlikNovy()
                lNovy = True
                BCalcEditHodnota1.EditValue = Nothing
                BCalcEditHodnota2.EditValue = Nothing
                BSearchLookUpEditXnoZamestnanec.EditValue = Nothing
                BSearchLookUpEditXnoOchylka.EditValue = lFirstIDObjectOdchylka 'kvoli typu odchylky, lebo ho prepisuje na nothing
                BSearchLookUpEditXnoZamestnanec.Focus()
            Else
                CType(EditObject, tPamOdchylky).Hodnota1 = BCalcEditHodnota1.EditValue
                CType(EditObject, tPamOdchylky).Hodnota2 = BCalcEditHodnota2.EditValue
                If BSearchLookUpEditXnoOchylka.Text = "-" AndAlso
                   Not String.IsNullOrEmpty(BSearchLookUpEditXnoOchylka.Text) Then
                    CType(EditObject, tPamOdchylky).Odchylka = BSearchLookUpEditXnoOchylka.EditValue
                End If
                If BSearchLookUpEditXnoZamestnanec.Text <> "-" AndAlso
                   Not String.IsNullOrEmpty(BSearchLookUpEditXnoZamestnanec.Text) Then
                    CType(EditObject, tPamOdchylky).PracPomer = BSearchLookUpEditXnoZamestnanec.EditValue
                End If
                MyBase.BarKlikUloz()
                lNovy = False
                BCalcEditHodnota1.Focus()
            End If
        End If
        ' Reloading shows the saved data. Focusing the saved row can raise GridView_RowChanged,
        ' which in correction mode makes that row EditObject.
        lOdchylkyDataSource.Reload()
        Dim lIndex As Integer = DataGridViewOdchylkaPodlaKodu.GridView.LocateByValue("Oid", lOID)
        If lIndex >= 0 Then DataGridViewOdchylkaPodlaKodu.GridView.FocusedRowHandle = lIndex
        ' Both operands are evaluated because And does not short-circuit.
        If EditObject.NovyZaznam And BSearchLookUpEditXnoOchylka.Text <> "-" Then
            Me.ActiveControl = BSearchLookUpEditXnoZamestnanec
        Else
            Me.ActiveControl = BSearchLookUpEditXnoOchylka
        End If

    End Sub

    ''' <summary>
    ''' The handler is detached only when the close goes ahead, so a cancelled close keeps the grid
    ''' and editors in step.
    ''' </summary>
    Private Sub Page_Closed(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.Cancel = False Then
            RemoveHandler DataGridViewOdchylkaPodlaKodu.GridView.FocusedRowObjectChanged, AddressOf GridView_RowChanged
        End If
    End Sub

    ''' <summary>
    ''' Writes the fields not bound to editors. For example, deviation text "-" or empty stores
    ''' Odchylka as Nothing.
    ''' </summary>
    Private Sub UlozNebindovanePolia()
        With CType(EditObject, tPamOdchylky)
            .Rok = lRok
            .Mesiac = lMesiac
            .Hodnota1 = BCalcEditHodnota1.EditValue
            .Hodnota2 = BCalcEditHodnota2.EditValue
            'v údaji 1 a 2 by nemalo byť aby null ale radši to ošetrím
            If BSearchLookUpEditXnoOchylka.Text = "-" Or BSearchLookUpEditXnoOchylka.Text = String.Empty Then
                .Odchylka = Nothing
            Else
                .Odchylka = CType(BSearchLookUpEditXnoOchylka.EditValue, tDefiniciaMzdovaPolozka)
            End If
        End With
    End Sub

    ''' <summary>
    ''' The requested permission name is ignored, and access is always checked against
    ''' "PristupAgendaPAM".
    ''' </summary>
    Public Overrides Function KontrolujOpravnenie(ByVal lAkeOpravnenie As String) As Boolean
        Return MyBase.KontrolujOpravnenie("PristupAgendaPAM")
    End Function

    ''' <summary>
    ''' With Nothing the label is cleared. A relation that ended before day 1 of the current period
    ''' shows "Po skončení PP". Otherwise a relation whose Zaciatok is after the period's last day
    ''' shows its start date.
    ''' </summary>
    Private Sub OznaceniePoSkonceniPP(ByVal lPracPomer As tPamPracovnyPomer)
        If lPracPomer Is Nothing Then
            BLabelPoSkonceni.Text = String.Empty
            Exit Sub
        End If
        'Skončenie pracovného pomeru
        If lPracPomer.Koniec IsNot Nothing AndAlso
           lPracPomer.Koniec <> Date.MinValue AndAlso
           lPracPomer.Koniec < New Date(AplikaciaData.ROT.AppRok.Rok.ToInteger, AplikaciaData.ROT.Obdobie, 1) Then
            BLabelPoSkonceni.Text = "Po skončení PP"
        Else
            BLabelPoSkonceni.Text = String.Empty
        End If

        If BLabelPoSkonceni.Text = String.Empty Then
            'Začiatok PP
            Dim lAktMesiacOd As New Date(AplikaciaData.ROT.AppRok.Rok.ToInteger, AplikaciaData.ROT.Obdobie, 1)
            ' Last day of the period month. For Obdobie 4, day 1 of month 5 minus one day gives
            ' day 30 of month 4.
            Dim lAktMesiacDo As Date = lAktMesiacOd.AddMonths(1).AddDays(-1)
            If lPracPomer.Zaciatok <> Date.MinValue AndAlso
               lPracPomer.Zaciatok > lAktMesiacDo Then
                BLabelPoSkonceni.Text = "PP - začiatok " & lPracPomer.Zaciatok.ToString("dd.MM.yyyy")
            End If
        End If
    End Sub

    Private Sub BCalcEditHodnota1_Validated(sender As Object, e As EventArgs) Handles BCalcEditHodnota1.Validated, BCalcEditHodnota2.Validated
        ' CDec of Nothing is 0 in Visual Basic, so an empty editor also warns. The warning does
        ' not stop focus from leaving the editor.
        If CDec(CType(sender, bCalcEdit).EditValue) = 0 Then
            Info.Vystraha("Údaj je potrebné zadať")
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class

End Namespace
