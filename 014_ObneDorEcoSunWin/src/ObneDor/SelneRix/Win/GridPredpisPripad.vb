' Shows prescription-case records (tPredpisPripad) in a parent grid fed by a server-mode
' collection source, with a child grid of their tasks linked to it. The parameterised constructor
' must run first, because it supplies the form mode and the grid panel that the Load handler
' relies on. A shared helper opens a picker window instead and returns the selected record by
' reference.
Option Compare Text
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports System.Windows.Forms

Namespace Global.ObneDor.EcoSun.Win
Public Class GridPredpisPripad : Inherits bXtraFormSelneRix

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Chains to the basic constructor so the designer components exist before the template panel
    ''' is assigned as the form's grid panel.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
        Me.GridPanel = Me.PanelGridSablona

    End Sub

    Private Sub frmGridPosta_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Stops here in the designer, so no unit of work or data source is created.
        If Systemove.IsDesignMode Then
            Return
        End If

        Dim lUOW As New UnitOfWorkSelneRix(Me.AplikaciaData)
        Dim lSource = New XPServerCollectionSourceSun(lUOW, GetType(tPredpisPripad))

        Me.PanelGridSablona.InitAsParent(lSource, GetType(Global.ObneDor.SelneRix.Win.EditPredpisProjektu), Me.AplikaciaWin, False, False)

        If PanelGridSablona.Rezim = ePanelRezim.VyberAPripadne Then
            ' Under Option Compare Text this comparison ignores case, so a caption already set to
            ' the apply-template text in any casing is left unchanged.
            If Me.PanelGridSablona.BarButtonItemVyber1.Caption <> My.Resources.Pro_GridPredpisPripad_AplikovatSablonuNaPripad Then
                Me.PanelGridSablona.BarButtonItemVyber1.Caption = My.Resources.Pro_GridPredpisPripad_NovyPripadZoSablony
            End If
        End If

        Me.UPanelUlohy.InitAsChildPanel(Me.PanelGridSablona, "Ulohy", GetType(Win.EditPredpisUlohy), Me.AplikaciaWin, False, False)

        ' Adds activity image columns to the child task grid, one for planned and one for actual
        ' activity.
        Call uPanelGridProjektUloha.PridajStlpecObrazokAktivity(tUloha.Fields.PlanAktivita.PropertyName, UPanelUlohy)
        Call uPanelGridProjektUloha.PridajStlpecObrazokAktivity(tUloha.Fields.Aktivita.PropertyName, UPanelUlohy)

    End Sub

    Public Shared Sub ZobrazVyberPredpisu(lAplikaciaWin As AplikaciaWin, ByRef PredpisPripad As tPredpisPripad, zEditOkna As Boolean)

        Dim lUow As New UnitOfWorkSelneRix(lAplikaciaWin.AplikaciaData)
        Dim oVyber As VyberZGriduPriamo = New VyberZGriduPriamo(lAplikaciaWin, GetType(tPredpisPripad), PredpisPripad)
        oVyber.zobrazOkno(My.Resources.Pro_GridPredpisPripad_AplikovatSablonuNaPripad)
        ' The ByRef argument serves as both the initial selection and the result, and it is
        ' overwritten with whatever the picker holds as its main edit object.
        PredpisPripad = CType(oVyber.HlavnyEditObjekt, tPredpisPripad)

    End Sub

End Class
End Namespace
