' An edit form for tPamOdchylky records. It lists the records of the application's current year
' and period in a grid and edits one of them through two lookups and two numeric editors. The
' constructor (through InitProperties) builds the grid source and the lookups, and Load works out
' the mode from EditObject.NovyZaznam. GridChanged copies a row into the editors, picking a
' tPamPracovnyPomer filters the grid to that record's Cislo, and Uloz writes the editors back into
' EditObject before calling the base save. Shared state is lNovy, which switches between new and
' edit behaviour, and lChangingFilter, which stops the filter handler from re-entering.
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data



Namespace EcoSun.Win.Pam
Public Class EditOdchylkyPodlaCisla

    ''' <summary>
    ''' Grid source, first filtered to the application's Rok and Obdobie. The employee lookup
    ''' handler refilters it, and Uloz reloads it after each save. It stays Nothing until
    ''' InitProperties runs, which the employee handler checks.
    ''' </summary>
    Private lOdchylkyDataSource As XPCollectionSun
    Private lEditObject As tPamOdchylky
    ''' <summary>
    ''' lMesiac and lRok hold the period that UlozNebindovanePolia writes into the record. They
    ''' start as the application period, and Load replaces them with the edited record's own Rok and
    ''' Mesiac in edit mode.
    ''' </summary>
    Private lMesiac As Integer
    Private lRok As Integer
    ''' <summary>
    ''' Filled only by NaplnZoznam and then handed to tDefiniciaMzdovaPolozka.Zoznam.
    ''' </summary>
    Private lZoznam As List(Of Guid)
    Private lOdchylkyCollection As XPCollectionSun
    ''' <summary>
    ''' Set while BSearchLookUpEditXnoZamestnanec_EditValueChanged runs, so a nested
    ''' EditValueChanged on the same lookup returns at once.
    ''' </summary>
    Private lChangingFilter As Boolean
    Private _lNovy As Boolean

    ''' <summary>
    ''' This constructor does not call InitProperties, so the grid and lookups stay unbound and
    ''' lOdchylkyDataSource stays Nothing.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lRok = AplikaciaData.ROT.AppRok.Rok
        lMesiac = AplikaciaData.ROT.Obdobie
    End Sub


    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lRok = AplikaciaData.ROT.AppRok.Rok
        lMesiac = AplikaciaData.ROT.Obdobie
        ' InitProperties builds collections on EditUnitOfWork, so it is skipped in design mode.
        If Not IsDesignMode Then
            InitProperties()
        End If
    End Sub
    ''' <summary>
    ''' Setting this property also rebuilds the caption from the employee lookup text plus "Nový" or
    ''' "Oprava", so the caption always follows the mode.
    ''' </summary>
    Private Property lNovy() As Boolean
        Get
            Return _lNovy
        End Get
        Set(ByVal Value As Boolean)
            _lNovy = Value
            Me.Text = "Odchýlka podľa čísla prac. pomeru: " & BSearchLookUpEditXnoZamestnanec.Text & IIf(lNovy, "    Nový", "    Oprava")
        End Set
    End Property
    ''' <summary>
    ''' Leaves new-record mode for the focused grid row. With DeleteObjectOnRemove on, removing the
    ''' unsaved new object from EditCollection deletes it. The focused row then becomes EditObject
    ''' in Edit mode. When lNovy is already False, nothing happens.
    ''' </summary>
    Public Sub SetUpEditMode()
        If lNovy Then
            lNovy = False
            EditCollection.DeleteObjectOnRemove = True
            EditCollection.Remove(EditObject)
            EditObject = DirectCast(DataGridViewOdchylkaPodlaCisla.GridView.GetFocusedRow, tPamOdchylky)
            EditMod = Fw.Win.EditMod.Edit
            EditCollection.Add(EditObject)
            ' LocateByValue gives a negative handle when the Oid is not in the grid, and then the
            ' editors are not refreshed.
            Dim I As Integer = DataGridViewOdchylkaPodlaCisla.GridView.LocateByValue("Oid", EditObject.Oid)
            If I >= 0 Then
                DataGridViewOdchylkaPodlaCisla.GridView.FocusedRowHandle = I
                GridChanged(EditObject)
            End If
            ActiveControl = BSearchLookUpEditXnoOchylka

        End If
    End Sub
    Private Sub InitProperties()
        ' Sorting ascending by LogDatumVytvorenia shows the rows in the order they were created.
        lOdchylkyDataSource = New XPCollectionSun(EditUnitOfWork, GetType(tPamOdchylky), CriteriaOperator.Parse("Rok=? And Mesiac=?", AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie))
        Dim sort As DevExpress.Xpo.SortingCollection = New DevExpress.Xpo.SortingCollection()
        sort.Add(New DevExpress.Xpo.SortProperty("LogDatumVytvorenia", DevExpress.Xpo.DB.SortingDirection.Ascending))
        lOdchylkyDataSource.Sorting = sort

        DataGridViewOdchylkaPodlaCisla.ZobrazitBarNadpis = False
        DataGridViewOdchylkaPodlaCisla.InitAsParent(lOdchylkyDataSource, GetType(tPamOdchylky), AplikaciaWin, False, False, Nothing)

        DataGridViewOdchylkaPodlaCisla.NieBaseGridDvojklik = True

        DataGridViewOdchylkaPodlaCisla.NechcemNovyDvojklik = True
        Dim lCriteria As CriteriaOperator
        ' Lookup items must have Viditelnost Iba_odchýlky and a PlatnostOd on or before the first
        ' day of the current period. For example, with Obdobie 3 the cutoff is day 1 of month 3 of
        ' AppRok, so items valid only from month 4 are left out.
        lCriteria = CriteriaOperator.Parse("Viditelnost=? And PlatnostOd<=?", enumViditelnostMzdovychPoloziek.Iba_odchýlky, New DateTime(CInt(AplikaciaData.ROT.AppRok.Rok), AplikaciaData.ROT.Obdobie, 1))
        lOdchylkyCollection = New XPCollectionSun(EditUnitOfWork, GetType(tDefiniciaMzdovaPolozka), lCriteria)

        BindSearchLookUpEdit(BSearchLookUpEditXnoOchylka, tDefiniciaMzdovaPolozka.Fields.CelyNazov.PropertyName, lOdchylkyCollection, Nothing, New String() {"Kod", "Nazov"}, 0)
        BSearchLookUpEditXnoOchylka.PamEnter = True
        ' The employee lookup holds every tPamPracovnyPomer with no criteria. It searches by Cislo
        ' and Zamestnanec.PriezviskoMenoTitul and shows CelyNazovPP.
        BindSearchLookUpEdit(BSearchLookUpEditXnoZamestnanec, "CelyNazovPP", New XPCollectionSun(EditUnitOfWork, GetType(tPamPracovnyPomer)), Nothing, New String() {String.Format("{0}", "Cislo"), String.Format("{0}.{1}", "Zamestnanec", "PriezviskoMenoTitul")}, 0)
        BSearchLookUpEditXnoZamestnanec.PamEnter = True
        BSearchLookUpEditXnoOchylka.VypniEditTlacitka = True
        BSearchLookUpEditXnoZamestnanec.VypniEditTlacitka = True
        BSearchLookUpEditXnoZamestnanec.VypniTriBodkyTlacitka = True
        DataGridViewOdchylkaPodlaCisla.IsEditForm = True
        ' When the form is opened under a parent, a record that has no PracPomer yet takes
        ' ParentObject as its PracPomer.
        If Not IsNothing(ParentObject) Then
            If IsNothing(CType(EditObject, tPamOdchylky).PracPomer) Then
                CType(EditObject, tPamOdchylky).PracPomer = ParentObject
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sorts the passed collection by Skupina, Kod, PlatnostOd descending and Nazov, then keeps
    ''' only the first Oid of each run of equal Kod values. That first Oid is the one with the
    ''' latest PlatnostOd. For example, Kod X valid from two different years yields only the later
    ''' one. A Kod that appears under two Skupina values forms two runs, and both are kept. The
    ''' passed collection keeps the new Sorting.
    ''' </summary>
    Private Sub NaplnZoznam(ByRef in_OdchylkaCollection As XPCollectionSun)
        lZoznam = New List(Of System.Guid)
        Dim lSort As New SortingCollection()
        lSort.Add(New SortProperty("Skupina", DevExpress.Xpo.DB.SortingDirection.Ascending))
        lSort.Add(New SortProperty("Kod", DevExpress.Xpo.DB.SortingDirection.Ascending))
        lSort.Add(New SortProperty("PlatnostOd", DevExpress.Xpo.DB.SortingDirection.Descending))
        lSort.Add(New SortProperty("Nazov", DevExpress.Xpo.DB.SortingDirection.Ascending))
        in_OdchylkaCollection.Sorting = lSort
        Dim lAktualneKod As String = String.Empty

        For Each Odchylka As tDefiniciaMzdovaPolozka In in_OdchylkaCollection
            If Odchylka.Kod <> lAktualneKod Then
                lZoznam.Add(Odchylka.Oid)
            End If
            lAktualneKod = Odchylka.Kod
        Next
        tDefiniciaMzdovaPolozka.Zoznam = lZoznam

    End Sub

    ''' <summary>
    ''' In new mode a focus change is ignored, so the unsaved record is not replaced. Otherwise the
    ''' lock on the previous EditObject is released, the focused row is adopted (the current one is
    ''' kept when the row is Nothing), and its values are copied into the editors.
    ''' </summary>
    Private Sub gridView_RowChanged(ByVal sender As Object, ByVal e As FocusedRowObjectChangedEventArgs)
        If lNovy Then Exit Sub
        ZamokWin.Odomkni(EditObject, AplikaciaData)
        If Not IsNothing(e.Row) Then
            EditObject = e.Row
        End If
        GridChanged(EditObject)
    End Sub

    ''' <summary>
    ''' SetUpEditControls runs first and sets the captions and masks from TypOdchylky. The Select
    ''' Case below then overrides captions for specific Kod values, so this order decides which
    ''' caption wins.
    ''' </summary>
    Private Sub BSearchLookUpEditXnoOchylka_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditXnoOchylka.EditValueChanged
        SetUpEditControls()
        If BSearchLookUpEditXnoOchylka.Text = "-" OrElse String.IsNullOrEmpty(BSearchLookUpEditXnoOchylka.Text) Then
            Exit Sub
        End If
        ' The chosen item goes into EditObject at once, before any save.
        CType(EditObject, tPamOdchylky).Odchylka = BSearchLookUpEditXnoOchylka.EditValue
        Select Case CType(BSearchLookUpEditXnoOchylka.EditValue, tDefiniciaMzdovaPolozka).Kod
            ' Some cases set only one label, and the other keeps the caption SetUpEditControls
            ' gave it.
            Case "126", "2151"
                LabelHodnota1.Text = "Deň od"
                LabelHodnota2.Text = "deň do"
            Case "3150", "2650", "3650", "4650", "5650"
                LabelHodnota1.Text = "Deň"
            Case "713"
                LabelHodnota2.Text = "Čiastka"
            Case "8123", "8812"
                LabelHodnota1.Text = "Čiastka"
            Case "33187", "4852"
                LabelHodnota1.Text = "Počet dní"
            Case Else
                LabelHodnota1.Text = CType(BSearchLookUpEditXnoOchylka.EditValue, tDefiniciaMzdovaPolozka).JednotkaUdaj1
                LabelHodnota2.Text = CType(BSearchLookUpEditXnoOchylka.EditValue, tDefiniciaMzdovaPolozka).JednotkaUdaj2
        End Select
    End Sub

    ''' <summary>
    ''' Setting the two lookup EditValues fires their EditValueChanged handlers. So a row change
    ''' also refilters the grid, updates the caption and resets the captions and masks.
    ''' </summary>
    Private Sub GridChanged(ByVal lRow As tPamOdchylky)
        BCalcEditHodnota1.EditValue = lRow.Hodnota1
        BCalcEditHodnota2.EditValue = lRow.Hodnota2
        BSearchLookUpEditXnoOchylka.EditValue = lRow.Odchylka
        BSearchLookUpEditXnoZamestnanec.EditValue = lRow.PracPomer
    End Sub
    ''' <summary>
    ''' When a deviation is chosen, this clears both values in new mode and builds the mask from the
    ''' format's decimal count. For example, DecimalPosition(0) = 2 gives "n2", which shows two
    ''' decimals. The second editor is shown only when the format has a second caption and
    ''' TestovatUdaj2 is set; otherwise it is hidden and its value cleared. With no deviation
    ''' chosen, both labels are hidden.
    ''' </summary>
    Private Sub SetUpEditControls()
        If BSearchLookUpEditXnoOchylka.Text <> "-" AndAlso Not String.IsNullOrEmpty(BSearchLookUpEditXnoOchylka.Text) Then
            If lNovy Then
                BCalcEditHodnota1.EditValue = Nothing
                BCalcEditHodnota2.EditValue = Nothing
            End If
            If BSearchLookUpEditXnoOchylka.Text = "-" OrElse String.IsNullOrEmpty(BSearchLookUpEditXnoOchylka.Text) Then
                Exit Sub
            End If
            Dim format As PamHelper.TypOdchylkyFormat = PamHelper.GetFormatForTypOdchylky(CType(BSearchLookUpEditXnoOchylka.EditValue, tDefiniciaMzdovaPolozka).TypOdchylky.ToString)
            LabelHodnota1.Visibility = LayoutVisibility.Always
            LabelHodnota1.Text = format.Caption(0)
            CType(BCalcEditHodnota1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "n" + format.DecimalPosition(0).ToString
            BCalcEditHodnota1.Properties.DisplayFormat.FormatString = "n" + format.DecimalPosition(0).ToString
            If format.Caption.Length > 1 AndAlso CType(BSearchLookUpEditXnoOchylka.EditValue, tDefiniciaMzdovaPolozka).TestovatUdaj2 Then
                LabelHodnota2.Visibility = LayoutVisibility.Always
                LabelHodnota2.Text = format.Caption(1)
                LabelHodnota2.Text = LabelHodnota2.Text.Replace("dátum", "deň")
                CType(BCalcEditHodnota2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "n" + format.DecimalPosition(1).ToString
                BCalcEditHodnota2.Properties.DisplayFormat.FormatString = "n" + format.DecimalPosition(1).ToString
            Else
                LabelHodnota2.Visibility = LayoutVisibility.Never
                BCalcEditHodnota2.EditValue = Nothing
            End If
        Else
            LabelHodnota1.Visibility = LayoutVisibility.Never
            LabelHodnota2.Visibility = LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' lNovy is taken from EditObject.NovyZaznam before SetUpEditControls so that the mode is
    ''' known. In edit mode the record's grid row is focused and its own Rok and Mesiac are kept, so
    ''' a save does not move it to another period. The focus handler is attached only at the end, so
    ''' this initial focusing does not fire gridView_RowChanged.
    ''' </summary>
    Private Sub EditOdchylkyPodlaCisla_Load(sender As Object, e As EventArgs) Handles Me.Load

        DataGridViewOdchylkaPodlaCisla.BarHlavny.Visible = False
        lNovy = EditObject.NovyZaznam
        SetUpEditControls()
        If Not lNovy Then
            Dim index As Integer = DataGridViewOdchylkaPodlaCisla.GridView.LocateByValue("Oid", EditObject.Oid)
            If index >= 0 Then
                DataGridViewOdchylkaPodlaCisla.GridView.FocusedRowHandle = index
                GridChanged(EditObject)
            End If
            lRok = CType(EditObject, tPamOdchylky).Rok
            lMesiac = CType(EditObject, tPamOdchylky).Mesiac
            ActiveControl = BSearchLookUpEditXnoOchylka
        Else
            ' In the POR and PorZam panel modes, a new record gets ParentObject preselected as its
            ' employee.
            If Not IsNothing(ParentPanel) AndAlso (ParentPanel.Rezim = ePanelRezim.POR OrElse ParentPanel.Rezim = ePanelRezim.PorZam) Then
                BSearchLookUpEditXnoZamestnanec.EditValue = ParentObject
                ActiveControl = BSearchLookUpEditXnoOchylka
            Else
                ActiveControl = BSearchLookUpEditXnoZamestnanec
            End If
        End If
        ' Shows lRok and lMesiac after edit mode may have replaced them.
        BTextEditMesiac.EditValue = lMesiac
        BTextEditRok.EditValue = lRok
        ' In the POR and PorZam modes the employee comes from the parent, so the lookup is locked.
        BSearchLookUpEditXnoZamestnanec.Enabled = (ParentPanel.Rezim <> ePanelRezim.PorZam) And (ParentPanel.Rezim <> ePanelRezim.POR)
        AddHandler DataGridViewOdchylkaPodlaCisla.GridView.FocusedRowObjectChanged, New DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventHandler(AddressOf gridView_RowChanged)
        If MaHodnotu(BSearchLookUpEditXnoZamestnanec.EditValue) Then
            BSearchLookUpEditXnoOchylka.Select()
        End If
    End Sub

    ''' <summary>
    ''' With an employee chosen, the grid is filtered to that record's Cislo and the application's
    ''' Rok and Obdobie, and EditObject.PracPomer is set. With the lookup empty or "-", the filter
    ''' Cislo = -1 is applied, which shows no rows unless some record has Cislo -1.
    ''' </summary>
    Private Sub BSearchLookUpEditXnoZamestnanec_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditXnoZamestnanec.EditValueChanged
        If IsNothing(lOdchylkyDataSource) Or lChangingFilter Then
            Exit Sub
        End If
        lChangingFilter = True

        If BSearchLookUpEditXnoZamestnanec.Text <> "-" AndAlso Not String.IsNullOrEmpty(BSearchLookUpEditXnoZamestnanec.Text) Then
            Dim lCriteria As CriteriaOperator
            lCriteria = CriteriaOperator.Parse("PracPomer.Cislo=? And Rok=? And Mesiac=?", CType(BSearchLookUpEditXnoZamestnanec.EditValue, tPamPracovnyPomer).Cislo, AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie)
            lOdchylkyDataSource.Criteria = lCriteria
            Me.Text = "Odchýlka podľa čísla prac. pomeru: " & BSearchLookUpEditXnoZamestnanec.Text & IIf(EditObject.NovyZaznam, "    Nový", "    Oprava")

            CType(EditObject, tPamOdchylky).PracPomer = BSearchLookUpEditXnoZamestnanec.EditValue
        Else
            Dim lCriteria As CriteriaOperator
            lCriteria = CriteriaOperator.Parse("PracPomer.Cislo=?", -1)
            lOdchylkyDataSource.Criteria = lCriteria
            Me.Text = "Odchýlka podľa čísla prac. pomeru: " & " " & IIf(EditObject.NovyZaznam, "    Nový", "    Oprava")
        End If

        BarStaticItemNadpis.Caption = Me.Text
        ' The caption bar and the end/start marker are refreshed for both branches.
        OznaceniePoSkonceniPP(CType(EditObject, tPamOdchylky).PracPomer)
        RefreshBarNadpis()
        lChangingFilter = False
    End Sub


    ''' <summary>
    ''' Shows "Po skončení PP" when Koniec is set, is not Date.MinValue and falls before the first
    ''' day of the application period. Otherwise it shows the start date when Zaciatok falls after
    ''' the period's last day. For example, for period 2 of a leap year, day 1 of month 2 plus one
    ''' month minus one day gives day 29 of month 2.
    ''' </summary>
    Private Sub OznaceniePoSkonceniPP(ByVal lPracPomer As tPamPracovnyPomer)
        If lPracPomer Is Nothing Then
            BLabelPoSkonceni.Text = String.Empty
        Else
            If (lPracPomer.Koniec.HasValue AndAlso lPracPomer.Koniec <> Date.MinValue) AndAlso (lPracPomer.Koniec < New DateTime(AplikaciaData.ROT.AppRok.Rok.ToInteger(), AplikaciaData.ROT.Obdobie, 1)) Then
                BLabelPoSkonceni.Text = "Po skončení PP"
            Else
                BLabelPoSkonceni.Text = String.Empty
            End If
            If BLabelPoSkonceni.Text = String.Empty Then 'kontrolujeme len ak sme to ešte neoznačili
                Dim lZaciatok As Date = New DateTime(AplikaciaData.ROT.AppRok.Rok.ToInteger(), AplikaciaData.ROT.Obdobie, 1)
                Dim lKoniec As Date = lZaciatok.AddMonths(1).AddDays(-1)
                ' In VB, comparing a Date with Nothing compares it with the default Date, so an
                ' unset Zaciatok is skipped.
                If (lPracPomer.Zaciatok <> Nothing) AndAlso (lPracPomer.Zaciatok > lKoniec) Then
                    BLabelPoSkonceni.Text = "PP - začiatok " + lPracPomer.Zaciatok.ToString("dd.MM.yyyy")
                End If
            End If
        End If

    End Sub


    Public Overrides Sub BarKlikNovy()
        Uloz("novy")
    End Sub

    ''' <summary>
    ''' Close runs after Uloz even when Uloz returns early at its guard.
    ''' </summary>
    Public Overrides Sub BarKlikUlozZavri()
        Uloz("edit")
        Me.Close()
    End Sub

    Public Overrides Sub BarKlikUloz()
        Uloz("edit")
    End Sub

    ''' <summary>
    ''' The employee value and Oid are captured before saving, so the employee selection can be
    ''' restored for the next entry and the saved row found in the grid afterwards.
    ''' UlozNebindovanePolia writes the period, values and employee into EditObject before either
    ''' branch runs.
    ''' </summary>
    Private Sub Uloz(ByVal tlacidlo As String)
        If IsNothing(EditObject) Or IsNothing(BSearchLookUpEditXnoZamestnanec) _
        Or IsNothing(BSearchLookUpEditXnoOchylka) Or IsNothing(BCalcEditHodnota1) _
        Or IsNothing(BCalcEditHodnota2) Then
            Info.Zakaz("EditOdchylkyPodlaCisla: Nedefinovaná chyba - údaje neboli uložené")
            Exit Sub
        End If

        Dim lZamestnanec As Object = BSearchLookUpEditXnoZamestnanec.EditValue
        Dim oid As Guid = CType(EditObject, tPamOdchylky).Oid
        UlozNebindovanePolia()


        If lNovy Then

            CType(EditObject, tPamOdchylky).Hodnota1 = BCalcEditHodnota1.EditValue
            CType(EditObject, tPamOdchylky).Hodnota2 = BCalcEditHodnota2.EditValue

            If Not BSearchLookUpEditXnoOchylka.Text = "-" AndAlso Not String.IsNullOrEmpty(BSearchLookUpEditXnoOchylka.Text) Then ' zadane jedno z poli
                CType(EditObject, tPamOdchylky).Odchylka = BSearchLookUpEditXnoOchylka.EditValue
            End If
            If Not BSearchLookUpEditXnoZamestnanec.Text = "-" AndAlso Not String.IsNullOrEmpty(BSearchLookUpEditXnoZamestnanec.Text) Then ' zadane jedno z poli
                CType(EditObject, tPamOdchylky).PracPomer = BSearchLookUpEditXnoZamestnanec.EditValue
            End If
            ' A new record gets a fresh Guid just before the base save, and that Guid is used to
            ' refocus the row after the reload.
            CType(EditObject, tPamOdchylky).Oid = System.Guid.NewGuid
            oid = CType(EditObject, tPamOdchylky).Oid

            If tlacidlo = "novy" Then
                MyBase.BarKlikNovy()
                ' lNovy is set after the base call, and its setter then updates the caption for
                ' the next mode.
                lNovy = True
            Else
                MyBase.BarKlikUloz()
                lNovy = False
            End If
            BSearchLookUpEditXnoZamestnanec.EditValue = lZamestnanec
            If lNovy = True Then
                BCalcEditHodnota1.EditValue = Nothing
                BCalcEditHodnota2.EditValue = Nothing
                BSearchLookUpEditXnoOchylka.EditValue = Nothing
                BSearchLookUpEditXnoOchylka.Focus()
            Else
                BCalcEditHodnota1.Focus()
            End If
        Else
            ' In edit mode with "novy", the values are already in EditObject from
            ' UlozNebindovanePolia, so only the base new action runs and the editors are cleared,
            ' keeping the employee.
            If tlacidlo = "novy" Then

                MyBase.BarKlikNovy()
                lNovy = True
                BCalcEditHodnota1.EditValue = Nothing
                BCalcEditHodnota2.EditValue = Nothing
                BSearchLookUpEditXnoOchylka.EditValue = Nothing
                BSearchLookUpEditXnoZamestnanec.EditValue = lZamestnanec
                BSearchLookUpEditXnoOchylka.Focus()
            Else

                CType(EditObject, tPamOdchylky).Hodnota1 = BCalcEditHodnota1.EditValue
                CType(EditObject, tPamOdchylky).Hodnota2 = BCalcEditHodnota2.EditValue

                If BSearchLookUpEditXnoOchylka.Text = "-" AndAlso Not String.IsNullOrEmpty(BSearchLookUpEditXnoOchylka.Text) Then ' zadane jedno z poli
                    CType(EditObject, tPamOdchylky).Odchylka = BSearchLookUpEditXnoOchylka.EditValue
                End If
                If Not BSearchLookUpEditXnoZamestnanec.Text = "-" AndAlso Not String.IsNullOrEmpty(BSearchLookUpEditXnoZamestnanec.Text) Then ' zadane jedno z poli
                    CType(EditObject, tPamOdchylky).PracPomer = BSearchLookUpEditXnoZamestnanec.EditValue
                End If

                MyBase.BarKlikUloz()
                lNovy = False
                BCalcEditHodnota1.Focus()

            End If
        End If
        ' The reload brings the saved row into the grid, and the row is found again by the Oid
        ' captured above.
        lOdchylkyDataSource.Reload()
        Dim index As Integer = DataGridViewOdchylkaPodlaCisla.GridView.LocateByValue("Oid", oid)

        If index >= 0 Then
            DataGridViewOdchylkaPodlaCisla.GridView.FocusedRowHandle = index
        End If
        ActiveControl = BSearchLookUpEditXnoOchylka
    End Sub
    ''' <summary>
    ''' Releases the lock on the current EditObject. The focus handler is detached only when the
    ''' close is not cancelled, so a cancelled close keeps the grid and editors in sync.
    ''' </summary>
    Private Sub Page_Closed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ZamokWin.Odomkni(EditObject, AplikaciaData)
        If Not e.Cancel Then RemoveHandler DataGridViewOdchylkaPodlaCisla.GridView.FocusedRowObjectChanged, New FocusedRowObjectChangedEventHandler(AddressOf gridView_RowChanged)
    End Sub
    ''' <summary>
    ''' Writes the fields not bound to EditObject: the period from lRok and lMesiac, both values,
    ''' and PracPomer, which is cleared when the lookup shows "-" or nothing.
    ''' </summary>
    Private Sub UlozNebindovanePolia()

        CType(EditObject, tPamOdchylky).Rok = lRok
        CType(EditObject, tPamOdchylky).Mesiac = lMesiac
        CType(EditObject, tPamOdchylky).Hodnota1 = BCalcEditHodnota1.EditValue
        CType(EditObject, tPamOdchylky).Hodnota2 = BCalcEditHodnota2.EditValue
        If BSearchLookUpEditXnoZamestnanec.Text = "-" Or BSearchLookUpEditXnoZamestnanec.Text = String.Empty Then
            CType(EditObject, tPamOdchylky).PracPomer = Nothing
        Else
            CType(EditObject, tPamOdchylky).PracPomer = BSearchLookUpEditXnoZamestnanec.EditValue
        End If

    End Sub
    ''' <summary>
    ''' The requested permission name is ignored; the check always uses "PristupAgendaPAM".
    ''' </summary>
    Public Overrides Function KontrolujOpravnenie(ByVal lAkeOpravnenie As String) As Boolean
        Return MyBase.KontrolujOpravnenie("PristupAgendaPAM")
    End Function

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Handles both numeric editors. CDec(Nothing) is 0, so an empty editor also triggers the
    ''' warning. The warning does not stop a save.
    ''' </summary>
    Private Sub BCalcEditHodnota1_Validated(sender As Object, e As EventArgs) Handles BCalcEditHodnota1.Validated, BCalcEditHodnota2.Validated
        If CDec(DirectCast(sender, bCalcEdit).EditValue) = 0 Then
            Info.Vystraha("Údaj je potrebné zadať")
        End If
    End Sub


End Class
End Namespace
