Imports System.Net.Mail
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.iCalendar
Imports ObneDor.Fw.Win
''' <summary>
''' Základný návrh tohto Storage je založený na propozíciách, ktoré popisujú naše zoznamy, a budeme mať dostatočnú fantáziu k doplneniu chýbajúcich vlastností.
''' </summary>
Public Class bSchedulerStorageProjektUloha
    Inherits bSchedulerStorage

    Public Sub New(lAplikaciaData As Fw.Data.AplikaciaData)
        MyBase.New


        ' ************************************************************************************************
        'Setup Storage Properties
        ' ************************************************************************************************
        Dim AptMappings As DevExpress.XtraScheduler.AppointmentMappingInfo = Appointments.Mappings
        ' Appointments are the project tasks. Each mapping string must match a property name of
        ' the bound objects, and a misspelt name is not caught at compile time.
        SetAppointmentMappings(AptMappings)


        'Setup Custom Properties
        Dim AptCustomFieldMappings As AppointmentCustomFieldMappingCollection = Appointments.CustomFieldMappings
        SetCustomMappings(AptCustomFieldMappings)


        'Setup Resource Collection Properties ()
        Dim ResourceMappings As ResourceMappingInfo = Resources.Mappings
        SetResourceMappings(ResourceMappings)
    End Sub

#Region "Mapping"
    ''' <summary>
    ''' Nastavenie vlastných mape
    ''' </summary>
    ''' <param name="AptCustomFieldMappings">Trieda premenných</param>
    Private Sub SetCustomMappings(ByVal AptCustomFieldMappings As AppointmentCustomFieldMappingCollection)
        ' Exposing Oid as a custom field lets handlers get from an appointment back to its task
        ' object.
        Dim fldOid As AppointmentCustomFieldMapping = New AppointmentCustomFieldMapping("Oid", "Oid")
        AptCustomFieldMappings.Add(fldOid)

    End Sub

    ''' <summary>
    ''' Nastavenie mapovania aktivít a trid
    ''' </summary>
    ''' <param name="AptMappings"></param>
    Private Shared Sub SetAppointmentMappings(ByVal AptMappings As AppointmentMappingInfo)


        AptMappings.AppointmentId = "Oid"
        AptMappings.AllDay = "CelyDen"
        AptMappings.Description = "PopisUlohy"
        AptMappings.Start = "Termin"
        AptMappings.[End] = "TerminDo"
        AptMappings.Label = "Label"
        ' In XPO, "Pripad!Key" gives the key of the referenced case, so each task is placed under
        ' its case as resource.
        AptMappings.ResourceId = "Pripad!Key"
        AptMappings.Status = "StavSchodzky"
        AptMappings.Subject = "Zadanie"
        AptMappings.Type = "TypSchodzky"
    End Sub


    ''' <summary>
    ''' Nastavenie resource premenných - Úloha - Prípad
    ''' </summary>
    ''' <param name="ResourceMappings">Trieda resources</param>
    Private Shared Sub SetResourceMappings(ByVal ResourceMappings As ResourceMappingInfo)

        ResourceMappings.Caption = "Popis"
        ResourceMappings.Id = "Oid"
        ' This yields "Pripad.Oid", which nests a resource under its parent case.
        ResourceMappings.ParentId = String.Format("{0}.Oid", "Pripad")
    End Sub


    ''' <summary>
    ''' nastavenie pre zavislosti
    ''' </summary>
    ''' <param name="DependencyMapping"></param>
    Private Shared Sub SetDependencyMapping(DependencyMapping As DevExpress.XtraScheduler.AppointmentDependencyMappingInfo)
        DependencyMapping.DependentId = "DependentId"
        DependencyMapping.ParentId = "ParentId"
        DependencyMapping.Type = "Type"
    End Sub

#End Region
End Class
