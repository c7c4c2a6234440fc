/*
 * A RegisterReceiptRequest subclass that passes "Vklad" to the base, exposes PartialAmount as Suma
 * and overrides the action to "/deposit". Its XML root is Vklad.
 */
using System.Xml.Serialization;

namespace TaxisDrvAPI
{
    [XmlRootAttribute("Vklad")]
    public partial class VkladParams : RegisterReceiptRequest
    {
        public VkladParams():base("Vklad")
        {
        }

        public double Suma { get { return base.PartialAmount; } set { base.PartialAmount = value; } }

        public override string GetRestAction()
        {
            return "/deposit";
        }
    }
}
