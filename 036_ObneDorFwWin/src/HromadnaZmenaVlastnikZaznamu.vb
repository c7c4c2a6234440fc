' Bulk-change form for the record-owner field that fills a lookup with valid users shown by login
' name, then on load locks the change checkbox on and preselects the current user.
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Data

Public Class HromadnaZmenaVlastnikZaznamu
    Inherits _frmHromadnaZmena

    Sub New(ByVal lPanelGrid As uPanelGrid)
        MyBase.New(lPanelGrid)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        UcZmenaLookUpStav.bLabel.Text = My.Resources.Vlastnik_zaznamu
        UcZmenaLookUpStav.Member = "VlastnikZaznamu"
        ' Users come from the panel's unit of work, so the chosen owner belongs to the same
        ' session.
        BindXpoLookup(UcZmenaLookUpStav.bLookUp, tUzivatel.Fields.LoginMeno.PropertyName, DataSpolFun.XpColPlatniUzivatelia(Panel.Uow, Nothing), "VlastnikZaznamu!", {tUzivatel.Fields.LoginMeno.PropertyName}, Nothing, 0)
    End Sub

    Private Sub HromadnaZmenaVlastnikZaznamu_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Checked and read-only, so the owner change cannot be switched off.
        UcZmenaLookUpStav.Checker.Checked = True
        UcZmenaLookUpStav.Checker.Properties.ReadOnly = True
        UcZmenaLookUpStav.Editor.EditValue = Panel.oAplikaciaData.AktualnyUzivatelFromUnit(Panel.Uow)
    End Sub

End Class
