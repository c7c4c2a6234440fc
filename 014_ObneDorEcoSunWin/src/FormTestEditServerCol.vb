' Loads the first organization in its own unit of work, shows its addresses in a child-edit grid,
' and adds a new address through that grid on button click.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.XtraRichEdit.Commands
Public Class FormTestEditServerCol
    Dim ade As AplikaciaDataEcosun
    Dim awe As AplikaciaWin
    Dim uow As UnitOfWorkEcoSun
    Dim xpc As XPServerCollectionSource
    Dim EditObject As tOrganizacia
    Public Sub New(ByVal aplikaciadata As AplikaciaDataEcosun, ByVal aw As AplikaciaWin)

        InitializeComponent()
        ade = aplikaciadata
        awe = aw
    End Sub

    Private Sub FormTestEditServerCol_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        uow = New UnitOfWorkEcoSun(ade)
        ' FirstOrDefault gives Nothing when no organization exists, and that Nothing reaches the
        ' grid panel.
        EditObject = (From d In uow.Query(Of tOrganizacia)() Select d).FirstOrDefault()
        UPanelGrid1.InitAsChildEdit(EditObject, "Adresy", GetType(EditAdresa), awe, True, Nothing, True)
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Uses the form's unit of work, shared with EditObject.
        Dim oAdresa As New tAdresa(uow)
        oAdresa.Organizacia = EditObject
        xpc = UPanelGrid1.DataSource
        ' Added through the source's list, not the unit of work.
        CType(xpc, System.ComponentModel.IListSource).GetList().Add(oAdresa)
    End Sub
End Class
