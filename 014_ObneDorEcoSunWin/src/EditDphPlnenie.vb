' Provides an edit form for one VAT supply record (tDphPlnenie), binding its text, enum, check and
' lookup fields to the edit unit of work. Field editability depends on two things: the current
' user's access right "OPR_DphPlnenie" and whether the form is in browse mode. The checkbox
' handlers and the Load handler narrow the self-assessment lookup further. Changes to the VAT type
' relabel the reduced-rate account rows and show or hide them.
Imports ObneDor.Fw.Win

Public Class EditDphPlnenie
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Designer constructor; it does not call InitProperties, so no fields are bound or enabled.
    ''' </summary>
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' The base constructor runs first, then InitializeComponent creates the controls that
    ''' InitProperties binds; reversing this would bind to controls that do not exist yet.
    ''' </summary>
    Public Sub New(EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub

    ''' <summary>
    ''' Typed view of the base EditObject as the VAT supply record being edited.
    ''' </summary>
    Private ReadOnly Property EditObjekt() As ObneDor.EcoSun.Data.tDphPlnenie
        Get
            Return EditObject
        End Get
    End Property

    Private Sub InitProperties()

        BindXpoTextEdit(BTextEditDruhPlnenia, "Nazov")
        BindXpoTextEdit(bMemoEditPopis, "Popis")
        BindXpoTextEdit(BTextEditKod, "Kod")

        BindImageComboBoxEditEnum(BLookUpEditTypDPH, GetType(ObneDor.EcoSun.Data.eDphTyp1), "TypDph", False)
        BindImageComboBoxEditEnum(BLookUpEditPV, GetType(ObneDor.EcoSun.Data.eDphPV), "PV", False)

        BindXpoCheckEdit(BCheckEditSamozdanenie, "JeSamozdanenie")
        ' The self-assessment lookup lists other tDphPlnenie records through a server-side source,
        ' stores their Kod and shows Kod, TypDph and Nazov.
        BindXpoLookup(BLookUpEditSamozdanenie, "Kod", New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tDphPlnenie)), "Samozdanenie!", {"Kod", "TypDph", "Nazov"})

        ' Each account lookup offers analytic accounts matching DajCriteriaAnalytUcet that also
        ' belong to synthetic account "343".
        BindXpoLookup(BLookUpEditXpcUcetDphZakladna, "Ucet", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tUcetAnalytika), DevExpress.Data.Filtering.CriteriaOperator.And(ObneDor.EcoSun.Data.DataSpolfunEcoSun.DajCriteriaAnalytUcet(), DevExpress.Data.Filtering.CriteriaOperator.Parse("Syntetika.Ucet=?", "343"))), "UcetDphZakladna!", {"Ucet", "Nazov", "Typ"})
        BindXpoLookup(BLookUpEditXpcUcetDphPrvaZnizena, "Ucet", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tUcetAnalytika), DevExpress.Data.Filtering.CriteriaOperator.And(ObneDor.EcoSun.Data.DataSpolfunEcoSun.DajCriteriaAnalytUcet(), DevExpress.Data.Filtering.CriteriaOperator.Parse("Syntetika.Ucet=?", "343"))), "UcetDphZnizena!", {"Ucet", "Nazov", "Typ"})
        BindXpoLookup(BLookUpEditXpcUcetDphDruhaZnizena, "Ucet", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tUcetAnalytika), DevExpress.Data.Filtering.CriteriaOperator.And(ObneDor.EcoSun.Data.DataSpolfunEcoSun.DajCriteriaAnalytUcet(), DevExpress.Data.Filtering.CriteriaOperator.Parse("Syntetika.Ucet=?", "343"))), String.Format("{0}!", "UcetDphDruhaZnizena"), {"Ucet", "Nazov", "Typ"})

        ' VB evaluates this as (Pristup = Ziadny) = False, so fields open for any access level
        ' other than none, outside browse mode; the three account lookups are not toggled here.
        If AktualnyUzivatel.Pristup("OPR_DphPlnenie") = Fw.Data.ePristup.Ziadny = False AndAlso EditMod <> Fw.Win.EditMod.Prehliadanie Then

            BTextEditKod.Enabled = True
            BTextEditDruhPlnenia.Enabled = True
            bMemoEditPopis.Enabled = True
            BLookUpEditTypDPH.Enabled = True
            BLookUpEditPV.Enabled = True
            BCheckEditSamozdanenie.Enabled = True
            BLookUpEditSamozdanenie.Enabled = True
        Else

            BTextEditKod.Enabled = False
            BTextEditDruhPlnenia.Enabled = False
            bMemoEditPopis.Enabled = False
            BLookUpEditTypDPH.Enabled = False
            BLookUpEditPV.Enabled = False
            BCheckEditSamozdanenie.Enabled = False
            BLookUpEditSamozdanenie.Enabled = False
        End If
        ' At this point the self-assessment lookup may be enabled even though the checkbox is
        ' unchecked; NastavSamozdanenie corrects that on Load.
        InitPanels()

    End Sub

    Private Sub BCheckEditSamozdanenie_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditSamozdanenie.CheckedChanged
        NastavSamozdanenie()
    End Sub
    ''' <summary>
    ''' Repeats the permission test and, when it passes, ties the lookup's enabled state to the
    ''' checkbox.
    ''' </summary>
    Private Sub NastavSamozdanenie()
        If AktualnyUzivatel.Pristup("OPR_DphPlnenie") = Fw.Data.ePristup.Ziadny = False AndAlso EditMod <> Fw.Win.EditMod.Prehliadanie Then
            BLookUpEditSamozdanenie.Enabled = BCheckEditSamozdanenie.Checked
        Else
            BLookUpEditSamozdanenie.Enabled = False
        End If
    End Sub

    Private Sub EditDphPlnenie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NastavSamozdanenie()
    End Sub

    Private Sub BLookUpEditTypDPH_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditTypDPH.EditValueChanged
        ' A new value of 100 renames the first row to the first reduced rate and shows the second
        ' reduced-rate account row; any other value hides that row.
        If CInt(CType(e, DevExpress.XtraEditors.Controls.ChangingEventArgs).NewValue) = 100 Then
            layUcetPrvejZnizenejDph.Text = "Účet prvej zníženej DPH"
            layUcetDruhejZnizenejDph.SetVisibility(True, True)
        Else
            layUcetPrvejZnizenejDph.Text = "Účet zníženej DPH"
            layUcetDruhejZnizenejDph.SetVisibility(False, False)
        End If
    End Sub

    ''' <summary>
    ''' Delegates layout upgrades to the base form's reset handler.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
