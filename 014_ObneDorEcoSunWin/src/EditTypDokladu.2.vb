' Partial declaration of the editor form for `tDokladTyp` records, built on `_frmEditDetail`. It
' declares the layout items and editors for the form, its two constructors, and typed views of the
' base form's edited object and application data. It also has a query that tells whether a type is
' already referenced by `tDokladFS` records, plus a binding flag and lazily held data sources.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class EditTypDokladu
  Inherits _frmEditDetail

  ''' <summary>
  ''' Each editor is declared next to the `bLayoutControlItem` that hosts it. `WithEvents` lets
  ''' `Handles` clauses in the class subscribe to their events.
  ''' </summary>
  Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
  Friend WithEvents BLayoutControlItemPercentoSkonta As Fw.Win.bLayoutControlItem
  Friend WithEvents BLayoutControlItemPriUhradeXDni As Fw.Win.bLayoutControlItem
  Friend WithEvents BEmptySpaceItem2 As Fw.Win.bEmptySpaceItem
  Friend WithEvents RtFpanelText1 As Fw.Win.RTFpanel
  Friend WithEvents BLayoutControlGroupText1 As Fw.Win.bLayoutControlGroup
  Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
  Friend WithEvents BEmptySpaceItem4 As Fw.Win.bEmptySpaceItem
  Friend WithEvents BCheckEditNovyTrvalaObjednavka As Fw.Win.bCheckEdit
  Friend WithEvents BLayoutControlItemTrvalaObjednavka As Fw.Win.bLayoutControlItem
  Friend WithEvents BCheckEditNeulozitDokladBezNapojeniaNaObjednavku As Fw.Win.bCheckEdit
  Friend WithEvents BLayoutControlItemNeulozitDokladBezNapojeniaNaObjednavku As Fw.Win.bLayoutControlItem
  Friend WithEvents BCheckEditPoVybaveniObjMoznostZmenitOrg As Fw.Win.bCheckEdit
  Friend WithEvents layPoVybaveniObjMoznostZmenitOrg As Fw.Win.bLayoutControlItem
  Friend WithEvents BCheckEditNapocitatDoBilancie As Fw.Win.bCheckEdit
  Friend WithEvents layNapocitatDoBilancie As Fw.Win.bLayoutControlItem
  Friend WithEvents BImageComboBoxEditSkontoDatum As Fw.Win.bImageComboBoxEdit
  Friend WithEvents BLayoutControlItemSkontoDatum As Fw.Win.bLayoutControlItem
  Friend WithEvents BEmptySpaceItem3 As Fw.Win.bEmptySpaceItem
  Friend WithEvents BLookUpEditXnoVlastnaAdresa As Fw.Win.bLookUpEditXno
  Friend WithEvents layVlastnaAdresa As Fw.Win.bLayoutControlItem
  Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents BCheckEditNeuctovatUhradyFa As Fw.Win.bCheckEdit
  Friend WithEvents layNeuctovatUhradyFa As Fw.Win.bLayoutControlItem
  Friend WithEvents BLookUpEditBlockySkenovanie As Fw.Win.bLookUpEditXpc
  Friend WithEvents BLayoutControlItemBlockySkenovanie As Fw.Win.bLayoutControlItem
  Friend WithEvents BCheckEditCPvlastna As Fw.Win.bCheckEdit
  Friend WithEvents BLayoutControlItemCPvlastna As Fw.Win.bLayoutControlItem
  Friend WithEvents BCheckEdit25ods6 As Fw.Win.bCheckEdit
  Friend WithEvents BLayoutControlItem25ods6 As Fw.Win.bLayoutControlItem
  Friend WithEvents BCheckEditUplPrenosDP As Fw.Win.bCheckEdit
  Friend WithEvents BLayoutControlItem7 As Fw.Win.bLayoutControlItem
  Friend WithEvents BLookUpEditSpecialnyUcet As Fw.Win.bLookUpEditXpc
  Friend WithEvents laySpecialnyUcet As Fw.Win.bLayoutControlItem
  Friend WithEvents BEmptySpaceItem6 As Fw.Win.bEmptySpaceItem
  Friend WithEvents BEmptySpaceItemSpecialneUctoUdaje As Fw.Win.bEmptySpaceItem
  Friend WithEvents BLookUpEditSpecDruhUctDokl As Fw.Win.bLookUpEditXpc
  Friend WithEvents laySpecialnyDruhUctDokl As Fw.Win.bLayoutControlItem
  Friend WithEvents BLookUpEditXpcDokladPreFV As Fw.Win.bLookUpEditXpc
  Friend WithEvents BLayoutControlItemDokladPreFV As Fw.Win.bLayoutControlItem
  Friend WithEvents BCheckEditPriUkladaniDokladuNerobitPrepocetSkladu As Fw.Win.bCheckEdit
  Friend WithEvents layPriUkladaniDokladuNerobitPrepocetSkladu As Fw.Win.bLayoutControlItem
  Friend WithEvents BEmptySpaceItemMedziNapojNaObjAPrepocetSkladu As Fw.Win.bEmptySpaceItem
  Friend WithEvents BCheckEditObjNerobitRezervaciu As Fw.Win.bCheckEdit
  Friend WithEvents layObjNerobitRezervaciu As Fw.Win.bLayoutControlItem
  Friend WithEvents BEmptySpaceItem7 As Fw.Win.bEmptySpaceItem
  Friend WithEvents BCheckEditZaokruhlitBlocekPodlaFenrevel As Fw.Win.bCheckEdit
  Friend WithEvents layZaokruhlitBlocekPodlaFenrevel As Fw.Win.bLayoutControlItem

  Public Sub New()
    MyBase.New()
    ' Toto volanie je vyžadované Windows Form Designerom.
    InitializeComponent()
  End Sub
  ''' <summary>
  ''' Only this overload calls `InitProperties`. It runs after `InitializeComponent`, so it sees the
  ''' designer-built controls. The parameterless overload stops after `InitializeComponent`.
  ''' </summary>
  Public Sub New(ByVal EDP As EditDetailParametre)
    MyBase.New(EDP)
    ' Toto volanie je vyžadované Windows Form Designerom.
    InitializeComponent()
    InitProperties()
  End Sub

  ''' <summary>
  ''' `CType` passes `Nothing` through unchanged. If `EditObject` holds something other than a
  ''' `tDokladTyp`, it throws `InvalidCastException`.
  ''' </summary>
  Private ReadOnly Property EditObjectDokladTyp() As tDokladTyp
    Get
      Return CType(EditObject, tDokladTyp)
    End Get
  End Property

  ''' <summary>
  ''' Same cast pattern as above, applied to the base form's `AplikaciaData`. It assumes the
  ''' application data is an `AplikaciaDataEcosun`.
  ''' </summary>
  Private ReadOnly Property ADE() As AplikaciaDataEcosun
    Get
      Return CType(AplikaciaData, AplikaciaDataEcosun)
    End Get
  End Property

  ''' <summary>
  ''' Runs an XPO LINQ query through the form's `EditUnitOfWork` and counts `tDokladFS` records
  ''' whose `Typ` has the same `Oid` as the argument. A count of 3 yields True and a count of 0
  ''' yields False. The result is assigned to the function name instead of a `Return` statement.
  ''' </summary>
  Private Function UzJePouzityNaDoklade(Typ As tDokladTyp) As Boolean
    UzJePouzityNaDoklade = (From x As tDokladFS In New DevExpress.Xpo.XPQuery(Of tDokladFS)(EditUnitOfWork) Where x.Typ.Oid = Typ.Oid).Count > 0
  End Function

#Disable Warning IDE1006 ' Benennungsstile
  ''' <summary>
  ''' The initializer runs right after `MyBase.New` and before `InitializeComponent`, so the flag is
  ''' True on every new instance.
  ''' </summary>
  Private lNeboloBindovanie As Boolean = True

#Enable Warning IDE1006 ' Benennungsstile

  ''' <summary>
  ''' These five data sources start as `Nothing`, so any code reading them must allow for an
  ''' unassigned source. The first three are `XPCollectionSun` collections; the last two are plain
  ''' WinForms `BindingSource` objects.
  ''' </summary>
  Private DataSourcePreNulovu As XPCollectionSun = Nothing
  Private DataSourcePreZakladnuZnizenu As XPCollectionSun = Nothing
  Private DataSourcePreZakladnuZnizenu2 As XPCollectionSun = Nothing
  Private DataSourcePreAgendu As System.Windows.Forms.BindingSource = Nothing
  Private DataSourcePrePokladnu As System.Windows.Forms.BindingSource = Nothing

End Class
