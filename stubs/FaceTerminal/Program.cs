// Stand-in for a face terminal: starts its HTTP interface and, with --search, its answers to the LAN search.
using System;
using System.Threading;

namespace FaceTerminal
{
    static class Program
    {
        static void Main(string[] args)
        {
            string ip = "127.0.0.1", pass = null, file = null; int port = 8090, type = 101; bool search = false;
            for (int i = 0; i < args.Length; i++)
                switch (args[i])
                {
                    case "--ip": ip = args[++i]; break;
                    case "--port": port = int.Parse(args[++i]); break;
                    case "--pass": pass = args[++i]; break;
                    case "--data": file = args[++i]; break;
                    case "--type": type = int.Parse(args[++i]); break;
                    case "--search": search = true; break;
                    default: port = int.Parse(args[i]); break;
                }
            var t = new Terminal(ip, port, pass, file);
            t.Start();
            if (search) new Search(t, type).Start();
            Console.WriteLine($"FaceTerminal on http://{ip}:{port}/ (deviceKey {t.Db["deviceKey"]}){(search ? ", answering the LAN search" : "")}");
            Thread.Sleep(Timeout.Infinite);
        }
    }
}
