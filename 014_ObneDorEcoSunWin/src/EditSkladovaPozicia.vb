''' <summary>
''' Editor for one tSkladovaPozicia record: the parameterised constructor passes its parameters to
''' the base form, builds the controls, then binds six text editors and a Sklad lookup to
''' EditCollection, fed with tSklad rows sorted by Cislo.
''' </summary>
Public Class EditSkladovaPozicia
    Inherits Fw.Win._frmEditDetail
    ''' <summary>
    ''' Without parameters InitProperties is skipped, so no bindings are made.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub

    Private Sub InitProperties()
        Me.BindXpoTextEdit(Me.BTextEditBudova, "Budova")
        Me.BindXpoTextEdit(Me.BTextEditRegal, "Regal")
        Me.BindXpoTextEdit(Me.BTextEditNazov, "Nazov")
        Me.BindXpoTextEdit(Me.BTextEditPole, "Pole")
        Me.BindXpoTextEdit(Me.BTextEditPolica, "Polica")
        Me.BindXpoTextEdit(Me.BTextEditPopis, "Popis")

        ' The lookup rows are loaded through EditUnitOfWork, the unit of work the form already
        ' holds.
        Dim SkladCollection As New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tSklad))
        SkladCollection.DisplayableProperties = $"{NameOf(Data.tSklad.Cislo)};{NameOf(Data.tSklad.Nazov)}"
        SkladCollection.Sorting = New DevExpress.Xpo.SortingCollection()
        SkladCollection.Sorting.Add(New DevExpress.Xpo.SortProperty(NameOf(Data.tSklad.Cislo), DevExpress.Xpo.DB.SortingDirection.Ascending))
        Me.BLookUpEditSklad.Properties.DisplayMember = NameOf(Data.tSklad.Cislo)
        ' Cislo is both shown and stored, so the binding below writes the chosen row's Cislo into
        ' Sklad.
        Me.BLookUpEditSklad.Properties.ValueMember = NameOf(Data.tSklad.Cislo)
        ' OnPropertyChanged pushes each selection to the record at once, not only on validation.
        Me.BLookUpEditSklad.DataBindings.Add("EditValue", Me.EditCollection, NameOf(Data.tSkladovaPozicia.Sklad), True, Windows.Forms.DataSourceUpdateMode.OnPropertyChanged)
        Me.BLookUpEditSklad.Properties.DataSource = SkladCollection

        ' InitPanels runs only after every binding exists.
        InitPanels()
    End Sub
    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub
End Class
