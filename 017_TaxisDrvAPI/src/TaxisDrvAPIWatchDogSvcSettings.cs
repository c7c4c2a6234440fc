/*
 * Connection settings for a watchdog service. The constructor presets Url to a local address on
 * port 3089 and Timeout to 1000. Login and Password stay null until they are assigned.
 */
namespace TaxisDrvAPI
{
    public class TaxisDrvAPIWatchDogSvcSettings
    {
        public TaxisDrvAPIWatchDogSvcSettings()
        {
            Timeout = 1000;
            Url = "http://localhost:3089";
        }
        private string url;
        public string Url
        {
            get { return url; }
            set { url = value; }
        }

        private string login;
        public string Login
        {
            get { return login; }
            set { login = value; }
        }

        private string password;
        public string Password
        {
            get { return password; }
            set { password = value; }
        }

        private int timeout;
        public int Timeout
        {
            get { return timeout; }
            set { timeout = value; }
        }
    }
}
