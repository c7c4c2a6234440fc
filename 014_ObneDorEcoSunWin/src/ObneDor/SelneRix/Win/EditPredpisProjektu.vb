' An edit form for one tPredpisPripad record. The constructor that takes parameters builds the
' designer controls, then calls InitProperties. InitProperties picks the type enum and its icons,
' loads category and subcategory collections in the edit unit of work, and binds the record's
' fields, user pickers and child task grid. When a category changes, either by direct edit or by a
' pick from the grid, AktualizujPodkategorie narrows the subcategory list to that category. On
' Load, focus moves to the type combo.
Imports ObneDor.EcoSun.Win
Imports System.ComponentModel
Imports Microsoft.VisualBasic.CompilerServices
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Data

Namespace Global.ObneDor.SelneRix.Win

    '''---------------------------------------------------------------------------------------
    ''' <summary>
    ''' Trieda pre edit objektu 
    ''' </summary>
    '''---------------------------------------------------------------------------------------
    Partial Public Class EditPredpisProjektu
        Inherits ObneDor.Fw.Win._frmEditDetail

        '''<summary>
        ''' Objekt editovania bdg_
        '''</summary>
        Public ReadOnly Property EditObjectPredpisPripad As tPredpisPripad
            Get
                ' A direct cast of EditObject. It fails at runtime if the edited object is not a
                ' tPredpisPripad.
                Return CType(Me.EditObject, tPredpisPripad)
            End Get
        End Property

#Region "Private prcmenne"
        ''' <summary>
        ''' Holds categories whose Typ matches the record's Typ when the form opens. The filter is
        ''' not changed later.
        ''' </summary>
        Private KategoriaXPCollectionSun As XPCollectionSun    ' zoznam kategori
        ''' <summary>
        ''' Starts with no filter. Each category change replaces its Criteria and reloads it.
        ''' </summary>
        Private podKategoriaXPCollectionSun As XPCollectionSun    ' zoznam kategori
        ''' <summary>
        ''' EditObject ako tPredpisPripad
        ''' </summary>
        Public ReadOnly EditObjectProjekt As tPredpisPripad = CType(Me.EditObject, tPredpisPripad)

