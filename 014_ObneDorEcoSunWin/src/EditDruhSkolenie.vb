' Editing form for a record whose "Nazov" and "Platnost" properties are bound to text editors,
' with two child grids editing its "TypyOsvedceni" and "NahradzaSkolenia" collections.
Imports ObneDor.Fw.Win

Public Class EditDruhSkolenie
    Public Sub New()
        InitializeComponent()
    End Sub

    Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' Toto volanie je potrebne pre Windows Form Designer.
        InitializeComponent()

        ' Inicializácia komponentov
        InitProperties()
    End Sub

    ''' <summary>
    ''' Runs only from the parameterized constructor, after InitializeComponent, because the bound
    ''' editors and grids must already exist.
    ''' </summary>
    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoTextEdit(BTextEditPlatnost, "Platnost")

        UPanelGridTypyOsvedceni.InitAsChildEdit(EditObject, "TypyOsvedceni", Nothing, AplikaciaWin, True, Nothing, True)
        UPanelGridNahradzaSkolenia.InitAsChildEdit(EditObject, "NahradzaSkolenia", Nothing, AplikaciaWin, True, Nothing, True)
    End Sub

    ''' <summary>
    ''' The layout upgrade event is passed to LayoutUpgradeReset.
    ''' </summary>
    Private Sub LayoutControlKatAktivity_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles LayoutControlKatAktivity.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
