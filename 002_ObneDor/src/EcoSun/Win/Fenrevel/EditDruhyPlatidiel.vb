' Edit form for a tDruhPlatidla record. The constructor that takes EditDetailParametre binds the
' form's editors to properties of the edited object. The Load and Shown events then adjust a label
' and the read-only state of two editors. The AppJU licence flag is checked both when binding and
' on Load, so the field's data source and its caption must stay in step.
Imports DevExpress.Xpo

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
Public Class EditDruhyPlatidiel

  ''' <summary>
  ''' Casts EditObject to tDruhPlatidla with CType, which throws if the edited object is of another
  ''' type.
  ''' </summary>
  Private ReadOnly Property EditDruhPlatidla() As tDruhPlatidla
    Get
      Return CType(EditObject, tDruhPlatidla)
    End Get
  End Property

  Public Sub New()
      MyBase.New()

    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

  End Sub

  Public Sub New(ByVal EDP As EditDetailParametre)
    MyBase.New(EDP)

    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    InitProperties()
  End Sub

  ''' <summary>
  ''' Called only from the parameterised constructor, so the parameterless designer constructor
  ''' leaves the editors unbound.
  ''' </summary>
  Private Sub InitProperties()

    BindXpoTextEdit(Me.BTextEditCislo, "Kod")
    BindXpoTextEdit(Me.BTextEditNazov, "Nazov")
    BindImageComboBoxEditEnum(Me.BLookUpEditDruhPlatidla, GetType(eDruhPlatidla), "DruhPlatidla", False)

    BindXpoCheckEdit(BCheckEditZadatOznacenie, "ZadatOznacenie")
    ' With AppJU set, the lookup binds to DruhPohybu and lists tPohybCleneniePenaznyDennik rows
    ' whose PV is Príjem or whose PrijemVydaj is Vydaj. Otherwise it binds to Ucet, filtered by
    ' DataSpolfunEcoSun.DajCriteriaAnalytUcet.
    If AplikaciaData.Licencie.AppJU Then
      BindXpoGridLookup(BGridLookUpEditUcet, "DruhPohybu",
                           New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPohybCleneniePenaznyDennik), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ? or {1}=?", "PV", "PrijemVydaj"), eJUPV.Príjem, eJUprijmyVydavky.Vydaj), False),
                           String.Format("{0}!", "PohybClenenie"), New String() {"DruhPohybu", "NazovPohybu"}, 0)
    Else


      BindXpoGridLookup(BGridLookUpEditUcet, "Ucet",
                             New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tUcetAnalytika), DataSpolfunEcoSun.DajCriteriaAnalytUcet(), False),
                             String.Format("{0}!", "Ucet"), New String() {"Ucet", "Nazov"}, 0)

    End If
    InitPanels()
  End Sub

  Private Sub EditDruhyPlatidiel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    If Me.DesignMode Then Exit Sub
    ' Renames the field's caption to match the AppJU binding chosen in InitProperties.
    If AplikaciaData.Licencie.AppJU Then
      LayoutControlItemUcet.Text = "Pohyb PD"
    End If
  End Sub

  Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
    LayoutUpgradeReset(sender, e)
  End Sub

  Private Sub EditDruhyPlatidiel_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
    ' Code and name are locked only when an existing record flagged Nemenit is edited, so new
    ' records always stay editable.
    If Me.EditMod = Fw.Win.EditMod.eModUpravit Then
      If EditDruhPlatidla.Nemenit Then
        BTextEditNazov.ReadOnly = True
        BTextEditCislo.ReadOnly = True
      End If
    End If
  End Sub

  Private Sub BLookUpEditDruhPlatidla_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditDruhPlatidla.EditValueChanged
    If TypeOf (BLookUpEditDruhPlatidla.EditValue) Is eDruhPlatidla Then
      Dim Druh As eDruhPlatidla = CType(BLookUpEditDruhPlatidla.EditValue, eDruhPlatidla)

    End If
  End Sub

End Class
End Namespace
