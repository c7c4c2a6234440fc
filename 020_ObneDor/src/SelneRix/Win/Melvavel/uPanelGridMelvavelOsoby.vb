' Grid panel for tMelvavelOsoba records, built on the framework's panel base class. PoInit enables
' drag and drop and, outside mode NONE, shows the mass-change button before running the base
' setup. The load handlers add the summary button and the tree items to the toolbar. New records
' opened in the edit form take their ClenCirkvi value from JeClen, and the same flag decides
' whether rows are colour-highlighted. The summary button runs a calculation over the panel's unit
' of work and then refreshes the grid.
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering

Namespace SelneRix.Win.Melvavel
Public Class uPanelGridMelvavelOsoby


    ''' <summary>
    ''' Copied into ClenCirkvi of each newly created record, and also gates the highlighting in
    ''' SetRowStyle.
    ''' </summary>
    Public JeClen As Boolean = True


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overrides Sub PoInit()
        MyBase.PovolDragDropNaPaneli = True
        ' In mode NONE the mass-change button keeps its designer visibility.
        If Rezim <> ePanelRezim.NONE Then
            BarButtonItemHromadnaZmena.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If
        MyBase.PoInit()
    End Sub


    Private Sub uPanelGridPraca_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Skipped at design time so the toolbar is only changed in the running application; the
        ' button goes in at index 9 of the main bar's links.
        If Not Fw.Base.Systemove.IsDesignMode Then
            Me.BarHlavny.ItemLinks.Insert(9, BarButtonItemPoratajSumar)
            BarButtonItemPoratajSumar.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If
    End Sub
    Public Overrides Sub HromadnaZmena()

    End Sub

    Private Sub lPredEditFormShow(ByVal EditFormular As Fw.Win._frmEditDetail) Handles Me.PredEditFormShow
        ' Only new records get the flag, so editing an existing record keeps its stored
        ' ClenCirkvi.
        If EditFormular.EditMod = Fw.Win.EditMod.EM_NEW Then
            Dim lZaloha = CType(EditFormular.EditObject, tMelvavelOsoba)

            lZaloha.ClenCirkvi = JeClen

        End If
    End Sub

    Private Sub BarButtonItem1_ItemClick_1(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemStromObjektu.ItemClick

    End Sub

    Private Sub uPanelGridOrganizacia_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        If Not Fw.Base.Systemove.IsDesignMode Then
            Me.NastavTreeBarItems("Strom {0}", 5)
        End If
    End Sub

    Private Sub BarButtonFoaf_Disposed(sender As Object, e As EventArgs)
        CType(sender, DevExpress.XtraBars.BarButtonItem).Links.Clear()
    End Sub

    Public Overrides Sub SetRowStyle()
        ' When JeClen is False, neither condition is added and the base SetRowStyle is not called.
        If JeClen Then
            Dim lStyleFormatCondition As New bStyleFormatConditionStatic()
            Dim lPozadieColor = System.Drawing.Color.FromArgb(254, 215, 215)
            Dim lForeColor = System.Drawing.Color.FromArgb(255, 6, 6)


            ' Rows where NezaplatilCrikevnyPoplatok is True get a light red background, and the
            ' next condition gives rows where NezaplatilZbierku is True red text.
            lStyleFormatCondition.Column = GridView.Columns("NezaplatilCrikevnyPoplatok")
            lStyleFormatCondition.Appearance.Options.HighPriority = True
            Me.AddFormatCondition(lStyleFormatCondition)
            lStyleFormatCondition.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
            lStyleFormatCondition.Value1 = True
            lStyleFormatCondition.Appearance.BackColor = lPozadieColor
            lStyleFormatCondition.ApplyToRow = True

            lStyleFormatCondition = New bStyleFormatConditionStatic()
            lStyleFormatCondition.Appearance.Options.HighPriority = True
            Me.AddFormatCondition(lStyleFormatCondition)
            lStyleFormatCondition.Column = GridView.Columns("NezaplatilZbierku")
            lStyleFormatCondition.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
            lStyleFormatCondition.Value1 = True
            lStyleFormatCondition.Appearance.ForeColor = lForeColor
            lStyleFormatCondition.ApplyToRow = True

            MyBase.SetRowStyle()
        End If
    End Sub
    Private Sub BarButtonItem2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPoratajSumar.ItemClick
        ' The calculation runs on the panel's unit of work, and RefreshData re-reads the grid so
        ' the new sums show.
        Dim lMelvavelVyp = New ecmvypocty(Uow, oAplikaciaData)
        lMelvavelVyp.PoratajSumarOsob()
        Me.GridView.RefreshData()

    End Sub

    Private Sub uPanelGridMelvavelOsoby_PredEditForm(EditMod As Fw.Win.EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm
        Dim lpocet As Integer = CInt(Uow.Evaluate(Of tMelvavelOsoba)(New AggregateOperand("", Aggregate.Count), Nothing))
    End Sub
End Class
End Namespace
