' Configures scheduler storage so that appointments and resources read their fields from named
' properties of the bound objects.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraScheduler
Imports ObneDor.EcoSun.Data


Public Class bSchedulerStoragePlanKalendar
    Inherits bSchedulerStorage


    Public Sub New(ByVal lAplikaciaData As AplikaciaData)

        ' The mappings are applied in the constructor, so they are in place before any data source
        ' is attached.
        Dim AppointmentMappings As AppointmentMappingInfo = MyBase.Appointments.Mappings
        SetAppointmentMappings(AppointmentMappings)
        Dim AptCustomFieldMappings As AppointmentCustomFieldMappingCollection = MyBase.Appointments.CustomFieldMappings
        SetCustomMappings(AptCustomFieldMappings)
        Dim ResourceMappings As ResourceMappingInfo = Me.Resources.Mappings
        SetResourceMappings(ResourceMappings)
    End Sub

    Private Sub SetCustomMappings(ByVal AptCustomFieldMappings As AppointmentCustomFieldMappingCollection)
    End Sub

    Private Shared Sub SetAppointmentMappings(ByVal AptMappings As AppointmentMappingInfo)
        ' Each appointment field is tied to a property name. For example, Start reads OdDatum, End
        ' reads DoDatum, AllDay reads CelyDen and Subject reads Popis.
        AptMappings.AppointmentId = "Oid"
        AptMappings.AllDay = "CelyDen"
        AptMappings.Description = "TypSviatku"
        AptMappings.Start = "OdDatum"
        AptMappings.End = "DoDatum"
        AptMappings.ResourceId = " "
        AptMappings.Subject = "Popis"
        AptMappings.Label = "Label"

    End Sub

    Private Shared Sub SetResourceMappings(ByVal ResourceMappings As ResourceMappingInfo)
        ' Resources are keyed by Oid and labeled with LoginMeno.
        ResourceMappings.Caption = "LoginMeno"
        ResourceMappings.Id = "Oid"
    End Sub

End Class
