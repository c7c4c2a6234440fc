' A detail edit form for one tKontrolnyVykazRiadok binds its editors to the row's fields and sets
' up three child grids over the row's collections. The constructor that takes parameters does the
' binding and then calls InitPanels, except in design mode. InitPanels needs the row, its Vykaz
' and that Vykaz's VykazDPH to all exist, and it picks which DPH item collection to show. When the
' form is shown, it turns on summary rows in two of the grids.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu
Public Class EditKontrolnyVykazRiadky
    Inherits _frmEditDetail

    Public ReadOnly Property EditObjectRiadok As tKontrolnyVykazRiadok
        Get
            ' CType throws if EditObject is a different type, and returns Nothing when EditObject
            ' is Nothing.
            Return CType(EditObject, tKontrolnyVykazRiadok)
        End Get
    End Property

#Region "KONŠTRUKTOR"

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub
    Public Sub New(EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' This skips data binding and grid setup when the form is opened in the designer.
        If Fw.Base.Systemove.IsDesignMode = False Then
            InitProperties()
        End If
    End Sub
    Private Sub InitProperties()
        ' Dotted paths bind through the referenced Definicia object rather than the row itself.
        BindXpoTextEdit(BTextEditRiadok, "Definicia.Riadok")
        BindXpoTextEdit(BTextEditPopis, "Definicia.Popis")
        BindXpoTextEdit(BSpinEditSuma, "Suma")
        BindXpoTextEdit(BCalcEditBoldSumaDph, "SumaDph")
        BindXpoTextEdit(BCalcEditBoldSumaZaklad, "SumaZaklad")

        InitPanels()
    End Sub

    Public Overrides Sub InitPanels()
        UPanelGridDPH1.ZobrazitBarNadpis = False
        ' Any missing link in the chain yields Nothing and stops setup here, and the message
        ' records which link was missing.
        If EditObjectRiadok?.Vykaz?.VykazDPH Is Nothing Then
            Dim msg As String = $"Chyba - chýba väzba medzi výkazmi. Spustite prepočet DPH.{vbCrLf}Detail: Riadok={EditObjectRiadok Is Nothing};Vykaz={EditObjectRiadok?.Vykaz Is Nothing};VykazDPH={EditObjectRiadok?.Vykaz?.VykazDPH Is Nothing},"
            Throw New Exception($"{Fw.Data.GlobalDataError.VlastneErrory.ChybaAnoStacktraceNie}{msg}")
        End If

        Dim DataSourceMember As String
        ' With no DodatocneDP, the form shows the live PolozkyDPH. Otherwise it shows
        ' PolozkyDphUzavrete and marks the group title as archive.
        If EditObjectRiadok.Vykaz.VykazDPH.DodatocneDP Is Nothing Then
            DataSourceMember = "PolozkyDPH"
            grpDoklady.Text = "Doklady"
        Else
            DataSourceMember = "PolozkyDphUzavrete"
            grpDoklady.Text = "Doklady" & " (archív)"
        End If
        UPanelGridDPH1.InitAsChildEdit(
            EditObject,
            DataSourceMember,
            GetType(EditDph),
            AplikaciaWin,
            True,
            Nothing,
            True)

        UPanelGridDetaily.InitAsChildEdit(
            EditObject,
            "Detaily",
            GetType(EditKontrolnyVykazDetail),
            AplikaciaWin,
            True,
            Nothing,
            True)

        ' Unlike the other two grids, this one is given no edit form type.
        UPanelGridXml.InitAsChildEdit(
            EditObject,
            "RiadkyXml",
            Nothing,
            AplikaciaWin,
            True,
            Nothing,
            True)
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

#End Region

    Private Sub EditKontrolnyVykazRiadky_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' This runs on Shown, after the constructor has already initialized the grids.
        UPanelGridDPH1.ZapniSumarnyRiadok()
        ' Sumárny riadok pre panel Detaily
        UPanelGridDetaily.ZapniSumarnyRiadok()
    End Sub
End Class
End Namespace
