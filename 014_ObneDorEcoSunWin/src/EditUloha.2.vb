' Gives the edit form direct access to the scheduler control's appointment and resource storages
' and reports whether updates are currently suspended.
Imports ObneDor.Fw.Win

Partial Public Class EditUloha
    Inherits EditUlohaBase

    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox

    Protected ReadOnly Property Appointments As DevExpress.XtraScheduler.AppointmentStorage
        Get
            Return Me.control.Storage.Appointments
        End Get
    End Property

    Protected ReadOnly Property Resources As DevExpress.XtraScheduler.ResourceStorage
        Get
            Return Me.control.Storage.Resources
        End Get
    End Property

    Protected ReadOnly Property IsUpdateSuspended As Boolean
        Get
            ' Any positive count counts as suspended, so updates stay suspended until the count
            ' drops back to zero or below.
            Return suspendUpdateCount > 0
        End Get
    End Property

End Class
