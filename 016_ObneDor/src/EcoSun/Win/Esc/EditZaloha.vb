' Edit form that binds its text, date and lookup editors to tZalohaSC fields; the parameterized
' constructor creates the controls, then wires each binding.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Esc
Public Class EditZaloha
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Must follow InitializeComponent, because the bindings use the editor controls it
        ' creates.
        InitProperties()
    End Sub
    Private Sub InitProperties()
        Me.BindXpoTextEdit(BTextEditCisloDokladu, tZalohaSC.Fields.ZalohaCisloDokladu.PropertyName)
        Me.BindXpoTextEdit(BTextEditCiastka, tZalohaSC.Fields.ZalohaCiastka.PropertyName)
        Me.BindXpoTextEdit(bDateEditDatum, tZalohaSC.Fields.DatumZalohySc.PropertyName)
        Me.BindXpoTextEdit(BTextEditPokladnik, tZalohaSC.Fields.Pokladnik.PropertyName)
        ' Lookup rows are tMena records read through the form's EditUnitOfWork, keyed by KodMeny
        ' and showing KodMeny and Nazov.
        Me.BindXpoLookup(BLookUpEditXnoMena, "KodMeny",
                         New Fw.Data.XPServerCollectionSourceSun(Me.EditUnitOfWork, GetType(tMena)),
                         "ZalohaMena!",
                         New String() {"KodMeny", "Nazov"})
        InitPanels()
    End Sub
End Class
End Namespace
