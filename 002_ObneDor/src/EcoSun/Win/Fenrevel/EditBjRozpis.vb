Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Public Class EditBjRozpis

    Public Sub New()

        ' In design mode no controls are created or bound.
        If Systemove.IsDesignMode Then Return

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.InitControls()

    End Sub

    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        If Systemove.IsDesignMode Then Return

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.InitControls()
    End Sub


    ''' <summary>
    ''' Must run after InitializeComponent, because the editors it binds are created there.
    ''' </summary>
    Private Sub InitControls()
        MyBase.BindXpoTextEdit(BCalcEditMnozstvo, "Mnozstvo")
        MyBase.BindXpoLookup(BLookUpEditChyba, "Kod", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tBjChyba)), String.Format("{0}!", "Chyba"), New String() {"Kod", "Popis"})

        ' The layout item for this editor is hidden on the form, but the editor is still bound.
        MyBase.BindXpoGridLookup(BGridLookUpEditXnoTypChyby, "Nazov", New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.tVydavkyPravo)), "TypChyby!", New String() {String.Format("{0}", "Nazov")}, 0)

        'Osetrenie ak kusy sa vkladaju z ukolov, doplni sa automaticky do tabu
        If TryCast(ParentPanel?.ParentObject, Data.tUkolovyListok) IsNot Nothing Then NerobValidaciu = True
    End Sub
End Class
End Namespace
