' Editor form that binds an organization lookup, an import-code text box and an active checkbox to
' the edited object; bindings are created only through the parameterized constructor.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class EditPamStravovaciaJednotka

    Sub New()
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
    End Sub

    Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)

        InitializeComponent()
        ' The designer skips InitProperties, so bindings exist only at run time.
        If Not Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub

    ''' <summary>
    ''' The lookup offers organizations whose Neplatny is not True, showing ICO and Nazov columns.
    ''' </summary>
    Private Sub InitProperties()

        ' Nastavenie datasource, ktoré sa použije pre Bind parameter
        BindSearchLookUpEdit(BSearchLookUpEditOrganizacia, "Nazov", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tOrganizacia), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}<>?", "Neplatny"), True), False), "Organizacia!", {"ICO", "Nazov"}, 0)

        BindXpoTextEdit(BTextEditImportnyKod, "ImportnyKod")

        BindXpoCheckEdit(BCheckEditAktivna, "Aktivna")

    End Sub

End Class
End Namespace
