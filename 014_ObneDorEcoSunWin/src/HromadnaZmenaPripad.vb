' Sets up the bulk-change dialog for tPripad records. The constructor passes the panel grid to the
' base form and builds the designer controls. It then gives each change editor a caption and the
' name of the tPripad property it stands for. The lookup editors get their items through SpolFun
' helpers from collections on the panel's unit of work, while the deadline editor is data-bound
' directly.
Imports System.Windows.Forms
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports DevExpress.Data.Filtering

Partial Public Class HromadnaZmenaPripad
    Inherits _frmHromadnaZmena

    Public Sub New(ByVal lPanelGrid As uPanelGrid)

        ' The base constructor runs first, and the lookups below read their session from Panel
        ' rather than from the lPanelGrid argument.
        MyBase.New(lPanelGrid)

        ' The designer controls must exist before any editor below is touched.
        Call InitializeComponent()

        ' This collection uses the grid's session and serves only as the data source for the
        ' deadline binding below.
        Dim lEditovaneRecordy As XPCollectionSun(Of ObneDor.EcoSun.Data.tPripad) = New XPCollectionSun(Of ObneDor.EcoSun.Data.tPripad)(CType(lPanelGrid.Uow, DevExpress.Xpo.Session), False)

        UcZmenaLookUpOrganizacia.bLabel.Text = My.Resources.Organizácia
        UcZmenaLookUpOrganizacia.Member = ObneDor.EcoSun.Data.tPripad.Fields.Organizacia.PropertyName
        ' Organizations use a server-mode source in a grid lookup, unlike the other lookups, which
        ' load an XPCollectionSun.
        SpolFun.BindXpoGridLookup(UcZmenaLookUpOrganizacia.bLookUp, "Nazov", New XPServerCollectionSourceSun(CType(Panel.Uow, DevExpress.Xpo.Session), GetType(ObneDor.EcoSun.Data.tOrganizacia)), "Organizacia!", New String() {"Nazov"}, Nothing, 0, "")

        UcZmenaLookUpStav.bLabel.Text = ml_string(91, My.Resources.Pro_HromadnaZmenaOrganizacia_Stav)
        UcZmenaLookUpStav.Member = ObneDor.EcoSun.Data.tPripad.Fields.Stav.PropertyName
        SpolFun.BindXpoLookup(UcZmenaLookUpStav.bLookUp, "Stav", New XPCollectionSun(CType(Panel.Uow, DevExpress.Xpo.Session), GetType(ObneDor.EcoSun.Data.tStavPripadu)), "Stav!", New String() {ml_string(91, "Stav")}, Nothing, 0)

        UcZmenaDateEditTermin.bLabel.Text = ml_string(817, My.Resources.Pro_HromadnaZmenaPripad_Termin)
        UcZmenaDateEditTermin.Member = ObneDor.EcoSun.Data.tPripad.Fields.Termin.PropertyName
        ' Formatting is enabled, and the value is pushed to the collection only when the editor
        ' validates, not on every keystroke.
        UcZmenaDateEditTermin.bDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", lEditovaneRecordy, UcZmenaDateEditTermin.Member, True, System.Windows.Forms.DataSourceUpdateMode.OnValidation))

        UcZmenaLookUpZodpovedny.bLabel.Text = ml_string(289, My.Resources.Pro_HromadnaZmenaPripad_Zodpovedny)
        UcZmenaLookUpZodpovedny.Member = ObneDor.EcoSun.Data.tPripad.Fields.Zodpovedny.PropertyName
        SpolFun.BindXpoLookup(UcZmenaLookUpZodpovedny.bLookUp, "LoginMeno", New XPCollectionSun(CType(Panel.Uow, DevExpress.Xpo.Session), GetType(ObneDor.Fw.Data.tUzivatel)), "Zodpovedny!", New String() {"LoginMeno"}, Nothing, 0)

        UcZmenaDokoncene.bLabel.Text = ml_string(62, My.Resources.MdiNavDokoncene)
        UcZmenaDokoncene.Member = ObneDor.EcoSun.Data.tPripad.Fields.Dokoncene.PropertyName

        UcZmenaPercento.bLabel.Text = ml_string(2303, "Percento dokončenia")
        UcZmenaPercento.Member = ObneDor.EcoSun.Data.tPripad.Fields.HotovePercent.PropertyName

        ' Zero decimal digits, so the completion percentage is handled as a whole number.
        Me.UcZmenaPercento.bCalcEdit.Properties.Precision = 0

    End Sub

End Class
