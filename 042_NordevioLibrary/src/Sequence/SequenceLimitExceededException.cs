/*
 * Another BadFormatException subtype, so catching the base type also covers it; each constructor
 * only forwards its message and inner exception to the base.
 */
using System;

namespace Nordevio.Library.Sequence
{
    public class SequenceLimitExceededException : BadFormatException
    {
        public SequenceLimitExceededException()
        {
        }

        public SequenceLimitExceededException(string message):base(message)
        {
        }

        public SequenceLimitExceededException(string message, Exception exception)
            : base(message, exception)
        {
        }
    }
}
