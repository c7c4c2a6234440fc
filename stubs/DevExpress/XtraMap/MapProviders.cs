// Stand-in for the DevExpress.XtraMap data providers: map tiles (kept settings only) and the web services for
// search, reverse geocoding and routes. These services are outside the program, so the providers ask them over
// HTTP at MapServiceSettings.BaseAddress (a setting, loopback by default): search and reverse geocoding in the
// OpenStreetMap Nominatim JSON form (/search?q=..&format=json&limit=N, /reverse?lat=..&lon=..&format=json), routes
// in the OSRM form (/route/v1/driving|foot/lon,lat;lon,lat?overview=full&geometries=geojson). Requests run
// synchronously: the completion event is raised before the call returns.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Globalization;
using System.Linq;
using System.Net;
using System.Text;

namespace DevExpress.XtraMap
{
    public static class MapServiceSettings
    {
        /// <summary>Base address of the map web service; the environment variable OBNEDOR_MAP_SERVICE sets it at start.</summary>
        public static string BaseAddress { get; set; } = Environment.GetEnvironmentVariable("OBNEDOR_MAP_SERVICE") ?? "http://127.0.0.1:8089/";

        internal static object GetJson(string pathAndQuery)
        {
            using (var wc = new WebClient { Encoding = Encoding.UTF8 })
                return MapJson.Parse(wc.DownloadString(BaseAddress.TrimEnd('/') + "/" + pathAndQuery));
        }

        static string F(double d) => d.ToString("R", CultureInfo.InvariantCulture);

        internal static List<LocationInformation> Search(string text, int limit, Func<object, AddressBase> address)
        {
            var r = new List<LocationInformation>();
            foreach (var o in MapJson.List(GetJson("search?format=json&addressdetails=1&limit=" + limit + "&q=" + Uri.EscapeDataString(text ?? ""))))
                r.Add(Location(o, address));
            return r;
        }

        internal static List<LocationInformation> Reverse(GeoPoint p, Func<object, AddressBase> address)
        {
            var o = GetJson("reverse?format=json&addressdetails=1&lat=" + F(p.Latitude) + "&lon=" + F(p.Longitude));
            var r = new List<LocationInformation>();
            if (MapJson.Get(o, "lat") != null) r.Add(Location(o, address));
            return r;
        }

        static LocationInformation Location(object o, Func<object, AddressBase> address) =>
            new LocationInformation(new GeoPoint(MapJson.Num(MapJson.Get(o, "lat")), MapJson.Num(MapJson.Get(o, "lon"))),
                (string)MapJson.Get(o, "type"), (string)MapJson.Get(o, "display_name"), address(MapJson.Get(o, "address")));

        internal static string Line(object a) => string.Join(" ", new[] { MapJson.Get(a, "road"), MapJson.Get(a, "house_number") }.Where(x => x != null));
        internal static string Locality(object a) => (string)(MapJson.Get(a, "city") ?? MapJson.Get(a, "town") ?? MapJson.Get(a, "village"));

        /// <summary>One route over the waypoints: its path, its total length (m) and time (s), and per leg the same.</summary>
        internal static object Route(IEnumerable<GeoPoint> points, string profile)
        {
            var o = GetJson("route/v1/" + profile + "/" + string.Join(";", points.Select(p => F(p.Longitude) + "," + F(p.Latitude))) + "?overview=full&geometries=geojson&steps=false");
            return MapJson.List(MapJson.Get(o, "routes")).FirstOrDefault();
        }

        internal static List<GeoPoint> Path(object route) =>
            MapJson.List(MapJson.Get(MapJson.Get(route, "geometry"), "coordinates")).Select(c => { var l = MapJson.List(c); return new GeoPoint(MapJson.Num(l[1]), MapJson.Num(l[0])); }).ToList();
    }

    public partial class OsmAddress : AddressBase
    {
        public string AddressLine { get; set; }
        public string Locality { get; set; }
    }

    // ---- tile providers: they keep what is set; the stand-in map draws no tiles ----
    public abstract partial class MapDataProviderBase { }
    public partial class MapCacheOptions
    {
        public string DiskFolder { get; set; }
        public TimeSpan DiskExpireTime { get; set; }
        public int DiskLimit { get; set; }
        public int MemoryLimit { get; set; }
    }
    public abstract partial class MapTileDataProviderBase : MapDataProviderBase
    {
        public MapCacheOptions CacheOptions { get; } = new MapCacheOptions();
    }
    public enum BingMapKind { Road, Area, Hybrid }
    public enum AzureTileset { BaseRoad, BaseDarkGrey, BaseHybridRoad, BaseLabelsRoad, Imagery, TerraMain, TrafficAbsolute, TrafficRelative, WeatherRadar, WeatherInfrared }
    public partial class OpenStreetMapDataProvider : MapTileDataProviderBase { public string TileUriTemplate { get; set; } }
    public partial class BingMapDataProvider : MapTileDataProviderBase { public string BingKey { get; set; } public BingMapKind Kind { get; set; } }
    public partial class AzureMapDataProvider : MapTileDataProviderBase { public string AzureKey { get; set; } public AzureTileset Tileset { get; set; } }

