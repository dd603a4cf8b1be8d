' Turns each operation of a remote SOAP service into ordinary VB methods that return DataTables or
' Booleans, with one blocking call and one Begin/End pair per operation. Each method puts its
' arguments into an object array in declaration order. It passes the array, with the operation's
' name, to the inherited Invoke or BeginInvoke, which serializes a document/literal request, posts
' it over HTTP to Url, and turns the reply into an object array. Slot 0 of that array is always
' the return value. Operations with a ByRef ErrorMsg also read slot 1. All calls share the
' instance's inherited connection settings, and the constructor sets Url.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CSWCFService
	
	''' <summary>
	''' The binding attribute names the service binding these operations belong to.
	''' DebuggerStepThrough makes the debugger step over every member of the class, so a breakpoint
	''' is needed to stop inside one. DesignerCategory("code") makes the file open in the code
	''' editor rather than a designer.
	''' </summary>
	<System.Web.Services.WebServiceBindingAttribute(Name:="BasicHttpBinding_ICS_WCF_Service", [Namespace]:="http://tempuri.org/"),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute()>  _
	Public Class CS_WCF_Service
		Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
		
		''' <summary>
		''' Only the endpoint is configured here; timeout, credentials and proxy keep the base class
		''' defaults unless a caller sets them.
		''' </summary>
		Public Sub New()
			MyBase.New
			' Invoke reads Url at the time of each request, so a caller that targets another
			' server assigns Url after construction and before the first call. The %20 sequences
			' are URL-encoded spaces in the path.
			Me.Url = "http://appserver.example/CS%20WCF%20Service/CS%20WCF%20Service.svc"
		End Sub
		
		''' <summary>
		''' The first argument is the SOAP action the server dispatches on, so it must match the
		''' service exactly. With wrapped literal style, the request body is one element named after
		''' the operation in RequestNamespace, with one child per parameter, and the reply is
		''' unwrapped the same way.
		''' </summary>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/GetUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function GetUser() As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
			' New Object(-1) {} is an empty array because the operation takes no arguments. Invoke
			' finds this method's attributes by the name string, so the string must stay identical
			' to the VB method name; renaming only one of them breaks the call.
			Dim results() As Object = Me.Invoke("GetUser", New Object(-1) {})
			' The return is marked IsNullable, so a nil reply element becomes Nothing here, and
			' callers should check before touching Rows. A SOAP fault or an HTTP failure throws
			' out of Invoke instead of returning.
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		''' <summary>
		''' Starts the same request without blocking. The returned IAsyncResult must go to
		''' EndGetUser to collect the table or the error. The callback fires when the reply arrives,
		''' and asyncState comes back as IAsyncResult.AsyncState.
		''' </summary>
		Public Function BeginGetUser(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
			Return Me.BeginInvoke("GetUser", New Object(-1) {}, callback, asyncState)
		End Function
		
		Public Function EndGetUser(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
			' EndInvoke waits if the call has not finished, then rethrows any fault from the call,
			' so exceptions surface here rather than in BeginGetUser. The result array has the
			' same layout as with Invoke.
			Dim results() As Object = Me.EndInvoke(asyncResult)
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		''' <summary>
		''' In wrapped style the parameter name becomes the child element name, so renaming InNo
		''' changes the request XML the server reads. IsNullable sends Nothing as an explicit nil
		''' element instead of leaving it out.
		''' </summary>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/MC_CL_GetMCbyIN_NO", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function MC_CL_GetMCbyIN_NO(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal InNo As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
			' For example, MC_CL_GetMCbyIN_NO("A1") yields an array of one item and a request with
			' a single InNo element holding A1.
			Dim results() As Object = Me.Invoke("MC_CL_GetMCbyIN_NO", New Object() {InNo})
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		''' <summary>
		''' Data arguments come first, then callback and asyncState, which only the async machinery
		''' uses and which are never sent to the server.
		''' </summary>
		Public Function BeginMC_CL_GetMCbyIN_NO(ByVal InNo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
			Return Me.BeginInvoke("MC_CL_GetMCbyIN_NO", New Object() {InNo}, callback, asyncState)
		End Function
		
		Public Function EndMC_CL_GetMCbyIN_NO(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
			' Pairs with BeginMC_CL_GetMCbyIN_NO; passing an IAsyncResult from another Begin
			' method here gives mismatched results or an error.
			Dim results() As Object = Me.EndInvoke(asyncResult)
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		''' <summary>
		''' The DataTable is serialized together with its schema. A table without a TableName cannot
		''' be serialized, so that failure happens on the client before any request goes out.
		''' </summary>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/MC_CL_Submit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function MC_CL_Submit(ByVal dt As System.Data.DataTable, ByVal UserID As String) As Boolean
			' The array order {dt, UserID} must follow the parameter order, because Invoke pairs
			' values with parameters by position, not by name.
			Dim results() As Object = Me.Invoke("MC_CL_Submit", New Object() {dt, UserID})
			' Slot 0 holds the Boolean the service returned. This operation has no ByRef
			' parameters, so the reply array has nothing beyond slot 0.
			Return CType(results(0),Boolean)
		End Function
		
		Public Function BeginMC_CL_Submit(ByVal dt As System.Data.DataTable, ByVal UserID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
			' The table is serialized when the request is sent, so changes made to dt while the
			' call is running should be avoided.
			Return Me.BeginInvoke("MC_CL_Submit", New Object() {dt, UserID}, callback, asyncState)
		End Function
		
		Public Function EndMC_CL_Submit(ByVal asyncResult As System.IAsyncResult) As Boolean
			' Returns the same Boolean as MC_CL_Submit; a fault or transport error is rethrown
			' here.
			Dim results() As Object = Me.EndInvoke(asyncResult)
			Return CType(results(0),Boolean)
		End Function
		
		''' <summary>
		''' The AssetCode value travels as a child element named AssetCode, and Nothing travels as
		''' nil.
		''' </summary>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/ASS_CH_GetAssetByAssetCode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function ASS_CH_GetAssetByAssetCode(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal AssetCode As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
			Dim results() As Object = Me.Invoke("ASS_CH_GetAssetByAssetCode", New Object() {AssetCode})
			' CType throws InvalidCastException only if slot 0 holds something other than a
			' DataTable; Nothing passes through as Nothing.
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		Public Function BeginASS_CH_GetAssetByAssetCode(ByVal AssetCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
			' Uses the same operation name as the blocking call, so both paths share the SOAP
			' action and parameter layout declared on ASS_CH_GetAssetByAssetCode.
			Return Me.BeginInvoke("ASS_CH_GetAssetByAssetCode", New Object() {AssetCode}, callback, asyncState)
		End Function
		
		Public Function EndASS_CH_GetAssetByAssetCode(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
			Dim results() As Object = Me.EndInvoke(asyncResult)
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		''' <summary>
		''' The Dep argument becomes the wrapped element Dep, so the VB parameter name is part of
		''' the wire contract.
		''' </summary>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/ASS_CH_GetAssetByDepartment", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function ASS_CH_GetAssetByDepartment(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal Dep As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
			' One argument, so the array has a single item and the reply is read from slot 0 only.
			Dim results() As Object = Me.Invoke("ASS_CH_GetAssetByDepartment", New Object() {Dep})
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		Public Function BeginASS_CH_GetAssetByDepartment(ByVal Dep As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
			' Returns at once. Dep is captured in the array now, so later changes to the caller's
			' variable do not affect the request.
			Return Me.BeginInvoke("ASS_CH_GetAssetByDepartment", New Object() {Dep}, callback, asyncState)
		End Function
		
		Public Function EndASS_CH_GetAssetByDepartment(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
			Dim results() As Object = Me.EndInvoke(asyncResult)
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		''' <summary>
		''' Takes no arguments, so the request wrapper element is empty. Only the reply carries
		''' data.
		''' </summary>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/ASS_CH_GetDepartment", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function ASS_CH_GetDepartment() As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
			Dim results() As Object = Me.Invoke("ASS_CH_GetDepartment", New Object(-1) {})
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		Public Function BeginASS_CH_GetDepartment(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
			' The empty array matches the blocking overload; both must send the same parameter
			' count or the serializer rejects the call.
			Return Me.BeginInvoke("ASS_CH_GetDepartment", New Object(-1) {}, callback, asyncState)
		End Function
		
		Public Function EndASS_CH_GetDepartment(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
			Dim results() As Object = Me.EndInvoke(asyncResult)
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		''' <summary>
		''' ErrorMsg is ByRef, so its current value goes out in the request and the value the
		''' service sends back overwrites it when the call returns.
		''' </summary>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/ASS_CH_Submit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function ASS_CH_Submit(ByVal dt As System.Data.DataTable, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean
			' ErrorMsg is included in the request array so the in/out parameter round-trips;
			' leaving it out would shift the positions Invoke expects.
			Dim results() As Object = Me.Invoke("ASS_CH_Submit", New Object() {dt, UserID, ErrorMsg})
			' The reply array lists the return value first, then ByRef parameters in declaration
			' order, so the single ByRef ErrorMsg is slot 1; adding another ByRef parameter would
			' shift the later indices. It is assigned before returning, so the caller gets the
			' message even when the result is False.
			ErrorMsg = CType(results(1),String)
			Return CType(results(0),Boolean)
		End Function
		
		''' <summary>
		''' ErrorMsg is ByVal here because an async call cannot write back to the caller's variable
		''' later. Its value is only sent to the server, and the returned message comes from
		''' EndASS_CH_Submit.
		''' </summary>
		Public Function BeginASS_CH_Submit(ByVal dt As System.Data.DataTable, ByVal UserID As String, ByVal ErrorMsg As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
			Return Me.BeginInvoke("ASS_CH_Submit", New Object() {dt, UserID, ErrorMsg}, callback, asyncState)
		End Function
		
		Public Function EndASS_CH_Submit(ByVal asyncResult As System.IAsyncResult, ByRef ErrorMsg As String) As Boolean
			Dim results() As Object = Me.EndInvoke(asyncResult)
			' The returned message is written to the variable the caller passes here, not to any
			' variable given to the Begin call.
			ErrorMsg = CType(results(1),String)
			Return CType(results(0),Boolean)
		End Function
		
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/CH_ST_GetStockArea", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function CH_ST_GetStockArea() As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
			' Like the other parameterless reads, this sends an empty wrapper and returns whatever
			' table the service supplies, or Nothing.
			Dim results() As Object = Me.Invoke("CH_ST_GetStockArea", New Object(-1) {})
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		Public Function BeginCH_ST_GetStockArea(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
			' The callback may run on a different thread from the caller, so UI code has to
			' marshal back before touching controls.
			Return Me.BeginInvoke("CH_ST_GetStockArea", New Object(-1) {}, callback, asyncState)
		End Function
		
		Public Function EndCH_ST_GetStockArea(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
			Dim results() As Object = Me.EndInvoke(asyncResult)
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		''' <summary>
		''' Round sits between dt and UserID, and the array on the next line must keep that order.
		''' </summary>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/CH_ST_Submit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function CH_ST_Submit(ByVal dt As System.Data.DataTable, ByVal Round As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean
			' Four values are sent, and ErrorMsg's outgoing value goes with them.
			Dim results() As Object = Me.Invoke("CH_ST_Submit", New Object() {dt, Round, UserID, ErrorMsg})
			' Trace: if the reply array is {False, "text"}, ErrorMsg becomes "text" and the method
			' returns False; if it is {True, Nothing}, ErrorMsg becomes Nothing and True is
			' returned.
			ErrorMsg = CType(results(1),String)
			Return CType(results(0),Boolean)
		End Function
		
		Public Function BeginCH_ST_Submit(ByVal dt As System.Data.DataTable, ByVal Round As String, ByVal UserID As String, ByVal ErrorMsg As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
			' Starts the submit with the same four values as the blocking call; the table is
			' serialized at send time.
			Return Me.BeginInvoke("CH_ST_Submit", New Object() {dt, Round, UserID, ErrorMsg}, callback, asyncState)
		End Function
		
		Public Function EndCH_ST_Submit(ByVal asyncResult As System.IAsyncResult, ByRef ErrorMsg As String) As Boolean
			' Reads the same reply layout as CH_ST_Submit, slot 0 for the Boolean and slot 1 for
			' ErrorMsg.
			Dim results() As Object = Me.EndInvoke(asyncResult)
			ErrorMsg = CType(results(1),String)
			Return CType(results(0),Boolean)
		End Function
		
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/CUT_MAT_CH_GetPlaningData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function CUT_MAT_CH_GetPlaningData() As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
			' No filter is passed, so any narrowing of the returned rows happens on the server or
			' in the caller.
			Dim results() As Object = Me.Invoke("CUT_MAT_CH_GetPlaningData", New Object(-1) {})
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		Public Function BeginCUT_MAT_CH_GetPlaningData(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
			' The returned IAsyncResult is the only handle to this call; losing it means the table
			' can never be collected.
			Return Me.BeginInvoke("CUT_MAT_CH_GetPlaningData", New Object(-1) {}, callback, asyncState)
		End Function
		
		Public Function EndCUT_MAT_CH_GetPlaningData(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
			Dim results() As Object = Me.EndInvoke(asyncResult)
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/CUT_MAT_CH_GetMasterList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function CUT_MAT_CH_GetMasterList() As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
			' The reply is read from slot 0 only, because the operation declares no ByRef
			' parameters.
			Dim results() As Object = Me.Invoke("CUT_MAT_CH_GetMasterList", New Object(-1) {})
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		Public Function BeginCUT_MAT_CH_GetMasterList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
			Return Me.BeginInvoke("CUT_MAT_CH_GetMasterList", New Object(-1) {}, callback, asyncState)
		End Function
		
		Public Function EndCUT_MAT_CH_GetMasterList(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
			Dim results() As Object = Me.EndInvoke(asyncResult)
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/CUT_MAT_CH_GetSEMIData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function CUT_MAT_CH_GetSEMIData() As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
			' Same request shape as the other parameterless reads; only the operation name and
			' SOAP action differ.
			Dim results() As Object = Me.Invoke("CUT_MAT_CH_GetSEMIData", New Object(-1) {})
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		Public Function BeginCUT_MAT_CH_GetSEMIData(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
			Return Me.BeginInvoke("CUT_MAT_CH_GetSEMIData", New Object(-1) {}, callback, asyncState)
		End Function
		
		Public Function EndCUT_MAT_CH_GetSEMIData(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
			Dim results() As Object = Me.EndInvoke(asyncResult)
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		''' <summary>
		''' Both MatNo and Size are nullable string elements, sent in that order inside the wrapper.
		''' </summary>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/CUT_MAT_CH_GetSEMIPack", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function CUT_MAT_CH_GetSEMIPack(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal MatNo As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal Size As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
			' Example: ("M1", "L") yields the array {"M1", "L"}. Swapping the two arguments would
			' send each value under the other element name.
			Dim results() As Object = Me.Invoke("CUT_MAT_CH_GetSEMIPack", New Object() {MatNo, Size})
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		Public Function BeginCUT_MAT_CH_GetSEMIPack(ByVal MatNo As String, ByVal Size As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
			' MatNo and Size come before callback and asyncState, matching the blocking overload's
			' order.
			Return Me.BeginInvoke("CUT_MAT_CH_GetSEMIPack", New Object() {MatNo, Size}, callback, asyncState)
		End Function
		
		Public Function EndCUT_MAT_CH_GetSEMIPack(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
			Dim results() As Object = Me.EndInvoke(asyncResult)
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		''' <summary>
		''' No table is sent. Three plain strings plus the in/out ErrorMsg make up the request.
		''' </summary>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/CUT_MAT_CH_Submit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function CUT_MAT_CH_Submit(ByVal PlanNo As String, ByVal MatNo As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean
			Dim results() As Object = Me.Invoke("CUT_MAT_CH_Submit", New Object() {PlanNo, MatNo, UserID, ErrorMsg})
			' Slot 1 is ErrorMsg, the only ByRef parameter, even though it is the fourth argument
			' sent.
			ErrorMsg = CType(results(1),String)
			Return CType(results(0),Boolean)
		End Function
		
		Public Function BeginCUT_MAT_CH_Submit(ByVal PlanNo As String, ByVal MatNo As String, ByVal UserID As String, ByVal ErrorMsg As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
			' The ErrorMsg passed here is only the outgoing value; read the reply through
			' EndCUT_MAT_CH_Submit.
			Return Me.BeginInvoke("CUT_MAT_CH_Submit", New Object() {PlanNo, MatNo, UserID, ErrorMsg}, callback, asyncState)
		End Function
		
		Public Function EndCUT_MAT_CH_Submit(ByVal asyncResult As System.IAsyncResult, ByRef ErrorMsg As String) As Boolean
			Dim results() As Object = Me.EndInvoke(asyncResult)
			ErrorMsg = CType(results(1),String)
			Return CType(results(0),Boolean)
		End Function
		
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/LO_CH_GetDoPack", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function LO_CH_GetDoPack(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal DoNo As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
			' DoNo is the single element of the request wrapper.
			Dim results() As Object = Me.Invoke("LO_CH_GetDoPack", New Object() {DoNo})
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		Public Function BeginLO_CH_GetDoPack(ByVal DoNo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
			Return Me.BeginInvoke("LO_CH_GetDoPack", New Object() {DoNo}, callback, asyncState)
		End Function
		
		Public Function EndLO_CH_GetDoPack(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
			Dim results() As Object = Me.EndInvoke(asyncResult)
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/LO_CH_GetDoPackByMasterSheet", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function LO_CH_GetDoPackByMasterSheet(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal MasterSheet As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
			' Uses the MasterSheet value as the request element. The returned table's columns come
			' from the server, and nothing here checks them.
			Dim results() As Object = Me.Invoke("LO_CH_GetDoPackByMasterSheet", New Object() {MasterSheet})
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		Public Function BeginLO_CH_GetDoPackByMasterSheet(ByVal MasterSheet As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
			Return Me.BeginInvoke("LO_CH_GetDoPackByMasterSheet", New Object() {MasterSheet}, callback, asyncState)
		End Function
		
		Public Function EndLO_CH_GetDoPackByMasterSheet(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
			Dim results() As Object = Me.EndInvoke(asyncResult)
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/LO_CH_GetPack", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function LO_CH_GetPack(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal PackNo As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
			' A nil or missing reply element gives Nothing rather than an empty table.
			Dim results() As Object = Me.Invoke("LO_CH_GetPack", New Object() {PackNo})
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		Public Function BeginLO_CH_GetPack(ByVal PackNo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
			Return Me.BeginInvoke("LO_CH_GetPack", New Object() {PackNo}, callback, asyncState)
		End Function
		
		Public Function EndLO_CH_GetPack(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
			Dim results() As Object = Me.EndInvoke(asyncResult)
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/LO_CH_Submit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function LO_CH_Submit(ByVal DoNo As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean
			' A three-value array: DoNo, UserID, then ErrorMsg, mirroring the parameter list.
			Dim results() As Object = Me.Invoke("LO_CH_Submit", New Object() {DoNo, UserID, ErrorMsg})
			' Overwrites the caller's ErrorMsg with the server's value, including Nothing when the
			' reply carries nil.
			ErrorMsg = CType(results(1),String)
			Return CType(results(0),Boolean)
		End Function
		
		Public Function BeginLO_CH_Submit(ByVal DoNo As String, ByVal UserID As String, ByVal ErrorMsg As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
			' The Begin call has no way to report ErrorMsg; the message arrives only through
			' EndLO_CH_Submit.
			Return Me.BeginInvoke("LO_CH_Submit", New Object() {DoNo, UserID, ErrorMsg}, callback, asyncState)
		End Function
		
		Public Function EndLO_CH_Submit(ByVal asyncResult As System.IAsyncResult, ByRef ErrorMsg As String) As Boolean
			Dim results() As Object = Me.EndInvoke(asyncResult)
			ErrorMsg = CType(results(1),String)
			Return CType(results(0),Boolean)
		End Function
		
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/SCALE_CH_GetDoPack", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function SCALE_CH_GetDoPack(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal DoNo As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
			' Same request shape as LO_CH_GetDoPack, but with a separate SOAP action, so the
			' server can handle the two differently.
			Dim results() As Object = Me.Invoke("SCALE_CH_GetDoPack", New Object() {DoNo})
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		Public Function BeginSCALE_CH_GetDoPack(ByVal DoNo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
			Return Me.BeginInvoke("SCALE_CH_GetDoPack", New Object() {DoNo}, callback, asyncState)
		End Function
		
		Public Function EndSCALE_CH_GetDoPack(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
			Dim results() As Object = Me.EndInvoke(asyncResult)
			Return CType(results(0),System.Data.DataTable)
		End Function
		
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/SCALE_CH_Submit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function SCALE_CH_Submit(ByVal DoNo As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean
			' Same parameter layout as LO_CH_Submit; the operation name alone selects the action
			' sent.
			Dim results() As Object = Me.Invoke("SCALE_CH_Submit", New Object() {DoNo, UserID, ErrorMsg})
			ErrorMsg = CType(results(1),String)
			Return CType(results(0),Boolean)
		End Function
		
		Public Function BeginSCALE_CH_Submit(ByVal DoNo As String, ByVal UserID As String, ByVal ErrorMsg As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
			Return Me.BeginInvoke("SCALE_CH_Submit", New Object() {DoNo, UserID, ErrorMsg}, callback, asyncState)
		End Function
		
		Public Function EndSCALE_CH_Submit(ByVal asyncResult As System.IAsyncResult, ByRef ErrorMsg As String) As Boolean
			' EndInvoke returns Boolean then ErrorMsg, read in that order.
			Dim results() As Object = Me.EndInvoke(asyncResult)
			ErrorMsg = CType(results(1),String)
			Return CType(results(0),Boolean)
		End Function
		
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/UP_ST_Submit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function UP_ST_Submit(ByVal dt As System.Data.DataTable, ByVal STArea As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean
			' The table plus STArea, UserID and ErrorMsg go out in declaration order. The
			' DataTable needs a TableName, as with the other table submits.
			Dim results() As Object = Me.Invoke("UP_ST_Submit", New Object() {dt, STArea, UserID, ErrorMsg})
			' Assigning ErrorMsg before the Boolean is returned lets a caller inspect the message
			' whichever way the result goes.
			ErrorMsg = CType(results(1),String)
			Return CType(results(0),Boolean)
		End Function
		
		Public Function BeginUP_ST_Submit(ByVal dt As System.Data.DataTable, ByVal STArea As String, ByVal UserID As String, ByVal ErrorMsg As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
			' Starts the upload without blocking; dt should stay unchanged until the request has
			' been sent.
			Return Me.BeginInvoke("UP_ST_Submit", New Object() {dt, STArea, UserID, ErrorMsg}, callback, asyncState)
		End Function
		
		Public Function EndUP_ST_Submit(ByVal asyncResult As System.IAsyncResult, ByRef ErrorMsg As String) As Boolean
			Dim results() As Object = Me.EndInvoke(asyncResult)
			' Slot 1 carries the service's ErrorMsg and slot 0 carries the Boolean result.
			ErrorMsg = CType(results(1),String)
			Return CType(results(0),Boolean)
		End Function
	End Class
	
End Namespace
