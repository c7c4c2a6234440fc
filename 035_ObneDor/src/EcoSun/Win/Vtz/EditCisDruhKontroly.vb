' An edit form for one tDruhKontroly record that binds its controls to that record's fields. The
' parameterized constructor builds the designer controls first, then wires all bindings, but only
' at runtime. It then copies EditObject into oPomocnyObjekt.
Option Strict Off
Option Explicit On

Imports ObneDor.Fw.Win._frmEditDetail
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.bSys
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout

Namespace EcoSun.Win.Vtz
Public Class EditCisDruhKontroly

    ''' <summary>
    ''' The parameterless constructor only builds the controls and sets up no field bindings.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        '  V tejto časti kódu môže používateľ pridať vlastný, a to aj pred
        '  InitializeComponent inicializačný kód.

        ' Toto volanie je požadované dizajnérom.
        InitializeComponent()

        ' Pridajte prípadný inicializačný kód po volaní InitializeComponent().

        If Systemove.IsDesignMode = False Then

            ' This is skipped in the designer, so the bindings exist only when the form runs.
            InitProperties()

        End If

        ' This runs in both modes, after the bindings are in place.
        oPomocnyObjekt = EditObject
    End Sub

    Private Sub InitProperties()

        'Inicializácia komponenetov pre výber
        'nesmú byť dane nastavenia urobene v dizajneri
        BEnumGridLookUpEditDruhZariadenia.SetParams(Me, tDruhKontroly.Fields.DruhVtz.PropertyName, GetType(EnumDruhVTZ), False)

        ' The choices come from a new XPCollectionSun over EditUnitOfWork, the same unit of work
        ' the form edits through.
        BindXpoLookup(BLookUpEditXnoKategoriaReviznejSpravy,
                      tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName,
                      New XPCollectionSun(EditUnitOfWork, GetType(tCisKategoriaReviznejSpravy)),
                      tDruhKontroly.Fields.KategReviznejSpravy.PropertyName & "!",
                      tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName)

        BindXpoTextEdit(BTextEditKodKontroly, tDruhKontroly.Fields.KodKontroly.PropertyName)

        ' This follows the category lookup, but passes both Kod and Nazov as trailing columns
        ' instead of Nazov alone.
        BindXpoLookup(BLookUpEditXnoSkupinaKontrol,
                      tSkupinaKontrol.Fields.Kod.PropertyName,
                      New XPCollectionSun(EditUnitOfWork, GetType(tSkupinaKontrol)),
                      tDruhKontroly.Fields.SkupinaKontrol.PropertyName & "!",
                      tSkupinaKontrol.Fields.Kod.PropertyName,
                      tSkupinaKontrol.Fields.Nazov.PropertyName)

        BindXpoTextEdit(BMemoEditPopisKontroly, tDruhKontroly.Fields.PopisKontroly.PropertyName)
        ' Both result editors are filled from enum types, as DruhVtz is, with the same False final
        ' argument.
        BEnumGridLookUpEditPozitivnyVysledok.SetParams(Me, tDruhKontroly.Fields.PozitivnyVysledok.PropertyName, GetType(EnumKontrolaPozitivna), False)
        BEnumGridLookUpEditNegativnyVysledok.SetParams(Me, tDruhKontroly.Fields.NegativnyVysledok.PropertyName, GetType(EnumKontrolaNegativna), False)

    End Sub

End Class
End Namespace
