/*
 * Sends a text message to a remote host over TCP. SendMessage first validates the address with
 * checkip, then connects, writes the encoded bytes and disposes the client. Any connect or write
 * failure is recorded through ProjectData and surfaces as IPNotReachableException.
 */
using System;
using Microsoft.VisualBasic.CompilerServices;

namespace BellaVex.Net
{
	public class ClientClass
	{
		public void SendMessage(string Ip, int Port, string Message)
		{
			if (!checkip(Ip))
			    throw new IncorrectIPFormatException("IP is not in the right format.");
			try
			{
				using (System.Net.Sockets.TcpClient Client = new System.Net.Sockets.TcpClient())
				{
					byte[] SendingData = System.Text.Encoding.Default.GetBytes(Message);
					Client.Connect(Ip, Port);
					Client.GetStream().Write(SendingData, 0, SendingData.Length);
				}
			}
			catch (Exception ex0)
			{
			    ProjectData.SetProjectError (ex0);
				throw new IPNotReachableException("Remote IP is not reachable.");
			}
		}
		
		private bool checkip(string ip)
		{
			try
			{
				string[] ip4bytes = ip.Split('.');
				byte[] ip4 = new byte[4];

				// Only the first four dot-separated parts are parsed, each as 0 to 255, so
				// "10.0.0" fails while "10.0.0.1.9" passes.
				for (int i = 0; i <= 3; i++)
					ip4[i] = Byte.Parse(ip4bytes[i]);

				return true;
			}
			catch (Exception ex0)
			{
			    ProjectData.SetProjectError (ex0);
			    ProjectData.ClearProjectError ();
				return false;
			}
		}
	}
}
