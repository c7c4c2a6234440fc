/*
 * Lists devices reported by Windows Management Instrumentation, wrapping each result's DeviceID,
 * PNPDeviceID and Description in a PortDeviceInfo. The using blocks dispose the searcher and its
 * result collection. Each query runs synchronously and returns an empty list when nothing is
 * found.
 */
using System.Collections.Generic;
using System.Management;

namespace TaxisDrv.CHDU
{
    public static class Devices
    {
        public static List<PortDeviceInfo> GetUSBDevices()
        {
            List<PortDeviceInfo> devicesInfo = new List<PortDeviceInfo>();
            using (var searcher = new ManagementObjectSearcher("SELECT * FROM Win32_USBControllerDevice"))
            using (var collection = searcher.Get())
            {
                foreach (var device in collection)
                {
                    devicesInfo.Add(new PortDeviceInfo(
                         (string)device.GetPropertyValue("DeviceID"),
                         (string)device.GetPropertyValue("PNPDeviceID"),
                         (string)device.GetPropertyValue("Description")
                         ));
                }
            }
            return devicesInfo;
        }

        /// <summary>
        /// ConfigFileChdu matches the Description of these entries against its port pattern and
        /// takes DeviceID as the port name.
        /// </summary>
        public static List<PortDeviceInfo> GetSerialDevices()
        {
            List<PortDeviceInfo> devicesInfo = new List<PortDeviceInfo>();
            using (var searcher = new ManagementObjectSearcher("SELECT * FROM Win32_SerialPort"))
            using (var collection = searcher.Get())
            {
                foreach (var device in collection)
                {
                    devicesInfo.Add(new PortDeviceInfo(
                         (string)device.GetPropertyValue("DeviceID"),
                         (string)device.GetPropertyValue("PNPDeviceID"),
                         (string)device.GetPropertyValue("Description")
                         ));
                }
            }
            return devicesInfo;
        }
    }
}
