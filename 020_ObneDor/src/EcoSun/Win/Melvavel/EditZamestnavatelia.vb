' Edit-detail form that binds name and description text boxes and a searchable municipality lookup
' to the edited object. When a new record is opened, it focuses the name box.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

Namespace EcoSun.Win.Melvavel
Public Class EditZamestnavatelia

    Public Sub New()

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridať všetky inicializačné dátové zložky do Init Komponenty().

    End Sub

    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        ' Pridať každý objekt dátových komponentov po InitializeComponent()

        InitProperties()
    End Sub

    Private Sub InitProperties()

        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoTextEdit(BTextEditPopis, "Popis")

        ' The lookup source is built on the form's own EditUnitOfWork, so the picked municipality
        ' comes from the same session as the edited record.
        Dim xpMiestoNarodenia As New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tObce))
        BindSearchLookUpEdit(BGridLookUpEditMiestoNarodenia, tObce.Fields.NazovObce.PropertyName, xpMiestoNarodenia, "miestoZamestnavatela!", New String() {tObce.Fields.NazovObce.PropertyName})


    End Sub

    Private Sub EditKategoriaPripadu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Focus is set only for new records. Existing records keep the default focus.
        If EditMod = Fw.Win.EditMod.emNovy Then
            LoadInitControls()
        End If
    End Sub

    Private Sub LoadInitControls()

        BTextEditNazov.Select()

    End Sub

End Class
End Namespace
