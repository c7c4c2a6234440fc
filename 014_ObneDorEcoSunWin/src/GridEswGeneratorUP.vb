' Shows tEswGeneratorUP records in a parent grid panel that edits through EditEswGeneratorUP, with
' "Programy" and "Faktury" child panels tied to it. The panels are wired on Load, and only outside
' design mode, from the unit of work created in the constructor.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class GridEswGeneratorUP
    Inherits bXtraForm

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        lUow = New UnitOfWorkEcoSun(AplikaciaData)
        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        ' Chaining first creates the unit of work and the components, and only then do the grid
        ' parameters set the form mode.
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private lUow As UnitOfWorkSun

    Private UzivatelCol As XPServerCollectionSourceSun

    Private Sub GridVE_Load(sender As Object, e As EventArgs) Handles Me.Load

        If Systemove.IsDesignMode = False Then
            Dim lCollection = New XPServerCollectionSourceSun(lUow, GetType(tEswGeneratorUP))
            UPanelGridEswGeneratorUP.InitAsParent(lCollection, GetType(EditEswGeneratorUP), AplikaciaWin, False, False)

            UPanelGridEswModuly1.InitAsChildPanel(UPanelGridEswGeneratorUP, "Programy", GetType(EditEswModul), AplikaciaWin, False, False)

            ' Unlike the other two panels, this one is given no edit form type.
            UPanelGridFA.InitAsChildPanel(UPanelGridEswGeneratorUP, "Faktury", Nothing, AplikaciaWin, False, False)

        End If

    End Sub

End Class
