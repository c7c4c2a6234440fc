' Provides an edit form for a task template (tPredpisUloha) that belongs to a template case. The
' parameterized constructor links the record to its parent case and numbers new records. It then
' binds every editor, lookup and checked combo to the record's properties. Load and the
' EditValueChanged handlers call ZobrazSkryPrvky, which enables the follow-up task controls by
' which of the four follow-up slots are filled. With Option Compare Text, string comparisons in
' this file, such as the layout version check, ignore case.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data

Partial Public Class EditPredpisUlohy
    Inherits ObneDor.Fw.Win._frmEditDetail

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    Sub New(ByVal EDP As Fw.Win.EditDetailParametre)

        ' This call is required by the designer.
        MyBase.New(EDP)
        ' At design time it returns right after the base constructor, so InitProperties never runs
        ' its data queries and bindings in the designer.
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    ''' <summary>
    ''' Implicit conversion of EditObject, so an edit object of another type fails here at run time.
    ''' </summary>
    Public ReadOnly Property EditObjectPredpisUloha As tPredpisUloha
        Get
            Return EditObject
        End Get
    End Property

    Private Sub InitProperties()
        ' Links the record to the parent object when none is set; later steps, such as the order
        ' number and the state filters, read PredpisPripad and need it set.
        If EditObjectPredpisUloha.PredpisPripad Is Nothing Then EditObjectPredpisUloha.PredpisPripad = ParentObject

        ' Only new records are numbered: the next order is one above the highest among the
        ' parent's tasks, e.g. orders 1, 2, 5 give 6, and an empty list gives 0 + 1 = 1.
        If EditMod = Fw.Win.EditMod.New Then EditObjectPredpisUloha.Poradie = (From x As tPredpisUloha In EditObjectPredpisUloha.PredpisPripad.Ulohy Select x.Poradie).DefaultIfEmpty(0).Max + 1

        ' Zobrazit len platn1ch pou6vate`ov
        Dim XpPlatniUzivatelia As Fw.Data.XpViewSun = Fw.Data.DataSpolFun.XpViewPlatniUzivatelia(EditUnitOfWork, Nothing)

        BindXpoTextEdit(BTextEditZadanie, "Zadanie")
        BindXpoTextEdit(BSpinEditPoradie, "Poradie")
        BindXpoTextEdit(BMemoEditPopisUlohy, "PopisUlohy")
        BindXpoTextEdit(BButtonEditPrilohaObrazok, "PrilohaObrazok")
        BindXpoLookup(BLookUpKat1, "Nazov", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tKategoriaAktivity)), "Kategoria1!", New String() {"Nazov"})
        BindXpoLookupView(BLookUpZodpovedny, "LoginMeno", XpPlatniUzivatelia, "Zodpovedny!", New String() {"LoginMeno"}, 0)

        ' Both checked combos show LoginMeno and store Oid values; each gets its own collection of
        ' valid users rather than sharing one.
        BindCheckedComboBox(BCheckedComboBoxDalsiZodp, Fw.Data.DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, Nothing), "LoginMeno", "Oid", "DalsiZodpovedni")
        BindCheckedComboBox(BCheckedComboBoxSleduju, Fw.Data.DataSpolFun.XpColPlatniUzivatelia(EditUnitOfWork, Nothing), "LoginMeno", "Oid", "SledujuOid")
        ' Property names come from the generated Fields metadata instead of literals, so a renamed
        ' property fails at compile time.
        BindXpoGridLookup(BGridLookUpPlanAktivita, tTypAktivity.Fields.Nazov.PropertyName, New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(tTypAktivity)),
                          tUloha.Fields.PlanAktivita.PropertyName & "!", New String() {tTypAktivity.Fields.Nazov.PropertyName, "ObrazokAktivity"}, 0)
        EditUlohaBase.PridajObrazokDoAktivity(BGridLookUpPlanAktivita)
        ' Unlike the other editors this one binds to EditCollection, not EditObject, with
        ' formatting enabled.
        BMemoEditKomentar.DataBindings.Add(New Binding("Text", EditCollection, "PopisAktivity", True))

        BindXpoTextEdit(BCalcEditPercenta, "PocetDniPlus")
        BindXpoCheckEdit(BCheckEditPripomienkaUloha, "JePripomienka")
        BindXpoCheckEdit(BCheckEditZobrazovatSledovatelom, "ZobrazPripAjSled")
        ' OnPropertyChanged writes the duration to the record on each change rather than when the
        ' editor is validated.
        DurationEditUloha.DataBindings.Add(New Binding("EditValue", EditObject, "PripomienkaTrvanie", True, DataSourceUpdateMode.OnPropertyChanged))
        BindXpoCheckEdit(BCheckEditOpakovatNotif, "OpakovatNotif")
        BindXpoTextEdit(BCalcEditOpakovatHod, "OpakovatHod")

        BindXpoTextEdit(BSpinEditDalsiaUloha1, "DalsiaUloha1")
        BindXpoTextEdit(BSpinEditDalsiaUloha2, "DalsiaUloha2")
        BindXpoTextEdit(BSpinEditDalsiaUloha3, "DalsiaUloha3")
        BindXpoTextEdit(BSpinEditDalsiaUloha4, "DalsiaUloha4")
        BindXpoCheckEdit(BCheckEditNaOtazku1, "DalsiaUlohaNaOtazku1")
        BindXpoCheckEdit(BCheckEditNaOtazku2, "DalsiaUlohaNaOtazku2")
        BindXpoCheckEdit(BCheckEditNaOtazku3, "DalsiaUlohaNaOtazku3")
        BindXpoCheckEdit(BCheckEditNaOtazku4, "DalsiaUlohaNaOtazku4")
        BindXpoCheckEdit(BCheckEditDokoncitPripad1, "DokoncitPripad1")
        BindXpoCheckEdit(BCheckEditDokoncitPripad2, "DokoncitPripad2")

        BindImageComboBoxEditEnum(BImageComboBoxEditZodpovednyVyber, GetType(eSablonaUlohaZodpovedny), "ZodpovednyVyber", False)
        BindImageComboBoxEditEnum(BImageComboBoxEditZodpovednyVyber1, GetType(eSablonaDalsiaUlohaZodpovedny), "DalsiaUlohaZodpovedny1", False)
        BindImageComboBoxEditEnum(BImageComboBoxEditZodpovednyVyber2, GetType(eSablonaDalsiaUlohaZodpovedny), "DalsiaUlohaZodpovedny2", False)
        BindImageComboBoxEditEnum(BImageComboBoxEditZodpovednyVyber3, GetType(eSablonaDalsiaUlohaZodpovedny), "DalsiaUlohaZodpovedny3", False)
        BindImageComboBoxEditEnum(BImageComboBoxEditZodpovednyVyber4, GetType(eSablonaDalsiaUlohaZodpovedny), "DalsiaUlohaZodpovedny4", False)
        BindImageComboBoxEditEnum(BImageComboBoxEditAAlebo, GetType(eAAlebo), "DalsieUlohyAAlebo", False)

        ' The ? parameter takes the parent case's Typ, so only states of that type or of type -1
        ' are offered; each of the two lookups gets its own view.
        BindXpoLookupView(BLookUpStav1, "Stav", GetView(Of tStavPripadu)(CriteriaOperator.Parse("Typ=? Or Typ=-1", EditObjectPredpisUloha.PredpisPripad.Typ), Nothing), "DalsieUlohyStavPripadu1!", New String() {"Stav"}, 0)
        BindXpoLookupView(BLookUpStav2, "Stav", GetView(Of tStavPripadu)(CriteriaOperator.Parse("Typ=? Or Typ=-1", EditObjectPredpisUloha.PredpisPripad.Typ), Nothing), "DalsieUlohyStavPripadu2!", New String() {"Stav"}, 0)

        BindXpoTextEdit(BCalcEditDalsiaUlohaTermin1, "DalsiaUlohaTermin1")
        BindXpoTextEdit(BCalcEditDalsiaUlohaTermin2, "DalsiaUlohaTermin2")
        BindXpoTextEdit(BCalcEditDalsiaUlohaTermin3, "DalsiaUlohaTermin3")
        BindXpoTextEdit(BCalcEditDalsiaUlohaTermin4, "DalsiaUlohaTermin4")
        BindXpoCheckEdit(BCheckEditKalendar, "Kalendar")
    End Sub

    ''' <summary>
    ''' Each of the four follow-up slots is active when its spin value is nonzero, e.g. DalsiaUloha1
    ''' = 3 and the rest 0 enables only slot 1's question, deadline and responsible selectors. An
    ''' empty value converts to 0 and counts as unused.
    ''' </summary>
    Private Sub ZobrazSkryPrvky()
        Dim Zobraz1 As Boolean = CInt(BSpinEditDalsiaUloha1.EditValue) <> 0
        BCheckEditNaOtazku1.Enabled = Zobraz1
        BCalcEditDalsiaUlohaTermin1.Enabled = Zobraz1
        BImageComboBoxEditZodpovednyVyber1.Enabled = Zobraz1
        Dim Zobraz2 As Boolean = CInt(BSpinEditDalsiaUloha2.EditValue) <> 0
        BCheckEditNaOtazku2.Enabled = Zobraz2
        BCalcEditDalsiaUlohaTermin2.Enabled = Zobraz2
        BImageComboBoxEditZodpovednyVyber2.Enabled = Zobraz2
        Dim Zobraz3 As Boolean = CInt(BSpinEditDalsiaUloha3.EditValue) <> 0
        BCheckEditNaOtazku3.Enabled = Zobraz3
        BCalcEditDalsiaUlohaTermin3.Enabled = Zobraz3
        BImageComboBoxEditZodpovednyVyber3.Enabled = Zobraz3
        Dim Zobraz4 As Boolean = CInt(BSpinEditDalsiaUloha4.EditValue) <> 0
        BCheckEditNaOtazku4.Enabled = Zobraz4
        BCalcEditDalsiaUlohaTermin4.Enabled = Zobraz4
        BImageComboBoxEditZodpovednyVyber4.Enabled = Zobraz4

        ' State 1 and its close-case option stay enabled; the second state and close-case option
        ' only when slot 3 or 4 is used, e.g. slots 1 and 2 alone leave them disabled.
        BLookUpStav1.Enabled = True
        BCheckEditDokoncitPripad1.Enabled = True
        BLookUpStav2.Enabled = Zobraz3 Or Zobraz4
        BCheckEditDokoncitPripad2.Enabled = Zobraz3 Or Zobraz4

        ' The single responsible-user lookup is usable only when the template chooses
        ' VybratSamSebe; the check reads the record's property, not the editor value.
        If EditObjectPredpisUloha.ZodpovednyVyber = eSablonaUlohaZodpovedny.VybratSamSebe Then
            BLookUpZodpovedny.Enabled = True
        Else
            BLookUpZodpovedny.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Sets initial focus, then applies the enabled state once from the loaded values, since the
    ''' change handlers cover only later edits.
    ''' </summary>
    Private Sub frmEditKategoriaAktivity_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadInitControls()
        ZobrazSkryPrvky()
    End Sub

    ''' <summary>
    ''' Returns the same object as EditObjectPredpisUloha under another name.
    ''' </summary>
    Public ReadOnly Property tEditUloha() As tPredpisUloha
        Get
            Return EditObject
        End Get
    End Property

    Private Sub LoadInitControls()
        BTextEditZadanie.Select()
    End Sub


    ''' <summary>
    ''' When the saved layout's version differs from the control's current LayoutVersion, the saved
    ''' layout is dropped and the default one is restored, losing user customizations.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim currentLayoutVersion As String = CType(sender, Fw.Win.bLayoutControl).LayoutVersion
        If Not e.PreviousVersion = currentLayoutVersion Then
            BLayoutControl1.RestoreDefaultLayout()
        End If
    End Sub

    Private Sub BButtonEditPriloha_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditPrilohaObrazok.ButtonClick
        Dim openFileDialog1 As New OpenFileDialog()

        ' Set the initial directory (optional)
        openFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\"

        ' Set the filter for the file types to show (optional)
        openFileDialog1.Filter = MLString.ml_string(2242, "Všetky súbory (*.*)|*.*|JPEG Files (*.jpeg)|*.jpeg|PNG Files (*.png)|*.png|JPG Files (*.jpg)|*.jpg|GIF Files (*.gif)|*.gif")

        ' Set the filter index (optional)
        openFileDialog1.FilterIndex = 1

        ' Puts the process's current directory back after the dialog closes.
        openFileDialog1.RestoreDirectory = True

        ' Only OK stores a value: the full path goes into the editor bound to PrilohaObrazok, so
        ' the record keeps the path, not the file contents. Cancel leaves the old value.
        Dim result As DialogResult = openFileDialog1.ShowDialog()

        ' If the user selects a file, process it
        If result = DialogResult.OK Then
            ' Get the full path of the selected file
            Dim selectedFile As String = openFileDialog1.FileName
            BButtonEditPrilohaObrazok.EditValue = selectedFile
        End If
    End Sub

    Private Sub BImageComboBoxEditZodpovednyVyber_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditZodpovednyVyber.EditValueChanged
        ' BeginInvoke queues ZobrazSkryPrvky to run on the UI thread after the current event
        ' finishes, not inside the change notification.
        BeginInvoke(New InvokeDelegate(AddressOf ZobrazSkryPrvky))
    End Sub

    ''' <summary>
    ''' One handler serves all four follow-up spin editors despite its name; each change re-runs the
    ''' same deferred enable pass.
    ''' </summary>
    Private Sub BSpinEditDalsiaUloha4_EditValueChanged(sender As Object, e As EventArgs) Handles BSpinEditDalsiaUloha1.EditValueChanged, BSpinEditDalsiaUloha2.EditValueChanged, BSpinEditDalsiaUloha3.EditValueChanged, BSpinEditDalsiaUloha4.EditValueChanged
        BeginInvoke(New InvokeDelegate(AddressOf ZobrazSkryPrvky))
    End Sub
End Class
