using System;


namespace Nordevio.Library.Compression
{
    /// <summary>
    /// Raised for compression failures; deriving from NordevioException lets one catch of the base
    /// type handle these too.
    /// </summary>
    public class CompressionException : NordevioException
    {
	    public CompressionException()
	    {
	    }

	    /// <summary>
	    /// Constructor
	    /// </summary>
	    /// <param name="message">Message of exception</param>
	    public CompressionException(string message) : base(message)
	    {
	    }

	    /// <summary>
	    /// Constructor
	    /// </summary>
	    /// <param name="message">Message of exception</param>
	    /// <param name="exception">Inner exception</param>
	    public CompressionException(string message, Exception exception) : base(message, exception)
	    {
	    }
    }
}
