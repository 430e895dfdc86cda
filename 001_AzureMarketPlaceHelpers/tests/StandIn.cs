using System;
using System.Data.Services.Client;
using System.IO;
using System.Net;
using System.Net.Sockets;
using AzureMarketPlace.Helpers;
using DataMarket;
using Microsoft.Win32;

/// <summary>
/// Starts the stand-in for the marketplace's feeds with the sample data, and keeps the account in
/// a registry folder of the test's own (MONO_REGISTRY_PATH).
/// </summary>
public sealed class StandIn : IDisposable
{
    public const string Customer = "customer-7";
    public const string Key = "key-7";
    const string AccountKeyPath = @"SOFTWARE\TALRONOR\ON VB\AzureMarketplace";
    readonly DataMarketServer server;

    public StandIn()
    {
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(Path.GetTempPath(), "registry-" + Guid.NewGuid()));
        StoreAccount();
        TcpListener probe = new TcpListener(IPAddress.Loopback, 0);
        probe.Start();
        int port = ((IPEndPoint)probe.LocalEndpoint).Port;
        probe.Stop();
        server = DataMarketServer.Start(port, Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SampleData.xml"), Customer, Key);
    }

    public static void StoreAccount()
    {
        using (RegistryKey key = Registry.LocalMachine.CreateSubKey(AccountKeyPath))
        {
            key.SetValue("CustomerID", Customer);
            key.SetValue("AccountKey", Key);
        }
    }

    public static void RemoveAccount()
    {
        Registry.LocalMachine.DeleteSubKeyTree(AccountKeyPath);
    }

    /// <summary>The dataset's path (from ServiceUri) under the stand-in's address.</summary>
    public Uri Root(Uri serviceUri)
    {
        return new Uri(new Uri(server.Address), serviceUri.AbsolutePath);
    }

    /// <summary>A container on the dataset's root, signed in with the account from the registry.</summary>
    public T Container<T>(Uri serviceUri) where T : DataServiceContext
    {
        T container = (T)Activator.CreateInstance(typeof(T), Root(serviceUri));
        container.Credentials = new MarketPlaceCredentials().GetCredentials();
        return container;
    }

    public void Dispose()
    {
        server.Dispose();
        Directory.Delete(Environment.GetEnvironmentVariable("MONO_REGISTRY_PATH"), true);
    }
}
