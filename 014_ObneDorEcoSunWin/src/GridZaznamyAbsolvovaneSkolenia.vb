' Shows tOsvedcenie records in a grid panel: when the form loads it creates a unit of work and a
' collection source over that type and hands the source to the panel.
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraTab
Imports DevExpress.XtraGrid.Views.Base

Public Class GridZaznamyAbsolvovaneSkolenia
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)  'volanie správneho konštruktora
        InitializeComponent()
    End Sub

    Private Sub GridZasah_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A fresh unit of work is made on each load, so the grid's objects live in their own
        ' session.
        Dim uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
        Dim ss As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(uow, GetType(tOsvedcenie))

        UPanelGridZaznamyAbsolvovaneSkolenia.InitAsParent(ss, Nothing, AplikaciaWin, False, False)
    End Sub


End Class
