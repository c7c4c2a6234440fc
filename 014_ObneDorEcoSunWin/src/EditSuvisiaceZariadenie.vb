''' <summary>
''' Edits a tSuvisiaceZariadenie record in a framework detail form. The parameterized constructor
''' passes its parameters to the base form and then binds the device and case lookups. On load, the
''' caption and two field labels are rewritten through DajTextBrarotor when the shared Brarotor flag
''' is set.
''' </summary>
Public Class EditSuvisiaceZariadenie
    Inherits ObneDor.Fw.Win._frmEditDetail
    Public ReadOnly Property EditObjectSuvZar() As EcoSun.Data.tSuvisiaceZariadenie
        Get
            Return Me.EditObject
        End Get
    End Property
    ''' <summary>
    ''' Without parameters, InitProperties is not called, so the two lookups stay unbound.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.


    End Sub

    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    Private Sub InitProperties()
        ' Both lookup collections are built on EditUnitOfWork, so a picked record belongs to the
        ' same unit of work as the edited object.
        BindXpoGridLookup(BGridLookUpEditXnoZariadenie, EcoSun.Data.tZariadenie.Fields.CelyNazov.PropertyName, New ObneDor.Fw.Data.XPCollectionSun(Me.EditUnitOfWork, GetType(EcoSun.Data.tZariadenie)), "Zariadenie!", {EcoSun.Data.tZariadenie.Fields.EvidencneCislo.PropertyName, EcoSun.Data.tZariadenie.Fields.Nazov.PropertyName, EcoSun.Data.tZariadenie.Fields.Organizacia.Nazov.PropertyName}, 0)
        BindXpoGridLookup(BGridLookUpEditXnoPripad, EcoSun.Data.tPripad.Fields.Cislo.PropertyName, New ObneDor.Fw.Data.XPCollectionSun(Me.EditUnitOfWork, GetType(EcoSun.Data.tPripad)), "Pripad!", {EcoSun.Data.tPripad.Fields.Cislo.PropertyName}, 0)

    End Sub

    Public Sub LoadInitControls()
        ' Each CType here throws an InvalidCastException unless AplikaciaData is an
        ' AplikaciaDataEcosun.
        If AplikaciaData.SpolocneAppData.Brarotor Then
            Me.Text = CType(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).DajTextBrarotor(Me.Text, My.Resources.MdiNavMedialneVysielanie)
            LayoutControlItemPripad.Text = CType(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).DajTextBrarotor(LayoutControlItemPripad.Text, My.Resources.Kampaň)
            LayoutControlItemZariadenie.Text = CType(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).DajTextBrarotor(LayoutControlItemZariadenie.Text, "Obrazovka")
        End If
    End Sub
    Private Sub EditSuvisiaceZariadenie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadInitControls()
    End Sub

End Class
