' Edits one yearly depreciation record. The parameterized constructor binds each calculator editor
' to a property of the edited object by name and sets its display format. Just before saving, any
' change made after the form was shown marks the record's tax figures as manually set.
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Win
Namespace EcoSun.Win.Pu
Public Class EditOdpisRocnyMajetok

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Only this constructor runs InitProperties, so a form built with the parameterless one has no
    ''' bindings or formats.
    ''' </summary>
    Public Sub New(ByVal lEDP As EditDetailParametre)
        MyBase.New(lEDP)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        InitProperties()

    End Sub
    Private Sub InitProperties()
        BindXpoTextEdit(BCalcEditPolozka, "Polozka")
        ' The item number and year use a whole-number pattern. The amount fields below all use one
        ' pattern with two decimal places.
        BCalcEditPolozka.SetFormat("###0")

        BindXpoTextEdit(BCalcEditRok, "Rok")
        BCalcEditRok.SetFormat("###0")


        BindXpoTextEdit(BCalcEditPocZostatokDanovy, "PociatocnyZostatokDanovy")
        BCalcEditPocZostatokDanovy.SetFormat("# ### ##0.00")

        BindXpoTextEdit(BCalcEditPocZostatokUctovny, "PociatocnyZostatokUctovny")
        BCalcEditPocZostatokUctovny.SetFormat("# ### ##0.00")


        BindXpoTextEdit(BCalcEditOdpisDanovy, "OdpisDanovy")
        BCalcEditOdpisDanovy.SetFormat("# ### ##0.00")

        BindXpoTextEdit(BCalcEditOdpisUctovny, "OdpisUctovny")
        BCalcEditOdpisUctovny.SetFormat("# ### ##0.00")


        BindXpoTextEdit(BCalcEditOpravkyDanove, "OpravkyDanove")
        BCalcEditOpravkyDanove.SetFormat("# ### ##0.00")

        BindXpoTextEdit(BCalcEditOpravkyUctovne, "OpravkyUctovne")
        BCalcEditOpravkyUctovne.SetFormat("# ### ##0.00")

        BindXpoTextEdit(BCalcEditZostatokDanovy, "ZostatokDanovy")
        BCalcEditZostatokDanovy.SetFormat("# ### ##0.00")

        BindXpoTextEdit(BCalcEditZostatokUctovny, "ZostatokUctovny")
        BCalcEditZostatokUctovny.SetFormat("# ### ##0.00")


        BindXpoTextEdit(BCalcEditKorekciaDanova, "KorekciaOpravkyVyradenieDanove")
        BCalcEditKorekciaDanova.SetFormat("# ### ##0.00")

        BindXpoTextEdit(BCalcEditKorekciaUctovna, "KorekciaOpravkyVyradenieUctovne")
        BCalcEditKorekciaUctovna.SetFormat("# ### ##0.00")

        ' Panels are set up only after every editor has been bound.
        InitPanels()
    End Sub

    Private Sub EditOdpisRocnyMajetok_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
        ' Only edits made after the form was shown set the flag. CType expects EditObject to be a
        ' tOdpisRocnyMajetok and throws otherwise.
        If EditObject.MaZmenyPoShown Then
            CType(EditObject, EcoSun.Data.tOdpisRocnyMajetok).ManualnyDanovy = True
        End If
    End Sub

End Class
End Namespace
