/*
 * Pairs a report time with a log text and renders them as one line, showing the date only when a
 * time has actually been set.
 */
using System;

namespace TaxisDrvAPI
{
    internal struct KResponse
    {
        private DateTime _time;
        public DateTime ReportTime
        {
            get { return _time; }
            set { _time = value; }
        }
        private String _log;
        public String Log
        {
            get { return _log; }
            set { _log = value; }
        }

        public override string ToString()
        {
            // A default struct holds DateTime.MinValue, so an unset time yields just the log text.
            if (ReportTime > DateTime.MinValue)
            {
                return String.Format("{0:dd.MM.yyyy HH:mm:ss}", ReportTime) + "  " + Log;
            }
            return Log;
        }
    }
}
