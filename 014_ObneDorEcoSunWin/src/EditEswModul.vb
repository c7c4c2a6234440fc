' Edit form for a tEvidovanySW record. The parameterized constructor runs InitProperties, which
' binds each editor to a property of the record through the base form's helpers. It also takes the
' organization from the parent object when there is one. Two editors need extra wiring: the card
' lookup writes its value back on Validated, and picking a group copies the group's PercentoUP
' into the record when the record has none.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering

Imports System.Linq.Expressions
Imports DevExpress.Xpo

Public Class EditEswModul
  Inherits _frmEditDetail


  ''' <summary>
  ''' This constructor never calls InitProperties, so no bindings are set up.
  ''' </summary>
  Public Sub New()
    ' Toto volanie je vyžadované dizajnérom.
    InitializeComponent()
  End Sub


  ''' <summary>
  ''' InitProperties must run after InitializeComponent, because it binds the controls that call
  ''' creates and reads EDP.ParentObject.
  ''' </summary>
  Public Sub New(ByVal EDP As EditDetailParametre)
    MyBase.New(EDP)

    ' Toto volanie je vyžadované dizajnérom.
    InitializeComponent()

    ' Pridajte všetky inicializácie po volaní InitializeComponent().
    InitProperties()
  End Sub

  Public ReadOnly Property EditObjectSW As tEvidovanySW
    Get
      Return EditObject
    End Get
  End Property

  Private Sub InitProperties()

    ' When the form is opened from an organization, that organization is reloaded by Oid in
    ' EditUnitOfWork, so it belongs to the same unit of work as the edited record.
    If TypeOf EDP.ParentObject Is tOrganizacia Then
      EditObjectSW.Organizacia = Me.EditUnitOfWork.GetObjectByOid(Of tOrganizacia)(EDP.ParentObject)
    End If

    Me.BindSearchLookUpEditLinq(BSearchLookUpEditOrganizacia,
                                NameOf(tOrganizacia.Nazov),
                                GetQuery(Of tOrganizacia)(),
                                NameOf(EditObjectSW.Organizacia) & "!",
                                New String() {NameOf(tOrganizacia.Nazov), NameOf(tOrganizacia.ICO)},
                                750, 0)

    ' The organization can't be changed here; it comes only from the parent object or the stored
    ' record.
    BSearchLookUpEditOrganizacia.Properties.ReadOnly = True


    ' ICO and EswID are shown through the record's Organizacia path.
    BindXpoTextEdit(BTextEditICO, NameOf(EditObjectSW.Organizacia) & "." & NameOf(tOrganizacia.ICO))
    BindXpoTextEdit(BTextEditCisloZmluvy, NameOf(EditObjectSW.Organizacia) & "." & NameOf(tOrganizacia.EswID))
    BindXpoTextEdit(BTextEditNazov, NameOf(EditObjectSW.Nazov))
    BindXpoTextEdit(BTextEditSkratka, NameOf(EditObjectSW.Skratka))

    BindXpoTextEdit(BCalcEditLan, NameOf(EditObjectSW.PocetLAN))
    BindXpoTextEdit(BCalcEditZam, NameOf(EditObjectSW.PocetZam))
    BindXpoTextEdit(BCalcEditCena, NameOf(EditObjectSW.Cena))

    BindXpoTextEdit(BCalcEditCenaUP, NameOf(EditObjectSW.CenaUP))
    BindXpoTextEdit(BCalcEditPercUp, NameOf(EditObjectSW.PercentoUP))

    BindXpoCheckEdit(BCheckEditPouzitCenu, NameOf(EditObjectSW.PouzitCenu))

    BindXpoCheckEdit(BCheckEditManualneUP, NameOf(EditObjectSW.PouzitPercentoUP))
    BindXpoCheckEdit(BCheckEditUctovna, NameOf(EditObjectSW.Uctovna))
    BindXpoCheckEdit(BCheckEditPodpora, NameOf(EditObjectSW.Podpora))
    BindXpoCheckEdit(BCheckEditNegenerovatUP, NameOf(EditObjectSW.NegenerovatUP))

    BindXpoCheckEdit(BCheckEditUP, NameOf(EditObjectSW.UP))

    BindXpoCheckEdit(BCheckEditVyradeny, NameOf(EditObjectSW.Vyradeny))
    BindXpoTextEdit(BTextEditPopisVyradenia, NameOf(EditObjectSW.PopisVyradenia))

    BindXpoDateEdit(BDateEditVyradeny, NameOf(EditObjectSW.DatumVyradenia))
    BindXpoDateEdit(BDateEditNadobudnutie, NameOf(EditObjectSW.DatumNadobudnutia))

    BindXpoTextEdit(BMemoEditPoznamka, NameOf(EditObjectSW.Poznamka))

    BindImageComboBoxEditEnum(BImageComboBoxEditKvartal, GetType(eEswKvartal), NameOf(EditObjectSW.Kvartal), False)

    BindXpoLookupView(BLookUpEditSkupina, NameOf(tEswSkupina.Nazov), GetView(Of tEswSkupina)(Nothing, Nothing), NameOf(EditObjectSW.SkupinaSW) & "!", New String() {NameOf(tEswSkupina.Nazov)}, 0)

    ' The code needs a tSklad whose Cislo is "80". Its Oid limits the card lookup below.
    Dim cmn As Guid = EditUnitOfWork.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tSklad.Cislo)), "80")).Oid
    BindSearchLookUpEditLinq(BSearchLookUpEditKartaUP, NameOf(tKartaSkladova.KatalogCisloNazov), GetQuery(Of tKartaSkladova).Where(Function(x) x.Sklad.Oid = cmn), NameOf(EditObjectSW.KartaUpOid), New String() {NameOf(tKartaSkladova.KatalogCisloNazov)}, 750, 0)
    ' The lookup is seeded by hand with the stored KartaUpOid. The Validated handler writes any
    ' change back.
    BSearchLookUpEditKartaUP.EditValue = EditObjectSW.KartaUpOid

    BindImageComboBoxEditEnum(BLookUpEnumDovodVyradenia, GetType(eDovodVyradeniaESW), NameOf(EditObjectSW.DovodVyradenia), False)

  End Sub

  Private Sub BSearchLookUpEditKartaUP_Validated(sender As Object, e As EventArgs) Handles BSearchLookUpEditKartaUP.Validated
    EditObjectSW.KartaUpOid = BSearchLookUpEditKartaUP.EditValue
  End Sub


  Private Sub BLookUpEditSkupina_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditSkupina.EditValueChanged
    If DataSpolFun.MaHodnotu(BLookUpEditSkupina.EditValue) Then
      ' EndCurrentEdit pushes the newly picked group into SkupinaSW before it is read.
      BindingContext(EditCollection).EndCurrentEdit()
      ' With group PercentoUP 15 and record 0, the record becomes 15; a record value of 10 stays
      ' 10. If there is no group, the test is false.
      If EditObjectSW.SkupinaSW?.PercentoUP > 0 Then
        If EditObjectSW.PercentoUP = 0 Then
          EditObjectSW.PercentoUP = EditObjectSW.SkupinaSW.PercentoUP
        End If
      End If
    End If
  End Sub

End Class