#End Region

        '**********************************************************************
        ''' <summary>
        ''' Konstruktor
        ''' </summary>
        '**********************************************************************
        Public Sub New()
            ' This constructor does not call InitProperties, so the form it creates has no data
            ' bindings.
            MyBase.New()
            ' Toto vola Designer.
            InitializeComponent()
        End Sub

        '**********************************************************************
        ''' <summary>
        ''' Konstruktor
        ''' </summary>
        ''' <param name="EDP">Parametre</param>
        '**********************************************************************
        Public Sub New(EDP As EditDetailParametre)
            ' VB runs field initializers after MyBase.New returns, so EditObjectProjekt captures
            ' the EditObject the base has set up from EDP.
            MyBase.New(EDP)
            ' Toto vola Designer.
            InitializeComponent()
            ' Must come after InitializeComponent, because every binding here refers to
            ' designer-created controls.
            InitProperties()
        End Sub

        '-----------------------------------------------------------------------------
        ''' <summary>
        ''' Init controls registrations. 
        ''' </summary>
        '-----------------------------------------------------------------------------
        Private Sub InitProperties()
            ' Skipped in design mode, where AplikaciaData and the unit of work are not available
            ' for the casts and queries below.
            If Not Systemove.IsDesignMode Then

                Dim lTypeofEnumPre_Icon As Type
                ' For Pravnik or Bukna users the combo uses eTypSpisu values; for everyone else it
                ' uses eTypPripadu. Or and IIf evaluate both operands, which is harmless here.
                lTypeofEnumPre_Icon = CType(IIf(CType(Me.AplikaciaData, AplikaciaDataSelnerix).SpolocneAppData.Pravnik _
                    Or CType(Me.AplikaciaData, AplikaciaDataSelnerix).SpolocneAppData.Bukna,
                    GetType(eTypSpisu),
                    GetType(eTypPripadu)),
                    Type
                )

                ' Fills the combo from the chosen enum. Icons come from these resource names, in
                ' this order.
                uPanelGrid.SetImageComboPicturesInColumnEnum(lTypeofEnumPre_Icon, Me.ImageComboBoxEditTyp,
                    New String() {"Project_Centre1", "BO_Lead", "BO_servis", "document-check", "zakazka", "reklamacia"}, Global.ObneDor.EcoSun.Win.My.Resources.ResourceManager)
                If CType(Me.AplikaciaData, AplikaciaDataSelnerix).SpolocneAppData.Pravnik Or CType(Me.AplikaciaData, AplikaciaDataSelnerix).SpolocneAppData.Bukna Then
                    ' For those users the type is shown but locked. For all others it stays
                    ' editable.
                    Me.ImageComboBoxEditTyp.EditValue = CType(Me.EditObject.GetMemberValue("Typ"), eTypSpisu)
                    Me.ImageComboBoxEditTyp.Enabled = False
                Else
                    Me.ImageComboBoxEditTyp.EditValue = CType(Me.EditObject.GetMemberValue("Typ"), eTypPripadu)
                End If


                ' Categories are filtered by the record's current Typ, for example only those
                ' whose Typ equals the record's.
                KategoriaXPCollectionSun = New XPCollectionSun(Me.EditUnitOfWork, GetType(tKategoriaPripadu),
                                                         CriteriaOperator.Parse("Typ=?", EditObjectProjekt.Typ))
                podKategoriaXPCollectionSun = New XPCollectionSun(Me.EditUnitOfWork, GetType(tPodKategoriaPripadu))

                ' Lookups show Nazov and write the selected object to the record's Kategoria and
                ' PodKategoria.
                Me.BindXpoLookup(Me.BLookUpKategoria, "Nazov", KategoriaXPCollectionSun, "Kategoria!", New String() {"Nazov"})
                Me.BindXpoLookup(Me.BLookUpPodkategoria, "Nazov", podKategoriaXPCollectionSun, "PodKategoria!", New String() {"Nazov"})

                'bdg_databind
                Me.BindXpoTextEdit(Me.BTextEditPopis, "Popis")
                Me.BindXpoTextEdit(Me.BTextEditKod, "Kod")
                ' Offers only states whose Typ equals the record's Typ or equals -1.
                Me.BindXpoLookupView(Me.BLookUpStav, "Stav", Me.GetView(Of tStavPripadu)(CriteriaOperator.Parse("Typ=? Or Typ=-1", EditObjectPredpisPripad.Typ),
                      Nothing), "Stav!", New String() {"Stav"}, 0)

                ' The responsible user is picked from valid users and shown by login name.
                Me.BindXpoLookupView(Me.BLookUpZodpovedny, tUzivatel.Fields.LoginMeno.PropertyName,
                        XpViewPlatniUzivatelia(Nothing), "Zodpovedny!", New String() {tUzivatel.Fields.LoginMeno.PropertyName}, 0)

                ' Both checked combos draw on valid users: they display LoginMeno and store Oid
                ' values. Extra responsible users go to DalsiZodpovedni and followers go to
                ' SledujuOid, and each list gets its own collection.
                Me.BindCheckedComboBox(Me.BCheckedComboBoxDalsiZodp, DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, Nothing), "LoginMeno", "Oid", "DalsiZodpovedni")
                Me.BindCheckedComboBox(Me.BCheckedComboBoxSleduju, DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, Nothing), "LoginMeno", "Oid", "SledujuOid")
                Me.BindXpoCheckEdit(BCheckEditGenerovatUlohyNaraz, "GenerovatUlohyNaraz")

                ' Embeds a child grid that edits the record's Ulohy collection within this form's
                ' edit context.
                Me.UPanelGridChild1.InitAsChildEdit(Me.EditObject, "Ulohy", Nothing, Me.AplikaciaWin,
                                                    True, Nothing, True)

                ' Adds image columns for the planned activity and the actual activity of each
                ' task.
                uPanelGridProjektUloha.PridajStlpecObrazokAktivity(tUloha.Fields.PlanAktivita.PropertyName, Me.UPanelGridChild1)
                uPanelGridProjektUloha.PridajStlpecObrazokAktivity(tUloha.Fields.Aktivita.PropertyName, Me.UPanelGridChild1)
            End If
        End Sub

        '''-------------------------------------------------------------------------------------------------
        '''<Summary>   Image combo box edit 1 selected index changed </Summary>
        '''<Remarks>  </Remarks>
        '''<param Name="sender">   Source of the event. </param>
        '''<param Name="e">        Event information to send to registered event handlers. </param>
        '===================================================================================================
        Private Sub ImageComboBoxEdit1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ImageComboBoxEditTyp.SelectedIndexChanged
            Dim aParentEditObject As tPredpisPripad = CType(EditObject, tPredpisPripad)
            ' Copies the combo's chosen value back into the record's Typ as an eTypPripadu.
            aParentEditObject.Typ = DirectCast(ImageComboBoxEditTyp.EditValue, eTypPripadu)

        End Sub

        ''' <summary>
        ''' Pri zmene kategorie
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        Private Sub BLookUpEditKat_Changed(sender As Object, e As EventArgs) Handles BLookUpKategoria.EditValueChanged
            ' A direct edit always passes True, so the selected subcategory is cleared whenever
            ' the category changes.
            AktualizujPodkategorie(
            BLookUpPodkategoria,
            sender,
            True,
            podKategoriaXPCollectionSun,
            "Kategoria"
            )
        End Sub

        ''' <summary>
        ''' Pri vyberi kategorie z gridu
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="Vynulovat"></param>
        Private Sub BLookUpKategoria_EditValueChangedVyberZGridu(sender As Object, Vynulovat As Boolean) Handles BLookUpKategoria.EditValueChangedVyberZGridu
            ' A pick from the grid passes on the event's own flag, so the current subcategory can
            ' be kept.
            AktualizujPodkategorie(
            BLookUpPodkategoria,
            sender,
            Vynulovat,
            podKategoriaXPCollectionSun,
            "Kategoria"
            )
        End Sub

        ''' <summary>
        ''' Reads the new category from the sender. When it has a value, the method may clear
        ''' LookUp, then filters the collection by that category's oid and reloads it. With
        ''' lKategoriaString "Kategoria" the criteria becomes "[Kategoria] = ?". If the category is
        ''' empty, the method returns and leaves the old filter and selection in place. The ByRef
        ''' parameter is only read, not reassigned.
        ''' </summary>
        Public Sub AktualizujPodkategorie(LookUp As DevExpress.XtraEditors.LookUpEdit, sender As Object, Vynulovat As Boolean, ByRef podKategoriaXPCollectionSun As XPCollectionSun,
                                          lKategoriaString As String)
            Dim lNovaKategoria = CType(sender, DevExpress.XtraEditors.LookUpEdit).EditValue
            If DataSpolFun.MaHodnotu(lNovaKategoria) Then
                If Vynulovat Then
                    ' Clearing first keeps a subcategory from another category from staying
                    ' selected after the list changes.
                    LookUp.EditValue = DBNull.Value
                End If

                Dim lCriteriaString = String.Format("[{0}] = ?", lKategoriaString)
                ' The oid is read late-bound from the EditValue object, so the member is resolved
                ' at runtime.
                podKategoriaXPCollectionSun.Criteria = CriteriaOperator.Parse(lCriteriaString, lNovaKategoria.oid)
                podKategoriaXPCollectionSun.Reload()
            End If
        End Sub


        Private Sub frmEditKategoriaAktivity_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            LoadInitControls()
        End Sub

        ''' <summary> 
        '''Vykonanie potrebnych processingov pri initialize formu
        '''</summary>
        '''<remarks></remarks>
        Private Sub LoadInitControls()
            ' Gives the type combo focus when the form first appears.
            ImageComboBoxEditTyp.Select()
        End Sub

    End Class
End Namespace
