' Provides the editing form for an electric technical device, built on the shared device edit
' base. The parameterised constructor passes its parameters to the base and builds the designer
' controls. Outside the designer, it then marks the edited object as electric and binds each
' control to a property of that object through the base binding helpers. Lookups draw their
' choices from collections opened on the same unit of work as the edited object. Grid panels and
' price handling are set up only after all bindings exist.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Vtz

Partial Public Class EditElektricke
    Inherits EditZariadenieBase

#Region " Kod programatora - Deklaracie "


    ''' <summary>
    ''' Exposes the base EditObject typed as the electric device so the binding code can reach its
    ''' fields; the conversion relies on the base holding an object of that type.
    ''' </summary>
    Public ReadOnly Property EditObjectZariadenie() As tVtzZariadenieElektricke
        Get
            Return EditObject
        End Get
    End Property
  

#End Region

    ''' <summary>
    ''' Parameterless constructor that only builds the designer controls and binds nothing.
    ''' </summary>
    Public Sub New()
        ' Designer part
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        ' Designer part
        MyBase.New(EDP)
        InitializeComponent()

        ' Skipping initialisation in the designer keeps the binding code, which needs a live unit
        ' of work, from running at design time.
        If (Not Systemove.IsDesignMode) Then
            InitProperties()
        End If

        ' Runs after InitProperties, so the value left in oPomocnyObjekt is the edited object,
        ' replacing the enum value assigned there.
        oPomocnyObjekt = EditObjectZariadenie
    End Sub

    ''' <summary>
    ''' Order matters here: the device kind is set before any binding, and SetGridPanels and
    ''' InitCena run only after every control is bound.
    ''' </summary>
    Private Sub InitProperties()

        'Nastavim aby sa mi zobrazili len zariadenia elektricke
        EditObjectZariadenie.DruhVtz = EnumDruhVTZ.Elektrické
        Me.oPomocnyObjekt = EnumDruhVTZ.Elektrické


        ' The evidence-number editor is initialised against the unit of work and tZariadenie
        ' before it is bound.
        BTextEditEvidencneCislo.Init(EditUnitOfWork, GetType(tZariadenie), tVtzZariadenieElektricke.Fields.EvidencneCislo.PropertyName)

        MyBase.BindXpoTextEdit(BTextEditEvidencneCislo, tVtzZariadenieElektricke.Fields.EvidencneCislo.PropertyName)
        MyBase.BindXpoTextEdit(BTextEditNazov, tVtzZariadenieElektricke.Fields.Nazov.PropertyName)
        MyBase.BindXpoTextEdit(BTextEditVyrobneCislo, tVtzZariadenieElektricke.Fields.SerioveCislo.PropertyName)
        MyBase.BindXpoTextEdit(BTextEditTypoveOznacenie, tVtzZariadenieElektricke.Fields.TypoveOznacenie.PropertyName)
        MyBase.BindXpoTextEdit(BTextEditRokVyroby, tVtzZariadenieElektricke.Fields.RokVyroby.PropertyName)
        MyBase.BindXpoTextEdit(BTextEditVyrobca, tVtzZariadenieElektricke.Fields.Vyrobca.PropertyName)

        MyBase.BindXpoTextEdit(BTextEditPrikonVykon, tVtzZariadenieElektricke.Fields.PrikonVykon.PropertyName)
        MyBase.BindXpoTextEdit(BTextEditMenoviteNapatie, tVtzZariadenieElektricke.Fields.MenoviteNapatie.PropertyName)
        MyBase.BindXpoTextEdit(BTextEditPrud, tVtzZariadenieElektricke.Fields.Prud.PropertyName)
        MyBase.BindXpoTextEdit(BTextEditKrytie, tVtzZariadenieElektricke.Fields.Krytie.PropertyName)
        MyBase.BindXpoTextEdit(BTextEditBleskozvod, tVtzZariadenieElektricke.Fields.BleskSustava.PropertyName)
        MyBase.BindXpoDateEdit(BDateEditDatumZaradenia, tVtzZariadenieElektricke.Fields.DatumZaradenia.PropertyName)
        MyBase.BindXpoTextEdit(BTextEditHladinaOchrany, tVtzZariadenieElektricke.Fields.HladinaOchrany.PropertyName)
        MyBase.BindXpoTextEdit(BTextEditUmiestnenieText, tVtzZariadenieElektricke.Fields.UmiestnenieText.PropertyName)

        'Key Value!
        MyBase.BindXpoGridLookup(BGridLookUpEditXnoOrganizacia, tOrganizacia.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), tVtzZariadenieElektricke.Fields.Organizacia.PropertyName & "!", New String() {tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName}, 0)

        ' Visibility of the operation lookup comes from the application setting
        ' CrmModulyPrevadzky; the lookup is bound either way.
        BGridLookUpEditXnoPrevadzka.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyPrevadzky")
        MyBase.BindXpoGridLookup(BGridLookUpEditXnoPrevadzka, tPrevadzka.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPrevadzka)), tVtzZariadenieElektricke.Fields.Prevadzka.PropertyName & "!", New String() {tPrevadzka.Fields.Nazov.PropertyName}, 0)

        'Key Value!
        MyBase.BindXpoLookup(BLookUpEditXnoUmiestnenie, tUmiestnenie.Fields.Popis.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tUmiestnenie)), "UmiestnenieObjekt!", New String() {tUmiestnenie.Fields.Popis.PropertyName})
        ' The responsible technician is chosen by login name, with surname and first name shown as
        ' extra columns.
        MyBase.BindXpoLookup(BLookUpEditXnoZodpovedny, tUzivatel.Fields.LoginMeno.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tUzivatel)), tVtzZariadenieElektricke.Fields.Technik.PropertyName & "!", New String() {tUzivatel.Fields.LoginMeno.PropertyName, tUzivatel.Fields.Priezvisko.PropertyName, tUzivatel.Fields.Meno.PropertyName})
        MyBase.BindXpoRtfPanel(RtFpanelPoznamka, tVtzZariadenieElektricke.Fields.Poznamka.PropertyName)
        MyBase.BindXpoLookup(BLookUpEditXnoStav, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tStavZariadenia)), tVtzZariadenieElektricke.Fields.Stav.PropertyName & "!", New String() {"Nazov"})
        MyBase.BindXpoTextEdit(BTextEditPopisStavu, tVtzZariadenieElektricke.Fields.PopisStavu.PropertyName)
        MyBase.BindXpoCheckEdit(BCheckEditVyhovujePrevadzke, tVtzZariadenieElektricke.Fields.VyhovujePrevadzke.PropertyName)

        ' The electric device type is edited through an enum lookup tied to this form and typed by
        ' EnumTypCiselnika.
        BEnumGridLookUpEditTypElektrickehoZariadenia.SetParams(Me, tVtzZariadenieElektricke.Fields.TypZariadeniaElektricke.PropertyName, GetType(EnumTypCiselnika), False)

        SetGridPanels()
        InitCena()

    End Sub


End Class 'EditElektricke

End Namespace
