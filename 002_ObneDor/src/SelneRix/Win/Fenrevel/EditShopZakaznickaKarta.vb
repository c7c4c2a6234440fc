' Edit form for a tZakaznickaKarta record: the constructor that takes EditDetailParametre binds
' each editor control to a column of that record through EditUnitOfWork. The three lookup editors
' draw their choices from server-side collections of tZakaznickaKartaTyp, tOsoba and tOrganizacia.
Imports DevExpress.Data.ExpressionEditor
Imports DevExpress.Utils.Inspector
Imports DevExpress.Utils.Menu
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win
Imports ObneDor.SelneRix.Win.Fenrevel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Extensions.Win.Layout
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Fenrevel
Public Class EditShopZakaznickaKarta

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' The parameterless constructor skips InitProperties, so controls are bound only when the form
    ''' is built with EditDetailParametre.
    ''' </summary>
    Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        InitializeComponent()
        ' This must follow InitializeComponent, because it binds controls that the designer
        ' creates.
        InitProperties()


    End Sub
    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditCislo, tZakaznickaKarta.ClmCislo)
        BTextEditCislo.Init(EditUnitOfWork, GetType(tZakaznickaKarta), tZakaznickaKarta.ClmCislo)
        BindXpoTextEdit(BTextEditPopis, tZakaznickaKarta.ClmPopis)
        BindXpoTextEdit(BDateEditDatumVystavenia, tZakaznickaKarta.ClmDatumVystavenia)
        BindXpoGridLookup(BGridLookUpEditTyp, tZakaznickaKartaTyp.ClmPopis, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tZakaznickaKartaTyp)), $"{tZakaznickaKarta.ClmTyp}!", {tZakaznickaKartaTyp.ClmPopis}, 0)
        BindXpoGridLookup(BGridLookUpEditOsoba, tOsoba.ClmCeleMeno, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOsoba)), $"{tZakaznickaKarta.ClmOsoba}!", {tOsoba.ClmMeno, tOsoba.ClmPriezvisko}, 0)
        BindXpoGridLookup(BGridLookUpEditOrganizacia, tOrganizacia.ClmNazov, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), $"{tZakaznickaKarta.ClmOrganizacia}!", {tOrganizacia.ClmNazov}, 0)
        BindXpoCheckEdit(BCheckEditNeplatna, tZakaznickaKarta.ClmNeplatna)
        ' InitPanels runs last, after every binding above is in place.
        InitPanels()

    End Sub


End Class
End Namespace
