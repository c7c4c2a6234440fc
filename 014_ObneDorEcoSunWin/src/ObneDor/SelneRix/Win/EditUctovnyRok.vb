' Edit form for a tUctovnyRok object that binds its editors to the object's properties. When the
' data version is above zero, it locks the name and date editors. The parameterized constructor
' must call InitializeComponent before InitProperties, because the bindings need the controls to
' exist.
Imports ObneDor.EcoSun.Win
Imports ObneDor.SelneRix.Data

Namespace Global.ObneDor.SelneRix.Win
Public Class EditUctovnyRok
    Inherits Fw.Win._frmEditDetail
    Private ajn As tUctovnyRok = Nothing
    Public Sub New()
        ' Toto volanie je potrebné pre Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Sub New(EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        ' Toto volanie je potrebné pre Windows Form Designer.
        InitializeComponent()
        Me.InitProperties()
    End Sub


    Private Sub InitProperties()
        ' CType raises an InvalidCastException if EditObject is not a tUctovnyRok.
        ajn = CType(Me.EditObject, ObneDor.EcoSun.Data.tUctovnyRok)
        MyBase.BindXpoTextEdit(Me.BTextEditUctovnyRok, "Nazov")
        MyBase.BindXpoTextEdit(Me.BTextEditUctovnyRokPopis, "Popis")
        MyBase.BindXpoTextEdit(Me.BDateEditUctovnyRokZaciatok, "Zaciatok")
        MyBase.BindXpoTextEdit(Me.BDateEditUctovnyRokKoniec, "Koniec")
        MyBase.BindXpoTextEdit(Me.BTextEditVerziaDat, "VerziaDat")
        MyBase.BindXpoCheckEdit(Me.BCheckEditBezOASIS, "BezDatFENREVEL")
        Me.InitPanels()
        CType(Me.EditObject, ObneDor.EcoSun.Data.tUctovnyRok).UrobitZmenu = True
        ' With VerziaDat of 1 or more, only Popis, VerziaDat and the check box stay editable.
        If ajn.VerziaDat > 0 Then
            Me.BTextEditUctovnyRok.Properties.ReadOnly = True
            Me.BDateEditUctovnyRokZaciatok.Properties.ReadOnly = True
            Me.BDateEditUctovnyRokKoniec.Properties.ReadOnly = True
        End If

    End Sub

End Class
End Namespace
