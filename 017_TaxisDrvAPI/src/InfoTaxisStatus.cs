/*
 * Extends TaxisStatus with a snapshot of driver state: status and network objects, identity data
 * and several dates kept as display text. The Set methods turn a DateTime into text through
 * ToDate. SetDatumPoslednehoDokladu also stores its date as milliseconds since the Unix epoch.
 * DateTime.MinValue and MaxValue mean no date and produce the text ---, which the constructor also
 * puts into the three date strings.
 */
using System;

namespace TaxisDrvAPI
{
    public class InfoTaxisStatus : TaxisStatus
    {

        private TaxisInfoStatus status_ = null;
        private TaxisNetworkState network_ = null;
        private TaxisIdentityData iu_ = null;
        private string _dkp = null;
        private string _dpd = null;
        private string _dns = null;
        private string _eau = null;

        /// <summary>
        /// Milliseconds since the Unix epoch in UTC, or -1 while no valid date has been set.
        /// </summary>
        private long _datumPoslednehoDokladu = -1;

        public TaxisInfoStatus status
        {
            get { return this.status_; }
            set { this.status_ = value; }
        }

        public TaxisNetworkState network
        {
            get { return this.network_; }
            set { this.network_ = value; }
        }

        public TaxisIdentityData iu
        {
            get { return this.iu_; }
            set { this.iu_ = value; }
        }

        public string dkp
        {
            get { return this._dkp; }
            set { this._dkp = value; }
        }

        public string dpd
        {
            get { return this._dpd; }
            set { this._dpd = value; }
        }

        public string dns
        {
            get { return this._dns; }
            set { this._dns = value; }
        }

        public string eau
        {
            get { return this._eau; }
            set { this._eau = value; }
        }

        public long datumPoslednehoDokladu
        {
            get { return this._datumPoslednehoDokladu; }
            set { this._datumPoslednehoDokladu = value; }
        }

        /// <summary>
        /// The status and network objects are created here, while iu and dkp start as null. The
        /// three date strings start as ---, the same text ToDate returns for a missing date.
        /// </summary>
        public InfoTaxisStatus() : base()
        {
            this.status = new TaxisInfoStatus();
            this.network = new TaxisNetworkState();
            this.iu = null;
            this.dkp = null;
            this.dpd = "---";
            this.dns = "---";
            this.eau = "---";
            this.datumPoslednehoDokladu = -1;
        }

        public void SetDatumPoslednehoDokladu(System.DateTime date)
        {
            // The text is updated for any date, but the numeric value only for a real one, so
            // MinValue or MaxValue leaves the previous number in place.
            dpd = ToDate(date);

            if (date != DateTime.MinValue && date != DateTime.MaxValue)
            {
                // ToUniversalTime converts a Local or Unspecified date from local time before the
                // epoch is subtracted. One day after the epoch in UTC gives 86400000, and the cast
                // to long drops any fraction of a millisecond.
                this.datumPoslednehoDokladu = (long)(date.ToUniversalTime().Subtract(new DateTime(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc)).TotalMilliseconds);
            }
        }

        public void SetExpiraciaAU(System.DateTime date)
        {
            eau = ToDate(date);
        }

        public void SetDatumNajstarsejSpravy(System.DateTime date)
        {
            dns = ToDate(date);
        }

        /// <summary>
        /// Returns --- for MinValue or MaxValue. Otherwise it returns the date as day.month.year
        /// hours:minutes:seconds, followed by a suffix built from the time between the date and
        /// DateTime.Now when that time is non-zero.
        /// </summary>
        private String ToDate(System.DateTime i)
        {
            if (i == DateTime.MinValue || i == DateTime.MaxValue)
            {
                return "---";
            }

            String format = "dd.MM.yyyy HH:mm:ss";

            // The span is taken in whichever direction makes it non-negative, so past and future
            // dates are handled the same way.
            TimeSpan s = DateTime.Now - i;
            if (i > DateTime.Now)
                s = i - DateTime.Now;
            if (s.TotalDays > 0)
            {
                return i.ToString(format) + String.Format(" ({0} dní)", s.TotalDays);
            }
            else if (s.TotalHours > 0)
            {
                return i.ToString(format) + String.Format(" ({0} hodín)", s.TotalHours);
            }
            else if (s.TotalMinutes > 0)
            {
                return i.ToString(format) + String.Format(" ({0} hodín)", s.TotalHours);
            }
            return i.ToString(format);
        }
    }

}