    // ---- information providers ----
    public abstract partial class InformationDataProviderBase : MapDataProviderBase
    {
        /// <summary>
        /// No code in this stub reads this flag, so found places never become items on a layer. In
        /// DevExpress, when the flag is true, the provider generates map items for its results on
        /// the information layer.
        /// </summary>
        public bool GenerateLayerItems { get; set; } = true;
    }

    public partial class GeocodeRequestResult
    {
        public GeocodeRequestResult(LocationInformation[] locations) { Locations = locations; }
        public LocationInformation[] Locations { get; }
        public RequestResultCode ResultCode => Locations.Length > 0 ? RequestResultCode.Success : RequestResultCode.BadRequest;
    }
    public enum RequestResultCode { Success, BadRequest, ServerError, Timeout }

    public partial class LocationInformationReceivedEventArgs : AsyncCompletedEventArgs
    {
        public LocationInformationReceivedEventArgs(GeocodeRequestResult result, Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { Result = result; }
        public GeocodeRequestResult Result { get; }
    }

    public abstract partial class GeocodeDataProviderBase : InformationDataProviderBase
    {
        public event EventHandler<LocationInformationReceivedEventArgs> LocationInformationReceived;
        protected abstract AddressBase MakeAddress(object a);
        public void RequestLocationInformation(GeoPoint location, object userState)
        {
            List<LocationInformation> found = null; Exception err = null;
            try { found = MapServiceSettings.Reverse(location, MakeAddress); } catch (WebException ex) { err = ex; }
            LocationInformationReceived?.Invoke(this, new LocationInformationReceivedEventArgs(new GeocodeRequestResult((found ?? new List<LocationInformation>()).ToArray()), err, false, userState));
        }
        public void RequestLocationInformation(GeoPoint location) => RequestLocationInformation(location, null);
    }
    public partial class OsmGeocodeDataProvider : GeocodeDataProviderBase { protected override AddressBase MakeAddress(object a) => new OsmAddress { AddressLine = MapServiceSettings.Line(a), Locality = MapServiceSettings.Locality(a) }; }
    public partial class BingGeocodeDataProvider : GeocodeDataProviderBase { public string BingKey { get; set; } protected override AddressBase MakeAddress(object a) => new BingAddress { AddressLine = MapServiceSettings.Line(a), Locality = MapServiceSettings.Locality(a) }; }
    public partial class AzureGeocodeDataProvider : GeocodeDataProviderBase { public string AzureKey { get; set; } protected override AddressBase MakeAddress(object a) => new AzureAddress { AddressLine = MapServiceSettings.Line(a), Locality = MapServiceSettings.Locality(a) }; }

    public partial class SearchRequestResult
    {
        public SearchRequestResult(List<LocationInformation> results) { SearchResults = results; }
        public List<LocationInformation> SearchResults { get; }
        public RequestResultCode ResultCode => SearchResults == null ? RequestResultCode.ServerError : RequestResultCode.Success;
    }

    public partial class BingSearchCompletedEventArgs : AsyncCompletedEventArgs
    {
        public BingSearchCompletedEventArgs(SearchRequestResult result, Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { RequestResult = result; }
        public SearchRequestResult RequestResult { get; }
        /// <summary>The places found: a List(Of LocationInformation), empty when none.</summary>
        public object Information => RequestResult.SearchResults ?? new List<LocationInformation>();
    }
    public partial class AzureSearchCompletedEventArgs : BingSearchCompletedEventArgs
    {
        public AzureSearchCompletedEventArgs(SearchRequestResult result, Exception error, bool cancelled, object userState) : base(result, error, cancelled, userState) { }
    }

