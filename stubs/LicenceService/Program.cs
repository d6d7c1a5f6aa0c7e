// Stands in for the licence and version service (Service1.svc SetLicenseInfo / GetVsersion) that dralaVia calls: it refuses every request.
using System.Net;
using System.Net.Sockets;
using System.Text;

int port = args.Length > 1 && args[0] == "--port" ? int.Parse(args[1]) : 6001;
var listener = new TcpListener(IPAddress.Loopback, port);
listener.Start();
Console.WriteLine($"Licence service stand-in on 127.0.0.1:{((IPEndPoint)listener.LocalEndpoint).Port}: every request is refused");
while (true)
{
    var client = await listener.AcceptTcpClientAsync();
    _ = Task.Run(async () =>
    {
        using (client)
        {
            var stream = client.GetStream();
            var head = new StringBuilder();
            var buf = new byte[4096];
            int n;
            while (!head.ToString().Contains("\r\n\r\n") && (n = await stream.ReadAsync(buf)) > 0) head.Append(Encoding.ASCII.GetString(buf, 0, n));
            var line = head.ToString().Split("\r\n")[0];
            Console.WriteLine("refused: " + line);
            var body = Encoding.UTF8.GetBytes("Refused: " + line);
            await stream.WriteAsync(Encoding.ASCII.GetBytes($"HTTP/1.1 403 Forbidden\r\nContent-Type: text/plain\r\nContent-Length: {body.Length}\r\nConnection: close\r\n\r\n"));
            await stream.WriteAsync(body);
        }
    });
}
