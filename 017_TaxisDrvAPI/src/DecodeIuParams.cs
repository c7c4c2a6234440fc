/*
 * Carries one string, iu, which is null until set.
 */
namespace TaxisDrvAPI
{
    public class DecodeIuParams
    {
        string _iu;

        public DecodeIuParams() { }

        public string iu
        {
            get { return _iu; }
            set { _iu = value; }
        }
    }
}
