// Stand-in for FinstatApi.DetailResult of the FinStat API client library (no registry serves it): the company
// record a detail request about one IČO returns, with the members 041 reads (FinstatKontrolaBase, tDoklad).
namespace FinstatApi
{
    public partial class DetailResult
    {
        /// <summary>IČO (company id).</summary>
        public string Ico { get; set; }
        /// <summary>IČ DPH (VAT id); empty when the company is not a VAT payer.</summary>
        public string IcDPH { get; set; }
        /// <summary>Registered name.</summary>
        public string Name { get; set; }
        /// <summary>The company is on a list of debtors.</summary>
        public bool HasDebt { get; set; }
        /// <summary>The company is in bankruptcy or restructuring (konkurz a reštrukturalizácia).</summary>
        public bool HasKaR { get; set; }
    }
}
