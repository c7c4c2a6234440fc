namespace ObneDor.NmvsApiClient.Models
{
    using System.ComponentModel.DataAnnotations;

    /// <summary>
    /// Reason why a pack is decommissioned.
    /// </summary>
    public enum ReasonType
    {
        /// <summary>Supplied</summary>
        [Display(Name = "Supplied")]
        Supplied = 0,
        /// <summary>Destroyed</summary>
        [Display(Name = "Destroyed")]
        Destroyed = 1,
        /// <summary>Locked</summary>
        [Display(Name = "Locked")]
        Locked = 2,
        /// <summary>Exported</summary>
        [Display(Name = "Exported")]
        Exported = 3,
        /// <summary>Sample</summary>
        [Display(Name = "Sample")]
        Sample = 4,
        /// <summary>Stolen</summary>
        [Display(Name = "Stolen")]
        Stolen = 5,
        /// <summary>CheckedOut</summary>
        [Display(Name = "CheckedOut")]
        CheckedOut = 6,
        /// <summary>FreeSample</summary>
        [Display(Name = "FreeSample")]
        FreeSample = 7,
        /// <summary>Recalled</summary>
        [Display(Name = "Recalled")]
        Recalled = 8,
        /// <summary>Expired</summary>
        [Display(Name = "Expired")]
        Expired = 9,
        /// <summary>Withdrawn</summary>
        [Display(Name = "Withdrawn")]
        Withdrawn = 10,
        /// <summary>Unknown</summary>
        [Display(Name = "Unknown")]
        Unknown = 11,
    }

    /// <summary>
    /// The state of the pack.
    /// </summary>
    public enum StateType
    {
        /// <summary>Active</summary>
        [Display(Name = "Active")]
        Active = 0,
        /// <summary>Inactive</summary>
        [Display(Name = "Inactive")]
        Inactive = 1,
        /// <summary>Unknown</summary>
        [Display(Name = "Unknown")]
        Unknown = 2,
    }
}