    public abstract partial class SearchDataProviderBase : InformationDataProviderBase
    {
        public int ResultsCount { get; set; } = 10;
        protected abstract AddressBase MakeAddress(object a);
        protected SearchRequestResult Run(string text, int count, out Exception err)
        {
            err = null;
            try { return new SearchRequestResult(MapServiceSettings.Search(text, count, MakeAddress)); }
            catch (WebException ex) { err = ex; return new SearchRequestResult(null); }
        }
    }
    public partial class OsmSearchDataProvider : SearchDataProviderBase
    {
        public event EventHandler<BingSearchCompletedEventArgs> SearchCompleted;
        protected override AddressBase MakeAddress(object a) => new OsmAddress { AddressLine = MapServiceSettings.Line(a), Locality = MapServiceSettings.Locality(a) };
        public void Search(string keywords) { var r = Run(keywords, ResultsCount, out var err); SearchCompleted?.Invoke(this, new BingSearchCompletedEventArgs(r, err, false, null)); }
    }
    public partial class BingSearchDataProvider : SearchDataProviderBase
    {
        /// <summary>
        /// In this stub the key is never sent: the request goes to MapServiceSettings.BaseAddress
        /// without it. The DevExpress Bing providers need the key to reach the Bing Maps services.
        /// </summary>
        public string BingKey { get; set; }
        public event EventHandler<BingSearchCompletedEventArgs> SearchCompleted;
        protected override AddressBase MakeAddress(object a) => new BingAddress { AddressLine = MapServiceSettings.Line(a), Locality = MapServiceSettings.Locality(a) };
        public void Search(string keywords) { var r = Run(keywords, ResultsCount, out var err); SearchCompleted?.Invoke(this, new BingSearchCompletedEventArgs(r, err, false, null)); }
        public void Search(string keywords, string location) => Search(string.IsNullOrEmpty(location) ? keywords : keywords + ", " + location);
    }
    public partial class AzureSearchDataProvider : SearchDataProviderBase
    {
        public string AzureKey { get; set; }
        public event EventHandler<AzureSearchCompletedEventArgs> SearchCompleted;
        protected override AddressBase MakeAddress(object a) => new AzureAddress { AddressLine = MapServiceSettings.Line(a), Locality = MapServiceSettings.Locality(a) };
        public void Search(string keywords) => Search(keywords, null, ResultsCount);
        /// <summary>The service answers in its own order; the point near which to look is not sent.</summary>
        public void Search(string keywords, GeoPoint near, int count) { var r = Run(keywords, count, out var err); SearchCompleted?.Invoke(this, new AzureSearchCompletedEventArgs(r, err, false, null)); }
    }

    // ---- routes ----
    public partial class RouteWaypoint
    {
        public RouteWaypoint(string description, GeoPoint location) { Description = description; Location = location; }
        public string Description { get; }
        public GeoPoint Location { get; }
    }

    public partial class BingRouteLeg
    {
        public TimeSpan Time { get; set; }
        /// <summary>Length in kilometres.</summary>
        public double Distance { get; set; }
        public GeoPoint StartPoint { get; set; }
        public GeoPoint EndPoint { get; set; }
    }
    public partial class BingRouteResult
    {
        public List<BingRouteLeg> Legs { get; } = new List<BingRouteLeg>();
        public List<GeoPoint> RoutePath { get; } = new List<GeoPoint>();
        /// <summary>Length in kilometres.</summary>
        public double Distance { get; set; }
        public TimeSpan Time { get; set; }
    }
    public partial class RouteCalculationResult<T>
    {
        public List<T> RouteResults { get; } = new List<T>();
        public RequestResultCode ResultCode { get; set; }
    }
    public partial class BingRouteCalculatedEventArgs : AsyncCompletedEventArgs
    {
        public BingRouteCalculatedEventArgs(RouteCalculationResult<BingRouteResult> r, Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { CalculationResult = r; }
        public RouteCalculationResult<BingRouteResult> CalculationResult { get; }
    }
    public enum BingTravelMode { Driving, Walking }
    public enum BingRouteOptimization { MinimizeTime, MinimizeDistance }
    public partial class BingRouteOptions
    {
        public BingTravelMode Mode { get; set; }
        public BingRouteOptimization RouteOptimization { get; set; }
    }
    public partial class BingRouteDataProvider : InformationDataProviderBase
    {
        /// <summary>
        /// This key is ignored in the same way as the search provider's key. The route request
        /// carries no key, unlike the DevExpress provider, which uses it to call the Bing route
        /// service.
        /// </summary>
        public string BingKey { get; set; }
        public BingRouteOptions RouteOptions { get; set; } = new BingRouteOptions();
        public event EventHandler<BingRouteCalculatedEventArgs> RouteCalculated;
        public void CalculateRoute(List<RouteWaypoint> waypoints) => CalculateRoute(waypoints, null);
        public void CalculateRoute(List<RouteWaypoint> waypoints, object userState)
        {
            var res = new RouteCalculationResult<BingRouteResult>(); Exception err = null;
            try
            {
                // Only Mode is used, and it picks the foot or the driving profile.
                // RouteOptions.RouteOptimization is not sent, so MinimizeDistance gives the same
                // route as MinimizeTime. The DevExpress provider passes the optimization to the
                // Bing route service.
                var route = MapServiceSettings.Route(waypoints.Select(w => w.Location), RouteOptions.Mode == BingTravelMode.Walking ? "foot" : "driving");
                if (route != null)
                {
                    var r = new BingRouteResult { Distance = MapJson.Num(MapJson.Get(route, "distance")) / 1000, Time = TimeSpan.FromSeconds(MapJson.Num(MapJson.Get(route, "duration"))) };
                    r.RoutePath.AddRange(MapServiceSettings.Path(route));
                    int i = 0;
                    foreach (var l in MapJson.List(MapJson.Get(route, "legs")))
                    {
                        r.Legs.Add(new BingRouteLeg { Distance = MapJson.Num(MapJson.Get(l, "distance")) / 1000, Time = TimeSpan.FromSeconds(MapJson.Num(MapJson.Get(l, "duration"))), StartPoint = waypoints[i].Location, EndPoint = waypoints[i + 1].Location });
                        i++;
                    }
                    res.RouteResults.Add(r);
                }
            }
            catch (WebException ex) { err = ex; res.ResultCode = RequestResultCode.ServerError; }
            RouteCalculated?.Invoke(this, new BingRouteCalculatedEventArgs(res, err, false, userState));
        }
    }

