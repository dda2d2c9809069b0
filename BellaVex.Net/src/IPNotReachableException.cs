/*
 * Exception raised by SendMessage when nothing is listening on the target port.
 */
namespace BellaVex.Net
{
	public class IPNotReachableException : System.ApplicationException
	{
		public IPNotReachableException(string msg) : base(msg)
		{
		}
	}
}
