/*
 * Holds the result of an export: a success flag, an error code and message, the counts of blocks
 * and messages written, and the output file name. The properties do no validation, and a new
 * instance reports OK as false with zero counts and null strings.
 */
namespace TaxisDrv.CHDU
{
    public class Exportstate
    {
        public Exportstate()
        {

        }

        public bool OK
        {
            get { return m_ok; }
            set { m_ok = value; }
        }
        public int ErrorCode
        {
            get { return m_errorCode; }
            set { m_errorCode = value; }
        }
        public string Message
        {
            get { return m_message; }
            set { m_message = value; }
        }
        public long BlockCount
        {
            get { return m_blockCount; }
            set { m_blockCount = value; }
        }
        public long MessageCount
        {
            get { return m_messageCount; }
            set { m_messageCount = value; }
        }
        public string FileName
        {
            get { return m_fileName; }
            set { m_fileName = value; }
        }

        bool m_ok;
        int m_errorCode;
        string m_message;
        long m_blockCount, m_messageCount;
        string m_fileName;
    }
}
