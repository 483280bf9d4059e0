Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Global.ShipBridge.SCOrdersWebService

    ''' <summary>The calls of the orders web service that receiving makes: product codes and information, backorder picklists.</summary>
    Partial Public Class WebService

        ''' <summary>Adds a code to a product as a UPC, or as an alias when asAlias is True.</summary>
        <SoapHeader("AuthHeaderValue"), SoapDocumentMethod("http://api.evnolia.com/AssignProductCode", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function AssignProductCode(productID As String, code As String, asAlias As Boolean) As Boolean
            Return CBool(Invoke("AssignProductCode", New Object() {productID, code, asAlias})(0))
        End Function

        ''' <summary>Saves a product's weights, dimensions and location notes.</summary>
        <SoapHeader("AuthHeaderValue"), SoapDocumentMethod("http://api.evnolia.com/UpdateProductInformation", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function UpdateProductInformation(productID As String, weight As Decimal, shipWeight As Decimal, height As Decimal, length As Decimal, width As Decimal, locationNotes As String) As Boolean
            Return CBool(Invoke("UpdateProductInformation", New Object() {productID, weight, shipWeight, height, length, width, locationNotes})(0))
        End Function

        ''' <summary>A picklist of the orders that wait for the products; 0 when none does.</summary>
        <SoapHeader("AuthHeaderValue"), SoapDocumentMethod("http://api.evnolia.com/CreateBackorderPicklist", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function CreateBackorderPicklist(productIDs As String()) As Integer
            Return CInt(Invoke("CreateBackorderPicklist", New Object() {productIDs})(0))
        End Function

        ''' <summary>The orders of a picklist, to print.</summary>
        <SoapHeader("AuthHeaderValue"), SoapDocumentMethod("http://api.evnolia.com/GetPicklistOrders", RequestNamespace:="http://api.evnolia.com/", ResponseNamespace:="http://api.evnolia.com/", Use:=Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function GetPicklistOrders(picklistID As Integer) As PicklistOrder()
            Return CType(Invoke("GetPicklistOrders", New Object() {picklistID})(0), PicklistOrder())
        End Function
    End Class

    ''' <summary>An order of a picklist: the product it waits for and how many.</summary>
    <XmlType([Namespace]:="http://api.evnolia.com/")>
    Public Class PicklistOrder
        Public Property OrderID As Integer
        Public Property ProductID As String
        Public Property Qty As Integer
    End Class

End Namespace
