' Diary variant of the task grid. It hides the task-specific filter bar items and turns every
' newly added entry into a finished, non-task record with no deadline and no responsible person.
Imports ObneDor.Fw.Data
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Public Class uPanelGridUlohaDennik
    Inherits uPanelGridUloha

    Public Sub New()
        MyBase.New()


        InitializeComponent()

        BarEditItemDokoncene.Visibility = BarItemVisibility.Never
        BarEditItemKategorie.Visibility = BarItemVisibility.Never
        BarEditItemTypPripadu.Visibility = BarItemVisibility.Never
        BarEditItemZodpovedny.Visibility = BarItemVisibility.Never
        BarStaticItemVyber.Visibility = BarItemVisibility.Never


    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()

        ' This item is hidden after the base PoInit has run, so whatever that call sets for this
        ' check item is overridden.
        BarCheckItemSkryteUlohy.Visibility = BarItemVisibility.Never

    End Sub

    Private Sub uPanelGridUlohaDennik_PredEditFormShow(EditFormular As _frmEditDetail) Handles Me.PredEditFormShow

        If TypeOf EditFormular Is EditUlohaBase Then
            ' Only new records are preset; editing an existing entry keeps its stored values.
            If EditFormular.EditMod = EditMod.vPridavany Then
                CType(EditFormular, EditUlohaBase).EditUloha.Dokoncene = True
                CType(EditFormular, EditUlohaBase).EditUloha.Uloha = False
                CType(EditFormular, EditUlohaBase).EditUloha.Termin = Nothing
                CType(EditFormular, EditUlohaBase).EditUloha.Zodpovedny = Nothing
            End If
        End If

    End Sub

End Class
