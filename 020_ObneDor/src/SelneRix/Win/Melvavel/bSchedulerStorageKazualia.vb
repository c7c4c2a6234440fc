' Written from its one caller (KalendarKazualie, the calendar of planned ceremonies): the storage it makes with the
' application's data, binds to tMelvavelPlanKazualii records (appointments) and to the users of
' tMelvavelPlanKazualii.GetResourcesCollection (resources), mapped as 014's bSchedulerStorageUloha maps tasks.
Imports DevExpress.XtraScheduler

Namespace SelneRix.Win.Melvavel
Public Class bSchedulerStorageKazualia
    Inherits ObneDor.Fw.Win.bSchedulerStorage

    Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        MyBase.New()
        Dim AptMappings As AppointmentMappingInfo = MyBase.Appointments.Mappings
        AptMappings.AppointmentId = "Oid"
        AptMappings.AllDay = "CelyDen"
        AptMappings.Description = "PopisKazualie"
        AptMappings.Start = "Termin"
        AptMappings.End = "TerminDo"
        AptMappings.Label = "Label"
        AptMappings.Location = "Miesto"
        AptMappings.ResourceId = "Zodpovedny!Key"
        AptMappings.Status = "StavSchodzky"
        AptMappings.Subject = "Zadanie"
        AptMappings.Type = "TypSchodzky"
        MyBase.Resources.Mappings.Caption = "LoginMeno"
        MyBase.Resources.Mappings.Id = "Oid"
    End Sub

End Class
End Namespace
