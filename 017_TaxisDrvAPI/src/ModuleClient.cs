/*
 * Talks to a remote module endpoint through one BosConnector owned by each client. The constructor
 * builds the endpoint URL from the base URL and the tckn value and prepares a content request that
 * is reused. GetContent reads an action, content and key back from the endpoint. Send posts an
 * action, its content and the current user id. The URL-taking overloads swap the connector's Url
 * for one call and restore it in a finally block, and Send does this under a lock on the
 * connector.
 */
using Talterix;
using Newtonsoft.Json;
using TaxisDrv;
using TaxisDrv.Tools;

namespace TaxisDrvAPI
{
    internal sealed class ModuleClient
    {
        private BosConnector connector;
        private ModuleSetContentRequest contentRequest;
        private string userId;
        /// <summary>
        /// Stored and returned through GetState and SetState only.
        /// </summary>
        private int state;

        public ModuleClient(string url, string tckn)
            : this(url, tckn, 0)
        {
        }

        /// <summary>
        /// The two-argument constructor passes 0 here, and the value goes unchanged to the
        /// BosConnector.
        /// </summary>
        public ModuleClient(string url, string tckn, int timeout)
        {
            SetUserId(tckn);

            BosConnector.BosDataRequestValues brv = new BosConnector.BosDataRequestValues();
            brv.Add(Kverkom.CreateUserName, tckn);

            string newurl = string.Empty;
            // The match ignores case because of ToLower, so a URL containing "LocalHost" gets the
            // _P_ segment, and any other URL gets the _T_ segment followed by tckn.
            if (url.ToLower().Contains("localhost"))
            {
                newurl = url + "/B418314_P_/" + tckn;
            }
            else
            {
                newurl = url + "/B418314_T_/" + tckn;
            }

            connector = new BosConnector(newurl, timeout);
            connector.SetBID("Betik Client", TaxisDrvAPI.GetAssemblyVersion());
            // This request still carries the constructor's tckn as user name, so a later SetUserId
            // changes what Send reports but not what GetContent sends.
            contentRequest = new ModuleSetContentRequest() { Query = "D019144_1", Values = brv };
        }

        public string GetUrl()
        {
            return connector.Url;
        }

        public string GetUserId()
        {
            return userId;
        }

        public void SetUserId(string v)
        {
            userId = v;
        }

        public int GetState()
        {
            return state;
        }

        public void SetState(int v)
        {
            state = v;
        }

        public ModuleContentResponse GetContent(string newUrl)
        {
            ModuleContentResponse result = null;

            // The Url is restored in finally even if SetData or the response constructor throws,
            // so later calls keep the constructor's endpoint.
            string ourl = connector.Url;
            try
            {
                connector.Url = newUrl;
                result = new ModuleContentResponse(connector.SetData(contentRequest));
            }
            finally
            {
                connector.Url = ourl;
            }
            return result;
        }

        public ModuleContentResponse GetContent()
        {
            // Uses whatever Url the connector currently holds, without swapping it.
            return new ModuleContentResponse(connector.SetData(contentRequest));
        }
        public ModuleResponse Send(string action, object content)
        {
            // Passing the current Url makes the swap in the other overload leave the endpoint
            // unchanged.
            return Send(action, content, connector.Url);
        }

        public ModuleResponse Send(string action, object content, string newUrl)
        {
            BosConnector.BosDataRequestValues brv = new BosConnector.BosDataRequestValues();
            brv.Add("D352_ACTN", action);
            // The content is added twice: once through StringSerializer.Serialize with true, and
            // once as JSON from JsonConvert with default settings, so no bitmap converter is used.
            brv.Add("D353_JSON_WRITER", StringSerializer.Serialize(content, true));
            brv.Add("D353_JSON", JsonConvert.SerializeObject(content));
            brv.Add(Kverkom.CreateUserName, GetUserId());
            ModuleSetContentRequest r = new ModuleSetContentRequest() { Query = "D019144_2", Values = brv };
            r.hh("D002_PK");
            ModuleResponse result = null;
            // The lock keeps two Send calls on one client from overlapping while the Url is
            // temporarily replaced.
            lock (connector)
            {
                result = null;
                string ourl = connector.Url;
                try
                {
                    connector.Url = newUrl;
                    result = new ModuleResponse(connector.SetData(r));
                }
                finally
                {
                    connector.Url = ourl;
                }
                return result;
            }
        }

        public sealed class ModuleContentResponse : BosSiteResponse
        {
            internal ModuleContentResponse(BosConnector.BosSetDataResponse response) : base (response) { }            

            public string Action
            {
                get
                {
                    return bosResponse.GetValue("D019144_3");
                }
            }

            public string Content
            {
                get
                {
                    return bosResponse.GetValue("D316_CONTENT");
                }
            }

            /// <summary>
            /// PK returns the D352_ACTN value, the same key Send writes the action under, while
            /// Action reads D019144_3.
            /// </summary>
            public string PK
            {
                get
                {
                    return bosResponse.GetValue("D352_ACTN");
                }
            }
        }

        public sealed class ModuleResponse : BosSiteResponse
        {
            internal ModuleResponse(BosConnector.BosSetDataResponse response) : base (response) { }
        }

        public sealed class ModuleSetContentRequest : BosConnector.BosSetDataRequest
        {
            public ModuleSetContentRequest()
            {
                // Every request made from this class calls hh with DATASOURCE_JSON before its
                // Query and Values are set.
                hh(DATASOURCE_JSON);
            }
        }
    }
}
