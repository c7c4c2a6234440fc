using System;

namespace TaxisDrv.CHDU
{
    /// <summary>
    /// Message that sets the exemption flag carried in the message stamp.
    /// </summary>
    [Serializable]
    public sealed class Vynimka48Message : CorrectMessage
    {
        #region Constructors

        /// <summary>
        /// Initializes a new instance of the <see cref="Vynimka48Message"/> class.
        /// </summary>
        public Vynimka48Message()
        {
        }

        /// <summary>
        /// Initializes a new instance of the <see cref="Vynimka48Message"/> class.
        /// </summary>
        /// <param name="vynimka48"><c>true</c> to set the exemption flag.</param>
        /// <param name="message">The message in XML format.</param>
        public Vynimka48Message(bool vynimka48, string message)
        {
            this.Vynimka48 = vynimka48;
            this.Message = message;
        }

        #endregion

        #region Properties

        /// <summary>
        /// Gets or sets the Vynimka48.
        /// </summary>
        /// <value>The Vynimka48.</value>
        public bool Vynimka48 { get; set; }
        #endregion

        #region CorrectMessage Members

        /// <summary>
        /// Corrects the stamp.
        /// </summary>
        /// <param name="stamp">The stamp.</param>
        public override void CorrectStamp(ref MessageStamp stamp)
        {
            // The stamp stores the flag as an integer, 1 for set and 0 for not set.
            stamp.Vynimka48 = this.Vynimka48 ? 1 : 0;
        }

        /// <summary>
        /// Gets the type of the message.
        /// </summary>
        public override EMessageType GetMessageType()
        {
            return EMessageType.NastavenieVynimky48;
        }
        #endregion
    }
}
