// Stand-in for Google.Apis.Calendar.v3 (CalendarService, EventsResource, CalendarListResource): requests of the
// Calendar REST API v3 made through the Google.Apis client runtime (ClientServiceRequest), as the generated
// library makes them.
using System;
using System.Collections.Generic;
using Google.Apis.Discovery;
using Google.Apis.Requests;
using Google.Apis.Services;
using Google.Apis.Util;

namespace Google.Apis.Calendar.v3
{
    public class CalendarService : BaseClientService
    {
        public const string Version = "v3";
        public static DiscoveryVersion DiscoveryVersionUsed = DiscoveryVersion.Version_1_0;
        public CalendarService() : this(new Initializer()) { }
        public CalendarService(Initializer initializer) : base(initializer)
        {
            // Only the Events and CalendarList resources are created, unlike the real
            // CalendarService, which also exposes Acl, Calendars, Channels, Colors, Freebusy and
            // Settings.
            Events = new EventsResource(this);
            CalendarList = new CalendarListResource(this);
        }
        public override IList<string> Features => new string[0];
        public override string Name => "calendar";
        public override string BaseUri => BaseUriOverride ?? "https://www.googleapis.com/calendar/v3/";
        public override string BasePath => "calendar/v3/";
        public override string BatchUri => "https://www.googleapis.com/batch/calendar/v3";
        public override string BatchPath => "batch/calendar/v3";

        /// <summary>OAuth 2.0 scopes of the Calendar API.</summary>
        public class Scope
        {
            /// <summary>
            /// Only three scopes are given, while the real class also has read-only variants such
            /// as calendar.events.readonly and calendar.settings.readonly.
            /// </summary>
            public static string Calendar = "https://www.googleapis.com/auth/calendar";
            public static string CalendarEvents = "https://www.googleapis.com/auth/calendar.events";
            public static string CalendarReadonly = "https://www.googleapis.com/auth/calendar.readonly";
        }
        /// <summary>
        /// CalendarEvents, present in Scope above, is missing here, unlike the real ScopeConstants,
        /// which carries the same scopes as Scope.
        /// </summary>
        public static class ScopeConstants
        {
            public const string Calendar = "https://www.googleapis.com/auth/calendar";
            public const string CalendarReadonly = "https://www.googleapis.com/auth/calendar.readonly";
        }

        public virtual EventsResource Events { get; }
        public virtual CalendarListResource CalendarList { get; }
    }

    /// <summary>Base of the calendar requests (the standard query parameters are left to the runtime's defaults).</summary>
    public abstract class CalendarBaseServiceRequest<TResponse> : ClientServiceRequest<TResponse>
    {
        protected CalendarBaseServiceRequest(IClientService service) : base(service) { }
        [RequestParameter("fields", RequestParameterType.Query)] public virtual string Fields { get; set; }
        [RequestParameter("quotaUser", RequestParameterType.Query)] public virtual string QuotaUser { get; set; }
        protected override void InitParameters()
        {
            base.InitParameters();
            RequestParameters.Add("fields", new Parameter { Name = "fields", IsRequired = false, ParameterType = "query" });
            RequestParameters.Add("quotaUser", new Parameter { Name = "quotaUser", IsRequired = false, ParameterType = "query" });
        }
        protected void AddPath(string name) => RequestParameters.Add(name, new Parameter { Name = name, IsRequired = true, ParameterType = "path" });
        protected void AddQuery(string name) => RequestParameters.Add(name, new Parameter { Name = name, IsRequired = false, ParameterType = "query" });
    }

    public class EventsResource
    {
        readonly IClientService service;
        public EventsResource(IClientService service) { this.service = service; }

        /// <summary>
        /// Only list, get, insert, update and delete are offered, whereas the real EventsResource
        /// also has patch, move, import, instances, quickAdd and watch.
        /// </summary>
        public virtual ListRequest List(string calendarId) => new ListRequest(service, calendarId);
        public virtual GetRequest Get(string calendarId, string eventId) => new GetRequest(service, calendarId, eventId);
        public virtual InsertRequest Insert(Data.Event body, string calendarId) => new InsertRequest(service, body, calendarId);
        public virtual UpdateRequest Update(Data.Event body, string calendarId, string eventId) => new UpdateRequest(service, body, calendarId, eventId);
        public virtual DeleteRequest Delete(string calendarId, string eventId) => new DeleteRequest(service, calendarId, eventId);

