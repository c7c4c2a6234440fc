' Shows one record's fields in an edit form: the editors are bound to named properties of the
' record, and two image combo boxes are filled from enum types. The bindings are only set up by
' the constructor that takes edit parameters.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data

Public Class EditDmvSadzba
    Inherits Fw.Win._frmEditDetail
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Hands the parameters to the base form first, then builds the controls, and only then binds
    ''' them, so the bindings have controls to attach to.
    ''' </summary>
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()

        InitProperties()
    End Sub
    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditCislo, "PoradoveCislo")
        BindXpoTextEdit(BTextEditNazov, "PopisSadzby")
        BindXpoTextEdit(BTextEditSadzbaZakladna, "SadzbaZakladna")
        BindXpoTextEdit(BTextEditObjemMotoraOd, "ObjemMotoraOd")
        BindXpoTextEdit(BTextEditObjemMotoraDo, "ObjemMotoraDo")
        BindXpoTextEdit(BTextEditHmotnostVozidlaOd, "HmotnostVozidlaOd")
        BindXpoTextEdit(BTextEditHmotnostVozidlaDo, "HmotnostVozidlaDo")

        BindXpoTextEdit(BTextEditPocetNapravOd, "PocetNapravOd")
        BindXpoTextEdit(BTextEditPocetNapravDo, "PocetNapravDo")

        BindXpoTextEdit(BTextEditExtCislo, "SadzbaZakladna")

        BindImageComboBoxEditEnum(BImageComboBoxTypVozidla, GetType(eDmvSadzbaTypVozidla), "TypVozidla", False)
        BindImageComboBoxEditEnum(BImageComboBoxTypNaprav, GetType(eDmvTypHnacichNaprav), "TypHnacichNaprav", False)


        ' Runs after every binding is registered.
        InitPanels()
    End Sub

    Private Sub EditHS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Hands layout upgrades to the base form's reset routine.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub


End Class
