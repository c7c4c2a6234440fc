Namespace EcoSun.Win.Fenrevel
Public Class EditDepartment
    Inherits Fw.Win._frmEditDetail
    Public ReadOnly Property EditObjectDepartment() As Data.tDepartment
        Get
            Return EditObject
        End Get
    End Property
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub EditDepartment_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.BindXpoTextEdit(BTextEditNazov, "Nazov")
        Me.BindXpoTextEdit(BCalcEditDph, "DphHladina")

        Me.BindXpoTextEdit(BCalcEditID, "ID")
        Me.BindXpoTextEdit(BCalcEditPoradie, "Poradie")
        Me.BindXpoCheckEdit(BCheckEditAktivny, "Aktivny")

        ' A new department gets its own key and takes its register from ParentObject, which must
        ' be a tRP or the cast fails.
        If EditMod = ObneDor.Fw.Win.EditMod.[New] Then
            EditObjectDepartment.Oid = System.Guid.NewGuid()
            EditObjectDepartment.Rp = DirectCast(ParentObject, ObneDor.EcoSun.Data.tRP)
        End If

        ' This must run after the block above, which sets Rp; otherwise a new department has no
        ' register here.
        If DirectCast(EditObjectDepartment.Rp, ObneDor.EcoSun.Data.tRP).Vyrobca = Data.eVyrobcaRP.obnedor Then
            BCalcEditDph.Enabled = False
        Else
            BCalcEditDph.Enabled = True
            ' Number, order and active flag are shown only for obnedor registers.
            BLayoutControlItemAktivny.ContentVisible = False
            LayoutControlItemPoradie.ContentVisible = False
            LayoutControlItemID.ContentVisible = False
        End If
    End Sub
    ' resetovanie pri upgrade verzie (FW 2.04.060)
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
