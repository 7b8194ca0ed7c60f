Namespace exchange

    'Client of the currency-exchange SOAP 1.1 web service (the web reference "exchange").
    'The service's address is the setting CurrencyExchangeService in App.config.
    <System.Web.Services.WebServiceBinding(Name:="CurrencyExchangeBinding", [Namespace]:="urn:xmethods-CurrencyExchange")> _
    Public Class CurrencyExchangeService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Shared ReadOnly serviceUrl As String

        'Read before the first client is made: under Mono, making one hides appSettings from then on.
        Shared Sub New()
            serviceUrl = System.Configuration.ConfigurationManager.AppSettings("CurrencyExchangeService")
        End Sub

        Public Sub New()
            Url = serviceUrl
        End Sub

        'Rate of country2's currency for one unit of country1's.
        <System.Web.Services.Protocols.SoapDocumentMethod("", RequestNamespace:="urn:xmethods-CurrencyExchange", ResponseNamespace:="urn:xmethods-CurrencyExchange")> _
        Public Function getRate(ByVal country1 As String, ByVal country2 As String) As Single
            Return CType(Invoke("getRate", New Object() {country1, country2})(0), Single)
        End Function

    End Class

End Namespace
