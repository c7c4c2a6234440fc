' Edit form binding a record's name, description, type, municipality and member person to the base
' form's unit of work. The parameterized constructor binds after InitializeComponent; loading in
' Standard mode then defaults the type and focuses the name box.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Melvavel
Public Class EditCirkZboru

    Inherits _frmEditDetail

    Public Sub New()
        Me.InitializeComponent()
    End Sub
    ''' <summary>
    ''' Controls exist only after InitializeComponent, so binding must follow it; the parameterless
    ''' constructor binds nothing.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        Me.InitializeComponent()
        InitProperties()
    End Sub

    Private Sub InitProperties()

        MyBase.BindXpoTextEdit(BTextEditNazov, "Nazov")
        MyBase.BindXpoTextEdit(BTextEditPopis, "Popis")
        MyBase.BindImageComboBoxEditEnum(BLookUpEditTyp, GetType(Data.Melvavel.EnumTypFililaky), "TypCirkZboru")

        Dim SourceMesto As New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(Fw.Data.tObce))
        MyBase.BindSearchLookUpEdit(BGridLookUpEditMiestoNarodenia, Fw.Data.tObce.Fields.NazovObce.PropertyName, SourceMesto, "MestoCirkZborbu!", New String() {Fw.Data.tObce.Fields.NazovObce.PropertyName})

        ' Only persons with ClenCirkvi true are offered; the editor shows CeleMeno and lists
        ' surname, name, birth date and address columns.
        Dim SourceManzel As New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.Melvavel.tMelvavelOsoba), DevExpress.Data.Filtering.CriteriaOperator.Parse("ClenCirkvi = ?", New Object() {True}))
        MyBase.BindSearchLookUpEdit(BSearchLookUpEditXnoManzel_k, "CeleMeno", SourceManzel, "SpravcaCirkZboru!", New String() {"Priezvisko", "Meno", "DatumNarodenia", "PostovaAdresa.CelaAdresa"})

    End Sub


    Private Sub EditKategoriaPripadu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Other edit modes skip the defaults, keeping whatever type value the binding loaded.
        If EditMod = Fw.Win.EditMod.Standard Then
            LoadInitControls()
        End If
    End Sub
    Private Sub LoadInitControls()
        BLookUpEditTyp.EditValue = Data.Melvavel.EnumTypFililaky.DceroCirkev
        BTextEditNazov.Select()
    End Sub

End Class
End Namespace
