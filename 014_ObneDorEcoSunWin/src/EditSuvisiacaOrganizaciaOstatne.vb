Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class EditSuvisiacaOrganizaciaOstatne : Inherits Fw.Win._frmEditDetail

    Private lEditObject As tSuvisiacaOrganizacia

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Bindings are set up only here, so a form made with the parameterless constructor has no
        ' data bindings.
        InitProperties()

    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BDateEditDatumSuv, tSuvisiacaOrganizacia.Fields.Datum.PropertyName)
        BindXpoTextEdit(BTextEditPopis, tSuvisiacaOrganizacia.Fields.Popis.PropertyName)
        ' The type must be exactly uPanelGridKlienti; a subclass of it skips this whole block.
        If Not ParentPanel Is Nothing AndAlso (ParentPanel.GetType() Is GetType(uPanelGridKlienti)) Then
            If CType(ParentPanel, uPanelGridKlienti).TypZobrazenia > 0 Then
                CType(EditObject, tSuvisiacaOrganizacia).TypSO = CType(ParentPanel, uPanelGridKlienti).TypZobrazenia
                ' Only an empty Projekt is filled from ParentObject, so an existing case link is
                ' kept.
                If (IsNothing(CType(EditObject, tSuvisiacaOrganizacia).Projekt)) Then
                    CType(EditObject, tSuvisiacaOrganizacia).Projekt = CType(ParentObject, tPripad)
                End If

                ' The title is the enum member name; a value with no matching member shows as its
                ' number.
                Me.Text = CType(CType(ParentPanel, uPanelGridKlienti).TypZobrazenia, Data.tSuvisiacaOrganizacia.eTypSuvisiacejOrganizacie).ToString

                BGridLookUpEditXnoKontaktOsoba.jeViditelny = AplikaciaData.DajViditelnost(Data.Konstanty.Modul_CrmModulyOsoby)
                BindXpoGridLookup(BGridLookUpEditXnoKontaktOsoba, tOsoba.FieldsZoznamOsoba.CeleMeno.PropertyName, New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOsoba)), NameOf(tSuvisiacaOrganizacia.KontaktOsoba) & "!", New String() {tOsoba.Fields.Titul.Titul.PropertyName, tOsoba.Fields.Meno.PropertyName, tOsoba.Fields.Priezvisko.PropertyName, tOsoba.Fields.Funkcia.PropertyName})
                LayoutControlItem8.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                BindXpoLookup(BLookUpEditXpcStupen, NameOf(tStupenPravo.Nazov), New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tStupenPravo)), NameOf(tSuvisiacaOrganizacia.Stupen) & "!", New String() {NameOf(tStupenPravo.Nazov)})
                BindXpoTextEdit(BTextEditCisloKonania, NameOf(tSuvisiacaOrganizacia.Cislo))

                LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItem7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If
        End If
        BindXpoGridLookup(BGridLookUpEditXnoPartner, tOrganizacia.Fields.Nazov.PropertyName, New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), tSuvisiacaOrganizacia.Fields.Organizacia.PropertyName & "!", New String() {tOrganizacia.Fields.IdOrganizacie.PropertyName, tOrganizacia.Fields.Nazov.PropertyName})
        ' This lookup is bound only for Pravnik or Bukna users, and the Load handler shows its row
        ' under the same condition. Keep the two conditions the same.
        If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pravnik Or CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Bukna Then BindXpoGridLookup(BGridLookUpEditXnoZastupcaSubj, tOrganizacia.Fields.Nazov.PropertyName, New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), NameOf(tSuvisiacaOrganizacia.ZastupOrganizacia) & "!", New String() {tOrganizacia.Fields.IdOrganizacie.PropertyName, tOrganizacia.Fields.Nazov.PropertyName})

        ' The link handler reads lEditObject, so it must be set before the form is shown.
        lEditObject = EditObject
        If Not lEditObject.Projekt Is Nothing Then
            BLinkLabelPripad.Text = lEditObject.Projekt.LogString()
        End If
        If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pravnik Or CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Bukna Then
            LayoutControlItem5.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(LayoutControlItem5.Text, ml_string(1071, My.Resources.Resources.Spis))
        End If


    End Sub
    Private Sub BLinkLabelPripad_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabelPripad.LinkClicked
        ' Without a case the link does nothing. The label text is also set only when a case
        ' exists.
        If Not lEditObject.Projekt Is Nothing Then AplikaciaWin.MainForm.SpustEditOknoEditObj(lEditObject.Projekt, GetType(EditProjekt), AplikaciaWin, oPomocnyObjekt, EditMod.Edit, Nothing)
    End Sub

    Private Sub EditSuvisiacaOrganizacia3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not Systemove.IsDesignMode Then
            If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pravnik Or CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Bukna Then
                LayoutControlItem1.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(LayoutControlItem1.Text, EcoSun.Data.Konstanty.STR_Klient)
                LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If
        End If

        ' This runs in Load, after InitProperties has set the visibility of this row, so its
        ' result is the one that stays.
        SkryLayoutItem(BGridLookUpEditXnoKontaktOsoba, LayoutControlItem8)

    End Sub

    Private Sub BLookUpOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoPartner.EditValueChanged
        ' The contact person list follows the selected organization.
        Call SpolFunES.NastavFilterPodlaOrganizacie(BGridLookUpEditXnoKontaktOsoba, BGridLookUpEditXnoPartner)
    End Sub

End Class
