// Stand-in for more of the FinStat API client library (namespace FinstatApi): the company record's address, dates,
// results and warnings that 014 FinstatForm shows, and ApiAutocomplete.Company, one hit of a lookup by name
// (014 EditOrganizaciaN). See DetailResult.cs.
using System;

namespace FinstatApi
{
    public partial class DetailResult
    {
        /// <summary>DIČ (tax id).</summary>
        public string Dic { get; set; }
        public string Street { get; set; }
        public string StreetNumber { get; set; }
        public string City { get; set; }
        public string ZipCode { get; set; }
        /// <summary>Date of foundation.</summary>
        public DateTime? Created { get; set; }
        /// <summary>Date of dissolution; null for an active company.</summary>
        public DateTime? Cancelled { get; set; }
        /// <summary>Revenue of the last closed year.</summary>
        public decimal? RevenueActual { get; set; }
        /// <summary>Profit of the last closed year.</summary>
        public decimal? ProfitActual { get; set; }
        /// <summary>The company has an unpaid payment order (listed as a debtor).</summary>
        public bool PaymentOrderWarning { get; set; }
        /// <summary>The company is in bankruptcy, restructuring or liquidation.</summary>
        public bool Warning { get; set; }
    }

    public partial class ApiAutocomplete
    {
        /// <summary>One company found by part of its name.</summary>
        public partial class Company
        {
            public string Ico { get; set; }
            public string Name { get; set; }
            public string City { get; set; }
        }
    }
}
