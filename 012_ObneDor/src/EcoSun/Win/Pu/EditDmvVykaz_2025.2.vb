Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Public Class EditDmvVykaz_2025

    Inherits ObneDor.Fw.Win._frmEditDetail

    Private napocet As Boolean = False

    ''' <summary>
    ''' Objekt pre kontrolu údajov zamestnávateľa
    ''' </summary>
    Public ReadOnly Property lAktualnyZamestnavatel As tOrganizacia
        Get
            ' CType throws an InvalidCastException unless AplikaciaData is an AplikaciaDataEcosun.
            ' The organization is read again from the global settings on every access, so it is
            ' never cached here.
            Return CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
        End Get
    End Property

    Public ReadOnly Property EditObjectVykaz() As tDmvVykaz
        Get
            ' DirectCast throws if EditObject is some other type than tDmvVykaz, and returns
            ' Nothing while EditObject is Nothing.
            Return DirectCast(EditObject, tDmvVykaz)
        End Get
    End Property

    ''' <summary>
    ''' This constructor never calls InitProperties, so a form built this way has no edit parameters
    ''' applied.
    ''' </summary>
    Public Sub New()

        ' Toto volanie is vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte všetky inicializácie po volaní InitializeComponent().
    End Sub

    ''' <summary>
    ''' Hlavný konštruktor obrazovky
    ''' </summary>
    ''' <param name="EDP">Objekt, ktorý definuje režim editácie, true, ak editácia, false, ak nový objekt</param>
    Public Sub New(ByVal EDP As EditDetailParametre)
        ' The base form receives the edit parameters before any control exists.
        MyBase.New(EDP)

        Me.InitializeComponent()

        ' Runs after InitializeComponent, so the designer controls already exist when the
        ' properties are set.
        InitProperties()

    End Sub


End Class
End Namespace
