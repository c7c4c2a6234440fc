/*
 * Collects facts about the local machine and reports them to a remote service. GetProcessorId asks
 * WMI for a processor id, GetMacAddress picks one adapter's physical address by a preference
 * order, and GetFileVersions maps lower-cased file names from a folder and two fixed subfolders to
 * version strings or file text. SendFileVersions wraps that map in a FileVersions JSON object and
 * posts it with the machine name, MAC and CPU id through a BosConnector. It returns true only on a
 * Success state code.
 */
using Talterix;
using Newtonsoft.Json;
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Management;
using System.Net.NetworkInformation;
using TaxisDrv;

namespace TaxisDrvAPI
{
    internal sealed class NodeInfo
    {
        /// <summary>
        /// Returns the ProcessorId of the first WMI result; a failing query, or a property read
        /// that throws, such as on a null value, gives an empty string.
        /// </summary>
        internal static string GetProcessorId()
        {
            try
            {
                var searcher = new ManagementObjectSearcher("SELECT ProcessorId FROM Win32_Processor");
                foreach (ManagementObject obj in searcher.Get())
                {
                    try
                    {
                        return obj["ProcessorId"].ToString();
                    }
                    catch
                    {
                        return string.Empty;
                    }
                }
            }
            catch (Exception)
            {
                return string.Empty;
            }
            // Reached only when the query yields no processor objects.
            return string.Empty;
        }

        /// <summary>
        /// The first Ethernet adapter that is Up wins at once; otherwise the first Up non-Ethernet
        /// adapter, then the first down Ethernet adapter, then the first adapter caught by the last
        /// branch.
        /// </summary>
        internal static string GetMacAddress()
        {
            string macAdress = string.Empty;
            string macAdressUp = string.Empty;
            string macAdressEt = string.Empty;
            string macAdressAny = string.Empty;
            foreach (NetworkInterface nic in NetworkInterface.GetAllNetworkInterfaces())
            {
                if (nic.NetworkInterfaceType == NetworkInterfaceType.Ethernet && nic.OperationalStatus == OperationalStatus.Up)
                {
                    // Each byte becomes two uppercase hex digits joined by hyphens, so bytes
                    // 0x0A,0xFF give "0A-FF", which the return lowercases to "0a-ff".
                    macAdress = string.Join("-", nic.GetPhysicalAddress().GetAddressBytes().Select(b => b.ToString("X2")).ToArray());
                    break;
                }
                else if (nic.NetworkInterfaceType == NetworkInterfaceType.Ethernet && string.IsNullOrEmpty(macAdressEt))
                {
                    macAdressEt = string.Join("-", nic.GetPhysicalAddress().GetAddressBytes().Select(b => b.ToString("X2")).ToArray());
                }
                else if (nic.OperationalStatus == OperationalStatus.Up && string.IsNullOrEmpty(macAdressUp))
                {
                    macAdressUp = string.Join("-", nic.GetPhysicalAddress().GetAddressBytes().Select(b => b.ToString("X2")).ToArray());
                }
                else if (string.IsNullOrEmpty(macAdressAny))
                {
                    macAdressAny = string.Join("-", nic.GetPhysicalAddress().GetAddressBytes().Select(b => b.ToString("X2")).ToArray());
                }
            }

            // This fallback order ranks an Up adapter above a down Ethernet one, whatever order
            // the loop met them in; with no interfaces at all the result stays empty.
            if (string.IsNullOrEmpty(macAdress))
            {
                if (!string.IsNullOrEmpty(macAdressUp))
                {
                    macAdress = macAdressUp;
                }
                else if (!string.IsNullOrEmpty(macAdressEt))
                {
                    macAdress = macAdressEt;
                }
                else if (!string.IsNullOrEmpty(macAdressAny))
                {
                    macAdress = macAdressAny;
                }
            }
            return macAdress.ToLower();
        }

