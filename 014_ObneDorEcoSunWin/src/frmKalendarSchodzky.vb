Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Xapi
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Public Class frmKalendarSchodzky
    Inherits bXtraForm
    ''' <summary>
    ''' Builds only the designer controls; no application data, panel or navigator wiring is set
    ''' up.
    ''' </summary>
    Sub New(lBezDat As Boolean)
        MyBase.New()
        InitializeComponent()

    End Sub

    Sub New(lAplikacia As AplikaciaWinEcoSun)
        MyBase.New() ' This call is required by the designer.
        InitializeComponent() ' Add any initialization after the InitializeComponent() call.

        If Not DesignMode Then
            ' ked ziskame novy pos interface, ktory chceme pouzivat vsade kde pouzivame aplikaciaWin
            Me.AplikaciaWin = lAplikacia
            ' Add any initialization after the InitializeComponent() call.'
            Me.AplikaciaData = Me.AplikaciaWin.AplikaciaData
            Me.LayNew.oAplikaciaData = Me.AplikaciaData

            Me.UPanelKalendar1.DataovyNavigato = Me.BDateNavigator1

            Me.UPanelKalendar1.Inicializacia(lAplikacia)
            Me.UPanelKalendar1.AppointmentLabelEdit1 = Me.AppointmentLabelEdit1

            ' The designer sets BSchedulerStorageUloha1 to Nothing, so the storage is read
            ' only after Inicializacia.
            Me.AppointmentLabelEdit1.Storage = Me.UPanelKalendar1.BSchedulerStorageUloha1

            Me.BDateNavigator1.SchedulerControl = Me.UPanelKalendar1.BSchedulerControl1


        End If
    End Sub

    Private Sub frm_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        If Not DesignMode Then
            ' Activated fires each time the window regains focus, so the collections reload on
            ' every return to it.
            Me.UPanelKalendar1.ReloadCollectionsPoAktivacii()
        End If
    End Sub

    Private Sub frmKalendarSchodzky_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Shown fires once, after the form is first displayed at its real size.
        If Not DesignMode Then
            'nastav rozmery score kalendaru
            Me.UPanelKalendar1.NastavRozmeryPreKalendarView()
        End If
    End Sub


    Private Sub AppointmentLabelEdit1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AppointmentLabelEdit1.SelectedIndexChanged
        Me.UPanelKalendar1.BSchedulerStorageUloha1.RefreshData()
    End Sub

    ''' <summary>
    ''' The designer sets LayoutVersion to "3", so a layout saved under any other version, such
    ''' as "2", is dropped for the default.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Typically, this method happens when an older version of an application is upgraded to a newer one.

        ' Get the current layout version
        Dim layoutVersion As String = CType(sender, bLayoutControl).LayoutVersion

        ' If the stream layout version differs from the current layout version, the default layout is restored
        ' and the saved layout is discarded.
        If e.PreviousVersion <> layoutVersion Then
            Me.BLayoutControl1.RestoreDefaultLayout()
            Return
        End If


    End Sub

End Class
