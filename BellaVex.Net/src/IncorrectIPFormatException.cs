/*
 * Exception raised by SendMessage for a malformed address such as "1.2.3".
 */
namespace BellaVex.Net
{
	public class IncorrectIPFormatException : System.ApplicationException
	{
		public IncorrectIPFormatException(string msg) : base(msg)
		{
		}
	}
}