        /// <summary>
        /// Keys are lower-cased file names, and Dictionary.Add throws on a duplicate, for example a
        /// DLL name found both in f and in Dynalink, because Add sits outside the try blocks; a
        /// missing f or Dynalink folder makes GetFiles throw to the caller.
        /// </summary>
        internal static Dictionary<string, string> GetFileVersions(string f)
        {
            string content;
            Dictionary<string, string> versions = new Dictionary<string, string>();
            DirectoryInfo di = new DirectoryInfo(f);
            content = string.Empty;
            foreach (FileInfo fi in di.GetFiles("*.exe"))
            {
                content = string.Empty;
                try
                {
                    // An .exe entry stores the file's text as read by File.ReadAllText, and a file
                    // that can't be read is skipped.
                    content = File.ReadAllText(fi.FullName);
                }
                catch (Exception)
                {
                    continue;
                }
                // Empty text, or a null or empty FileVersion in the loops below, leaves the file
                // out of the map.
                if (!string.IsNullOrEmpty(content))
                {
                    versions.Add(fi.Name.ToLower(), content);
                }
            }
            foreach (FileInfo fi in di.GetFiles("*.dll"))
            {
                content = string.Empty;
                try
                {
                    content = FileVersionInfo.GetVersionInfo(fi.FullName).FileVersion;
                }
                catch (Exception)
                {
                    continue;
                }
                if (!string.IsNullOrEmpty(content))
                {
                    versions.Add(fi.Name.ToLower(), content);
                }
            }
            foreach (FileInfo fi in di.GetFiles("*.sys"))
            {
                content = string.Empty;
                try
                {
                    content = FileVersionInfo.GetVersionInfo(fi.FullName).FileVersion;
                }
                catch (Exception)
                {
                    continue;
                }
                if (!string.IsNullOrEmpty(content))
                {
                    versions.Add(fi.Name.ToLower(), content);
                }
            }
            // The read and the Add share one try, so a read failure or a duplicate key just leaves
            // this file out.
            FileInfo hwd = new FileInfo(Path.Combine(Path.Combine(f, "Hardware"), "hid0e0001.hwd"));
            if (hwd.Exists)
            {
                try
                {
                    content = File.ReadAllText(hwd.FullName);
                    versions.Add(hwd.Name.ToLower(), content);
                }
                catch (Exception)
                {
                }
            }
            di = new DirectoryInfo(Path.Combine(f, "Dynalink"));
            foreach (FileInfo fi in di.GetFiles("*.dll"))
            {
                content = string.Empty;
                try
                {
                    content = FileVersionInfo.GetVersionInfo(fi.FullName).FileVersion;
                }
                catch (Exception)
                {
                    continue;
                }
                if (!string.IsNullOrEmpty(content))
                {
                    versions.Add(fi.Name.ToLower(), content);
                }
            }
            return versions;
        }

        /// <summary>
        /// jsonFiles is both the folder scanned and the Node_Type value sent; any exception, from
        /// the file scan or the remote call, yields false.
        /// </summary>
        internal static bool SendFileVersions(string baseUrl, string userName, string password, string jsonFiles)
        {
            try
            {
                string jsonVesion = string.Empty;
                using (StringWriter sw = new StringWriter())
                {
                    using (JsonWriter jsnWriter = new JsonTextWriter(sw))
                    {
                        jsnWriter.WriteStartObject();
                        jsnWriter.WritePropertyName("FileVersions");
                        jsnWriter.WriteStartObject();
                        foreach (KeyValuePair<string, string> kvp in GetFileVersions(jsonFiles))
                        {
                            jsnWriter.WritePropertyName(kvp.Key);
                            jsnWriter.WriteValue(kvp.Value);
                        }
                        jsnWriter.WriteEndObject();                       
                    }
                    jsonVesion = sw.ToString();
                }
                // baseUrl is joined without a separator, so it needs its own trailing slash.
                BosConnector conn = new BosConnector(baseUrl + "pdems.rem");
                conn.UserName = userName;
                conn.Password = password;
                conn.AuthMethod = BosConnector.BosAuthMethod.S;
                conn.SetBID(TaxisSite.GetMachineName(), "PDEMS Client", TaxisDrvAPI.GetAssemblyVersion());
                BosConnector.BosSetDataRequest req = new BosConnector.BosSetDataRequest("PDEMS_JSON");
                req.Values = new BosConnector.BosDataRequestValues();
                req.Values.Add(Kverkom.CreateUserName, userName);
                req.Values.Add("Node_ID", TaxisSite.GetMachineName());
                req.Values.Add("Node_MAC", GetMacAddress());
                req.Values.Add("Node_CPU", GetProcessorId());
                req.Values.Add("Node_Type", jsonFiles);
                req.Values.Add("JSON_Text", jsonVesion);
                BosConnector.BosSetDataResponse resp = conn.SetData(req);
                if (resp.StateCode != TaxisSite.StateCode.Success)
                {
                    return false;
                }
                return true;
            }
            catch (Exception)
            {
                return false;
            }
        }
    }
}
