/*
 * Sends args[2] as text to address args[0], port args[1].
 */
using BellaVex.Net;

class Program
{
	static void Main(string[] args)
	{
		new ClientClass().SendMessage(args[0], int.Parse(args[1]), args[2]);
	}
}
