/*
 * Keeps fixed lists of allowed rate items under three period keys, fills them once in the static
 * constructor, and answers every query by first choosing one list through SelectRateItems and then
 * scanning it in insertion order. A date earlier than DphChangeDate selects the DO_2025 list.
 * Later dates select OD_2025_K_Z for the two item types tested there and OD_2025 for any other
 * type. Many PolozkaSadzbyDPH objects are shared between lists, so an identifier written by
 * ApplyRateIdentifiers shows up in every list holding that object. Lookups return the first match,
 * or an empty string or 0.0 when nothing matches, while the validation methods throw
 * TaxisDrvWebClientValidateInputException.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using TaxisDrv.WebClient;
using TaxisDrvLib.Xades.Signature;

namespace TaxisDrv.Common
{
    public static partial class TaxisDrvPovoleneSadzbyDPH
    {
        public const string DO_2025 = "DO_2025";
        public const string OD_2025 = "OD_2025";
        public const string OD_2025_K_Z = "OD_2025_K_Z";

        /// <summary>
        /// Boundary between the periods. SelectRateItems compares it with the full DateTime, so any
        /// moment before its midnight still counts as the earlier period.
        /// </summary>
        internal static readonly DateTime DphChangeDate = new DateTime(2025, 1, 1);

        /// <summary>
        /// Static field initializers run before the static constructor body, so the three empty
        /// lists already exist when the constructor adds to them. The keys are fixed, and no code
        /// here adds or removes a key.
        /// </summary>
        private static Dictionary<string, List<PolozkaSadzbyDPH>> rateItemsByPeriod = new Dictionary<string, List<PolozkaSadzbyDPH>>()
        {
            {DO_2025, new List<PolozkaSadzbyDPH>()},
            {OD_2025, new List<PolozkaSadzbyDPH>()},
            {OD_2025_K_Z, new List<PolozkaSadzbyDPH>()},
        };

        /// <summary>
        /// Insertion order matters because every lookup returns the first match. In each list the
        /// 0.0 item built with ZNIZENA_UROVEN3 comes before the two special 0.0 items.
        /// </summary>
        static TaxisDrvPovoleneSadzbyDPH()
        {
            #region PovoleneSadzbyDPH

            #region DO_2025
            // One local is reused for every item. An item added to several lists is the same
            // instance in each, and reassigning the local does not change what the lists already
            // hold.
            PolozkaSadzbyDPH polozkaSadzbyDPH;
            polozkaSadzbyDPH = new PolozkaSadzbyDPH(DPH_U.ZAKLADNA_UROVEN, DPH_U.S_ZAKLADNA, 20.0);
            rateItemsByPeriod[DO_2025].Add(polozkaSadzbyDPH);

            polozkaSadzbyDPH = new PolozkaSadzbyDPH(DPH_U.ZNIZENA_UROVEN1, DPH_U.S_ZNIZENA_PRVA, 10.0);
            rateItemsByPeriod[DO_2025].Add(polozkaSadzbyDPH);

            polozkaSadzbyDPH = new PolozkaSadzbyDPH(DPH_U.ZNIZENA_UROVEN3, DPH_U.S_ZNIZENA_TRETIA, 0.0);
            rateItemsByPeriod[DO_2025].Add(polozkaSadzbyDPH);
            #endregion

            #region OD_2025
            // From here on each standard item goes into both later lists. The two items built with
            // PREVOD_PRENESENIE (20.0 and 10.0) go only into OD_2025.
            polozkaSadzbyDPH = new PolozkaSadzbyDPH(DPH_U.ZAKLADNA_UROVEN, DPH_U.S_ZAKLADNA, 23.0);
            rateItemsByPeriod[OD_2025].Add(polozkaSadzbyDPH);
            rateItemsByPeriod[OD_2025_K_Z].Add(polozkaSadzbyDPH);

            polozkaSadzbyDPH = new PolozkaSadzbyDPH(DPH_U.ZNIZENA_UROVEN1, DPH_U.S_ZNIZENA_PRVA, 19.0);
            rateItemsByPeriod[OD_2025].Add(polozkaSadzbyDPH);
            rateItemsByPeriod[OD_2025_K_Z].Add(polozkaSadzbyDPH);

            polozkaSadzbyDPH = new PolozkaSadzbyDPH(DPH_U.ZNIZENA_UROVEN2, DPH_U.S_ZNIZENA_DRUHA, 5.0);
            rateItemsByPeriod[OD_2025].Add(polozkaSadzbyDPH);
            rateItemsByPeriod[OD_2025_K_Z].Add(polozkaSadzbyDPH);

            polozkaSadzbyDPH = new PolozkaSadzbyDPH(DPH_U.ZNIZENA_UROVEN3, DPH_U.S_ZNIZENA_TRETIA, 0.0);
            rateItemsByPeriod[OD_2025].Add(polozkaSadzbyDPH);
            rateItemsByPeriod[OD_2025_K_Z].Add(polozkaSadzbyDPH);

            polozkaSadzbyDPH = new PolozkaSadzbyDPH(DPH_U.PREVOD_PRENESENIE, DPH_U.S_ZAKLADNA, 20.0);
            rateItemsByPeriod[OD_2025].Add(polozkaSadzbyDPH);

            polozkaSadzbyDPH = new PolozkaSadzbyDPH(DPH_U.PREVOD_PRENESENIE, DPH_U.S_ZNIZENA_PRVA, 10.0);
            rateItemsByPeriod[OD_2025].Add(polozkaSadzbyDPH);
            #endregion
            #region SPECIAL
            // The two special 0.0 items are added to all three lists after each period's own
            // items. A search by rate alone therefore never reaches them, and only a search that
            // also matches their level finds them.
            polozkaSadzbyDPH = new PolozkaSadzbyDPH(DPH_U.PRVOTNE_DOKLADY_SPECIALNA1, DPH_U.S_ZAKLADNA, 0.0);
            rateItemsByPeriod[DO_2025].Add(polozkaSadzbyDPH);
            rateItemsByPeriod[OD_2025].Add(polozkaSadzbyDPH);
            rateItemsByPeriod[OD_2025_K_Z].Add(polozkaSadzbyDPH);
            #endregion
            polozkaSadzbyDPH = new PolozkaSadzbyDPH(DPH_U.PRVOTNE_DOKLADY_SPECIALNA2, DPH_U.S_ZAKLADNA, 0.0);
            rateItemsByPeriod[DO_2025].Add(polozkaSadzbyDPH);
            rateItemsByPeriod[OD_2025].Add(polozkaSadzbyDPH);
            rateItemsByPeriod[OD_2025_K_Z].Add(polozkaSadzbyDPH);
            #endregion
        }

        /// <summary>
        /// Copies identifiers from an outside dictionary, keyed like rateItemsByPeriod, onto the
        /// items with equal level and rate. A null dictionary, an unknown key, or an entry with no
        /// matching item is skipped silently. Because items are shared, an identifier set through
        /// the OD_2025 key also changes the same object in OD_2025_K_Z. When two entries hit one
        /// item, the last one processed wins.
        /// </summary>
        internal static void ApplyRateIdentifiers(Dictionary<string, List<PolozkaSadzbyDPH>> povoleneSadzbyDPH)
        {
            if (povoleneSadzbyDPH != null)
            {
                foreach (string key in povoleneSadzbyDPH.Keys)
                {
                    PolozkaSadzbyDPH tmp;
                    if (rateItemsByPeriod.ContainsKey(key))
                    {
                        foreach (var polozka in povoleneSadzbyDPH[key])
                        {

                            tmp = FindRateItem(key, polozka.Uroven, polozka.Sadzba);
                            if (tmp != null) tmp.SetIdentifier(polozka.Identifikator);
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Linear search for the first item whose level and rate both equal the arguments. The rate
        /// is compared with == on double, so 23 and 23.0 match, but a computed value that is off in
        /// the last bit does not. Returns null for an unknown key or when nothing matches.
        /// </summary>
        private static PolozkaSadzbyDPH FindRateItem(string key, string uroven, double sadzba)
        {
            if (rateItemsByPeriod.ContainsKey(key))
            {
                foreach (var item in rateItemsByPeriod[key])
                {
                    if (item.Uroven == uroven && item.Sadzba == sadzba) return item;
                }
            }
            return null;
        }

        /// <summary>
        /// This is an iterator, so the list is chosen only when enumeration starts. The caller
        /// receives the stored objects themselves, so any change made to them affects all later
        /// lookups.
        /// </summary>
        public static IEnumerable<PolozkaSadzbyDPH> GetPovoleneSadzby(DateTime datum, string typPolozky)
        {
            foreach (var item in SelectRateItems(datum, typPolozky))
            {
                yield return item;
            }
        }

        #region Core

        /// <summary>
        /// Example: a date before DphChangeDate returns DO_2025 whatever the item type. A later
        /// date with typPolozky equal to PREVOD_PRENESENIE or PRVOTNE_DOKLADY returns OD_2025_K_Z,
        /// which lacks the two PREVOD_PRENESENIE items. Any other type returns OD_2025. The
        /// returned list is the shared one, so callers must not modify it.
        /// </summary>
        private static List<PolozkaSadzbyDPH> SelectRateItems(DateTime datum, string typPolozky)
        {
            if (DphChangeDate > datum)
            {
                return rateItemsByPeriod[DO_2025];
            }

            if (typPolozky == DPH_U.PREVOD_PRENESENIE ||
                typPolozky == DPH_U.PRVOTNE_DOKLADY)
            {
                return rateItemsByPeriod[OD_2025_K_Z];
            }

            return rateItemsByPeriod[OD_2025];
        }

        /// <summary>
        /// Returns the distinct rate values in list order. For a later date selecting OD_2025 this
        /// gives 23, 19, 5, 0, 20, 10, because the repeated 0.0 entries are skipped. An earlier
        /// date gives 20, 10, 0.
        /// </summary>
        internal static List<double> GetRateValues(DateTime datum, string typPolozky)
        {
            List<double> sadzby = new List<double>();
            foreach (var item in SelectRateItems(datum, typPolozky))
            {
                if (sadzby.Contains(item.Sadzba)) continue;

                sadzby.Add(item.Sadzba);
            }

            return sadzby;
        }
        #endregion

        #region Get
        /// <summary>
        /// Each Get method selects the list with an empty item type and returns data from the first
        /// matching item, so list order decides ties. When that selects OD_2025, PREVOD_PRENESENIE
        /// yields the identifier of its 20.0 item, not its 10.0 item.
        /// </summary>
        public static string GetIdentifikatorU(DateTime datum, string uroven)
        {
            var polozky = SelectRateItems(datum, string.Empty);
            foreach (var item in polozky)
            {
                if (item.Uroven == uroven) return item.Identifikator;
            }
            return string.Empty;
        }
        /// <summary>
        /// Matches by rate alone. After the change date, 0.0 finds the ZNIZENA_UROVEN3 item and
        /// never the special items placed after it.
        /// </summary>
        public static string GetIdentifikatorS(DateTime datum, double sadzba)
        {
            var polozky = SelectRateItems(datum, string.Empty);
            foreach (var item in polozky)
            {
                if (item.Sadzba == sadzba) return item.Identifikator;
            }
            return string.Empty;
        }
        public static string GetIdentifikator(DateTime datum, string uroven, double sadzba)
        {
            var polozky = SelectRateItems(datum, string.Empty);
            foreach (var item in polozky)
            {
                if (item.Sadzba == sadzba && item.Uroven == uroven) return item.Identifikator;
            }
            return string.Empty;
        }
        /// <summary>
        /// When no item has the identifier, the result is 0.0, the same value a real 0.0 item
        /// gives.
        /// </summary>
        public static double GetSadzbaI(DateTime datum, string identifikator)
        {
            var polozky = SelectRateItems(datum, string.Empty);
            foreach (var item in polozky)
            {
                if (item.Identifikator == identifikator) return item.Sadzba;
            }
            return 0.0;
        }
        public static double GetSadzbaU(DateTime datum, string uroven)
        {
            var polozky = SelectRateItems(datum, string.Empty);
            foreach (var item in polozky)
            {
                if (item.Uroven == uroven) return item.Sadzba;
            }
            return 0.0;
        }

        public static string GetUrovenI(DateTime datum, string identifikator)
        {
            var polozky = SelectRateItems(datum, string.Empty);
            foreach (var item in polozky)
            {
                if (item.Identifikator == identifikator) return item.Uroven;
            }
            return string.Empty;
        }
        /// <summary>
        /// Uses the same first-match rule. When the later date selects OD_2025, 20.0 matches only
        /// the item added with PREVOD_PRENESENIE, so that item's level is returned.
        /// </summary>
        public static string GetUrovenS(DateTime datum, double sadzba)
        {
            var polozky = SelectRateItems(datum, string.Empty);
            foreach (var item in polozky)
            {
                if (item.Sadzba == sadzba) return item.Uroven;
            }
            return string.Empty;
        }
        #endregion

        #region Validate
        /// <summary>
        /// Checks the rate against all distinct values for the date, ignoring level, and returns it
        /// unchanged. The exception message lists the allowed values, for example 20, 10, 0 for an
        /// earlier date.
        /// </summary>
        public static double ValidujSadzbuDPH(DateTime datum, double sadzba)
        {
            var sadzby = GetRateValues(datum, string.Empty);
            if (!sadzby.Contains(sadzba))
            {
                throw new TaxisDrvWebClientValidateInputException($"Hodnota DPH sadzby môže byť iba {string.Join(", ", sadzby.Select(s => s.ToString()).ToArray())}");
            }

            return sadzba;
        }
        /// <summary>
        /// This variant discards the result and always raises on failure.
        /// </summary>
        public static void JeValidnaSadzaPreUroven(DateTime datum, double sadzba, string uroven, string typPolozky) => JeValidnaSadzaPreUroven(datum, sadzba, uroven, typPolozky, true);
        /// <summary>
        /// Scans items of the given level and returns true at the first one with an equal rate.
        /// Otherwise it gathers that level's other rates for the message. A level absent from the
        /// selected list leaves the gathered list empty, so the message names no rates.
        /// </summary>
        public static bool JeValidnaSadzaPreUroven(DateTime datum, double sadzba, string uroven, string typPolozky, bool raiseException)
        {
            var polozky = SelectRateItems(datum, typPolozky);
            var sadzby = new List<double>();
            foreach (var item in polozky)
            {
                if (item.Uroven == uroven)
                {
                    if (item.Sadzba == sadzba) return true;

                    sadzby.Add(item.Sadzba);
                }
            }

            if (raiseException)
            {
                // The item type is named in the message only when one was given.
                if (!string.IsNullOrEmpty(typPolozky))
                {
                    throw new TaxisDrvWebClientValidateInputException($"Hodnota DPH sadzby môže byť iba {string.Join(", ", sadzby.Select(s => s.ToString()).ToArray())}. Pre úroveň zmeny '{uroven}' je neplatná sadzba '{sadzba}' pre typ poľožky sadzby '{typPolozky}'.");
                }

                throw new TaxisDrvWebClientValidateInputException($"Hodnota DPH sadzby môže byť iba {string.Join(", ", sadzby.Select(s => s.ToString()).ToArray())}. Pre úroveň zmeny '{uroven}' je neplatná sadzba '{sadzba}'.");
            }

            return false;
        }

        #endregion        

        public static DateTime GetDatumZmenyDPH()
        {
            return DphChangeDate;
        }
    }
}
