' Wraps a remote SOAP service as a client class. Each remote operation gets a blocking method and
' a Begin/End pair for the asynchronous pattern, and all of them go through the Invoke,
' BeginInvoke and EndInvoke methods inherited from SoapHttpClientProtocol. The synchronous method
' carries the SoapDocumentMethodAttribute that describes the wire format, and its Begin/End
' partners pass the same operation name so the base class reuses that description. Request values
' travel as an Object array in parameter order. Replies come back as an Object array holding the
' return value first, then any ByRef values. The only state set here is Url, assigned in the
' constructor and used as the endpoint for every call.
Option Strict On
Option Explicit On



''' <summary>
''' DebuggerStepThrough makes the debugger step over these members instead of into them.
''' DesignerCategory "code" makes Visual Studio open the file in the code editor rather than a
''' designer surface. WebServiceBindingAttribute ties the class to the named SOAP binding and its
''' namespace, which the per-operation attributes below repeat.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="BasicHttpBinding_ICS_WCF_Service", [Namespace]:="http://tempuri.org/")>  _
Public Class CS_WCF_Service
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Lets the base class set up its HTTP and serialization plumbing first, then fixes the
    ''' endpoint. Url is a public property read when each request is sent, so a caller that needs a
    ''' different host can reassign it after construction and before the first call.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' Spaces in the path are already percent-encoded because the value is used as a request
        ' address as written.
        Me.Url = "http://server.example/CS%20WCF%20Service/CS%20WCF%20Service.svc"
    End Sub
    
    ''' <summary>
    ''' Fixes the wire format for this operation: the SOAPAction header value, literal use and
    ''' Wrapped parameter style. With Wrapped style the request body is a single element named after
    ''' the operation, holding one child element per parameter, and the reply is a single response
    ''' wrapper holding the result. IsNullable on the return type lets a nil result element
    ''' deserialize to Nothing instead of failing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/GetUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUser() As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
        ' Invoke looks the operation up by the string passed in, so it must equal this method's
        ' own name exactly; renaming the method without changing the string breaks the call at run
        ' time, not at compile time. New Object(-1) {} is a zero-length array (upper bound -1),
        ' which is how an operation with no parameters is sent.
        Dim results() As Object = Me.Invoke("GetUser", New Object(-1) {})
        ' results(0) is the deserialized return value. The cast throws InvalidCastException if it
        ' holds anything other than a DataTable, and passes Nothing through when the reply carried
        ' a nil element, so callers must handle a Nothing table.
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    ''' <summary>
    ''' Sends the same request without blocking the caller. The base class calls callback once the
    ''' exchange finishes and hands back the returned IAsyncResult, whose AsyncState is the
    ''' asyncState object passed here, untouched. Callback may be Nothing when the caller waits on
    ''' or polls the IAsyncResult instead.
    ''' </summary>
    Public Function BeginGetUser(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetUser", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Must receive the IAsyncResult returned by BeginGetUser and is meant to be called once for
    ''' it. EndInvoke blocks until the reply has arrived if it has not yet.
    ''' </summary>
    Public Function EndGetUser(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
        ' Failures during the exchange, such as a SOAP fault or a transport error, are rethrown
        ' from EndInvoke, so the try block belongs around this call rather than around Begin
        ' alone.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    ''' <summary>
    ''' IsNullable on InNo means a Nothing argument goes out as an element marked nil rather than
    ''' being left out of the request, so the service always receives an InNo element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/MC_CL_GetMCbyIN_NO", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function MC_CL_GetMCbyIN_NO(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal InNo As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
        ' The base class matches array entries to this method's parameters by position. The
        ' one-element array here lines up with the single InNo parameter; extra or missing entries
        ' would not match the method's description.
        Dim results() As Object = Me.Invoke("MC_CL_GetMCbyIN_NO", New Object() {InNo})
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    ''' <summary>
    ''' BeginInvoke serializes the array using the description of the synchronous
    ''' MC_CL_GetMCbyIN_NO, not this method's signature, so the values must be listed in that
    ''' method's parameter order.
    ''' </summary>
    Public Function BeginMC_CL_GetMCbyIN_NO(ByVal InNo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("MC_CL_GetMCbyIN_NO", New Object() {InNo}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Reads the DataTable from results(0) exactly as the synchronous form does, with the same
    ''' InvalidCastException and Nothing behaviour.
    ''' </summary>
    Public Function EndMC_CL_GetMCbyIN_NO(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    ''' <summary>
    ''' Sends a whole DataTable together with UserID and gets back only a Boolean. A DataTable
    ''' serializes with its schema as well as its rows, so the message grows with the row count.
    ''' These parameters have no IsNullable setting, so a Nothing UserID is left out of the request
    ''' instead of being sent as nil.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/MC_CL_Submit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function MC_CL_Submit(ByVal dt As System.Data.DataTable, ByVal UserID As String) As Boolean
        Dim results() As Object = Me.Invoke("MC_CL_Submit", New Object() {dt, UserID})
        ' There are no ByRef parameters, so results has a single element and index 0 is the
        ' Boolean reply.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' dt comes before UserID in the array, matching MC_CL_Submit's parameter order. The table
    ''' object is serialized when the request is written, so changes made to it after this call
    ''' returns may or may not reach the wire.
    ''' </summary>
    Public Function BeginMC_CL_Submit(ByVal dt As System.Data.DataTable, ByVal UserID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("MC_CL_Submit", New Object() {dt, UserID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' The Boolean comes only from the reply; EndInvoke throws rather than returning a value when
    ''' the call failed.
    ''' </summary>
    Public Function EndMC_CL_Submit(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' A lookup keyed by one string, with the same nullable-element and Nothing-result rules as
    ''' MC_CL_GetMCbyIN_NO.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/ASS_CH_GetAssetByAssetCode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ASS_CH_GetAssetByAssetCode(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal AssetCode As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
        ' An empty AssetCode goes out as an empty element and a Nothing AssetCode as a nil
        ' element, so the two reach the service as different requests.
        Dim results() As Object = Me.Invoke("ASS_CH_GetAssetByAssetCode", New Object() {AssetCode})
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    Public Function BeginASS_CH_GetAssetByAssetCode(ByVal AssetCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ASS_CH_GetAssetByAssetCode", New Object() {AssetCode}, callback, asyncState)
    End Function
    
    Public Function EndASS_CH_GetAssetByAssetCode(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    ''' <summary>
    ''' Same single-string lookup shape, keyed by Dep; the parameter name becomes the child element
    ''' name inside the request wrapper.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/ASS_CH_GetAssetByDepartment", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ASS_CH_GetAssetByDepartment(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal Dep As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
        Dim results() As Object = Me.Invoke("ASS_CH_GetAssetByDepartment", New Object() {Dep})
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    Public Function BeginASS_CH_GetAssetByDepartment(ByVal Dep As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ASS_CH_GetAssetByDepartment", New Object() {Dep}, callback, asyncState)
    End Function
    
    Public Function EndASS_CH_GetAssetByDepartment(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    ''' <summary>
    ''' Takes no arguments, so the request wrapper is sent with no child elements.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/ASS_CH_GetDepartment", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ASS_CH_GetDepartment() As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
        ' As in GetUser, the empty array stands for no parameters; passing Nothing instead of an
        ' empty array is not the pattern used anywhere in this class.
        Dim results() As Object = Me.Invoke("ASS_CH_GetDepartment", New Object(-1) {})
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    Public Function BeginASS_CH_GetDepartment(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ASS_CH_GetDepartment", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndASS_CH_GetDepartment(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    ''' <summary>
    ''' ErrorMsg is ByRef, so it travels both ways. The caller's current value goes out as the third
    ''' request element, and the value in the reply replaces the caller's variable when the call
    ''' returns.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/ASS_CH_Submit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function ASS_CH_Submit(ByVal dt As System.Data.DataTable, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean
        ' Whatever ErrorMsg holds is sent as-is. A message left in the variable by an earlier call
        ' goes out with this request unless the caller clears it first.
        Dim results() As Object = Me.Invoke("ASS_CH_Submit", New Object() {dt, UserID, ErrorMsg})
        ' The reply array has two elements. The base class puts the return value at index 0 and
        ' appends ByRef values after it in parameter order, so the returned ErrorMsg is at index
        ' 1. If Invoke throws, this assignment never runs and the caller's variable keeps its old
        ' value.
        ErrorMsg = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' ErrorMsg is ByVal here because no reply exists when Begin returns. Its value is only sent
    ''' out; the returned message is collected later through EndASS_CH_Submit's ByRef ErrorMsg.
    ''' </summary>
    Public Function BeginASS_CH_Submit(ByVal dt As System.Data.DataTable, ByVal UserID As String, ByVal ErrorMsg As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("ASS_CH_Submit", New Object() {dt, UserID, ErrorMsg}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Call with the IAsyncResult from BeginASS_CH_Submit and a variable to receive the returned
    ''' ErrorMsg.
    ''' </summary>
    Public Function EndASS_CH_Submit(ByVal asyncResult As System.IAsyncResult, ByRef ErrorMsg As String) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same reply layout as the synchronous form: index 0 holds the Boolean and index 1 the
        ' returned ErrorMsg.
        ErrorMsg = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' A parameterless lookup returning a DataTable that may be Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/CH_ST_GetStockArea", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CH_ST_GetStockArea() As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
        Dim results() As Object = Me.Invoke("CH_ST_GetStockArea", New Object(-1) {})
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    Public Function BeginCH_ST_GetStockArea(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("CH_ST_GetStockArea", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndCH_ST_GetStockArea(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    ''' <summary>
    ''' Four values go out (dt, Round, UserID, ErrorMsg), but only ErrorMsg is ByRef, so the reply
    ''' array has two entries, not four: results(0) is the Boolean and results(1) the new ErrorMsg.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/CH_ST_Submit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CH_ST_Submit(ByVal dt As System.Data.DataTable, ByVal Round As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean
        Dim results() As Object = Me.Invoke("CH_ST_Submit", New Object() {dt, Round, UserID, ErrorMsg})
        ErrorMsg = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Round and UserID keep the positions they have in CH_ST_Submit. Both are String, so swapping
    ''' them would still compile but would send each value under the other's element name.
    ''' </summary>
    Public Function BeginCH_ST_Submit(ByVal dt As System.Data.DataTable, ByVal Round As String, ByVal UserID As String, ByVal ErrorMsg As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("CH_ST_Submit", New Object() {dt, Round, UserID, ErrorMsg}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Writes the returned ErrorMsg before returning the Boolean, matching the synchronous
    ''' CH_ST_Submit.
    ''' </summary>
    Public Function EndCH_ST_Submit(ByVal asyncResult As System.IAsyncResult, ByRef ErrorMsg As String) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ErrorMsg = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' A parameterless lookup; the operation name string in Invoke and BeginInvoke must keep the
    ''' spelling used by this method, including "Planing".
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/CUT_MAT_CH_GetPlaningData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CUT_MAT_CH_GetPlaningData() As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
        Dim results() As Object = Me.Invoke("CUT_MAT_CH_GetPlaningData", New Object(-1) {})
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    Public Function BeginCUT_MAT_CH_GetPlaningData(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("CUT_MAT_CH_GetPlaningData", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndCUT_MAT_CH_GetPlaningData(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/CUT_MAT_CH_GetMasterList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CUT_MAT_CH_GetMasterList() As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
        Dim results() As Object = Me.Invoke("CUT_MAT_CH_GetMasterList", New Object(-1) {})
        ' As with every lookup here, a nil result element arrives as Nothing rather than as an
        ' empty table, so callers must check for Nothing before reading rows.
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    Public Function BeginCUT_MAT_CH_GetMasterList(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("CUT_MAT_CH_GetMasterList", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndCUT_MAT_CH_GetMasterList(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    ''' <summary>
    ''' Another parameterless lookup with the same DataTable result handling.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/CUT_MAT_CH_GetSEMIData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CUT_MAT_CH_GetSEMIData() As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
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
    ''' Both MatNo and Size are nullable elements, so either may be Nothing and is then sent as nil
    ''' rather than dropped.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/CUT_MAT_CH_GetSEMIPack", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CUT_MAT_CH_GetSEMIPack(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal MatNo As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal Size As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
        ' The array order MatNo then Size must follow the parameter order. Both are strings, so a
        ' swap would not be caught when compiling.
        Dim results() As Object = Me.Invoke("CUT_MAT_CH_GetSEMIPack", New Object() {MatNo, Size})
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    Public Function BeginCUT_MAT_CH_GetSEMIPack(ByVal MatNo As String, ByVal Size As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Passes MatNo and Size in the same order as the synchronous CUT_MAT_CH_GetSEMIPack, since
        ' BeginInvoke uses that method's description.
        Return Me.BeginInvoke("CUT_MAT_CH_GetSEMIPack", New Object() {MatNo, Size}, callback, asyncState)
    End Function
    
    Public Function EndCUT_MAT_CH_GetSEMIPack(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    ''' <summary>
    ''' Takes only strings; of the four, only ErrorMsg is ByRef. PlanNo, MatNo and UserID are sent
    ''' but never read back.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/CUT_MAT_CH_Submit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CUT_MAT_CH_Submit(ByVal PlanNo As String, ByVal MatNo As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean
        Dim results() As Object = Me.Invoke("CUT_MAT_CH_Submit", New Object() {PlanNo, MatNo, UserID, ErrorMsg})
        ' results(1) is ErrorMsg because it is the only ByRef parameter; the index would change if
        ' another ByRef parameter were placed before it.
        ErrorMsg = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' All four strings, ErrorMsg included, go out in CUT_MAT_CH_Submit's order, so the outgoing
    ''' ErrorMsg value reaches the service from the asynchronous path too.
    ''' </summary>
    Public Function BeginCUT_MAT_CH_Submit(ByVal PlanNo As String, ByVal MatNo As String, ByVal UserID As String, ByVal ErrorMsg As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("CUT_MAT_CH_Submit", New Object() {PlanNo, MatNo, UserID, ErrorMsg}, callback, asyncState)
    End Function
    
    Public Function EndCUT_MAT_CH_Submit(ByVal asyncResult As System.IAsyncResult, ByRef ErrorMsg As String) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ErrorMsg = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' A lookup keyed by DoNo; the same operation shape appears under several prefixes in this
    ''' class, each with its own action string and operation name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/LO_CH_GetDoPack", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function LO_CH_GetDoPack(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal DoNo As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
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
    
    ''' <summary>
    ''' Keyed by MasterSheet instead of DoNo; the action string and operation name both differ from
    ''' LO_CH_GetDoPack, so the two go to separate remote operations.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/LO_CH_GetDoPackByMasterSheet", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function LO_CH_GetDoPackByMasterSheet(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal MasterSheet As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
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
    
    ''' <summary>
    ''' A single-string lookup keyed by PackNo with a DataTable result.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/LO_CH_GetPack", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function LO_CH_GetPack(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal PackNo As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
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
    
    ''' <summary>
    ''' DoNo, UserID and ErrorMsg go out in that order. Only ErrorMsg returns, at results(1), beside
    ''' the Boolean at results(0).
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/LO_CH_Submit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function LO_CH_Submit(ByVal DoNo As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean
        Dim results() As Object = Me.Invoke("LO_CH_Submit", New Object() {DoNo, UserID, ErrorMsg})
        ErrorMsg = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' ErrorMsg is passed by value because the returned message can only be written back in
    ''' EndLO_CH_Submit.
    ''' </summary>
    Public Function BeginLO_CH_Submit(ByVal DoNo As String, ByVal UserID As String, ByVal ErrorMsg As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("LO_CH_Submit", New Object() {DoNo, UserID, ErrorMsg}, callback, asyncState)
    End Function
    
    Public Function EndLO_CH_Submit(ByVal asyncResult As System.IAsyncResult, ByRef ErrorMsg As String) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ErrorMsg = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Has the same signature as LO_CH_GetDoPack but a different operation name, so it calls a
    ''' separate remote operation.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/SCALE_CH_GetDoPack", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SCALE_CH_GetDoPack(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal DoNo As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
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
    
    ''' <summary>
    ''' Same request and reply layout as LO_CH_Submit: three strings out, a Boolean and ErrorMsg
    ''' back.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/SCALE_CH_Submit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SCALE_CH_Submit(ByVal DoNo As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean
        Dim results() As Object = Me.Invoke("SCALE_CH_Submit", New Object() {DoNo, UserID, ErrorMsg})
        ErrorMsg = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginSCALE_CH_Submit(ByVal DoNo As String, ByVal UserID As String, ByVal ErrorMsg As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SCALE_CH_Submit", New Object() {DoNo, UserID, ErrorMsg}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Must be paired with the IAsyncResult from BeginSCALE_CH_Submit; passing one from a different
    ''' operation's Begin call would read that operation's reply.
    ''' </summary>
    Public Function EndSCALE_CH_Submit(ByVal asyncResult As System.IAsyncResult, ByRef ErrorMsg As String) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ErrorMsg = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Sends a DataTable plus STArea and UserID. With ErrorMsg as the only ByRef parameter, the
    ''' reply still has two entries regardless of how many rows dt holds.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/UP_ST_Submit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function UP_ST_Submit(ByVal dt As System.Data.DataTable, ByVal STArea As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean
        Dim results() As Object = Me.Invoke("UP_ST_Submit", New Object() {dt, STArea, UserID, ErrorMsg})
        ErrorMsg = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginUP_ST_Submit(ByVal dt As System.Data.DataTable, ByVal STArea As String, ByVal UserID As String, ByVal ErrorMsg As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' dt, STArea, UserID and ErrorMsg must stay in UP_ST_Submit's parameter order for
        ' positional matching.
        Return Me.BeginInvoke("UP_ST_Submit", New Object() {dt, STArea, UserID, ErrorMsg}, callback, asyncState)
    End Function
    
    Public Function EndUP_ST_Submit(ByVal asyncResult As System.IAsyncResult, ByRef ErrorMsg As String) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ErrorMsg = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' A parameterless lookup returning a DataTable that may be Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/REPACK_MAT_CH_GetRePackData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function REPACK_MAT_CH_GetRePackData() As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
        Dim results() As Object = Me.Invoke("REPACK_MAT_CH_GetRePackData", New Object(-1) {})
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    Public Function BeginREPACK_MAT_CH_GetRePackData(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("REPACK_MAT_CH_GetRePackData", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndREPACK_MAT_CH_GetRePackData(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    ''' <summary>
    ''' Only ErrorMsg among OrderNo, PackNo, UserID and ErrorMsg is ByRef, so the reply holds the
    ''' Boolean and ErrorMsg only.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/REPACK_MAT_CH_Submit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function REPACK_MAT_CH_Submit(ByVal OrderNo As String, ByVal PackNo As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean
        Dim results() As Object = Me.Invoke("REPACK_MAT_CH_Submit", New Object() {OrderNo, PackNo, UserID, ErrorMsg})
        ErrorMsg = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginREPACK_MAT_CH_Submit(ByVal OrderNo As String, ByVal PackNo As String, ByVal UserID As String, ByVal ErrorMsg As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' OrderNo and PackNo are both String and sit first and second; their order must match
        ' REPACK_MAT_CH_Submit.
        Return Me.BeginInvoke("REPACK_MAT_CH_Submit", New Object() {OrderNo, PackNo, UserID, ErrorMsg}, callback, asyncState)
    End Function
    
    Public Function EndREPACK_MAT_CH_Submit(ByVal asyncResult As System.IAsyncResult, ByRef ErrorMsg As String) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ErrorMsg = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Same DoNo-keyed shape as the LO_ and SCALE_ lookups, but bound to its own operation name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/KANBAN_CH_GetDoPack", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function KANBAN_CH_GetDoPack(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal DoNo As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
        Dim results() As Object = Me.Invoke("KANBAN_CH_GetDoPack", New Object() {DoNo})
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    Public Function BeginKANBAN_CH_GetDoPack(ByVal DoNo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("KANBAN_CH_GetDoPack", New Object() {DoNo}, callback, asyncState)
    End Function
    
    Public Function EndKANBAN_CH_GetDoPack(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    ''' <summary>
    ''' Keyed by the Kanban string, which is sent as a nullable element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/KANBAN_CH_GetKanban", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function KANBAN_CH_GetKanban(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal Kanban As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
        Dim results() As Object = Me.Invoke("KANBAN_CH_GetKanban", New Object() {Kanban})
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    Public Function BeginKANBAN_CH_GetKanban(ByVal Kanban As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("KANBAN_CH_GetKanban", New Object() {Kanban}, callback, asyncState)
    End Function
    
    Public Function EndKANBAN_CH_GetKanban(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    ''' <summary>
    ''' Three strings out, a Boolean and the returned ErrorMsg back, following the same layout as
    ''' the other string-only submits.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/KANBAN_CH_Submit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function KANBAN_CH_Submit(ByVal DoNo As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean
        Dim results() As Object = Me.Invoke("KANBAN_CH_Submit", New Object() {DoNo, UserID, ErrorMsg})
        ErrorMsg = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginKANBAN_CH_Submit(ByVal DoNo As String, ByVal UserID As String, ByVal ErrorMsg As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("KANBAN_CH_Submit", New Object() {DoNo, UserID, ErrorMsg}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Reads results(1) into ErrorMsg before returning results(0), so the caller's variable is
    ''' updated whenever EndInvoke succeeds.
    ''' </summary>
    Public Function EndKANBAN_CH_Submit(ByVal asyncResult As System.IAsyncResult, ByRef ErrorMsg As String) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ErrorMsg = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' A lookup keyed by EyeUpNo with nullable element handling for both argument and result.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/EYEUP_CH_GetDataByEyeUpNo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function EYEUP_CH_GetDataByEyeUpNo(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal EyeUpNo As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
        Dim results() As Object = Me.Invoke("EYEUP_CH_GetDataByEyeUpNo", New Object() {EyeUpNo})
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    Public Function BeginEYEUP_CH_GetDataByEyeUpNo(ByVal EyeUpNo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("EYEUP_CH_GetDataByEyeUpNo", New Object() {EyeUpNo}, callback, asyncState)
    End Function
    
    Public Function EndEYEUP_CH_GetDataByEyeUpNo(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    ''' <summary>
    ''' Combines a DataTable with EyeUpNo, UserID and the ByRef ErrorMsg. The reply again has just
    ''' two entries: the Boolean and ErrorMsg.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/EYEUP_CH_Submit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function EYEUP_CH_Submit(ByVal dt As System.Data.DataTable, ByVal EyeUpNo As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean
        Dim results() As Object = Me.Invoke("EYEUP_CH_Submit", New Object() {dt, EyeUpNo, UserID, ErrorMsg})
        ErrorMsg = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginEYEUP_CH_Submit(ByVal dt As System.Data.DataTable, ByVal EyeUpNo As String, ByVal UserID As String, ByVal ErrorMsg As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The array keeps EYEUP_CH_Submit's order, dt first and ErrorMsg last, so each value is
        ' matched to the right element.
        Return Me.BeginInvoke("EYEUP_CH_Submit", New Object() {dt, EyeUpNo, UserID, ErrorMsg}, callback, asyncState)
    End Function
    
    Public Function EndEYEUP_CH_Submit(ByVal asyncResult As System.IAsyncResult, ByRef ErrorMsg As String) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ErrorMsg = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Returns a Boolean rather than a DataTable. PackNo carries no IsNullable setting here, unlike
    ''' the other single-string lookups, so a Nothing PackNo is left out of the request instead of
    ''' being sent as nil.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/SLIT_CH_GetCheckStatus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SLIT_CH_GetCheckStatus(ByVal PackNo As String) As Boolean
        Dim results() As Object = Me.Invoke("SLIT_CH_GetCheckStatus", New Object() {PackNo})
        ' With no ByRef parameters, results holds one element, the Boolean at index 0.
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginSLIT_CH_GetCheckStatus(ByVal PackNo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SLIT_CH_GetCheckStatus", New Object() {PackNo}, callback, asyncState)
    End Function
    
    Public Function EndSLIT_CH_GetCheckStatus(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Two nullable string arguments, PackNo then Type, are sent in that order. Type only selects
    ''' what comes back as far as the service decides; this method just forwards it.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/SLIT_CH_GetDataByPackNo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SLIT_CH_GetDataByPackNo(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal PackNo As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal Type As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> System.Data.DataTable
        Dim results() As Object = Me.Invoke("SLIT_CH_GetDataByPackNo", New Object() {PackNo, Type})
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    Public Function BeginSLIT_CH_GetDataByPackNo(ByVal PackNo As String, ByVal Type As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' PackNo and Type keep the order of SLIT_CH_GetDataByPackNo's parameters, as BeginInvoke
        ' requires.
        Return Me.BeginInvoke("SLIT_CH_GetDataByPackNo", New Object() {PackNo, Type}, callback, asyncState)
    End Function
    
    Public Function EndSLIT_CH_GetDataByPackNo(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),System.Data.DataTable)
    End Function
    
    ''' <summary>
    ''' PackNo, UserID and ErrorMsg go out; the Boolean comes back at index 0 and the replaced
    ''' ErrorMsg at index 1.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ICS_WCF_Service/SLIT_CH_Submit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SLIT_CH_Submit(ByVal PackNo As String, ByVal UserID As String, ByRef ErrorMsg As String) As Boolean
        Dim results() As Object = Me.Invoke("SLIT_CH_Submit", New Object() {PackNo, UserID, ErrorMsg})
        ErrorMsg = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' ErrorMsg is sent by value only; the message in the reply is delivered through
    ''' EndSLIT_CH_Submit.
    ''' </summary>
    Public Function BeginSLIT_CH_Submit(ByVal PackNo As String, ByVal UserID As String, ByVal ErrorMsg As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SLIT_CH_Submit", New Object() {PackNo, UserID, ErrorMsg}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes the call started by BeginSLIT_CH_Submit. It blocks if the reply has not arrived,
    ''' rethrows any failure, then writes ErrorMsg and returns the Boolean.
    ''' </summary>
    Public Function EndSLIT_CH_Submit(ByVal asyncResult As System.IAsyncResult, ByRef ErrorMsg As String) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ErrorMsg = CType(results(1),String)
        Return CType(results(0),Boolean)
    End Function
End Class
