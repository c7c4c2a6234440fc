' Employee grid panel that sends the grid by e-mail through the main MDI form, opens an object
' tree from a toolbar button, and colours each row's text with the colour stored on its tKmen
' record.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Public Class uPanelGridZamestnanci
    Inherits ObneDor.Fw.Win.uPanelGrid

    Private ColorRed As Color

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overrides Sub posliEmailom()

        frmMDIEcoSunMain.posliEmailomObject(oAplikaciaWin, Me.GridView)

    End Sub

    Private Sub BarButtonItem1_ItemClick_1(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemStromObjektu.ItemClick
        frmMDIEcoSunMain.ZobrazStromObjektu(Me, oAplikaciaWin, Nothing, False)
    End Sub

    Private Sub uPanelGriZamestnanec_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        If Not Systemove.IsDesignMode Then
            NastavTreeBarItems(String.Format("Strom {0}", "Zamestnanec"), 5)
        End If

    End Sub

    Public Overrides Sub PoInit()

        Me.BarButtonItemMail.Visibility = BarItemVisibility.Always
        MyBase.PoInit()

    End Sub

    ''' <summary>
    ''' Runs for every painted cell. The row object is looked up by its handle and may be Nothing
    ''' for rows without data, such as group rows.
    ''' </summary>
    Private Sub gridView1_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridView.RowCellStyle
        Dim lRadek As Object = Me.GridView.GetRow(e.RowHandle)
        If lRadek IsNot Nothing Then
            If CType(lRadek, tKmen) IsNot Nothing Then
                Dim lFarba As Color = CType(lRadek, tKmen).Farba
                ' The record colour is skipped when it equals the cell background, so the text
                ' never becomes invisible against it.
                If Not lFarba.Equals(e.Appearance.GetBackColor()) Then
                    e.Appearance.ForeColor = lFarba
                    e.Appearance.Options.UseForeColor = True
                End If
            End If
        End If
    End Sub


End Class
