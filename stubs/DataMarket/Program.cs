// Stand-in for the marketplace's data feeds (the real server is gone): starts the feed server
// on 127.0.0.1 from the command line and runs until stopped.
using System;
using System.Threading;

namespace DataMarket
{
    public static class Program
    {
        public static int Main(string[] args)
        {
            string port = null, data = null, user = null, key = null;
            for (int i = 0; i + 1 < args.Length; i += 2)
            {
                switch (args[i])
                {
                    case "--port": port = args[i + 1]; break;
                    case "--data": data = args[i + 1]; break;
                    case "--user": user = args[i + 1]; break;
                    case "--key": key = args[i + 1]; break;
                }
            }
            int portNumber;
            if (data == null || user == null || key == null || !int.TryParse(port, out portNumber))
            {
                Console.Error.WriteLine("usage: DataMarket.exe --port N --data FILE --user CUSTOMERID --key ACCOUNTKEY");
                return 2;
            }
            using (DataMarketServer server = DataMarketServer.Start(portNumber, data, user, key))
            {
                Console.WriteLine("Serving the marketplace's feeds at " + server.Address);
                Thread.Sleep(Timeout.Infinite);
            }
            return 0;
        }
    }
}
