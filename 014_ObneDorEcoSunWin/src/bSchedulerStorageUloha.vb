' Sets up a DevExpress scheduler storage so that appointments and resources bind by property name
' to EcoSun data objects. The constructor first keeps the application data, then applies the
' standard appointment mappings, the custom field mappings and the resource mappings. The Obvofen
' flag on the shared application data decides whether appointments are grouped by their first
' category or by their responsible user. When the global custom-labels setting is on and the label
' table has rows, those rows replace the storage's label list. UnitOfWorkSun returns the session
' behind whatever appointment collection is later bound as the data source.
Imports ObneDor.EcoSun.Data

Public Class bSchedulerStorageUloha
	Inherits Fw.Win.bSchedulerStorage
	''' <summary>
	''' Each custom field is mapped under the same name as its data member. The names are public
	''' constants, so code outside this class can read these fields by the same keys.
	''' </summary>
	Public Const CustomFieldKalendarDisplayText As String = "KalendarDisplayText"
	Public Const CustomFieldKalendarDisplayTextBezMiesta As String = "KalendarDisplayTextBezMiesta"
	Public Const CustomFieldKalendarFarbaUzivatelaArgb As String = "KalendarFarbaUzivatelaArgb"
	Public Const CustomFieldKalendarFarbaAktivityArgb As String = "KalendarFarbaAktivityArgb"
	Public Const CustomFieldKalendarFarbaPodlaValue As String = "KalendarFarbaPodlaValue"
	Public Const CustomFieldKalendarForeColorArgb As String = "KalendarForeColorArgb"

	Private oAplikaciaData As AplikaciaDataEcosun
	''' <summary>
	''' Holds the resource mapping object taken from the base storage in the constructor.
	''' </summary>
	Public ResourceMappings As DevExpress.XtraScheduler.ResourceMappingInfo

	Public ReadOnly Property UnitOfWorkSun As UnitOfWorkEcoSun
		Get
			' The null-conditional operator returns Nothing when Appointments or its DataSource is
			' unset, for example before any collection has been bound.
			If Me.Appointments?.DataSource Is Nothing Then Return Nothing
			' CType throws InvalidCastException if the bound source is not an XPCollectionSun, or
			' if its session is not a UnitOfWorkEcoSun.
			Return CType(CType(Me.Appointments.DataSource, Fw.Data.XPCollectionSun).Session, UnitOfWorkEcoSun)
		End Get
	End Property

	Public Sub New(lAplikaciaData As Fw.Data.AplikaciaData)
		MyBase.New()

		' This must be set before the mapping calls below, because they read the Obvofen flag from
		' it.
		oAplikaciaData = CType(lAplikaciaData, AplikaciaDataEcosun)

		Dim AptMappings As DevExpress.XtraScheduler.AppointmentMappingInfo = MyBase.Appointments.Mappings
		SetAppointmentMappings(AptMappings)

		Dim AptCustomFieldMappings As DevExpress.XtraScheduler.AppointmentCustomFieldMappingCollection
		AptCustomFieldMappings = MyBase.Appointments.CustomFieldMappings
		SetCustomMappings(AptCustomFieldMappings)

		ResourceMappings = MyBase.Resources.Mappings
		SetResourceMappings(ResourceMappings)

		If oAplikaciaData.Nastavenia.Global.KalendarVlastneLabely Then
			' This separate unit of work is created only in this branch, only to load the label
			' rows.
			Dim lSession As New UnitOfWorkEcoSun(lAplikaciaData)

			Dim KalendarLabelCol As New Fw.Data.XPCollectionSun(Of tKalendarLabel)(lSession)
			' With an empty label table, Clear is never reached, so the storage keeps its default
			' labels.
			If KalendarLabelCol.Count > 0 Then

				Me.Appointments.Labels.Clear()
				Dim Sorting As New DevExpress.Xpo.SortingCollection()
				' Labels are added in ascending Id order, so the order of Ids decides each label's
				' position in the label collection.
				Sorting.Add(New DevExpress.Xpo.SortProperty(tKalendarLabel.Fields.Id.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
				KalendarLabelCol.Sorting = Sorting

				For Each Label As tKalendarLabel In KalendarLabelCol
					' Farba supplies the label colour, and Popis is passed as both the display
					' name and the menu caption.
					MyBase.Appointments.Labels.Add(Label.Farba, Label.Popis, Label.Popis)
				Next

			End If

		End If

	End Sub


	Private Sub SetCustomMappings(ByVal AptCustomFieldMappings As DevExpress.XtraScheduler.AppointmentCustomFieldMappingCollection)
		''Setup the required mappings. This is required to load appointments from a data source 
		''because the real data source may have different field names.
		Dim oidMapping As New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("Oid", "Oid")
		AptCustomFieldMappings.Add(oidMapping)

		Dim GoogleEntryIdMapping As New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("GoogleEntryId", "GoogleEntryId")
		AptCustomFieldMappings.Add(GoogleEntryIdMapping)

		Dim OutlookEntryIdMapping As New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("OutlookEntryId", "OutlookEntryId")
		AptCustomFieldMappings.Add(OutlookEntryIdMapping)

		Dim LogVytvorilLoginMapping As New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("LogVytvorilLogin", "LogVytvorilLogin")
		AptCustomFieldMappings.Add(LogVytvorilLoginMapping)

		Dim LogDatumZmenyMapping As New DevExpress.XtraScheduler.AppointmentCustomFieldMapping("LogDatumZmeny", "LogDatumZmeny")
		AptCustomFieldMappings.Add(LogDatumZmenyMapping)

		AptCustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping(CustomFieldKalendarDisplayText, CustomFieldKalendarDisplayText))
		AptCustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping(CustomFieldKalendarDisplayTextBezMiesta, CustomFieldKalendarDisplayTextBezMiesta))
		AptCustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping(CustomFieldKalendarFarbaUzivatelaArgb, CustomFieldKalendarFarbaUzivatelaArgb))

		AptCustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping(CustomFieldKalendarFarbaAktivityArgb, CustomFieldKalendarFarbaAktivityArgb))
		AptCustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping(CustomFieldKalendarFarbaPodlaValue, CustomFieldKalendarFarbaPodlaValue))
		AptCustomFieldMappings.Add(New DevExpress.XtraScheduler.AppointmentCustomFieldMapping(CustomFieldKalendarForeColorArgb, CustomFieldKalendarForeColorArgb))

	End Sub

	Private Sub SetAppointmentMappings(ByVal AptMappings As DevExpress.XtraScheduler.AppointmentMappingInfo)
		''Setup the required mappings. This is required to load appointments from a data source 
		''because the real data source may have different field names.
		AptMappings.AppointmentId = "Oid"
		AptMappings.AllDay = "CelyDen"
		AptMappings.Description = "PopisUlohy"
		AptMappings.Start = "Termin"
		AptMappings.End = "TerminDo"
		AptMappings.Label = "Label"
		AptMappings.Location = "Miesto"
		AptMappings.RecurrenceInfo = "Opakovanie"
		AptMappings.ReminderInfo = "Pripomienka"
		If oAplikaciaData.SpolocneAppData.Obvofen Then
			' In XPO, the "!Key" suffix binds to the key of the referenced object rather than to
			' the object itself. That key has to match the resource Id mapping, Oid, set in
			' SetResourceMappings.
			AptMappings.ResourceId = "Kategoria1!Key"
		Else
			AptMappings.ResourceId = "Zodpovedny!Key"
		End If

		AptMappings.Status = "StavSchodzky"
		AptMappings.Subject = "Zadanie"
		AptMappings.Type = "TypSchodzky"
	End Sub
	Private Sub SetResourceMappings(ByVal ResourceMappings As DevExpress.XtraScheduler.ResourceMappingInfo)
		If oAplikaciaData.SpolocneAppData.Obvofen Then
			' The resource caption follows the grouping: category name for Obvofen, user login
			' otherwise.
			ResourceMappings.Caption = "Nazov"
		Else
			ResourceMappings.Caption = "LoginMeno"
		End If
		' Resource ids use Oid, which is the key that the appointment ResourceId mapping resolves
		' to in both the Obvofen and non-Obvofen branches.
		ResourceMappings.Id = "Oid"
	End Sub
End Class
