' Edit form for an asset record with Polozka, Rok, Mesiac and accounting amount fields. It binds
' each calc editor to a property of the edited object with a display format. Before saving, it
' sets the record's ManualnyUctovny flag when MaZmenyPoShown is true.
Namespace EcoSun.Win.Pu
Public Class EditOdpisMesacnyMajetok

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Bindings run only in this constructor, after InitializeComponent has created the editors.
    ''' </summary>
    Public Sub New(ByVal lEDP As Fw.Win.EditDetailParametre)
        MyBase.New(lEDP)
        InitializeComponent()
        InitProperties()
    End Sub

    Private Sub InitProperties()

        BindXpoTextEdit(BCalcEditPolozka, "Polozka")
        BCalcEditPolozka.SetFormat("###0")


        BindXpoTextEdit(BCalcEditRok, "Rok")
        BCalcEditRok.SetFormat("###0")

        BindXpoTextEdit(BCalcEditMesiac, "Mesiac")
        BCalcEditMesiac.SetFormat("###0")

        BindXpoTextEdit(BCalcEditOdpisUctovny, "OdpisUctovny")
        BCalcEditOdpisUctovny.SetFormat("# ### ##0.00")

        BindXpoTextEdit(BCalcEditOpravkyUctovne, "OpravkyUctovne")
        BCalcEditOpravkyUctovne.SetFormat("# ### ##0.00")

        BindXpoTextEdit(BCalcEditZostatokUctovny, "ZostatokUctovny")
        BCalcEditZostatokUctovny.SetFormat("# ### ##0.00")

        ' The KorekciaUctovna editor is bound to the KorekciaOpravkyVyradenieUctovne property.
        BindXpoTextEdit(BCalcEditKorekciaUctovna, "KorekciaOpravkyVyradenieUctovne")
        BCalcEditKorekciaUctovna.SetFormat("# ### ##0.00")

        InitPanels()
    End Sub

    ''' <summary>
    ''' EditObject must be a tOdpisMesacnyMajetok, or CType throws InvalidCastException.
    ''' ManualnyUctovny is only ever set to True here, never reset to False.
    ''' </summary>
    Private Sub EditOdpisRocnyMajetok_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
        If EditObject.MaZmenyPoShown Then
            CType(EditObject, ObneDor.EcoSun.Data.tOdpisMesacnyMajetok).ManualnyUctovny = True
        End If

    End Sub

End Class
End Namespace
