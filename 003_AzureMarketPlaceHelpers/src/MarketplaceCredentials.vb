Imports System.Net
Imports Microsoft.Win32


Public Class MarketplaceCredentials        
    Private Function GetAccountKey() As String
        ' Get the account key from the registry
        Dim registryKeyName As String = "SOFTWARE\TALRONOR\ON VB\AzureMarketplace"
        Using registryKey = Registry.LocalMachine.OpenSubKey(registryKeyName)
            ' The key and its AccountKey value must exist under HKLM; if either is missing, the lookup
            ' yields Nothing and this line throws.
            Return registryKey.GetValue("AccountKey").ToString()
        End Using
    End Function

    ''' <summary>
    ''' Subclasses can override this to skip both registry reads.
    ''' </summary>
    Public Overridable Function GetCredentials() As NetworkCredential
        ' Get the customer ID from the registry
        Dim customerID As String = GetCustomerID()
        Return New NetworkCredential(customerID, GetAccountKey())
    End Function

    Private Function GetCustomerID() As String
        ' Get the customer ID from the registry
        Dim registryKeyName As String = "SOFTWARE\TALRONOR\ON VB\AzureMarketplace"
        Using registryKey = Registry.LocalMachine.OpenSubKey(registryKeyName)
            ' Throws, like the account key lookup, when the key or CustomerID value is absent.
            Return registryKey.GetValue("CustomerID").ToString()
        End Using
    End Function

    Public Function test() As String
        Return ""
    End Function
End Class
