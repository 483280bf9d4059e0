Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Global.ShipBridge.SCOrdersWebService

    ''' <summary>
    ''' Proxy of the orders web service (SOAP 1.1, document/literal, namespace http://api.evnolia.com/),
    ''' with the calls the program makes. Its address is the program's setting
    ''' ShipBridge_SCOrdersWebService_WebService unless the user has set AppSettings.WebServiceURL.
    ''' </summary>
    <WebServiceBinding(Name:="WebServiceSoap", [Namespace]:="http://api.evnolia.com/")>
    Public Class WebService
        Inherits SoapHttpClientProtocol

        ''' <summary>
        ''' Every method below names this property in its SoapHeader attribute, so set it before
        ''' calling: its value travels with each request as the header the service reads the login
        ''' from.
        ''' </summary>
        Public Property AuthHeaderValue As AuthHeader

        Public Sub New()
            ' This is only the address the proxy starts with. Invoke goes to whatever Url holds
            ' when each call is made, so a caller can point the proxy elsewhere after
            ' construction.
            Url = Global.ReceiveBridge.My.MySettings.Default.ShipBridge_SCOrdersWebService_WebService
        End Sub

        ''' <summary>Public here: the form cancels the calls of this proxy by their user state.</summary>
        Public Shadows Sub CancelAsync(userState As Object)
            ' The base method does the work unchanged. Only calls started with this same userState
            ' object are cancelled, so each asynchronous call needs its own state object if it is
            ' to be cancelled alone.
            MyBase.CancelAsync(userState)
        End Sub

        <SoapHeader("AuthHeaderValue"), SoapDocumentMethod("http://api.evnolia.com/ListAllLocations", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ListAllLocations() As List(Of Location)
            ' Invoke looks up the SOAP attributes by the method name passed as text, so that text
            ' must match this method's own name. The call returns an object array whose first item
            ' is the service's result.
            Return CType(Invoke("ListAllLocations", New Object() {})(0), List(Of Location))
        End Function

        <SoapHeader("AuthHeaderValue"), SoapDocumentMethod("http://api.evnolia.com/ListAllStationsFor", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ListAllStationsFor(locationId As Integer) As List(Of ShippingStation)
            Return CType(Invoke("ListAllStationsFor", New Object() {locationId})(0), List(Of ShippingStation))
        End Function

        ''' <summary>All stations, by the ID of their location.</summary>
        Public Function ListAllStations() As Dictionary(Of Integer, List(Of ShippingStation))
            ' Groups the flat result by LocationID. For example, stations 1 and 2 at location 5
            ' and station 3 at location 7 give {5: [1, 2], 7: [3]}. A location with no stations
            ' gets no key, so callers must use TryGetValue or ContainsKey rather than indexing.
            Return ListAllStationsArray().GroupBy(Function(s) s.LocationID).ToDictionary(Function(g) g.Key, Function(g) g.ToList())
        End Function

        ''' <summary>
        ''' RequestElementName and ResponseElementName map this method to the service's
        ''' ListAllStations operation. That name is already taken by the grouping wrapper above, so
        ''' the method needs a different .NET name.
        ''' </summary>
        <SoapHeader("AuthHeaderValue"), SoapDocumentMethod("http://api.evnolia.com/ListAllStations", RequestElementName:="ListAllStations", ResponseElementName:="ListAllStationsResponse", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ListAllStationsArray() As <XmlArray("ListAllStationsResult")> ShippingStation()
            ' The text passed to Invoke is the .NET name, not the operation name. The XmlArray
            ' attribute on the return type reads the ListAllStationsResult element as the array.
            Return CType(Invoke("ListAllStationsArray", New Object() {})(0), ShippingStation())
        End Function

        <SoapHeader("AuthHeaderValue"), SoapDocumentMethod("http://api.evnolia.com/ListAllPOVendors", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ListAllPOVendors() As List(Of POVendor)
            Return CType(Invoke("ListAllPOVendors", New Object() {})(0), List(Of POVendor))
        End Function

        <SoapHeader("AuthHeaderValue"), SoapDocumentMethod("http://api.evnolia.com/GetSupportsFeature", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function GetSupportsFeature(name As String) As Boolean
            ' The feature name is sent exactly as given. Any answer other than True is treated the
            ' same by CBool, so a name the service does not know reads as unsupported only if the
            ' service returns False for it.
            Return CBool(Invoke("GetSupportsFeature", New Object() {name})(0))
        End Function

        ''' <summary>True when the service wants purchase orders fetched one at a time.</summary>
        <SoapHeader("AuthHeaderValue"), SoapDocumentMethod("http://api.evnolia.com/UseOneOrderChunks", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function UseOneOrderChunks() As Boolean
            Return CBool(Invoke("UseOneOrderChunks", New Object() {})(0))
        End Function

        ''' <summary>The web page of a record.</summary>
        <SoapHeader("AuthHeaderValue"), SoapDocumentMethod("http://api.evnolia.com/GetWebUrl", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function GetWebUrl(type As UrlType, id As String) As String
            ' XmlSerializer writes the enum as its member name, for example PurchaseOrder.
            ' Renaming a UrlType member therefore changes what the service receives.
            Return CStr(Invoke("GetWebUrl", New Object() {type, id})(0))
        End Function
    End Class

    ''' <summary>
    ''' IsNullable False on XmlRoot means the header is written as an element in the service's
    ''' namespace, without an xsi:nil form.
    ''' </summary>
    <XmlType([Namespace]:="http://api.evnolia.com/"), XmlRoot([Namespace]:="http://api.evnolia.com/", IsNullable:=False)>
    Public Class AuthHeader
        Inherits SoapHeader
        Public Property ApplicationName As String
        Public Property ApplicationVersion As String
        Public Property UserName As String
        Public Property Password As String
    End Class

    <XmlType([Namespace]:="http://api.evnolia.com/")>
    Public Class Location
        Public Property Id As Integer
        Public Property LocationName As String
        Public Property WarehouseID As Integer
    End Class

    <XmlType([Namespace]:="http://api.evnolia.com/")>
    Public Class ShippingStation
        Public Property Id As Integer
        Public Property StationName As String
        ''' <summary>
        ''' ListAllStations uses this value as its dictionary key.
        ''' </summary>
        Public Property LocationID As Integer
    End Class

    <XmlType([Namespace]:="http://api.evnolia.com/")>
    Public Class POVendor
        Public Property ID As Integer
        Public Property DisplayName As String
    End Class

    ''' <summary>A saved login.</summary>
    Public Class SavedCredentials
        Public Property WebService As String
        Public Property Username As String
        Public Property Password As String
    End Class

    ''' <summary>Options of the client's requests.</summary>
    Public Class ClientOptions
    End Class

End Namespace
