' Shows a grid of tRozvoz records with a date-period quick filter placed in the main bar. Choosing
' a period builds a date criterion on DatumRozvoz. NastavCriteriaPanelu ORs that criterion with
' the linked record vezobnyRozvoz and sets the result as the fixed filter of a server collection
' source. The chosen period is saved and restored through the nested settings object PomObj, and
' restoring it sets the combo value, which runs the filter again. SetRowStyle highlights the
' linked record's row and colours negative weight and volume cells, and each refresh raises
' MenimRiadok with the row that was focused before it.
Option Compare Text

Imports System.Collections.Generic
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Fenrevel
    Public Class uPanelGridRozvozy
        Inherits ObneDor.Fw.Win.uPanelGrid
        Public RobimNovyZRozvozozv As Integer = 0


        Private lzonamdatumov As String
        ''' <summary>
        ''' When False, a period change only rebuilds CriteriaDatum without pushing it to the data
        ''' source; it starts True, so the first period chosen during PoInit already filters the
        ''' grid.
        ''' </summary>
        Private UplatnitCriteria As Boolean = True
        ''' <summary>
        ''' Date criterion from the last period choice; Nothing means the period gives no date
        ''' restriction.
        ''' </summary>
        Private CriteriaDatum As CriteriaOperator = Nothing

        Public Sub New()
            InitializeComponent()

            ' Fills the shared hodnotyDatumov list with the period names before PoInit copies them
            ' into the combo; this is skipped in the designer.
            If Not Systemove.IsDesignMode Then
                uPanelGridKurzovyList.NastavHodnotyRychlyFilterDatum(hodnotyDatumov)
            End If


        End Sub


        Public Overrides Sub PoInit()
            MyBase.PoInit()
            BarSubItemFunkcieBase.Visibility = BarItemVisibility.Always
            ZmenVolbyMenuFunkcie()

            ' Selects the initial period, which raises EditValueChanged and applies the filter;
            ' the list must already be filled by the constructor, because item 0 is read here.
            NastavRychlyFilterDatum()
            UplatnitCriteria = True


        End Sub

        Private Sub ZmenVolbyMenuFunkcie()

        End Sub

        Private Sub uPanelGridPraca_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
            If Not Systemove.IsDesignMode Then

                ' Inserts the period combo at position 10 of the main bar's links when the panel
                ' loads.
                Me.BarHlavny.ItemLinks.Insert(10, BarEditItemZaDatum)
                BarEditItemZaDatum.Visibility = BarItemVisibility.Always

            End If
        End Sub

        Private Sub BarEditItemRychlyFilterDatum_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BarEditItemZaDatum.EditValueChanged
            CriteriaDatum = Nothing
            ' EditValue is read through late binding on sender and converted with ToString, so the
            ' combo must hold a value whenever this event fires.
            Dim typ As String = sender.EditValue.ToString

            Dim PovDatumDokladu As DateTime = DatumDokladu
            ' The reference date is never earlier than the current time: if DatumDokladu is
            ' yesterday, the period is computed from now; if it is next week, it is computed from
            ' that date.
            If DatumDokladu < Now Then PovDatumDokladu = Now

            ' Builds the criterion on the DatumRozvoz field for the named period into
            ' CriteriaDatum, relative to PovDatumDokladu.
            uPanelGridKurzovyList.DajFilterPOdlaDatumov(typ, CriteriaDatum, hodnotyDatumov, "DatumRozvoz", PovDatumDokladu)

            lzonamdatumov = "  Obdobie: " & typ

            If UplatnitCriteria Then NastavCriteriaPanelu()

        End Sub

        Public Overrides Sub RestoreControls(ByVal AkySubor As String, ByRef NameDir As String)
            MyBase.RestoreControls(AkySubor, NameDir)


        End Sub

        ''' <summary>
        ''' Holds the period choice that is written to and read from the settings file named by
        ''' AkySubor.
        ''' </summary>
        Protected WithEvents PomObj As OdkladaciObjektPanelRozvoz = New OdkladaciObjektPanelRozvoz


        ''' <summary>
        ''' Declared as Object and compared with False; while it holds any other value, restoring,
        ''' saving and setting the fixed filter are all skipped.
        ''' </summary>
        Private SielZComba As Object = False
        Public Overrides Sub RestoreControls(ByVal AkySubor As String)
            MyBase.RestoreControls(AkySubor)


            If Not String.IsNullOrEmpty(AkySubor) Then


                If SielZComba = False Then  ' ak uz bolo nacitane z nad vlakna nemusi sa znova

                    PomObj.Subor = AkySubor

                    ' A missing file leaves mamNacitane False, so NastavRychlyFilterDatum falls
                    ' back to the first period.
                    If My.Computer.FileSystem.FileExists(PomObj.Subor) Then
                        PomObj.Nacitaj()
                        PomObj.mamNacitane = True


                        If Not String.IsNullOrEmpty(PomObj.TypFilterDatum) Then
                            ' Assigning the value raises EditValueChanged, so the restored period
                            ' is applied to the grid right away.
                            BarEditItemZaDatum.EditValue = PomObj.TypFilterDatum 'daky ze zoznamu

                        End If

                    End If
                End If

            End If

        End Sub

        Public Overrides Sub SaveControls(ByVal AkySubor As String, ByVal NameDir As String)
            MyBase.SaveControls(AkySubor, NameDir)


        End Sub

        Public Overrides Sub SaveControls(ByVal AkySubor As String)
            MyBase.SaveControls(AkySubor)
            If SielZComba = False Then
                If Not String.IsNullOrEmpty(AkySubor) Then
                    PomObj.Subor = AkySubor

                    ' Only a non-empty combo value overwrites the stored period; otherwise the
                    ' period loaded earlier is saved again.
                    If MaHodnotu(Me.BarEditItemZaDatum.EditValue) Then PomObj.TypFilterDatum = Me.BarEditItemZaDatum.EditValue.ToString

                    PomObj.Uloz()
                Else
                    ' With no file name, the object is saved under whatever Subor it already had.
                    PomObj.Uloz()
                End If
            Else

        End If
        End Sub
    
        Public Overridable Sub NastavCriteriaPanelu()
            Dim criteriaID As CriteriaOperator = Nothing
            ' The linked-record term is added only when a date criterion also exists, because
            ' without a period there is no restriction to widen.
            If Not vezobnyRozvoz Is Nothing And Not CriteriaDatum Is Nothing Then
                criteriaID = CriteriaOperator.Parse("[Oid] = ? ", vezobnyRozvoz.Oid)
            End If

            ' CriteriaOperator.Or skips Nothing operands, so the result is the date criterion
            ' alone, the date criterion OR [Oid] equal to the linked record, or Nothing. For
            ' example, with the period "this week" and a linked record dated last month, that
            ' record still stays in the grid.
            Dim Criteria As CriteriaOperator = CriteriaOperator.Or(criteriaID, CriteriaDatum)


            ' The filter is not set in Smazat or grid mode, and only an
            ' XPServerCollectionSourceSun source receives it; the status bar is refreshed in the
            ' same modes.
            If (Not Me.Rezim = Fw.Win.ePanelRezim.Smazat) And (Not Me.Rezim = Fw.Win.ePanelRezim.grid) Then
                If TypeOf Me.DataSource Is XPServerCollectionSourceSun Then
                    Dim xcol As XPServerCollectionSourceSun = DirectCast(Me.DataSource, XPServerCollectionSourceSun)
                    If SielZComba = False Then
                        xcol.FixedFilterCriteria = Criteria
                    End If
                End If
                ObnovStatusBar()

            End If

        End Sub

        ''' <summary>
        ''' Period names offered in the combo; the first entry is the default, so the list must not
        ''' be empty when PoInit runs.
        ''' </summary>
        Public hodnotyDatumov As New List(Of String)

        Private Sub NastavHodnotyRychlyFilterDatum()
            ' AddRange appends to the existing combo items.
            RepositoryItemComboBoxZaDatum.Items.AddRange(hodnotyDatumov)
        End Sub

        Private Sub NastavRychlyFilterDatum()
            NastavHodnotyRychlyFilterDatum()
            ' Falls back to the first entry when nothing was loaded or the stored period is empty.
            If Not PomObj.mamNacitane Then
                Me.BarEditItemZaDatum.EditValue = RepositoryItemComboBoxZaDatum.Items.Item(0).ToString 'aktualny
            Else
                If MaHodnotu(PomObj.TypFilterDatum) Then
                    BarEditItemZaDatum.EditValue = PomObj.TypFilterDatum 'daky ze zoznamu
                Else
                    BarEditItemZaDatum.EditValue = RepositoryItemComboBoxZaDatum.Items.Item(0).ToString 'aktualny
                End If
            End If
        End Sub

        ''' <summary>
        ''' Both refresh notifications from the base panel lead into uGridkontrol_Refresh.
        ''' </summary>
        Private Sub uGridkontrol_RefreshChildData() Handles MyBase.RefreshChildData
            uGridkontrol_Refresh()
        End Sub

        Private Sub uGridkontrol_RefreshDataFromParent() Handles MyBase.RefreshDataFromParent
            uGridkontrol_Refresh()
        End Sub

        ''' <summary>
        ''' Base date for the period filter, set when the panel is constructed; EditValueChanged
        ''' uses the later of this date and the current time.
        ''' </summary>
        Public DatumDokladu As DateTime = Now

