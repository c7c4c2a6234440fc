// Written from its callers (round 18, m): NmvsApiClient.Verify returns one of these per serial number, and
// GridVykazOvereniaFMD (002) shows the serial, the state and the reasons (their descriptions joined) in its grid.
namespace ObneDor.NmvsApiClient.Models
{
    /// <summary>
    /// The answer of the verification of one pack.
    /// </summary>
    public class PackVerification
    {
        public PackVerification(string serialNumber, StateType state, ReasonType[] reasons)
        {
            SerialNumber = serialNumber;
            State = state;
            Reasons = reasons;
        }

        public string SerialNumber { get; }

        public StateType State { get; }

        /// <summary>Why the pack is not active; null or empty when the answer gives no reason.</summary>
        public ReasonType[] Reasons { get; }
    }
}
