' Scheduler storage that maps appointment and resource fields to property names of the bound data
' objects. The constructor takes the mapping objects from the Appointments and Resources storages
' and hands each to a setter, so the mappings are fixed once the storage is constructed.
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.XtraScheduler

Namespace Global.ObneDor.EcoSun.Win
Public Class bSchedulerStoragePripadKalendar

    Inherits ObneDor.Fw.Win.bSchedulerStorage

    Public Sub New()
        MyBase.New()
        Dim AptMappings As AppointmentMappingInfo
        Dim AptCustomFieldMappings As AppointmentCustomFieldMappingCollection
        Dim ResourceMappings As ResourceMappingInfo

        AptMappings = Me.Appointments.Mappings
        Me.SetAppointmentMappings(AptMappings)

        AptCustomFieldMappings = Me.Appointments.CustomFieldMappings
        Me.SetCustomMappings(AptCustomFieldMappings)

        ResourceMappings = Me.Resources.Mappings
        Me.SetResourceMappings(ResourceMappings)
    End Sub

    Private Sub SetCustomMappings(ByVal AptCustomFieldMappings As AppointmentCustomFieldMappingCollection)
    End Sub

    Private Shared Sub SetAppointmentMappings(ByVal AptMappings As AppointmentMappingInfo)
        ' Appointment mappings are skipped in design mode, leaving the designer with default
        ' mappings; the resource mappings below are set in both modes.
        If Not Systemove.IsDesignMode Then
            AptMappings.AppointmentId = "Oid"
            AptMappings.AllDay = "CelyDen"
            AptMappings.Description = "PopisTypu"
            AptMappings.Start = "DatumOd"
            AptMappings.End = "DatumDo"
            AptMappings.Label = "Label"
            ' Description and Subject both come from PopisTypu. ResourceId uses XPO's !Key
            ' notation to take the key of the Pripad reference, so each appointment matches the
            ' resource whose Id, mapped to Oid, equals that key.
            AptMappings.ResourceId = "Pripad!Key"
            AptMappings.Status = "TypSchodzky"
            AptMappings.Subject = "PopisTypu"
            AptMappings.Type = "StavSchodzky"
        End If
    End Sub

    Private Shared Sub SetResourceMappings(ByVal ResourceMappings As ResourceMappingInfo)
        ResourceMappings.Caption = "LoginMeno"
        ResourceMappings.Id = "Oid"
        ResourceMappings.ParentId = "Oid"
    End Sub

End Class
End Namespace
