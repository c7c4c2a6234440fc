' Edit form for a record with an ID, description, date and rate: the parameterised constructor
' builds the controls, then binds each editor to its persistent property, and layout upgrades go
' to the shared reset routine.
Imports DevExpress.XtraLayout
Imports DevExpress.XtraWizard.ViewInfo
Imports ObneDor.Fw
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class EditPracaTrieda
    Inherits _frmEditDetail

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.new(EDP)

        InitializeComponent()
        ' Must follow InitializeComponent, because the editors being bound are created there.
        InitProperties()

    End Sub

    Private Sub InitProperties()


        BindXpoTextEdit(BTextEditID, "IDTriedy")
        BindXpoTextEdit(BTextEditPopis, "Popis")
        BindXpoDateEdit(BDateEditDatum, "Datum")

        BindXpoTextEdit(BCalcEditSadzba, "Sadzba")

        InitPanels()
    End Sub

    Public Overrides Sub InitPanels()


    End Sub

    Private Sub EditHS_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
