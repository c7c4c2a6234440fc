' Edit form for one tOoppPracovnyProstriedok record. The constructor that takes
' EditDetailParametre binds the form's editors to the record's properties and to lookups of
' persons, tOoppKarta cards and stock cards. The attachment and stock-issue grids are created only
' when their tab pages are first initialised. When the user picks a different tOoppKarta, the form
' lets them choose a matching stock card and stores that card's Guid on the record.
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors

Public Class EditOoppPracovnyProstriedok
    Inherits _frmEditDetail
    ''' <summary>
    ''' VB runs field initializers right after MyBase.New, so this holds the EditObject set by the
    ''' base constructor. Being ReadOnly, it will not follow a later replacement of EditObject.
    ''' </summary>
    Public ReadOnly EditObjectOOPP As tOoppPracovnyProstriedok = Me.EditObject

    Sub New()
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Only this constructor calls InitProperties; the parameterless one binds nothing.
    ''' </summary>
    Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    Private Sub InitProperties()
        If Me.ParentObject IsNot Nothing Then
            ' When the form is opened from a person, that person becomes the record's Osoba and
            ' the worker lookup is locked.
            If TypeOf (Me.ParentObject) Is tOsoba Then
                Me.BLookUpEditXnoPracovnik.Enabled = False
                EditObjectOOPP.Osoba = ParentObject
            End If
        End If

        ' Only records created in PridajHodnotyXpo mode get the current date and time as their
        ' assignment date.
        If EDP.EditMod = EditMod.PridajHodnotyXpo Then
            EditObjectOOPP.DatumPridelenia = System.DateTime.Now
        End If


        With CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
            Dim prac = GetQuery(Of tOsoba).Where(Function(osoba) osoba.Organizacia.Oid = .VlastnaOrganizacia.Oid And Not String.IsNullOrEmpty(osoba.Priezvisko))
            Me.BLookUpEditXnoPracovnik.VypniNovy = True

            ' The criteria use ZamestanecAktivnyPP twice, so persons of the own organisation with
            ' either Á_áno or N_nie are listed; other values are excluded.
            BindXpoLookupView(Me.BLookUpEditXnoPracovnik, nameOf(tOsoba.Priezvisko),
                              GetView(Of tOsoba)(CriteriaOperator.Parse(String.Format("{0}=? And ({1}=? or {2}=?)", nameOf(tOsoba.Organizacia), nameOf(tOsoba.ZamestanecAktivnyPP), nameOf(tOsoba.ZamestanecAktivnyPP)),
                                                                        .VlastnaOrganizacia.Oid, enumAktivnyZamestnanec.Á_áno, enumAktivnyZamestnanec.N_nie), Nothing), "Osoba!",
                              {nameOf(tOsoba.Priezvisko), nameOf(tOsoba.CeleMeno), nameOf(tOsoba.Zaradenie) & ".Funkcia"})
        End With

        BindXpoTextEdit(BSpinEditPocet, nameOf(EditObjectOOPP.PocetOopp))
        BindXpoDateEdit(Me.BDateEditDatumPridelenia, nameOf(EditObjectOOPP.DatumPridelenia))
        BindXpoDateEdit(Me.BDateEditDatumNaroku, nameOf(EditObjectOOPP.DatumNaroku))
        ' Bound through the OoppKarta reference, so this editor shows and edits the Interval of
        ' the selected card rather than a field of the record.
        BindXpoTextEdit(Me.BSpinEditInterval, nameOf(EditObjectOOPP.OoppKarta) & "." & nameOf(tOoppKarta.Interval))
        BindXpoTextEdit(BTextEditPoznamka, nameOf(EditObjectOOPP.Poznamka))


        BindXpoLookupView(Me.BLookUpEditOOPP, nameOf(tOoppKarta.Nazov), GetView(Of tOoppKarta)(), "OoppKarta!",
                          {nameOf(tOoppKarta.Nazov)})

        ' Stored as a Guid in SkladovaKartaOid rather than as an object reference, which is why
        ' the change handler below assigns Guids.
        BindXpoLookupViewGuid(Me.BLookUpEditXpcKarta, nameOf(tKartaSkladova.KatalogCisloNazov), GetView(Of tKartaSkladova)(),
                            nameOf(tOoppPracovnyProstriedok.SkladovaKartaOid), {nameOf(tKartaSkladova.Sklad) & ".Cislo", nameOf(tKartaSkladova.KatalogCisloNazov)})

        Me.BLookUpEditXpcKarta.VypniNovy = True

        InitPanels()
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub XtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        ' Panels are built when a page is first initialised, each bound to a child collection of
        ' the edited record.
        If page Is Me.tabPrilohy Then
            Dim Panel As New uPanelGridFileEcoSun
            page.AddPanel(Panel, LayNew)
            Panel.InitAsChildEdit(EditObject, NameOf(EditObjectOOPP.Prilohy),, AplikaciaWin)
        ElseIf page Is Me.tabVydaje Then
            Dim panelPol As New uPanelGridRokPol
            panelPol.RokProperty = "RokVI"
            panelPol.Name = "UPanelGridRokOoppPol"
            panelPol.DC_Postfix = "VI"
            page.AddPanel(panelPol, LayNew)
            panelPol.InitAsChildEdit(EditObject, nameOf(tOoppPracovnyProstriedok.VydajeZoSkladu),, AplikaciaWin, True)
        End If
    End Sub

    Private Sub BLookUpEditOOPP_EditValueObjectChanged(sender As bLookUpEditBase, value As XPObjectObneDor) Handles BLookUpEditOOPP.EditValueObjectChanged

    End Sub

    Private Sub BLookUpEditOOPP_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditOOPP.EditValueChanged
        ' Skips changes raised while the form is still loading, so binding the initial value does
        ' not open the selection dialog.
        If Not Loaded Then Exit Sub
        Dim For_xpCol As XPCollectionSun(Of tKarta) = Nothing
        ' A cleared lookup gives a Nothing EditValue, which CType turns into Guid.Empty, and this
        ' comparison is true for that value.
        If CType(Me.BLookUpEditOOPP.EditValue, Guid) = Nothing Then
            Me.BLookUpEditXpcKarta.EditValue = Nothing
            EditObjectOOPP.SkladovaKartaOid = Nothing
        Else
            Dim opp As tOoppKarta = Me.BLookUpEditOOPP.EditValueObject

            For_xpCol = opp.DajZoznamSklKarietOopp
            ' With no stock cards for the chosen card, any earlier stock card is cleared so it
            ' cannot stay linked to a different card.
            If For_xpCol.Count = 0 Then
                Me.BLookUpEditXpcKarta.EditValue = Nothing
                EditObjectOOPP.SkladovaKartaOid = Nothing
            Else
                Dim FORMVYBER As New FormVyberKarta(AplikaciaWin, Me, opp)
                ' Only on OK are the record and the lookup both updated; on cancel the previous
                ' stock card is kept.
                If FORMVYBER.ShowDialogSun(Me) = System.Windows.Forms.DialogResult.OK Then
                    EditObjectOOPP.SkladovaKartaOid = FORMVYBER.Vyber
                    Me.BLookUpEditXpcKarta.EditValue = FORMVYBER.Vyber

                End If

            End If
        End If
    End Sub
End Class