        public class ListRequest : CalendarBaseServiceRequest<Data.Events>
        {
            public ListRequest(IClientService service, string calendarId) : base(service) { CalendarId = calendarId; InitParameters(); }
            [RequestParameter("calendarId", RequestParameterType.Path)] public virtual string CalendarId { get; private set; }
            [RequestParameter("maxResults", RequestParameterType.Query)] public virtual int? MaxResults { get; set; }
            [RequestParameter("pageToken", RequestParameterType.Query)] public virtual string PageToken { get; set; }
            [RequestParameter("showDeleted", RequestParameterType.Query)] public virtual bool? ShowDeleted { get; set; }
            [RequestParameter("singleEvents", RequestParameterType.Query)] public virtual bool? SingleEvents { get; set; }
            [RequestParameter("q", RequestParameterType.Query)] public virtual string Q { get; set; }
            [RequestParameter("timeMin", RequestParameterType.Query)] public virtual string TimeMinRaw { get; private set; }
            [RequestParameter("timeMax", RequestParameterType.Query)] public virtual string TimeMaxRaw { get; private set; }
            [RequestParameter("updatedMin", RequestParameterType.Query)] public virtual string UpdatedMinRaw { get; private set; }
            public virtual DateTime? TimeMin { get => Data.Rfc3339.Parse(TimeMinRaw); set => TimeMinRaw = Data.Rfc3339.Format(value); }
            public virtual DateTime? TimeMax { get => Data.Rfc3339.Parse(TimeMaxRaw); set => TimeMaxRaw = Data.Rfc3339.Format(value); }
            public virtual DateTime? UpdatedMin { get => Data.Rfc3339.Parse(UpdatedMinRaw); set => UpdatedMinRaw = Data.Rfc3339.Format(value); }
            public override string MethodName => "list";
            public override string HttpMethod => "GET";
            public override string RestPath => "calendars/{calendarId}/events";
            protected override void InitParameters()
            {
                base.InitParameters();
                AddPath("calendarId");
                // The real list request also takes query parameters such as orderBy, timeZone,
                // syncToken and iCalUID, which cannot be set in this stub.
                foreach (var q in new[] { "maxResults", "pageToken", "showDeleted", "singleEvents", "q", "timeMin", "timeMax", "updatedMin" }) AddQuery(q);
            }
        }
        public class GetRequest : CalendarBaseServiceRequest<Data.Event>
        {
            public GetRequest(IClientService service, string calendarId, string eventId) : base(service) { CalendarId = calendarId; EventId = eventId; InitParameters(); }
            [RequestParameter("calendarId", RequestParameterType.Path)] public virtual string CalendarId { get; private set; }
            [RequestParameter("eventId", RequestParameterType.Path)] public virtual string EventId { get; private set; }
            public override string MethodName => "get";
            public override string HttpMethod => "GET";
            public override string RestPath => "calendars/{calendarId}/events/{eventId}";
            protected override void InitParameters() { base.InitParameters(); AddPath("calendarId"); AddPath("eventId"); }
        }
        public class InsertRequest : CalendarBaseServiceRequest<Data.Event>
        {
            readonly Data.Event body;
            public InsertRequest(IClientService service, Data.Event body, string calendarId) : base(service) { this.body = body; CalendarId = calendarId; InitParameters(); }
            [RequestParameter("calendarId", RequestParameterType.Path)] public virtual string CalendarId { get; private set; }
            protected override object GetBody() => body;
            public override string MethodName => "insert";
            public override string HttpMethod => "POST";
            public override string RestPath => "calendars/{calendarId}/events";
            /// <summary>
            /// Insert registers no query parameters of its own, unlike the real request, which also
            /// accepts sendUpdates, conferenceDataVersion, maxAttendees and supportsAttachments.
            /// </summary>
            protected override void InitParameters() { base.InitParameters(); AddPath("calendarId"); }
        }
        public class UpdateRequest : CalendarBaseServiceRequest<Data.Event>
        {
            readonly Data.Event body;
            public UpdateRequest(IClientService service, Data.Event body, string calendarId, string eventId) : base(service) { this.body = body; CalendarId = calendarId; EventId = eventId; InitParameters(); }
            [RequestParameter("calendarId", RequestParameterType.Path)] public virtual string CalendarId { get; private set; }
            [RequestParameter("eventId", RequestParameterType.Path)] public virtual string EventId { get; private set; }
            protected override object GetBody() => body;
            public override string MethodName => "update";
            public override string HttpMethod => "PUT";
            public override string RestPath => "calendars/{calendarId}/events/{eventId}";
            /// <summary>
            /// Update registers only the two path parameters, while the real request also accepts
            /// sendUpdates, conferenceDataVersion and maxAttendees.
            /// </summary>
            protected override void InitParameters() { base.InitParameters(); AddPath("calendarId"); AddPath("eventId"); }
        }
        public class DeleteRequest : CalendarBaseServiceRequest<string>
        {
            public DeleteRequest(IClientService service, string calendarId, string eventId) : base(service) { CalendarId = calendarId; EventId = eventId; InitParameters(); }
            [RequestParameter("calendarId", RequestParameterType.Path)] public virtual string CalendarId { get; private set; }
            [RequestParameter("eventId", RequestParameterType.Path)] public virtual string EventId { get; private set; }
            public override string MethodName => "delete";
            public override string HttpMethod => "DELETE";
            public override string RestPath => "calendars/{calendarId}/events/{eventId}";
            /// <summary>
            /// Delete registers only the two path parameters, while the real request also accepts
            /// sendUpdates.
            /// </summary>
            protected override void InitParameters() { base.InitParameters(); AddPath("calendarId"); AddPath("eventId"); }
        }
    }

    public class CalendarListResource
    {
        readonly IClientService service;
        public CalendarListResource(IClientService service) { this.service = service; }
        public virtual ListRequest List() => new ListRequest(service);

        public class ListRequest : CalendarBaseServiceRequest<Data.CalendarList>
        {
            public ListRequest(IClientService service) : base(service) { InitParameters(); }
            [RequestParameter("maxResults", RequestParameterType.Query)] public virtual int? MaxResults { get; set; }
            [RequestParameter("pageToken", RequestParameterType.Query)] public virtual string PageToken { get; set; }
            [RequestParameter("showHidden", RequestParameterType.Query)] public virtual bool? ShowHidden { get; set; }
            public override string MethodName => "list";
            public override string HttpMethod => "GET";
            public override string RestPath => "users/me/calendarList";
            /// <summary>
            /// The real calendarList.list request also accepts minAccessRole, showDeleted and
            /// syncToken.
            /// </summary>
            protected override void InitParameters() { base.InitParameters(); AddQuery("maxResults"); AddQuery("pageToken"); AddQuery("showHidden"); }
        }
    }
}
