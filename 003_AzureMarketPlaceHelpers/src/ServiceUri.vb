''' <summary>
''' Holds base addresses of published datasets, both as Const strings and as Uri properties.
''' Const values are copied into calling assemblies at compile time, so changing one requires
''' recompiling those callers. Every address ends in a slash; keep it. Under standard relative
''' resolution a name such as GetHtmlResults then lands beneath the last segment, as
''' .../WolframAlpha/Facts/GetHtmlResults; without the slash, Facts would be replaced.
''' </summary>
Public Class ServiceUri
    ''' <summary>
    ''' translate from one language to the other.
    ''' </summary>
    Public Const ServiceUriTranslator As String = "https://api.datamarket.azure.com/Bing/MicrosoftTranslator/"

    ''' <summary>
    ''' trstrank for twitter users
    ''' </summary>
    Public Const ServiceUriTwitter As String = "https://api.datamarket.azure.com/InfoChimpsInc/Trstrank/"

    ''' <summary>
    ''' Gender Statists
    ''' </summary>
    Public Const ServiceUriUNGender2007 As String = "https://api.datamarket.azure.com/UnitedNations/GenderInfo2007/"

    ''' <summary>
    ''' World Health Organization Indicators on HIV and AIDS
    ''' </summary>
    Public Const ServiceUriUNHIVAIDS As String = "https://api.datamarket.azure.com/UnitedNations/AIDS/"

    ''' <summary>
    ''' Key global development indicators
    ''' </summary>
    Public Const ServiceUriUNKeyGLobalIndicators As String = "https://api.datamarket.azure.com/UnitedNations/GlobalIndicators/"

    ''' <summary>
    ''' Economic and social assets for development
    ''' </summary>
    Public Const ServiceUriUNMillenniumDevelopmentGoals As String = "https://api.datamarket.azure.com/UnitedNations/MDG/"

    ''' <summary>
    ''' World Health Organization Indicators
    ''' </summary>
    Public Const ServiceUriUNWorldHealthOrganization As String = "https://api.datamarket.azure.com/UnitedNations/WHO/"

    ''' <summary>
    ''' US Crime
    ''' </summary>
    Public Const ServiceUriUSCrime2006_2008 As String = "https://api.datamarket.azure.com/data.gov/Crimes/"

    ''' <summary>
    ''' Answer elementary factual questions like "Product of pi and 3"
    ''' </summary>
    Public Const ServiceUriWolframFacts As String = "https://api.datamarket.azure.com/WolframAlpha/Facts/"

    ''' <summary>
    ''' World Bank World Development Indicators
    ''' </summary>
    Public Const ServiceUriWorldBankWorldDevelopmentIndicators As String = "https://api.datamarket.azure.com/WorldBank/WorldDevelopmentIndicators/"

    ''' <summary>
    ''' Home valuation
    ''' </summary>
    Public Const ServiceUriZillowHomeValuation As String = "https://api.datamarket.azure.com/Zillow/HomeValuationAPIs/"

    ''' <summary>
    ''' Mortgage information
    ''' </summary>
    Public Const ServiceUriZillowMortgateInformation As String = "https://api.datamarket.azure.com/Zillow/MortgageInformationAPIs/"

    ''' <summary>
    ''' Neighborhood data and real estate information.
    ''' </summary>
    Public Const ServiceUriZillowNeighborhoodData As String = "https://api.datamarket.azure.com/Zillow/NeighborhoodDataAPIs/"

    ''' <summary>
    ''' Property details for homes throughout the US
    ''' </summary>
    Public Const ServiceUriZillowPropertyDetails As String = "https://api.datamarket.azure.com/Zillow/PropertyDetailsAPIs/"

    ''' <summary>
    ''' get the url to databases
    ''' </summary>
    Public Const ServiceUriDatabases As String = "https://api.datamarket.azure.com/Services/All/Datasets/"

    ''' <summary>
    ''' Each read builds a new Uri; the constants are absolute https addresses, so the
    ''' constructor accepts them. This is the root for the Microsoft translation types.
    ''' </summary>
    Public Shared ReadOnly Property Translator() As Uri
        Get
            Return New Uri(ServiceUriTranslator)
        End Get
    End Property

    ''' <summary>
    ''' Trstrank address; this is the root to pass to TrstrankContainer.
    ''' </summary>
    Public Shared ReadOnly Property Twitter() As Uri
        Get
            Return New Uri(ServiceUriTwitter)
        End Get
    End Property

    Public Shared ReadOnly Property UNGender2007() As Uri
        Get
            Return New Uri(ServiceUriUNGender2007)
        End Get
    End Property

    Public Shared ReadOnly Property UNHIVAIDS() As Uri
        Get
            Return New Uri(ServiceUriUNHIVAIDS)
        End Get
    End Property

    Public Shared ReadOnly Property UNKeyGlobalIndicators() As Uri
        Get
            Return New Uri(ServiceUriUNKeyGLobalIndicators)
        End Get
    End Property

    Public Shared ReadOnly Property UNMillenniumDevelopmentGoals() As Uri
        Get
            Return New Uri(ServiceUriUNMillenniumDevelopmentGoals)
        End Get
    End Property

    Public Shared ReadOnly Property UNWorldHealthOrganization() As Uri
        Get
            Return New Uri(ServiceUriUNWorldHealthOrganization)
        End Get
    End Property

    ''' <summary>
    ''' Root for the CityCrime records.
    ''' </summary>
    Public Shared ReadOnly Property USCrime2006_2008() As Uri
        Get
            Return New Uri(ServiceUriUSCrime2006_2008)
        End Get
    End Property

    ''' <summary>
    ''' Root to pass to WolframAlphaFactsContainer.
    ''' </summary>
    Public Shared ReadOnly Property WolframFacts() As Uri
        Get
            Return New Uri(ServiceUriWolframFacts)
        End Get
    End Property

    Public Shared ReadOnly Property WorldBankWorldDevelopmentIndicators() As Uri
        Get
            Return New Uri(ServiceUriWorldBankWorldDevelopmentIndicators)
        End Get
    End Property

    Public Shared ReadOnly Property ZillowHomeValuation() As Uri
        Get
            Return New Uri(ServiceUriZillowHomeValuation)
        End Get
    End Property

    Public Shared ReadOnly Property ZillowMortgateInformation() As Uri
        Get
            Return New Uri(ServiceUriZillowMortgateInformation)
        End Get
    End Property

    Public Shared ReadOnly Property ZillowNeighborhoodData() As Uri
        Get
            Return New Uri(ServiceUriZillowNeighborhoodData)
        End Get
    End Property

    Public Shared ReadOnly Property ZillowPropertyDetails() As Uri
        Get
            Return New Uri(ServiceUriZillowPropertyDetails)
        End Get
    End Property

    ''' <summary>
    ''' Points at the listing of all datasets rather than at a single dataset.
    ''' </summary>
    Public Shared ReadOnly Property Databases() As Uri
        Get
            Return New Uri(ServiceUriDatabases)
        End Get
    End Property
End Class
