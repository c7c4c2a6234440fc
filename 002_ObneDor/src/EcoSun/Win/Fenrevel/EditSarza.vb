' Edits a tPolFsSarza record that belongs to a parent tPolFS line. InitControls first links the
' record to that parent, then binds the Sarza and Exspiracia editors. It binds two quantity
' editors to either the Prijem_mj or the Vydaj_mj fields, chosen from the parent's DokladFS.
Imports ObneDor.Fw.Base
Namespace EcoSun.Win.Fenrevel
Public Class EditSarza
    Public Sub New()

        ' Toto vola Dizajner. Nie je nutne
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then
            Exit Sub
        End If

        ' Add any initialization after the InitializeComponent() call.
        InitializeComponent()

        InitControls()
    End Sub
    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' Toto vola Dizajner. Nie je nutne
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then
            Exit Sub
        End If
        ' Add any initialization after the InitializeComponent() call.
        InitializeComponent()

        InitControls()

    End Sub

    Private Sub InitControls()
        ' This must run before the bindings, because the "PolFS." paths resolve through this link;
        ' both casts throw if the objects are of other types.
        CType(EditObject, ObneDor.EcoSun.Data.tPolFsSarza).PolFS = CType(ParentObject, ObneDor.EcoSun.Data.tPolFS)
        BindXpoTextEdit(BTextEditSarza, "Sarza")
        BindXpoTextEdit(BDateEditExspiracia, "Exspiracia")

        Dim PohybCael = "Prijem_mj"
        Dim PohybReal = "PolFS.Prijem_mj"
        ' When TpohVydaj is True, the Vydaj_mj fields are bound instead of Prijem_mj.
        If CType(CType(ParentObject, ObneDor.EcoSun.Data.tPolFS).DokladFS, ObneDor.EcoSun.Data.tDokladFenrevelShop).TpohVydaj Then
            PohybCael = "Vydaj_mj"
            PohybReal = "PolFS.Vydaj_mj"
        End If
        BindXpoTextEdit(BCalcEditKusy, PohybCael)
        ' This is bound to the parent line's quantity, not the record's own.
        BindXpoTextEdit(BCalcEditKusyCelkom, PohybReal)
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
    Private Sub EditDoprava_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ActiveControl = BTextEditSarza
    End Sub
    Private Sub EditSarza_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub


    Public Overrides Sub EditObjectCreating()
    End Sub

    Protected Overrides Function ValidaciaDat(Optional ByVal Tabulky As Type() = Nothing) As Boolean
        ' The Tabulky argument is ignored, so validation only ever covers tPolFsSarza.
        Return MyBase.ValidaciaDat(New Type() {GetType(ObneDor.EcoSun.Data.tPolFsSarza)})
    End Function

End Class
End Namespace
