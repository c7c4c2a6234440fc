// Stand-in for Selenium's Edge driver (OpenQA.Selenium.Edge): options, service and driver; no Edge runs here.
namespace OpenQA.Selenium.Edge
{
    /// <summary>
    /// Keeps the Edge options and service it is given; unlike Selenium, constructing an EdgeDriver
    /// here starts no driver process or browser.
    /// </summary>
    public class EdgeOptions : DriverOptions
    {
        public string BinaryLocation { get; set; }
    }

    public class EdgeDriverService : DriverService
    {
        public string DriverServicePath { get; private set; }
        public static EdgeDriverService CreateDefaultService() => new EdgeDriverService();
        public static EdgeDriverService CreateDefaultService(string driverPath) => new EdgeDriverService { DriverServicePath = driverPath };
    }

    public class EdgeDriver : WebDriver
    {
        public EdgeDriver() : this(new EdgeDriverService(), new EdgeOptions()) { }
        public EdgeDriver(EdgeOptions options) : this(new EdgeDriverService(), options) { }
        public EdgeDriver(EdgeDriverService service) : this(service, new EdgeOptions()) { }
        public EdgeDriver(EdgeDriverService service, EdgeOptions options)
        {
            Service = service;
            Options = options;
        }
        public EdgeDriverService Service { get; }
        public EdgeOptions Options { get; }
    }
}
