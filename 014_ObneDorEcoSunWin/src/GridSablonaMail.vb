' Lists mail templates in a grid form. On Load it creates a new unit of work from the application
' data, wraps the tSablonaMail records in a server-mode collection, and initialises the panel with
' EditSablonaMail as the edit form.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraTab
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Public Class GridSablonaMail

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParam As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)

        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()
    End Sub

    Private Sub GridSablonaMail_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim tUow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim tDS As New XPServerCollectionSourceSun(tUow, GetType(tSablonaMail))
        ' In design mode the method exits before the panel is initialised, although the unit of
        ' work and the collection are already created.
        If Systemove.IsDesignMode Then
            Exit Sub
        End If
        uPanelSablonaMail.InitAsParent(tDS, GetType(EditSablonaMail), AplikaciaWin, False, False)
    End Sub


End Class
