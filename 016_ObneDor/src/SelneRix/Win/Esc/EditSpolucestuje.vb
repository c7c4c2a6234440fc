Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Win
Imports ObneDor.SelneRix.Data

Namespace EcoSun.Win.Esc
Public Class EditSpolucestuje
    Inherits _frmEditDetail

    ''' <summary>
    ''' UC pre spolucestujúcich v ESC (resp. návraty)
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' UC pre spolucestujúcich v ESC (resp. návraty)
    ''' </summary>
    ''' <param name="EDP">Parametre pre edit</param>
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Must run after InitializeComponent, which creates the lookup being bound.
        InitProperties()

    End Sub

    Private Sub InitProperties()
        ' Loading through EditUnitOfWork keeps the chosen person in the edited record's session,
        ' as XPO references require.
        BindXpoLookup(BLookUpEditXnoSpolucestuje, "CeleMeno", New XPCollectionSun(EditUnitOfWork, GetType(tOsoba)), "Spolucestujuci!", {"Titul", "Meno", "Priezvisko"})
        InitPanels()
    End Sub


End Class
End Namespace
