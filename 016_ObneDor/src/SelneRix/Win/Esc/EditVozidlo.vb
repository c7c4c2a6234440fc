' Edit form for a motor vehicle record whose editors are tied to fields of tMotoroveVozidlo
' through binding helpers of the base class. The constructor that takes EditDetailParametre passes
' them to the base, builds the designer controls, then runs InitProperties to bind every editor
' and finally calls InitPanels. The three lookups each read their rows from a new XPCollectionSun
' over EditUnitOfWork.
Imports ObneDor.SelneRix.Data
Namespace EcoSun.Win.Esc
    Public Class EditVozidlo
        ''' <summary>
        ''' This constructor builds the designer controls only and never calls InitProperties, so no
        ''' editor is bound here.
        ''' </summary>
        Sub New()

            ' Toto volanie je vyžadované Návrhárom.
            InitializeComponent()

            ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().

        End Sub
        ''' <summary>
        ''' InitProperties has to run after InitializeComponent, because the editors it binds are
        ''' created there.
        ''' </summary>
        Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
            MyBase.New(EDP)

            ' Toto volanie je vyžadované Návrhárom.
            InitializeComponent()

            ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().
            InitProperties() ' poniaje väzby 

        End Sub

        Private Sub InitProperties()
            MyBase.BindXpoTextEdit(BTextEditSpz, tMotoroveVozidlo.Fields.VozidloSpz.PropertyName)
            MyBase.BindXpoTextEdit(BTextEditNazovVozidla, tMotoroveVozidlo.Fields.VozidloNazov.PropertyName)
            ' Lookup keyed by the vehicle kind code, with its rows from tDruhVozidla in
            ' EditUnitOfWork; the string array names the code and name properties.
            MyBase.BindXpoLookup(BLookUpEditXnoDruhVozidla, tDruhVozidla.Fields.DruhVozidlaKod.PropertyName,
   New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tDruhVozidla)), "VozidloDruh!",
   New String() {tDruhVozidla.Fields.DruhVozidlaKod.PropertyName, tDruhVozidla.Fields.DruhVozidlaNazov.PropertyName})

            ' Same lookup pattern for fuel, keyed by PalivoKod, with code and name properties.
            MyBase.BindXpoLookup(BLookUpEditXnoDruhPaliva, tPalivo.Fields.PalivoKod.PropertyName,
 New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tPalivo)), "VozidloPalivo!",
 New String() {tPalivo.Fields.PalivoKod.PropertyName, tPalivo.Fields.PalivoNazov.PropertyName})

            MyBase.BindXpoTextEdit(BTextEditPriemernaSpotreba, tMotoroveVozidlo.Fields.VozidloSpotrebaPriemer.PropertyName)
            MyBase.BindXpoTextEdit(BTextEditSpotrebaMesto, tMotoroveVozidlo.Fields.VozidloSpotrebaMesto.PropertyName)
            MyBase.BindXpoCheckEdit(BCheckEditSluzobneVozidlo, tMotoroveVozidlo.Fields.VozidloSluzobne.PropertyName)
            MyBase.BindXpoTextEdit(BTextEditObjemNadrze, tMotoroveVozidlo.Fields.VozidloObjemPhl.PropertyName)

            'Kilometrove nahrady
            MyBase.BindXpoCheckEdit(BCheckEditPocitatNahrady, tMotoroveVozidlo.Fields.VozidloNahradaPocitat.PropertyName)

            MyBase.BindXpoTextEdit(BTextEditObjemMotora, tMotoroveVozidlo.Fields.VozidloObjemMotora.PropertyName)
            MyBase.BindXpoTextEdit(BTextEditVIN, tMotoroveVozidlo.Fields.VozidloVIN.PropertyName)

            ' Same lookup pattern over tHS, keyed by Cislo, with Cislo and Nazov properties.
            MyBase.BindXpoLookup(BLookUpEditXnoHS, tHS.Fields.Cislo.PropertyName,
 New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tHS)), "VozidloHs!",
 New String() {tHS.Fields.Cislo.PropertyName, tHS.Fields.Nazov.PropertyName})

            MyBase.BindXpoTextEdit(BTextEditObjemMotorovyOlej, tMotoroveVozidlo.Fields.VozidloObjemOlej.PropertyName)
            MyBase.BindXpoTextEdit(BTextEditDruhMotorOlej, tMotoroveVozidlo.Fields.VozidloTypOlej.PropertyName)
            MyBase.BindXpoTextEdit(BTextEditRozmerDisku, tMotoroveVozidlo.Fields.VozidloRozmerDisku.PropertyName)
            MyBase.BindXpoTextEdit(BTextEditRozmerPneu, tMotoroveVozidlo.Fields.VozidloRozmerPneu.PropertyName)
            MyBase.BindXpoTextEdit(BTextEditStavTachometra, tMotoroveVozidlo.Fields.VozidloStavTachometer.PropertyName)
            MyBase.BindXpoTextEdit(BTextEditStavNadrze, tMotoroveVozidlo.Fields.VozidloTachometerPhl.PropertyName)
            MyBase.BindXpoTextEdit(bDateEditStavKDatumu, tMotoroveVozidlo.Fields.VozidloTachometerDatum.PropertyName)
            ' These two bindings use literal property names instead of Fields constants, so
            ' renaming those properties is not caught at compile time.
            MyBase.BindXpoTextEdit(BTextEditUloznyObjem, "UloznyObjem")
            MyBase.BindXpoTextEdit(BTextEditUzitkovaHmotnost, "Nosnost")

            ' Called only after every binding above has been made.
            InitPanels()

        End Sub


    End Class

End Namespace
