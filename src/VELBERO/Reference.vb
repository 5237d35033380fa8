Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace VELBERO
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="wsVELBEROSoap", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class wsVELBERO
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Holds the completion callback for GetRaceResultAsync. It stays Nothing until the first
        ''' asynchronous call creates it, and every later call on this instance reuses that one
        ''' delegate.
        ''' </summary>
        Private GetRaceResultOperationCompleted As System.Threading.SendOrPostCallback
        
        '''<remarks/>
        Public Sub New()
            ' The base constructor sets up the SOAP-over-HTTP plumbing. It also loads the
            ' reflected metadata that maps each method below to its SOAP action and message shape.
            MyBase.New
            ' Every Invoke and InvokeAsync reads the current Url at call time. A caller can point
            ' the instance at another endpoint by assigning Url after construction and before the
            ' first call.
            Me.Url = "http://velbero.wasp-services.example/wsVELBERO.asmx"
        End Sub
        
        '''<remarks/>
        Public Event GetRaceResultCompleted As GetRaceResultCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getAxsDate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getAxsDate() As String
            ' New Object(-1) {} is an empty array, so the request carries no parameters. Invoke
            ' finds this method's SOAP metadata by the name string, sends the wrapped literal
            ' request, and blocks until the reply arrives. A SOAP fault is thrown as an exception
            ' rather than returned.
            Dim results() As Object = Me.Invoke("getAxsDate", New Object(-1) {})
            ' The return value is always in slot 0 of the results array. If the response holds no
            ' value, results(0) is Nothing and the cast returns Nothing instead of throwing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCommunity", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCommunity(ByVal cmy As String) As Community
            ' Invoke matches the array to the method's parameters by position, so the order here
            ' must follow the signature. Renaming the method without changing the string breaks
            ' the lookup.
            Dim results() As Object = Me.Invoke("GetCommunity", New Object() {cmy})
            ' If the response element is absent, the serializer leaves the value Nothing. Callers
            ' must test the returned Community for Nothing before they read its fields or arrays.
            Return CType(results(0),Community)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetUserStatus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUserStatus(ByVal user As String, ByVal pass As String) As UserInfo
            ' Both strings are sent as plain XML element text in the request body, in the order
            ' user then pass.
            Dim results() As Object = Me.Invoke("GetUserStatus", New Object() {user, pass})
            ' The reply is deserialized into a new UserInfo instance. Any field missing from the
            ' reply keeps its default: Nothing for strings and 0 for lev.
            Return CType(results(0),UserInfo)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetTracks", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTracks(ByVal cid As String) As Tracks
            ' A single string key is sent, and the reply is deserialized into a Tracks object
            ' holding a count and a track array.
            Dim results() As Object = Me.Invoke("GetTracks", New Object() {cid})
            Return CType(results(0),Tracks)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetTrack", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTrack(ByVal tid As String) As Tracks
            ' This sends the same single-string shape as GetTracks and returns the same Tracks
            ' type, so callers read the result through its trk array here too.
            Dim results() As Object = Me.Invoke("GetTrack", New Object() {tid})
            Return CType(results(0),Tracks)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ResetProgram", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ResetProgram(ByVal tid As String) As String
            ' The service's answer is only a string. No result object is built, and any failure on
            ' the server comes back as a SOAP fault exception from Invoke.
            Dim results() As Object = Me.Invoke("ResetProgram", New Object() {tid})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/notifyRaceOfficial", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function notifyRaceOfficial(ByVal cmy As String, ByVal tid As String, ByVal race As String) As String
            ' Three strings are sent in the order cmy, tid, race. Here race is a String, while
            ' GetRaceResult and GetPoolTotals send race as an Integer.
            Dim results() As Object = Me.Invoke("notifyRaceOfficial", New Object() {cmy, tid, race})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetBalance", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBalance(ByVal bnk As String) As accountStatus
            ' The reply is cast to accountStatus, whose single Decimal field keeps the exact
            ' decimal value sent by the service.
            Dim results() As Object = Me.Invoke("GetBalance", New Object() {bnk})
            Return CType(results(0),accountStatus)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendMessage", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendMessage(ByVal lid As Long, ByVal grp As String, ByVal ven As String, ByVal text As String) As String
            ' The Long is serialized as xsd:long, and the three strings follow it in signature
            ' order.
            Dim results() As Object = Me.Invoke("SendMessage", New Object() {lid, grp, ven, text})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetTransactions", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTransactions(ByVal org As String, ByVal grp As String, ByVal lid As Long, ByVal sDate As Date, ByVal eDate As Date, ByVal mode As Integer) As System.Data.DataSet
            ' The Date arguments are serialized as xsd:dateTime, so their time of day and
            ' DateTimeKind affect what the service receives. The Integer mode is sent as-is.
            Dim results() As Object = Me.Invoke("GetTransactions", New Object() {org, grp, lid, sDate, eDate, mode})
            ' A DataSet reply carries its own schema along with the data. The serializer rebuilds
            ' tables and columns from that schema, so the columns depend on the service's reply
            ' and are not fixed here.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetEntries", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEntries(ByVal tid As String, ByVal edate As Date) As System.Data.DataSet
            ' Here edate is a Date and travels as xsd:dateTime. GetRaceResult takes edate as a
            ' String, which is sent as text exactly as given.
            Dim results() As Object = Me.Invoke("GetEntries", New Object() {tid, edate})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetRaceResult", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRaceResult(ByVal tid As String, ByVal race As Integer, ByVal edate As String) As RaceResult
            ' This is the blocking form of the race-result call. It sends tid, race and edate in
            ' the same order the asynchronous overloads use.
            Dim results() As Object = Me.Invoke("GetRaceResult", New Object() {tid, race, edate})
            Return CType(results(0),RaceResult)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetRaceResultAsync(ByVal tid As String, ByVal race As Integer, ByVal edate As String)
            ' This overload passes Nothing as userState, so a completion handler cannot use the
            ' state to tell overlapping calls apart.
            Me.GetRaceResultAsync(tid, race, edate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetRaceResultAsync(ByVal tid As String, ByVal race As Integer, ByVal edate As String, ByVal userState As Object)
            ' The delegate is created only when it is first needed and then cached in the field.
            ' After that, each call avoids allocating a new callback.
            If (Me.GetRaceResultOperationCompleted Is Nothing) Then
                Me.GetRaceResultOperationCompleted = AddressOf Me.OnGetRaceResultOperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply or error arrives, it posts
            ' OnGetRaceResultOperationCompleted through the synchronization context that was
            ' current at this call, so UI callers get the completion on their own thread.
            Me.InvokeAsync("GetRaceResult", New Object() {tid, race, edate}, Me.GetRaceResultOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the completion posted by InvokeAsync and turns it into the typed
        ''' GetRaceResultCompleted event.
        ''' </summary>
        Private Sub OnGetRaceResultOperationCompleted(ByVal arg As Object)
            ' GetRaceResultCompletedEvent is the backing delegate that VB creates for the event.
            ' When no handler is attached, the result is dropped, and so is any error or
            ' cancellation.
            If (Not (Me.GetRaceResultCompletedEvent) Is Nothing) Then
                ' The argument posted by InvokeAsync is always an InvokeCompletedEventArgs. It
                ' carries the results array together with the error, cancellation flag and
                ' userState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw results array is passed along untouched. Unpacking and casting wait
                ' until a handler reads Result, and that read throws if the call failed.
                RaiseEvent GetRaceResultCompleted(Me, New GetRaceResultCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPoolTotals", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPoolTotals(ByVal tid As String, ByVal race As Integer) As System.Data.DataSet
            ' Both arguments are sent in order, with race as an Integer. The reply is a DataSet
            ' whose tables come from the service's own schema.
            Dim results() As Object = Me.Invoke("GetPoolTotals", New Object() {tid, race})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetTeller", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetTeller(ByVal lid As Long, ByVal nam As String, ByVal pwd As String) As String
            ' The Long comes first, then the two strings, matching the signature order that Invoke
            ' relies on.
            Dim results() As Object = Me.Invoke("SetTeller", New Object() {lid, nam, pwd})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SetPassword", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetPassword(ByVal org As String, ByVal grp As String, ByVal pwd As String) As String
            ' Three strings are sent in order org, grp, pwd, and only the service's string reply
            ' is returned.
            Dim results() As Object = Me.Invoke("SetPassword", New Object() {org, grp, pwd})
            Return CType(results(0),String)
        End Function
        
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class Community
        ''' <summary>
        ''' Each public field maps to an XML element of the same name in the service namespace. An
        ''' element missing from the reply leaves the field at its default.
        ''' </summary>
        Public exm As String
        ''' <summary>
        ''' Nothing in this class ties nog to the length of org. Callers iterating the array should
        ''' use org.Length after checking org for Nothing.
        ''' </summary>
        Public nog As Integer
        ''' <summary>
        ''' An array field is serialized as an outer element with one child per item. If that
        ''' element is absent, the field stays Nothing rather than becoming an empty array.
        ''' </summary>
        Public org() As Organization
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class Organization
        Public org As String
        Public bnk As String
        Public ngp As Integer
        ''' <summary>
        ''' Organization holds a Group array, which in turn holds Venue arrays. Walking the tree
        ''' means checking for Nothing at each level.
        ''' </summary>
        Public grp() As Group
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class Group
        Public grp As String
        ''' <summary>
        ''' A Double is serialized as xsd:double, unlike the Decimal amounts in Price and
        ''' accountStatus.
        ''' </summary>
        Public exx As Double
        Public idl As Integer
        Public nvn As Integer
        Public ven() As Venue
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class Venue
        Public ven As String
        ''' <summary>
        ''' A Venue's lid is a Long, the same type as the lid parameter taken by SendMessage,
        ''' SetTeller and GetTransactions.
        ''' </summary>
        Public lid As Long
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class UserInfo
        Public nam As String
        ''' <summary>
        ''' A missing lev element deserializes as 0.
        ''' </summary>
        Public lev As Integer
        Public org As String
        Public grp As String
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class Tracks
        ''' <summary>
        ''' No code here checks nts against the length of trk.
        ''' </summary>
        Public nts As Integer
        Public trk() As Track
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class Track
        ''' <summary>
        ''' All seven Track members are plain serialized fields. Numeric ones absent from the reply
        ''' read as 0, and missing strings read as Nothing.
        ''' </summary>
        Public tid As String
        Public trk As String
        Public dat As String
        Public crc As Integer
        Public nrs As Integer
        Public rcs As Integer
        Public rce As Integer
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class RaceResult
        Public exm As String
        ''' <summary>
        ''' The prc array is Nothing when the reply has no prc element, so check it before looping.
        ''' </summary>
        Public prc() As Price
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class Price
        Public pol As String
        Public cmb As String
        ''' <summary>
        ''' A Decimal amount round-trips through xsd:decimal without binary floating-point rounding.
        ''' </summary>
        Public amt As Decimal
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2046.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Partial Public Class accountStatus
        ''' <summary>
        ''' A missing bal element deserializes as 0, so the value alone cannot tell a zero balance
        ''' from an absent one.
        ''' </summary>
        Public bal As Decimal
    End Class
    
    ''' <summary>
    ''' Handlers for GetRaceResultCompleted must match this signature. The sender is the wsVELBERO
    ''' instance that started the call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0")>  _
    Public Delegate Sub GetRaceResultCompletedEventHandler(ByVal sender As Object, ByVal e As GetRaceResultCompletedEventArgs)
    
    '''<summary>
    '''Provides data for the GetRaceResultCompleted event.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2046.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class GetRaceResultCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stores the raw response array exactly as InvokeAsync supplied it. Result casts slot 0
        ''' only when it is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to this assembly, so outside code only receives these
        ''' arguments through the completion event.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps the error, cancellation flag and userState.
            ' RaiseExceptionIfNecessary checks them before Result touches the results array.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Remarks/Comments
        '''</summary>
        Public ReadOnly Property Result() As RaceResult
            Get
                ' Throws first if the call failed or was cancelled, so results are only read after
                ' a completed call; a failure surfaces as a TargetInvocationException wrapping
                ' Error.
                Me.RaiseExceptionIfNecessary
                ' The race result is taken from the first slot of the results array.
                Return CType(Me.results(0),RaceResult)
            End Get
        End Property
    End Class
    
End Namespace
