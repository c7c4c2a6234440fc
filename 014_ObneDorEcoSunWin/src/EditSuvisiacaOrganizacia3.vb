' Edit form for a related-organization record, which can also be opened on a case object. The
' parameterized constructor runs InitProperties, which binds the editors to the edited object
' through the base form's binding helpers and uses the parent grid panel and application flags to
' decide defaults, captions and which layout items show. The Load handler then adjusts captions
' and visibility again outside the designer. Changing the partner refilters the contact-person
' lookup, and the case link reopens the owning case in its own editor.
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class EditSuvisiacaOrganizacia3
    Public ReadOnly Property EditPripad As tPripad
        Get
            ' A case being edited is returned as is. A related-organization record yields its
            ' Projekt. Any other object yields Nothing, so callers must null-check.
            If TypeOf EditObject Is tPripad Then
                Return EditObject
            Else
                If TypeOf EditObject Is tSuvisiacaOrganizacia Then
                    Return CType(EditObject, tSuvisiacaOrganizacia).Projekt
                Else
                    Return Nothing
                End If
            End If
        End Get
    End Property

    Public ReadOnly Property EditSuvisiacaOrganizacia As tSuvisiacaOrganizacia
        Get
            If TypeOf EditObject Is tSuvisiacaOrganizacia Then
                Return CType(EditObject, tSuvisiacaOrganizacia)
            Else
                Return Nothing
            End If
        End Get
    End Property

#Region "INIT"

    ''' <summary>
    ''' This constructor skips InitProperties, so no editors are bound.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    Private Sub InitProperties()

        ' tSuvisiacaOrganizacia
        BindXpoTextEdit(BTextEditPopis, tSUvisiacaOrganizacia.Fields.Popis.PropertyName)

        ' Defaults apply only when the parent panel's exact runtime type is uPanelGridKlienti (a
        ' subclass fails the GetType comparison) and its TypZobrazenia is positive.
        If ParentPanel IsNot Nothing AndAlso ParentPanel.GetType Is GetType(uPanelGridKlienti) AndAlso CType(ParentPanel, uPanelGridKlienti).TypZobrazenia > 0 AndAlso EditSuvisiacaOrganizacia IsNot Nothing Then
            ' TypZobrazenia is reused as the numeric value of the record's type enum, so both must
            ' keep matching numbering.
            EditSuvisiacaOrganizacia.TypSO = CType(CType(ParentPanel, uPanelGridKlienti).TypZobrazenia, tSuvisiacaOrganizacia.eTypSuvisiacejOrganizacie)
            ' The parent object becomes the record's Projekt only when none is set yet, so an
            ' existing link is never overwritten.
            If IsNothing(EditSuvisiacaOrganizacia.Projekt) Then EditSuvisiacaOrganizacia.Projekt = ParentObject
            ' The form caption shows the enum member name for that type value.
            Text = CType(CType(ParentPanel, uPanelGridKlienti).TypZobrazenia, tSuvisiacaOrganizacia.eTypSuvisiacejOrganizacie).ToString

            BGridLookUpEditXnoKontaktOsoba.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyOsoby")
            BindXpoGridLookup(BGridLookUpEditXnoKontaktOsoba, "CeleMeno", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOsoba)), "KontaktOsoba!", New String() {"Titul.Titul", "Meno", "Priezvisko", "Funkcia"}, 0)
            LayoutControlItem8.Visibility = Utils.LayoutVisibility.Always
        Else
            ' This branch binds the contact-person lookup exactly as above, but leaves the
            ' record's type, Projekt and caption untouched.
            BGridLookUpEditXnoKontaktOsoba.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyOsoby")
            BindXpoGridLookup(BGridLookUpEditXnoKontaktOsoba, "CeleMeno", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOsoba)), "KontaktOsoba!", New String() {"Titul.Titul", "Meno", "Priezvisko", "Funkcia"}, 0)
            LayoutControlItem8.Visibility = Utils.LayoutVisibility.Always
        End If

        ' Organizacia
        BindXpoGridLookup(BGridLookUpEditXnoPartner, tOrganizacia.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), "Organizacia!", New String() {tOrganizacia.Fields.IdOrganizacie.PropertyName, tOrganizacia.Fields.Nazov.PropertyName}, 0)
        BindXpoTextEdit(BDateEditDatumSuv, tSUvisiacaOrganizacia.Fields.Datum.PropertyName)
        LayoutControlItem3.Visibility = Utils.LayoutVisibility.Always
        BindXpoTextEdit(BCalcEditSumaBez, "SumaBezDPH")

        ' The representative-organization lookup is bound only in the Pravnik or Bukna modes;
        ' otherwise its layout item is hidden.
        If AplikaciaData.SpolocneAppData.Pravnik Or AplikaciaData.SpolocneAppData.Bukna Then
            BindXpoGridLookup(BGridLookUpEditXnoZastupcaSubj, tOrganizacia.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), "ZastupOrganizacia!", New String() {tOrganizacia.Fields.IdOrganizacie.PropertyName, tOrganizacia.Fields.Nazov.PropertyName}, 0)
        Else
            LayoutControlItem4.Visibility = Utils.LayoutVisibility.Never
        End If

        ' With no case available, the link label keeps its designer text.
        If EditPripad IsNot Nothing Then
            BLinkLabelPripad.Text = EditPripad.LogString
        End If

        If AplikaciaData.SpolocneAppData.Pravnik Or AplikaciaData.SpolocneAppData.Bukna Then
            LayoutControlItem5.Text = CType(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).DajTextPravnik(LayoutControlItem5.Text, MLString.ml_string(1071, My.Resources.Resources.Spis))
        End If

    End Sub

    Private Sub BLinkLabelPripad_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles BLinkLabelPripad.LinkClicked
        If EditPripad IsNot Nothing Then
            ' Opens the case in the EditProjekt editor in edit mode.
            AplikaciaWin.MainForm.SpustEditOknoEditObj(EditPripad, GetType(EditProjekt), AplikaciaWin, oPomocnyObjekt, EditMod.emEditovat, Nothing, Nothing, "", Nothing, Nothing, Nothing, True)
        End If
    End Sub

#End Region


    Private Sub EditSuvisiacaOrganizacia3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The caption and visibility changes run only at runtime.
        If Not Systemove.IsDesignMode Then
            If AplikaciaData.SpolocneAppData.Pravnik Or AplikaciaData.SpolocneAppData.Bukna Then
                ' In Pravnik or Bukna mode, the caption is rewritten and the representative item,
                ' hidden earlier in InitProperties, is shown again.
                LayoutControlItem1.Text = CType(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).DajTextPravnik(LayoutControlItem1.Text, EcoSun.Data.Konstanty.STR_Klient)
                LayoutControlItem4.Visibility = Utils.LayoutVisibility.Always
            End If
        End If
        ' This call runs even in design mode, because it sits outside the runtime check.
        SkryLayoutItem(BGridLookUpEditXnoKontaktOsoba, LayoutControlItem8)
    End Sub

    Private Sub BLookUpOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoPartner.EditValueChanged
        ' Each partner change refilters the contact-person lookup by the newly selected
        ' organization.
        SpolFunES.NastavFilterPodlaOrganizacie(BGridLookUpEditXnoKontaktOsoba, BGridLookUpEditXnoPartner)
    End Sub

End Class
