' A client proxy for a SOAP web service. Each remote operation appears as a synchronous method
' plus a Begin/End pair for asynchronous use. All of them take no arguments and return a string,
' passing the operation name to the inherited Invoke, BeginInvoke or EndInvoke. Those inherited
' methods build the request from the method's attributes and post it to Url. The constructor sets
' a default Url that callers may reassign before calling. The IAsyncResult from a Begin call must
' be passed to the matching End method to get the result.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebReference
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ServiceSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        Public Sub New()
            MyBase.New
            Me.Url = "http://webservice.example/WS_JSON/Service.asmx"
        End Sub
        
        ''' <summary>
        ''' The attribute supplies the SOAPAction header and the namespace of the request and
        ''' response wrapper elements. With Wrapped style the body is one element named after the
        ''' operation, and Literal use serializes it without SOAP encoding.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/HelloWorld", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HelloWorld() As String
            ' New Object(-1) {} is an empty array because the operation has no parameters. Invoke
            ' returns the response values with the return value first, so results(0) holds the
            ' string.
            Dim results() As Object = Me.Invoke("HelloWorld", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginHelloWorld(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This returns at once, and the callback runs when the response arrives, with
            ' asyncState reachable through the IAsyncResult.
            Return Me.BeginInvoke("HelloWorld", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndHelloWorld(ByVal asyncResult As System.IAsyncResult) As String
            ' EndInvoke blocks until the call completes and rethrows any error it raised, such as
            ' a SOAP fault.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This follows the same pattern as HelloWorld, and only the action URI and operation name
        ''' differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Kayit_Oku_Deneme", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Kayit_Oku_Deneme() As String
            Dim results() As Object = Me.Invoke("Kayit_Oku_Deneme", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginKayit_Oku_Deneme(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Kayit_Oku_Deneme", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndKayit_Oku_Deneme(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getjSon", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getjSon() As String
            ' The string passed to Invoke must equal this method's name, because the protocol
            ' finds the method's SOAP attributes by that name.
            Dim results() As Object = Me.Invoke("getjSon", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Function BegingetjSon(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("getjSon", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndgetjSon(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IniFileOku", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IniFileOku() As String
            Dim results() As Object = Me.Invoke("IniFileOku", New Object(-1) {})
            ' CType turns a Nothing result into Nothing and throws InvalidCastException if the
            ' value is not a string.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginIniFileOku(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BeginInvoke uses the same operation name as the synchronous call, so the request it
            ' sends is identical.
            Return Me.BeginInvoke("IniFileOku", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndIniFileOku(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
    End Class
    
End Namespace
