/*
 * A RegisterReceiptRequest subclass whose properties only forward to base properties: Suma to
 * PartialAmount, Platba to Payment, Zaokruhlenie to RoundAmount, CisloFaktury to InvoiceNumber,
 * Datum to IssueDate and CisloParagonu to ParagonNumber. GetRestAction overrides the base to
 * return "/zaevidovat_doklad", and the XML root is UhradaFaktury.
 */
using System;
using System.Xml.Serialization;

namespace TaxisDrvAPI
{
    [XmlRootAttribute("UhradaFaktury")]
    public class UhradaFakturyParams : RegisterReceiptRequest
    {
        public UhradaFakturyParams()
            :base("@WAIT_FOR_CONFIRM")
        {
        }

        /// <summary>
        /// After the base call, this sets the two forwarded values. For example, (12.5, "F1")
        /// leaves PartialAmount at 12.5 and InvoiceNumber at "F1".
        /// </summary>
        public UhradaFakturyParams(double suma, string cisloFaktury)
            :base("@WAIT_FOR_CONFIRM")
        {
            Suma = suma;
            InvoiceNumber = cisloFaktury;
        }

        public double Suma { get { return base.PartialAmount; } set { base.PartialAmount = value; } }
        public Platba Platba { get { return base.Payment; } set { base.Payment = value; } }
        public double Zaokruhlenie { get { return base.RoundAmount; } set { base.RoundAmount = value; } }
        public string CisloFaktury { get { return base.InvoiceNumber; } set { base.InvoiceNumber = value; } }
        public System.DateTime Datum { get { return base.IssueDate; } set { base.IssueDate = value; } }
        public string CisloParagonu { get { return base.ParagonNumber; } set { base.ParagonNumber = value; } }

        public override string GetRestAction()
        {
            return "/zaevidovat_doklad";
        }
    }
}
