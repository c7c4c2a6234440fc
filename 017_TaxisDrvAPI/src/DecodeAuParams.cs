/*
 * Holds the au and pass strings and the kontrolujDkp flag.
 */
namespace TaxisDrvAPI
{
    public class DecodeAuParams
    {
        string _au;
        string _pass;
        bool _kontrolujDkp;

        public DecodeAuParams()
        {
            // kontrolujDkp is true unless the caller clears it, while au and pass stay null until
            // set.
            _kontrolujDkp = true;
        }

        public string au
        {
            get { return _au; }
            set { _au = value; }
        }

        public string pass
        {
            get { return _pass; }
            set { _pass = value; }
        }

        public bool kontrolujDkp
        {
            get { return _kontrolujDkp; }
            set { _kontrolujDkp = value; }
        }
    }
}
