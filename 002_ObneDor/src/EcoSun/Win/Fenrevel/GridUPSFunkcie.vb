' Form that lists tDokladVE records in a read-only grid. When loaded outside the designer, it
' first builds a unit of work and a filtered collection. It then binds that collection to
' PanelGridUPSFunkcie. The filter keeps records with BalikyDnesne set to True and DPDPoslane,
' SDSPoslane and Kurier123Poslane all set to False.
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports System.Drawing.Image
Imports System.Drawing.Imaging
Imports System.Drawing
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data.Enums
Imports ObneDor.Fw.Win.Sprava

Imports ObneDor.Fw.Data.Json
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.XtraReports.UI
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.XtraEditors.Filtering.Templates
Imports ObneDor.Fw.Win.Sprava.ReportData
Imports DevExpress.XtraEditors.Filtering.Templates.Quarter

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' GridUPSFunkcie
''' </summary>
Public Class GridUPSFunkcie

    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            ' Throws InvalidCastException if the base application data is not an
            ' AplikaciaDataEcosun.
            Return DirectCast(MyBase.AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    ''' <summary>
    ''' Stays Nothing until InicializaciaData runs on Load; both fields share one unit of work.
    ''' </summary>
    Private Zoznam As XPCollectionSun(Of tDokladVE)
    Private Uow As UnitOfWorkEcoSun

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(pAplikaciaWin As AplikaciaWin, pParentForm As System.Windows.Forms.Form)
        MyBase.New(pAplikaciaWin)
        InitializeComponent()
        ' pParentForm must not be Nothing, or reading its Icon fails.
        Me.Icon = pParentForm.Icon

    End Sub


    Private Sub InicializaciaData()
        Uow = New UnitOfWorkEcoSun(Me.ADE)
        ' The four ? placeholders take the trailing values in order: True for BalikyDnesne, then
        ' False for each of the three other flags.
        Zoznam = New XPCollectionSun(Of tDokladVE)(Uow,
                                                   CriteriaOperator.Parse(String.Format("{0} = ? and {1}=? and {2}=? and {3}=?", "BalikyDnesne", "DPDPoslane", "SDSPoslane", "Kurier123Poslane"), True, False, False, False))


    End Sub

    Private Sub InicializaciaDesign()

        PanelGridUPSFunkcie.DC_Postfix = "UPS"
        PanelGridUPSFunkcie.ZobrazitBarNadpis = False
        PanelGridUPSFunkcie.ZapniLenPrezeranie()
        PanelGridUPSFunkcie.InitAsParent(Zoznam, Nothing, AplikaciaWin, False, False, Nothing)
        PanelGridUPSFunkcie.GridView.MoveLast()
        PanelGridUPSFunkcie.GridView.MoveFirst()

    End Sub

    Private Sub GridUPSFunkcie_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Skipping here keeps the designer from opening a unit of work.
        If Systemove.IsDesignMode Then
            Exit Sub
        End If
        ' Data must be built first, because InicializaciaDesign passes Zoznam to InitAsParent.
        InicializaciaData()
        InicializaciaDesign()

    End Sub

End Class
End Namespace
