' Edit form for a person record (tOsoba) that binds its editors and lookups to the edited object's
' properties. The parameterised constructor runs InitProperties, which wires the plain text
' fields, the lookups for the HS and Titul tables, and the postal address and email lookups fed by
' the person's own Adresy and Maily collections. It then sets up the addresses grid panel and
' gives new records the application's own organization. When PostovaAdresa changes, the new value
' is added to that lookup's data source.
Option Compare Text
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Public Class EditZamestnanecESC
    Inherits _frmEditDetail

    Private AdresaXPCollectionSun As ObneDor.Fw.Data.XPCollectionSun

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' Only this constructor binds data; the parameterless one builds the designer layout alone.
    ''' </summary>
    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' InitProperties needs the controls created by InitializeComponent, so it must come after
        ' it.
        InitProperties()
    End Sub

    Private Sub InitProperties()

        BindXpoTextEdit(BTextEditOSC, NameOf(tOsoba.OSC))

        BindXpoLookup(BLookUpEditXpcHS, "Cislo", New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tHS)), "HS!", New String() {"Cislo", "Nazov"})
        BindXpoLookup(BLookUpEditXpcTitul, NameOf(tOsoba.Titul), New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tTitul)), "Titul!", New String() {NameOf(tOsoba.Titul), "TitulPopis"})

        ' The list comes from the person's Adresy collection, so only that person's addresses can
        ' be chosen.
        BindXpoLookup(BLookUpEditXnoPostovaAdresa, NameOf(tAdresa.CelaAdresa), CType(EditObject, tOsoba).Adresy, NameOf(tOsoba.PostovaAdresa) & "!", New String() {"Ulica", "Mesto", "PSC"})
        InitLookUpCol(BLookUpEditXnoPostovaAdresa, NameOf(tOsoba.Adresy))

        BindXpoTextEdit(BTextEditMeno, NameOf(tOsoba.Meno))
        BindXpoTextEdit(BTextEditPriezvisko, NameOf(tOsoba.Priezvisko))


        BindXpoTextEdit(BTextEditPracaOd, NameOf(tOsoba.PracovnyCasOd))
        BindXpoTextEdit(BTextEditPracaDo, NameOf(tOsoba.PracovnyCasDo))
        SpolFun.BindXpoLookup(BLookUpEditXnoPracEmail, "Cislo", CType(EditObject, tOsoba).Maily, NameOf(tOsoba.Mail) + "!", New String() {"Cislo", NameOf(tKomunikacneCislo.Popis), NameOf(tKomunikacneCislo.OsobaMeno)}, EditObject, 0)
        InitLookUpCol(BLookUpEditXnoPracEmail, NameOf(tOsoba.Maily))

        InitPanels()

        ' The organization is read from application settings through the edit unit of work.
        If EditObject.NovyZaznam = True Then
            CType(EditObject, tOsoba).Organizacia = CType(EditUnitOfWork, UnitOfWorkEcoSun).AplikaciaDataEcoSun.Nastavenia.VlastnaOrganizaciaFromUnit(EditUnitOfWork)

        End If

    End Sub


    Private Sub InitLookUpCol(ByRef bLookUp As bLookUpEditXno, ByVal lPoleTabulky As String)

        ' Option Compare Text makes this string match case-insensitive; only Adresy gets a child
        ' panel, while Maily gets just the parent and detail member.
        Select Case lPoleTabulky
            Case NameOf(tOsoba.Adresy)
                bLookUp.ChildPanel = UPanelGridAdresy
        End Select
        bLookUp.ParentObject = EditObject
        bLookUp.DetailMember = lPoleTabulky
    End Sub
    Overrides Sub InitPanels()
        UPanelGridAdresy.InitAsChildEdit(EditObject, NameOf(tOsoba.Adresy), GetType(EditAdresa), AplikaciaWin, True, Nothing, True)
    End Sub

    Private Sub EditObject_PoZmeneHodnotyEditObject(sender As XPObjectObneDor, propertyName As String, oldValue As Object, newValue As Object) Handles EditObject.PoZmeneHodnotyEditObject

        Select Case propertyName
            Case NameOf(tOsoba.PostovaAdresa)
                ' Adds the chosen address to the lookup's XPCollection so its list holds the new
                ' value.
                CType(BLookUpEditXnoPostovaAdresa.Properties.DataSource, DevExpress.Xpo.XPCollection).Add(newValue)

        End Select

    End Sub

End Class
