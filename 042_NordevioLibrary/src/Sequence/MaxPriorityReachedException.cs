/*
 * A BadFormatException subtype, so a handler for BadFormatException also catches it while callers
 * can single it out.
 */
using System;


namespace Nordevio.Library.Sequence
{
    public class MaxPriorityReachedException : BadFormatException
    {
        public MaxPriorityReachedException()
        {
        }

        public MaxPriorityReachedException(string message) : base(message)
        {
        }

        /// <summary>
        /// Hands the inner exception to the base so the underlying cause stays available.
        /// </summary>
        public MaxPriorityReachedException(string message, Exception exception)
            : base(message, exception)
        {
        }
    }
}
