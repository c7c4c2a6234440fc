/*
 * Carries export progress: the current position, the total length, and the counts of exported
 * blocks and messages, all as settable longs. It does not derive from EventArgs.
 */
namespace TaxisDrv.CHDU
{
    public sealed class ExportingChduEventArgs
    {
        public ExportingChduEventArgs()
        {
        }

        public long Possition
        {
            get { return m_position; }
            set { m_position = value; }
        }

        public long Length
        {
            get { return m_length; }
            set { m_length = value; }
        }

        public long ExportedBlocks
        {
            get { return m_ExportedBlocks; }
            set { m_ExportedBlocks = value; }
        }

        public long ExportedMessages
        {
            get { return m_ExportedMessages; }
            set { m_ExportedMessages = value; }
        }
        long m_position, m_length, m_ExportedBlocks, m_ExportedMessages;
    }
}
