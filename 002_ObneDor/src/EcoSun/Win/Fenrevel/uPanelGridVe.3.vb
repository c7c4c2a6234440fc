' Adds file, toolbar and period behaviour to a grid panel built on uPanelGrid, tied to the
' tDokladVE document type. Export and import hand the work to shared SpolFunES routines. The lock
' and unlock bar buttons call SpolfunOasis with the panel and its Uow. A print button opens a
' preview of the rptFaktura report.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.Fenrevel.Online
Imports ObneDor.EcoSun.Createeuro.Spolufunkcie
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win.XtraGridBase
Imports DevExpress.XtraEditors.Repository

Imports ObneDor.EcoSun.Win
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty


Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridVe
    Inherits ObneDor.Fw.Win.uPanelGrid
    Implements iFiscalEcoSunForm

    Private WithEvents gs As GridSaldo

#Region " Udalosti "
    Public Event Priebeh As PriebehEventHandler

#End Region

#Region " Vlastnosti "
    Private _ExportImport As Boolean


    ''' <summary>
    ''' Overrides the base property with a plain private field, so a value set here is kept only in
    ''' this class.
    ''' </summary>
    Public Overrides Property ExportImport As Boolean
        Get
            Return Me._ExportImport
        End Get
        Set(ByVal value As Boolean)
            Me._ExportImport = value
        End Set
    End Property

#End Region
    Public Overrides Sub ExportDoSuboru()
        SpolFunES.ExportDoSuboru(GetType(tDokladVE), Me)
    End Sub

    Public Overrides Sub ImportZoSuboru()
        SpolFunES.ImportZoSuboru(GetType(tDokladVE), Me)
    End Sub

    Public Overrides Sub SetBarBackgroundColor()
        Me.BarBackgroundColor = Konstanty.BackColorVE
    End Sub

    Private Sub BarButtonItemTlacFA_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemTlacFA.ItemClick
        ' CType throws unless the main form is a bXtraForm, and ParentForm must be set, because
        ' its Name is read.
        Dim rpt As New ReportPrehladBaseEcoSun(CType(AplikaciaWin.MainForm, bXtraForm), Nothing, Me, False, "rptFaktura", Me.Name, Me.ParentForm.Name, Nothing, False)

        rpt.ShowPreviewReport(Nothing, Nothing, False)
    End Sub
    Private Sub ZamokDokladu(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZamknutDoklad.ItemClick
        SpolfunOasis.UzamkniDoklad(Me, Me.Uow)
    End Sub

    Private Sub OdomknutDoklad(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOdomknutDoklad.ItemClick
        SpolfunOasis.Odomknidoklad(Me, Me.Uow)

    End Sub

    Public Overrides Sub NastavPoZmeneObdobia()
        ' Calling through MyBase runs the base ZmenObdobiePanelu even if this class overrides it,
        ' and only after the base period handling.
        MyBase.NastavPoZmeneObdobia()
        MyBase.ZmenObdobiePanelu()
    End Sub

End Class
End Namespace
