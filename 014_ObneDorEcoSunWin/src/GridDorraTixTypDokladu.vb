Imports ObneDor.Fw
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports System.ComponentModel
Imports DevExpress.XtraVerticalGrid
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.Fw.Base
Imports DevExpress.Pdf


Public Class GridDorraTixTypDokladu
    Inherits Fw.Win.bXtraForm

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)


        MyBase.New(lAplikaciaWin)

        ' Add any initialization after the InitializeComponent() call.
        InitializeComponent()

    End Sub

    Private Sub GridDorraTixTypDokladu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Exits in the designer before any unit of work or data source is created.
        If Systemove.IsDesignMode Then Exit Sub

        Dim mUow As New UnitOfWorkEcoSun(Me.AplikaciaData)
        ' No criteria is passed, unlike the e-mail picker, so the list is not filtered here.
        Dim ucd As New Fw.Data.XPServerCollectionSourceSun(mUow, GetType(tDorraTixTypDokladu))
        ' EditDorraTixTypDokladu is the editor the panel opens for an entry.
        UPanelGridZoznam.InitAsParent(ucd, GetType(EditDorraTixTypDokladu), Me.AplikaciaWin, False, False)

    End Sub


End Class
