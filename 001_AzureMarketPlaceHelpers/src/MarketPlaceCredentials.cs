/*
 * Builds a NetworkCredential from two values under one HKEY_LOCAL_MACHINE registry key: CustomerID
 * becomes the user name and AccountKey the password. Each value is read by its own helper, which
 * opens and closes the key on its own.
 */
using System.Linq;
using Microsoft.Win32;
using System.Net;

namespace AzureMarketPlace.Helpers
{
    public class MarketPlaceCredentials
    {
        //get account info from registry to set the credentials
        public virtual NetworkCredential GetCredentials()
        {
            string UserName = GetCustomerID();
            string Password = GetAccountKey();

            NetworkCredential nc = new NetworkCredential(UserName, Password);

            return nc;
        }

        public string test()
        {
            return "";
        }
        
        private string GetCustomerID()
        {
            const string REGISTRY_PATH="SOFTWARE\\TALRONOR\\ON VB\\AzureMarketplace";
            RegistryKey regKey;
            regKey = Registry.LocalMachine.OpenSubKey(REGISTRY_PATH);
            // OpenSubKey returns null for a missing key, and GetValue returns null for a missing
            // value, so either case throws NullReferenceException here rather than giving an empty
            // name.
            string sReturn = regKey.GetValue("CustomerID").ToString();
            regKey.Close();
            return sReturn;
        }

        private string GetAccountKey()
        {
            const string REGISTRY_PATH="SOFTWARE\\TALRONOR\\ON VB\\AzureMarketplace";
            RegistryKey regKey;
            regKey = Registry.LocalMachine.OpenSubKey(REGISTRY_PATH);
            string sReturn = regKey.GetValue("AccountKey").ToString();
            regKey.Close();
            return sReturn;
        }
    }
}
