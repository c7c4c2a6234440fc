' Edit form for one VAT report row: the parameterised constructor binds the row's number and
' description from its definition plus its amount, then fills two child grids. The document grid
' shows the PolozkyDPH collection, or PolozkyDphUzavrete with an archive caption when the parent
' report's DodatocneDP is set. Grid totals are enabled only once the form is shown.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Namespace EcoSun.Win.Pu
Public Class EditDphVykazRiadky
    Inherits _frmEditDetail

    Public ReadOnly Property EditObjectVykazRiadok As tDphVykazRiadok
        Get
            ' Throws InvalidCastException if the edited object is not a tDphVykazRiadok.
            Return CType(Me.EditObject, tDphVykazRiadok)
        End Get
    End Property

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        InitializeComponent()
        ' InitPanels reads EditObjectVykazRiadok.Vykaz, so this path needs a valid row.
        If Not Systemove.IsDesignMode Then InitProperties()
    End Sub
    Private Sub InitProperties()
        Me.BindXpoTextEdit(Me.BTextEditRiadok, "Definicia.Riadok")
        Me.BindXpoTextEdit(Me.BTextEditPopis, "Definicia.Popis")
        Me.BindXpoTextEdit(Me.BSpinEditSuma, "Suma")

        InitPanels()

    End Sub

    Public Overrides Sub InitPanels()

        UPanelGridDPH1.ZobrazitBarNadpis = False
        Dim sCriteria As String
        If Me.EditObjectVykazRiadok.Vykaz.DodatocneDP Is Nothing Then
            sCriteria = "PolozkyDPH"
            Me.grpDoklady.Text = "Doklady"
        Else
            sCriteria = "PolozkyDphUzavrete"
            Me.grpDoklady.Text = "Doklady (archív)"
        End If

        Me.UPanelGridDPH1.InitAsChildEdit(Me.EditObject, sCriteria, GetType(EditDph), Me.AplikaciaWin, True, Nothing, True)


        Me.UPanelGridDetaily.InitAsChildEdit(Me.EditObject, "Detaily", GetType(EditDphVykazDetail), Me.AplikaciaWin, True, Nothing, True)
    End Sub
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub EditDphVykazRiadky_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The null-conditional call does nothing when the grid has no column helper.
        Me.UPanelGridDPH1.oStlpceHelper?.ZistiaZapniSumary()
    End Sub
End Class
End Namespace