    public enum AzureTravelMode { Bus, Car, Pedestrian, Truck, Bicycle, Motorcycle, Taxi, Van }
    public partial class AzureRouteOptions { public AzureTravelMode TravelMode { get; set; } = AzureTravelMode.Car; }
    public partial class AzureRouteSummary { public double TravelLengthMeters { get; set; } public double TravelTimeSeconds { get; set; } }
    public partial class AzureRouteLeg
    {
        public AzureRouteSummary Summary { get; } = new AzureRouteSummary();
        public List<GeoPoint> Points { get; } = new List<GeoPoint>();
    }
    public partial class AzureRouteResult
    {
        public AzureRouteSummary Summary { get; } = new AzureRouteSummary();
        public List<AzureRouteLeg> Legs { get; } = new List<AzureRouteLeg>();
    }
    public partial class AzureRouteCalculatedEventArgs : AsyncCompletedEventArgs
    {
        public AzureRouteCalculatedEventArgs(RouteCalculationResult<AzureRouteResult> r, Exception error, bool cancelled, object userState) : base(error, cancelled, userState) { CalculationResult = r; }
        public RouteCalculationResult<AzureRouteResult> CalculationResult { get; }
    }
    public partial class AzureRouteDataProvider : InformationDataProviderBase
    {
        public string AzureKey { get; set; }
        public event EventHandler<AzureRouteCalculatedEventArgs> RouteCalculated;
        public void CalculateRoute(List<RouteWaypoint> waypoints) => CalculateRoute(waypoints, new AzureRouteOptions());
        public void CalculateRoute(List<RouteWaypoint> waypoints, AzureRouteOptions options)
        {
            var res = new RouteCalculationResult<AzureRouteResult>(); Exception err = null;
            try
            {
                // Only Pedestrian changes the profile, to foot. Bicycle, Truck, Bus and every
                // other mode, as well as a null options object, are routed with the driving
                // profile. DevExpress passes the chosen travel mode to the Azure route service.
                var route = MapServiceSettings.Route(waypoints.Select(w => w.Location), options?.TravelMode == AzureTravelMode.Pedestrian ? "foot" : "driving");
                if (route != null)
                {
                    var r = new AzureRouteResult();
                    r.Summary.TravelLengthMeters = MapJson.Num(MapJson.Get(route, "distance"));
                    r.Summary.TravelTimeSeconds = MapJson.Num(MapJson.Get(route, "duration"));
                    var path = MapServiceSettings.Path(route);
                    int i = 0;
                    foreach (var l in MapJson.List(MapJson.Get(route, "legs")))
                    {
                        var leg = new AzureRouteLeg();
                        leg.Summary.TravelLengthMeters = MapJson.Num(MapJson.Get(l, "distance"));
                        leg.Summary.TravelTimeSeconds = MapJson.Num(MapJson.Get(l, "duration"));
                        // the leg's points: the part of the path from its start waypoint to the point nearest its end waypoint
                        var a = waypoints[i].Location; var b = waypoints[i + 1].Location;
                        int from = Nearest(path, a), to = Nearest(path, b);
                        if (to >= from && path.Count > 0) leg.Points.AddRange(path.GetRange(from, to - from + 1)); else { leg.Points.Add(a); leg.Points.Add(b); }
                        r.Legs.Add(leg); i++;
                    }
                    res.RouteResults.Add(r);
                }
            }
            catch (WebException ex) { err = ex; res.ResultCode = RequestResultCode.ServerError; }
            RouteCalculated?.Invoke(this, new AzureRouteCalculatedEventArgs(res, err, false, null));
        }
        static int Nearest(List<GeoPoint> path, GeoPoint p)
        {
            int best = 0; double d = double.MaxValue;
            for (int i = 0; i < path.Count; i++) { var x = Math.Pow(path[i].Latitude - p.Latitude, 2) + Math.Pow(path[i].Longitude - p.Longitude, 2); if (x < d) { d = x; best = i; } }
            return best;
        }
    }
}
