Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Vtz
Public Class EditPolozkaRozvadzaca

    ''' <summary>
    ''' Typed view of EditObject that relies on implicit conversion, so EditObject must hold a
    ''' tVtzPolozkaRozvadzaca when this is read.
    ''' </summary>
    Public ReadOnly Property EditObjectPolozkaRozvadzaca() As tVtzPolozkaRozvadzaca
        Get
            Return EditObject
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runtime constructor: the parameters go to the base editor first, so the bindings in
    ''' InitProperties can use its EditObject and EditUnitOfWork.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        'Tento hovor k procedure je vyžadovaný dizajnérom.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        If Not Systemove.IsDesignMode Then
            ' Bindings need the controls created by InitializeComponent, and they are skipped in
            ' the designer, which has no edited object.
            InitProperties()
        End If
    End Sub

    Private Sub InitProperties()
        'Mapovanie Edit komponentov na datový objekt
        BindXpoTextEdit(BTextEditCislo, "Cislo")
        BindXpoTextEdit(BSpinEditPoradie, "Poradie")
        ' Each lookup gets its own XPCollectionSun built on EditUnitOfWork, so the choices come
        ' from the same unit of work as the edited record.
        BindXpoLookup(BLookUpEditXnoDruhPolozkyRozvadzaca, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tDruhPolozkyRozvadzaca)), "DruhPolozkyRozvadzac!", {"Nazov"})
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoLookup(BLookUpEditXnoKabel, "CeleOznacenie", New XPCollectionSun(EditUnitOfWork, GetType(tKabelRozvadzaca)), "KabelRozvadzac!", {"CeleOznacenie"})
        ' This lookup also lists the related type's name through the DruhIstenia.Nazov path.
        BindXpoLookup(BLookUpEditXnoIstenie, "CeleOznacenie", New XPCollectionSun(EditUnitOfWork, GetType(tIstenieRozvadzaca)), "IstenieRozvadzac!", {"CeleOznacenie", "DruhIstenia.Nazov"})
        BindXpoTextEdit(BCalcEditPocetMeraniIzolacnehoOdporu, "PocetMeraniIzolacnehoOdporu")
    End Sub

    Private Sub InitLookUpCol(ByRef bLookUp As bLookUpEditXno, lPoleTabulky As String)
        bLookUp.ParentObject = EditObject
    End Sub

    Private Sub EditPolozkaRozvadzaca_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Layout upgrades are handed to the shared LayoutUpgradeReset helper.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
