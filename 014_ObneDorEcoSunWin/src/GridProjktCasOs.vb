' Shows cases as scheduler resources with their calendar entries as appointments; at runtime the
' constructor opens one unit of work, builds both server-side collections on it and binds them to
' the panel's tree and scheduler storage.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

''' <summary> Zobrazenie kalendara pripadu </summary>
Public Class GridProjktCasOs

    Dim uow As UnitOfWorkEcoSun

    Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()
        ' Skipped in design mode, so the designer creates no unit of work and runs no query.
        If Not Systemove.IsDesignMode Then

            uow = New UnitOfWorkEcoSun(Me.AplikaciaData)
            ' Only cases with a DatumPoziadavky are loaded; this one source feeds both the tree
            ' and the scheduler resources, so both list the same cases.
            Dim rozdeli As New ObneDor.Fw.Data.XPServerCollectionSourceSun(uow, GetType(tPripad), DevExpress.Data.Filtering.CriteriaOperator.Parse("not Isnull(DatumPoziadavky)"), False)
            Dim calendar As New ObneDor.Fw.Data.XPServerCollectionSourceSun(uow, GetType(tPripadKalendar))

            Me.UPanelResourceTree1.uow = uow
            Me.UPanelResourceTree1.BResourceTree1.DataSource = rozdeli
            Me.UPanelResourceTree1.BResourceTree1.RefreshDataSource()
            Me.UPanelResourceTree1.BSchedulerStoragePripadKalendar1.Appointments.DataSource = calendar
            Me.UPanelResourceTree1.BSchedulerStoragePripadKalendar1.Resources.DataSource = rozdeli

            Me.UPanelResourceTree1.BSchedulerStoragePripadKalendar1.EnableReminders = False

            Me.UPanelResourceTree1.BResourceTree1.OptionsBehavior.AutoNodeHeight = True
        End If
    End Sub

End Class