#Region " Udalost pre vytvorenia nedavneho triedy "
        Public Event MenimRiadok(ByVal PovodnyRiadokRozvozu As tRozvoz)
        'toto je jeden obekt co dava skript do samostatnych riadkov pri notifikacii o zmene jedneho riadku na inom pracovnom panely 
#End Region

        ''' <summary>
        ''' Listeners receive the row focused before this refresh (Nothing on the first call);
        ''' afterwards aktualriadok takes the newly focused object, which must be a tRozvoz or
        ''' Nothing, or CType throws.
        ''' </summary>
        Public Sub uGridkontrol_Refresh()
            RaiseEvent MenimRiadok(aktualriadok)
            aktualriadok = Nothing
            aktualriadok = CType(Me.FocusedObject, tRozvoz)
            ZmenVolbyMenuFunkcie()

        End Sub

        ''' <summary>
        ''' Linked record: it gets the green row highlight and, while a period is active,
        ''' NastavCriteriaPanelu keeps it visible.
        ''' </summary>
        Public vezobnyRozvoz As tRozvoz
        ''' <summary>
        ''' The green whole-row condition, kept as a field so ZmenFarbuAktaulenVybranehoRozvozu can
        ''' change its expression.
        ''' </summary>
        Public styleCondition As ObneDor.Fw.Win.bStyleFormatConditionStatic

        Public Overrides Sub SetRowStyle()


            ' All format conditions are rebuilt from scratch, so clearing first keeps repeated
            ' calls from stacking duplicates.
            Me.GridView.FormatConditions.Clear()
            Me.styleCondition = New ObneDor.Fw.Win.bStyleFormatConditionStatic
            Me.styleCondition.Appearance.Options.HighPriority = True
            ' Must come after the new condition object exists, since
            ' ZmenFarbuAktaulenVybranehoRozvozu writes its expression into this field.
            ZmenFarbuAktaulenVybranehoRozvozu()
            styleCondition.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
            styleCondition.Appearance.BackColor = Color.PaleGreen
            styleCondition.Appearance.Options.UseBackColor = True 'farba pozadia
            styleCondition.ApplyToRow = True 'aby zvyraznilo aj v dd riadkoch a dd grid row


            AddFormatCondition(styleCondition)


            ' Each of the following four conditions colours only its own column's text when the
            ' value is below zero, each in its own colour, and leaves the rest of the row
            ' unchanged.
            Dim styleCondition1 As New ObneDor.Fw.Win.bStyleFormatConditionStatic
            styleCondition1.Appearance.Options.HighPriority = True
            styleCondition1.Column = Me.GridView.Columns.Item("VolnaHmotnost")
            styleCondition1.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("[{0}] < 0 ", "VolnaHmotnost")).ToString
            styleCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression

            styleCondition1.Appearance.ForeColor = Color.Red 'farba pisma
            styleCondition1.Appearance.Options.UseForeColor = True 'farba pisma
            styleCondition1.ApplyToRow = False

            AddFormatCondition(styleCondition1)

            Dim styleCondition2 As New ObneDor.Fw.Win.bStyleFormatConditionStatic
            styleCondition2.Appearance.Options.HighPriority = True
            styleCondition2.Column = Me.GridView.Columns.Item("VolnyObjem")
            styleCondition2.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("[{0}] < 0   ", "VolnyObjem")).ToString
            styleCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression

            styleCondition2.Appearance.ForeColor = Color.FromArgb(&H99, &H0, &H33) 'farba pisma
            styleCondition2.Appearance.Options.UseForeColor = True 'farba pisma
            styleCondition2.ApplyToRow = False

            AddFormatCondition(styleCondition2)

            styleCondition1 = New ObneDor.Fw.Win.bStyleFormatConditionStatic
            styleCondition1.Appearance.Options.HighPriority = True
            styleCondition1.Column = Me.GridView.Columns.Item("NovaHmotnost")
            styleCondition1.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format(" [{0}] < 0 ", "NovaHmotnost")).ToString
            styleCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression

            styleCondition1.Appearance.ForeColor = Color.Fuchsia 'farba pisma
            styleCondition1.Appearance.Options.UseForeColor = True 'farba pisma
            styleCondition1.ApplyToRow = False

            AddFormatCondition(styleCondition1)

            styleCondition2 = New ObneDor.Fw.Win.bStyleFormatConditionStatic
            styleCondition2.Appearance.Options.HighPriority = True
            styleCondition2.Column = Me.GridView.Columns.Item("NovyObjem")
            styleCondition2.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("[{0}] < 0   ", "NovyObjem")).ToString
            styleCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression

            styleCondition2.Appearance.ForeColor = Color.FromArgb(&H99, &H0, &HFF) 'farba pisma
            styleCondition2.Appearance.Options.UseForeColor = True 'farba pisma
            styleCondition2.ApplyToRow = False

            AddFormatCondition(styleCondition2)
            MyBase.SetRowStyle()
        End Sub

        ''' <summary>
        ''' Requires styleCondition to exist, so it works only after SetRowStyle has run; callers
        ''' can use it after changing vezobnyRozvoz to move the highlight to the new record.
        ''' </summary>
        Public Sub ZmenFarbuAktaulenVybranehoRozvozu()
            If vezobnyRozvoz IsNot Nothing Then
                Me.styleCondition.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse("[Oid] = ? ", vezobnyRozvoz.Oid).ToString
            Else
                ' With no linked record, Oid is compared with Guid.Empty instead.
                Me.styleCondition.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse("[Oid] = ? ", Guid.Empty).ToString
            End If

        End Sub
        Private aktualriadok As tRozvoz

        ''' <summary>
        ''' Returns the focused object as tRozvoz, or Nothing when no row is focused; a focused
        ''' object of another type makes CType throw.
        ''' </summary>
        Public ReadOnly Property EditRozvoz As tRozvoz
            Get
                If Me.FocusedObject Is Nothing Then
                    Return Nothing
                Else
                    Return CType(Me.FocusedObject, tRozvoz)
                End If
            End Get

        End Property

        Private Sub GridControl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl.KeyDown

        End Sub

        Public Overrides Sub OtvorNastavenia(ByVal Index As Integer)
            'NEPOUZIVASA
        End Sub


        ''' <summary>
        ''' Passes 1 to the map helper's GridUdalost when a helper is attached; otherwise the click
        ''' has no effect.
        ''' </summary>
        Private Sub BarButtonItemVsetkyRozvozy_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVsetkyRozvozy.ItemClick
            If oSunMapaGridHelper IsNot Nothing Then
                oSunMapaGridHelper.GridUdalost(1)
            End If
        End Sub

        ''' <summary>
        ''' Settings object that inherits Subor, Nacitaj and Uloz from Nastavenia; the panel stores
        ''' only the period name in it.
        ''' </summary>
        Public Class OdkladaciObjektPanelRozvoz 'tu je to ako prototyp to co to potrebuje Json pre ulozenie
            Inherits ObneDor.Fw.Base.Nastavenia

            Public Sub New()
                MyBase.New()

            End Sub

            ''' <summary>
            ''' Set by RestoreControls after a successful load, not by this class;
            ''' NastavRychlyFilterDatum reads it to decide whether TypFilterDatum is used.
            ''' </summary>
            Public mamNacitane As Boolean = False

            Private _typFilterDatum As String

            Public Property TypFilterDatum As String
                Get
                    Return _typFilterDatum
                End Get
                Set(value As String)
                    _typFilterDatum = value
                End Set
            End Property

        End Class

    End Class

End Namespace
