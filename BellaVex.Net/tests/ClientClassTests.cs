/*
 * Tests ClientClass.SendMessage against a loopback TcpListener: that text is delivered, that a
 * malformed address is rejected, and that a closed port fails.
 */
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using BellaVex.Net;
using Xunit;

public class ClientClassTests
{
	[Fact]
	public void SendMessageDeliversTheText()
	{
		// Port 0 lets the system pick a free port, which is read back from LocalEndpoint.
		var listener = new TcpListener(IPAddress.Loopback, 0);
		listener.Start();
		int port = ((IPEndPoint)listener.LocalEndpoint).Port;
		new ClientClass().SendMessage("127.0.0.1", port, "hello over TCP");
		// The connection waits in the listener backlog until it is accepted, and ReadToEnd returns
		// only once the sender closes.
		using (var peer = listener.AcceptTcpClient())
		using (var reader = new StreamReader(peer.GetStream(), Encoding.Default))
			Assert.Equal("hello over TCP", reader.ReadToEnd());
		listener.Stop();
	}

	[Fact]
	public void MalformedAddressIsRefused()
	{
		Assert.Throws<IncorrectIPFormatException>(() => new ClientClass().SendMessage("1.2.3", 9000, "x"));
	}

	[Fact]
	public void ClosedPortIsNotReachable()
	{
		var listener = new TcpListener(IPAddress.Loopback, 0);
		listener.Start();
		int port = ((IPEndPoint)listener.LocalEndpoint).Port;
		// Stopping the listener leaves a known port that nothing is listening on.
		listener.Stop();
		Assert.Throws<IPNotReachableException>(() => new ClientClass().SendMessage("127.0.0.1", port, "x"));
	}
}
