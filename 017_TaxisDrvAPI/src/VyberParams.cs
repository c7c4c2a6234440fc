/*
 * Same shape as VkladParams, with "Vyber" passed to the base and Suma forwarding to PartialAmount.
 * Its action is "/zaevidovat_doklad", the same path UhradaFakturyParams returns.
 */
using System.Xml.Serialization;

namespace TaxisDrvAPI
{
    [XmlRootAttribute("Vyber")]
    public partial class VyberParams : RegisterReceiptRequest
    {
        public VyberParams():base("Vyber")
        {
        }

        public double Suma { get { return base.PartialAmount; } set { base.PartialAmount = value; } }

        public override string GetRestAction()
        {
            return "/zaevidovat_doklad";
        }
    }
}
