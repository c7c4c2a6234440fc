' Edit form for a single tWfsDefiniciaKrok. It binds the step number, the steps that follow
' approval or rejection, the day counts, the name, the notification flags and the addressee lists
' to the form's editors. The parameterized constructor builds the controls and then calls
' InitProperties. For a new record, InitProperties links the step to the parent tWfsDefinicia
' before any binding, because the later code reads that parent. The people and post pickers get
' their choices from dajOsoby and DajPosty, which merge the parent's SchvalujeOrganizacia with the
' application's own organization.
Imports System.Linq
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class EditWfsDefiniciaKrok
    Inherits _frmEditDetail

    ''' <summary>
    ''' Casts the base EditObject, so CType throws if the form was opened for a different object
    ''' type.
    ''' </summary>
    Public ReadOnly Property WfsDefinicaKrok() As tWfsDefiniciaKrok
        Get
            Return CType(EditObject, tWfsDefiniciaKrok)
        End Get
    End Property

    ''' <summary>
    ''' This constructor creates the controls but sets up no bindings, because only the
    ''' parameterized constructor runs InitProperties.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()

        ' Must follow InitializeComponent, since InitProperties binds controls that exist only
        ' after it.
        Call InitProperties()
    End Sub

    Private Sub InitProperties()

        If EditMod = EditMod.NewRecord Then
            ' The parent must be set before the follow-up step editors and the addressee lists are
            ' built, because those read WfsDefinicia.
            WfsDefinicaKrok.WfsDefinicia = CType(ParentObject, tWfsDefinicia)
            ' Stores -1 as the enum value before the combo box is bound, so a new record starts
            ' with that value instead of the enum default.
            WfsDefinicaKrok.AutomatickyUkoncitAko = CType(-1, eWfsAutomatStav)
        End If
        Me.BindXpoTextEdit(BCalcEditCisloKroku, NameOf(tWfsDefiniciaKrok.Krok))

        Me.BindXpoTextEdit(BCalcEditKrokPosSchvaleni, NameOf(tWfsDefiniciaKrok.KrokPoSchvaleni))
        ' The parent definition is passed to the editor so it can work against that definition's
        ' steps.
        Me.BCalcEditKrokPosSchvaleni.editobjectDefinicia = WfsDefinicaKrok.WfsDefinicia
        Me.BindXpoTextEdit(BCalcEditKrokPoZamietnuti, NameOf(tWfsDefiniciaKrok.KrokPoZamietnuti))
        Me.BCalcEditKrokPoZamietnuti.editobjectDefinicia = WfsDefinicaKrok.WfsDefinicia

        Me.BindXpoTextEdit(BCalcEditDniOpakovatVyzvuNaSchvalenie, NameOf(tWfsDefiniciaKrok.DniOpakovatVyzvuNaSchvalenie))
        Me.BindXpoTextEdit(BCalcEditDniAutomatickyUkoncit, NameOf(tWfsDefiniciaKrok.DniAutomatickyUkoncit))
        Me.BindXpoCheckEdit(BCheckEditPracovneDni, NameOf(tWfsDefiniciaKrok.PracovneDni))
        Me.BindXpoTextEdit(BTextEditNazov, NameOf(tWfsDefiniciaKrok.Nazov))
        Me.BindXpoCheckEdit(BCheckEditSchvalovanie, NameOf(tWfsDefiniciaKrok.NotifikaciaSchvaleneVlastnik))
        Me.BindXpoCheckEdit(BCheckEditZamietnutie, NameOf(tWfsDefiniciaKrok.NotifikaciaZamietnuteVlastnik))
        Me.BindImageComboBoxEditEnum(BImageComboBoxAutomatickyUkoncitAko, GetType(eWfsAutomatStav), NameOf(tWfsDefiniciaKrok.AutomatickyUkoncitAko), False)
        Me.BindImageComboBoxEditEnum(BImageComboBoxPotrebnyPocetNaSchvalenie, GetType(eWfsTrebaNaSchvalenie), NameOf(tWfsDefiniciaKrok.PotrebnyPocetNaSchvalenie), False)

        ' Each picker gets its own new collection, shows CeleMeno or Nazov, and stores the
        ' selected Oid values in the named list property.
        Me.BindCheckedComboBox(BCheckedComboBoxEditOsoby, dajOsoby(), NameOf(tOsoba.CeleMeno), "Oid", NameOf(tWfsDefiniciaKrok.AdresatiOsoby))
        Me.BindCheckedComboBox(BCheckedComboBoxEditPosty, DajPosty(), NameOf(tWfsPost.Nazov), "Oid", NameOf(tWfsDefiniciaKrok.AdresatiPosty))

        Me.BindCheckedComboBox(BCheckedComboBoxEditOsobySch, dajOsoby(), NameOf(tOsoba.CeleMeno), "Oid", NameOf(tWfsDefiniciaKrok.NotifikaciaSchvaleneAdresatiOsoby))
        Me.BindCheckedComboBox(BCheckedComboBoxEditPostySch, DajPosty(), NameOf(tWfsPost.Nazov), "Oid", NameOf(tWfsDefiniciaKrok.NotifikaciaSchvaleneAdresatiPosty))
        Me.BindCheckedComboBox(BCheckedComboBoxEditOsobyZam, dajOsoby(), NameOf(tOsoba.CeleMeno), "Oid", NameOf(tWfsDefiniciaKrok.NotifikaciaNeschvaleneAdresatiOsoby))
        Me.BindCheckedComboBox(BCheckedComboBoxEditPostyZam, DajPosty(), NameOf(tWfsPost.Nazov), "Oid", NameOf(tWfsDefiniciaKrok.NotifikaciaNeschvaleneAdresatiPosty))
        Me.InitPanels()
    End Sub

    Private Function DajPosty() As XPCollectionSun(Of tWfsPost)
        ' The collection lives in the form's EditUnitOfWork, so the posts it holds belong to the
        ' same unit as the edited step.
        Dim ResultCollection As New XPCollectionSun(Of tWfsPost)(EditUnitOfWork, False)

        ' The approving organization is optional, but the own-organization pass below always runs.
        If WfsDefinicaKrok.WfsDefinicia.SchvalujeOrganizacia IsNot Nothing Then
            For Each arv As tWfsOsobaOrganizacia In WfsDefinicaKrok.WfsDefinicia.SchvalujeOrganizacia.WfsOsoby
                If arv.Post IsNot Nothing Then
                    ' Skips duplicates by Oid with a linear scan. A post held by two people in
                    ' either organization appears once.
                    If ResultCollection.FirstOrDefault(Function(x) x.Oid = arv.Post.Oid) Is Nothing Then ResultCollection.Add(arv.Post)
                End If
            Next
        End If

        ' The own organization is loaded through EditUnitOfWork, and its WfsOsoby is iterated
        ' without a null check.
        Dim org As tOrganizacia = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(EditUnitOfWork)
        For Each arv As tWfsOsobaOrganizacia In org.WfsOsoby
            If arv.Post IsNot Nothing Then
                If ResultCollection.FirstOrDefault(Function(x) x.Oid = arv.Post.Oid) Is Nothing Then ResultCollection.Add(arv.Post)
            End If
        Next
        Return ResultCollection
    End Function

    Private Function dajOsoby() As XPCollectionSun(Of tOsoba)
        Dim ResultCollection As New XPCollectionSun(Of tOsoba)(EditUnitOfWork, False)

        If WfsDefinicaKrok.WfsDefinicia.SchvalujeOrganizacia IsNot Nothing Then
            ' The approving organization's people are added without a duplicate check. Only
            ' own-organization people are compared against the list.
            For Each ar As tOsoba In WfsDefinicaKrok.WfsDefinicia.SchvalujeOrganizacia.Osoby
                ResultCollection.Add(ar)
            Next

        End If
        Dim org As tOrganizacia = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(EditUnitOfWork)
        For Each ao As tOsoba In org.Osoby
            ' If a person belongs to both organizations, they are skipped here, so they appear
            ' once.
            If ResultCollection.FirstOrDefault(Function(x) x.Oid = ao.Oid) Is Nothing Then
                ResultCollection.Add(ao)
            End If


        Next
        Return ResultCollection
    End Function


    Private Sub EditHS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If EditMod = EditMod.NewRecord Then

        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Delegates the layout upgrade to the base LayoutUpgradeReset.
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
