' Edits a post mailing record by binding its number, description, creation date, category and
' creator to controls, and showing its addressees in a child grid. On load, a new record created
' without a parameter gets the current time and current user as defaults.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Public Class EditPostMailing
    Inherits _frmEditDetail
    ''' <summary>
    ''' Binds no controls, since InitProperties is called only from the constructor that takes
    ''' parameters.
    ''' </summary>
    Sub New()
        MyBase.New()

        ' Toto volanie je vyžadované Windows Form Designerom.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po metóde InitializeComponent().

    End Sub

    Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' Toto volanie je vyžadované Windows Form Designerom.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po metóde InitializeComponent().
        InitProperties()
    End Sub
    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditCisloMailingu, NameOf(tPostMailing.CisloMailingu))
        BindXpoTextEdit(BTextEditPopis, NameOf(tPostMailing.Popis))
        BindXpoDateEdit(BDateEditVytvorene, NameOf(tPostMailing.DatumVytvorenia))
        ' Both lookup lists are loaded from collections opened on EditUnitOfWork.
        BindXpoLookup(BLookUpKategoria, NameOf(tKategoriaMailingu.Nazov), New XPCollectionSun(EditUnitOfWork, GetType(tKategoriaMailingu)), NameOf(tPostMailing.Kategoria) + "!", New String() {NameOf(tKategoriaMailingu.Nazov)})
        BindXpoLookup(BLookUpVytvoril, NameOf(tUzivatel.LoginMeno), New XPCollectionSun(EditUnitOfWork, GetType(tUzivatel)), NameOf(tPostMailing.Vytvoril) + "!", New String() {NameOf(tUzivatel.LoginMeno)})
        SetGridPanels()
    End Sub
    Friend Sub SetGridPanels()
        UPanelGridAdresati.InitAsChildEdit(EditObject, NameOf(tPostMailing.Adresati), Nothing, AplikaciaWin, True, Nothing, True)
    End Sub

    Private Sub frmEditMailing_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Existing records keep their stored date and creator; only this edit mode fills defaults.
        If EditMod = EditMod.NovyZaznamBezParametra Then
            LoadInitControls()
        End If
    End Sub
    Public Sub LoadInitControls()
        BDateEditVytvorene.EditValue = Now
        ' The user is fetched through EditUnitOfWork, the same unit the creator lookup's
        ' collection uses.
        BLookUpVytvoril.EditValue = AplikaciaData.AktualnyUzivatelFromUnit(EditUnitOfWork)
    End Sub

End Class
