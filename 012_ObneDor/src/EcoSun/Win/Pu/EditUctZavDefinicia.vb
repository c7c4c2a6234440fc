' Binds the editors to the Popis, Kod, PlatnostOd, PlatnostDo and DruhVykazu properties of the
' edited record, then sets up the panels.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu

Public Class EditUctZavDefinicia
    Inherits _frmEditDetail

    ''' <summary>
    ''' This constructor skips InitProperties, so no editor is bound.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' This must run after InitializeComponent, because it binds editors that
        ' InitializeComponent creates.
        InitProperties()
    End Sub

    ' inicializacia vlastnosti prvkov 
    Private Sub InitProperties()

        'TextEdit
        Me.BindXpoTextEdit(BTextEditCislo, "Popis")
        Me.BindXpoTextEdit(BTextEditKod, "Kod")
        Me.BindXpoTextEdit(BDateEditPlatnyOd, "PlatnostOd")
        Me.BindXpoTextEdit(BDateEditPlatnyDo, "PlatnostDo")

        ' Fills the combo from the eDruhVykazu enum values.
        Me.BindImageComboBoxEditEnum(BLookUpEditDruh, GetType(ObneDor.EcoSun.Data.eDruhVykazu), "DruhVykazu", False)

        InitPanels()

    End Sub

    ''' <summary>
    ''' The base class handles layout upgrades of the control.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub


End Class
End Namespace
