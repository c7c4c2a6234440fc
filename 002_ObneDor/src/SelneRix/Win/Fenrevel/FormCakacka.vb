' Lets the user pick a document category for one document and save it. The constructor reuses the
' document's unit of work, Inicializacia binds the lookup in that session, and OK writes the
' choice back and commits.
Imports DevExpress.XtraEditors
Imports ObneDor.SelneRix.Data

Namespace SelneRix.Win.Fenrevel
Public Class FormCakacka
    Inherits Fw.Win.bXtraFormParam

    Public ReadOnly Property EditObject As Object
        Get
            Return Nothing
        End Get
    End Property

    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, pParentForm As Form, lDoklad As tDokladVE)
        MyBase.New(lAplikaciaWin)
        Me.Doklad = lDoklad

        ' Sharing the document's session keeps the lookup's category objects valid for assignment
        ' to Kategoria4 and lets one commit persist it.
        Uow = Doklad.Uow
        Me.Icon = pParentForm.Icon
        InitializeComponent()

        Inicializacia()
    End Sub

    Private Uow As UnitOfWorkSelneRix
    Private Doklad As tDokladVE

    Private Sub Inicializacia()
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub
        If Doklad Is Nothing Then Exit Sub

        ' Hides the lookup's second button when more than one is visible.
        If BSearchLookUpEditCakacka.Properties.Buttons.VisibleCount > 1 Then BSearchLookUpEditCakacka.Properties.Buttons(1).Visible = False

        ' The lookup displays and searches by Nazov.
        Fw.Win.SpolFun.BindSearchLookUpEdit(BSearchLookUpEditCakacka, "Nazov",
                                            New ObneDor.Fw.Data.XPServerCollectionSourceSun(Uow, GetType(tKategoriaDokladu)),
                                            Nothing, {"Nazov"}, Nothing, 0, "")

        BSearchLookUpEditCakacka.EditValue = Doklad.Kategoria4

    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrus.Click
        ' Closes without committing, so Kategoria4 stays unchanged in the database.
        Me.Close()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        DialogResult = DialogResult.OK

        If Doklad Is Nothing Then
            Fw.Win.Info.Zakaz("Nenájdený doklad!")
            Me.Close()
        End If

        ' An empty selection keeps the current Kategoria4.
        If Fw.Data.DataSpolFun.MaHodnotu(BSearchLookUpEditCakacka.EditValue) Then Doklad.Kategoria4 = BSearchLookUpEditCakacka.EditValue

        Uow.CommitChanges()
        Me.Close()
    End Sub

End Class
End Namespace
