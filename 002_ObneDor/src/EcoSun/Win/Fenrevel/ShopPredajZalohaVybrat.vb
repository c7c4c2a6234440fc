' Shows the saldo records selected by a criteria built from the unit of work, the application data
' and VarSymbolPreFilter, and lets the user confirm one. On load, the grid data source is built
' and the grid gets focus. cmdOK then reads the focused row into Saldo, sets DialogResult to OK
' and closes the form. Enter and Escape are routed to the OK and cancel buttons. When the GarneLin
' flag is on and exactly one row matches, Saldo is filled during load and OK is clicked
' automatically.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class ShopPredajZalohaVybrat
    Inherits bXtraFormEcoSun

#Region "Datove polozky"
    ''' <summary>
    ''' Set by cmdOK_Click or the single-match path; stays Nothing if the form is closed through
    ''' cmdZrusit.
    ''' </summary>
    Public ReadOnly Property Saldo As tSaldo
    Private ReadOnly Uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Must be assigned before the form loads, because InicializaciaData reads it when building the
    ''' filter.
    ''' </summary>
    Friend Property VarSymbolPreFilter As String

#End Region

#Region "Vracia hodnoty z precitaneho riadku"
    Private Function VratSaldo() As tSaldo
        ' Casts the focused view to GridView to get its focused row handle, then returns that
        ' row's object as tSaldo.
        Return UPanelGridZoznam.GridControl.FocusedView.GetRow(DirectCast(UPanelGridZoznam.GridControl.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle)
    End Function

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(pAplikaciaWin As AplikaciaWin, pParentForm As Form, pUow As UnitOfWorkEcoSun)
        MyBase.New(pAplikaciaWin)

        ' Toto volanie je vyžadované Návrhárom.
        InitializeComponent()

        Me.Icon = pParentForm.Icon

        ' The parameterless constructor leaves Uow as Nothing, so only this constructor prepares
        ' the form for loading data.
        Uow = pUow
    End Sub

#Region "Init form"
    Private Sub InicializaciaData()
        Dim vQF As CriteriaOperator = DataSpolfunEcoSun.DajCriteriaZalohy(Uow, AplikaciaDataEcoSun, Me.VarSymbolPreFilter)

        Dim vZoznamZaloh As New XPServerCollectionSourceSun(Uow, GetType(tSaldo), vQF, False)

        UPanelGridZoznam.DC_Postfix = "SHOP_zalohy"
        UPanelGridZoznam.SkrytAZakazatEditTlacitka()
        UPanelGridZoznam.InitAsParent(vZoznamZaloh, Nothing, AplikaciaWin, False, False)

        ' Reuses the grid's criteria vQF, so with one visible row FindObject returns that same
        ' record. For example, one match gives DataRowCount 1, Saldo is set, and Load confirms
        ' without user input.
        If Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.GarneLin Then
            If UPanelGridZoznam.GridView.DataRowCount = 1 Then
                Dim vSaldo As tSaldo = Uow.FindObject(Of tSaldo)(vQF)
                _Saldo = vSaldo
            End If
        End If
    End Sub

    Private Sub InicializaciaDesign()
        UPanelGridZoznam.GridControl.Select()
    End Sub
#End Region

#Region "Callbacky"
    Private Sub ShopPredajZalohaVybrat_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

        InicializaciaData()
        InicializaciaDesign()
        ' cmdOK_Click replaces Saldo with the focused row, which is the only row here.
        If Saldo IsNot Nothing Then Me.cmdOK.PerformClick()
    End Sub
#End Region

#Region "Stlacena klavesa"
    Private Sub BoloStlaceneEnter(ByRef VyprazdnitBuffer As Boolean)
        SpolFun.DebugPrint("Záloha použiť Enter")
        VyprazdnitBuffer = True
        Me.cmdOK.PerformClick()
    End Sub

    Private Sub BoloStlaceneEsc(ByRef VyprazdnitBuffer As Boolean)
        SpolFun.DebugPrint("Záloha použiť ESC")
        VyprazdnitBuffer = True
        Me.cmdZrusit.PerformClick()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        Dim VyprazdnitBuffer As Boolean = False

        Select Case keyData
            Case Keys.Enter
                BoloStlaceneEnter(VyprazdnitBuffer)

            Case Keys.Escape
                BoloStlaceneEsc(VyprazdnitBuffer)

        End Select

        'vyprázdni buffer (aby už nelietal)
        If VyprazdnitBuffer Then
            ' Replaces the message with an empty one before the base handler, so the handled key
            ' is not acted on again.
            msg = New Message()
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

#End Region

#Region "Gombiky"
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles cmdOK.Click
        _Saldo = VratSaldo()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdZrusit_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles cmdZrusit.Click
        Me.Close()
    End Sub


#End Region

#Region "Default rozlozenie designeru"
    Private Sub pbLayoutControlHlavne_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles bLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
#End Region

End Class
End Namespace
