' Client proxy for a SOAP service with four operations, InsertarCS, ModificarCS, EliminarCS and
' DesencriptarCS, each answering with one string. Every operation comes as a pair of methods. One
' takes a request wrapper, implements the CrudCSESoap contract and forwards the request to the
' channel that ClientBase owns. The other takes plain arguments, packs them into a new request and
' body, and calls the first through the contract; its blocking form unwraps the string from the
' response body. The response body classes are the XML-serialized shapes those strings arrive in,
' and Option Strict On rejects implicit narrowing conversions here.
Option Strict On
Option Explicit On

Imports System

Namespace GALLADEX
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.xml", "4.6.81.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www.crud-service.example/CrudCSE")>  _
    Partial Public Class InsertarCSResponseBody
        
        ''' <summary>
        ''' Serialized as an element in the service namespace; the blocking InsertarCS overload
        ''' returns this field to its caller, and it stays Nothing when the reply leaves the element
        ''' out.
        ''' </summary>
        Public InsertarCSResult As String
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.xml", "4.6.81.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www.crud-service.example/CrudCSE")>  _
    Partial Public Class ModificarCSResponseBody
        
        ''' <summary>
        ''' Same shape as the insert result; the plain-argument ModificarCS returns it directly.
        ''' </summary>
        Public ModificarCSResult As String
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.xml", "4.6.81.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www.crud-service.example/CrudCSE")>  _
    Partial Public Class EliminarCSResponseBody
        
        ''' <summary>
        ''' Returned by EliminarCS(Tabla, Id); the Alumnos page does not read it.
        ''' </summary>
        Public EliminarCSResult As String
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.xml", "4.6.81.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www.crud-service.example/CrudCSE")>  _
    Partial Public Class DesencriptarCSResponseBody
        
        ''' <summary>
        ''' Text answered by the DesencriptarCS operation; the Alumnos page copies it straight into
        ''' its text boxes.
        ''' </summary>
        Public DesencriptarCSResult As String
    End Class
    
    ''' <summary>
    ''' Combines the service contract with IClientChannel, so one channel object can both call the
    ''' operations and be opened, closed or aborted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Interface CrudCSESoapChannel
        Inherits TalriVex.GALLADEX.CrudCSESoap, System.ServiceModel.IClientChannel
    End Interface
    
    ''' <summary>
    ''' ClientBase builds the channel from the endpoint chosen by the constructor and opens it on
    ''' first use. Once the instance is Faulted it must be aborted rather than closed, which is why
    ''' the Alumnos page checks State. Each plain-argument overload reaches the wire through
    ''' CType(Me, CrudCSESoap), that is, through the request-wrapper methods.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class CrudCSESoapClient
        Inherits System.ServiceModel.ClientBase(Of TalriVex.GALLADEX.CrudCSESoap)
        Implements TalriVex.GALLADEX.CrudCSESoap
        
        ''' <summary>
        ''' Takes the client endpoint for this contract from the application configuration file; the
        ''' Alumnos page uses this constructor, so those settings decide where every page call goes.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects a named endpoint element from configuration, for when more than one endpoint is
        ''' configured for the contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the named configuration's binding and behaviors but sends calls to the given
        ''' address string instead.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string form, but the EndpointAddress object can also carry identity and
        ''' headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the endpoint entirely in code from the binding and address, without reading
        ''' configuration.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Satisfies the contract by passing the request unchanged to MyBase.Channel, so errors
        ''' from the service or the transport propagate from here to the caller. EditorBrowsable
        ''' Advanced hides it from default IntelliSense lists in favour of the plain overload.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function InsertarCS(ByVal request As TalriVex.GALLADEX.InsertarCSRequest) As TalriVex.GALLADEX.InsertarCSResponse Implements TalriVex.GALLADEX.CrudCSESoap.InsertarCS
            Return MyBase.Channel.InsertarCS(request)
        End Function
        
        ''' <summary>
        ''' Copies the eleven arguments one-for-one into a fresh request body and returns only the
        ''' result string. clv_estado and clv_municipio are Integer while clv_localidad is String,
        ''' so the Alumnos page's parsed locality number goes out as text: a selected value of "007"
        ''' is parsed to 7 and sent as "7".
        ''' </summary>
        Public Function InsertarCS(ByVal Tabla As String, ByVal Id As String, ByVal Nombre As String, ByVal Paterno As String, ByVal Materno As String, ByVal RFC As String, ByVal CURP As String, ByVal Sexo As String, ByVal clv_estado As Integer, ByVal clv_municipio As Integer, ByVal clv_localidad As String) As String
            Dim inValue As TalriVex.GALLADEX.InsertarCSRequest = New TalriVex.GALLADEX.InsertarCSRequest()
            inValue.Body = New TalriVex.GALLADEX.InsertarCSRequestBody()
            inValue.Body.Tabla = Tabla
            inValue.Body.Id = Id
            inValue.Body.Nombre = Nombre
            inValue.Body.Paterno = Paterno
            inValue.Body.Materno = Materno
            inValue.Body.RFC = RFC
            inValue.Body.CURP = CURP
            inValue.Body.Sexo = Sexo
            inValue.Body.clv_estado = clv_estado
            inValue.Body.clv_municipio = clv_municipio
            inValue.Body.clv_localidad = clv_localidad
            ' The cast calls the contract member, which is the request-wrapper InsertarCS above,
            ' so the channel call and its error behaviour live in one place.
            Dim retVal As TalriVex.GALLADEX.InsertarCSResponse = CType(Me,TalriVex.GALLADEX.CrudCSESoap).InsertarCS(inValue)
            Return retVal.Body.InsertarCSResult
        End Function
        
        ''' <summary>
        ''' Task-returning counterpart; the task completes with the whole response, or faults with
        ''' the exception the blocking call would have thrown.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function InsertarCSAsync(ByVal request As TalriVex.GALLADEX.InsertarCSRequest) As System.Threading.Tasks.Task(Of TalriVex.GALLADEX.InsertarCSResponse) Implements TalriVex.GALLADEX.CrudCSESoap.InsertarCSAsync
            Return MyBase.Channel.InsertarCSAsync(request)
        End Function
        
        ''' <summary>
        ''' Builds the request exactly as the blocking overload does, but returns the task of the
        ''' full response without unwrapping it; after awaiting, callers read Body.InsertarCSResult
        ''' themselves.
        ''' </summary>
        Public Function InsertarCSAsync(ByVal Tabla As String, ByVal Id As String, ByVal Nombre As String, ByVal Paterno As String, ByVal Materno As String, ByVal RFC As String, ByVal CURP As String, ByVal Sexo As String, ByVal clv_estado As Integer, ByVal clv_municipio As Integer, ByVal clv_localidad As String) As System.Threading.Tasks.Task(Of TalriVex.GALLADEX.InsertarCSResponse)
            Dim inValue As TalriVex.GALLADEX.InsertarCSRequest = New TalriVex.GALLADEX.InsertarCSRequest()
            inValue.Body = New TalriVex.GALLADEX.InsertarCSRequestBody()
            inValue.Body.Tabla = Tabla
            inValue.Body.Id = Id
            inValue.Body.Nombre = Nombre
            inValue.Body.Paterno = Paterno
            inValue.Body.Materno = Materno
            inValue.Body.RFC = RFC
            inValue.Body.CURP = CURP
            inValue.Body.Sexo = Sexo
            inValue.Body.clv_estado = clv_estado
            inValue.Body.clv_municipio = clv_municipio
            inValue.Body.clv_localidad = clv_localidad
            Return CType(Me,TalriVex.GALLADEX.CrudCSESoap).InsertarCSAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Forwards the update request to the channel, with the same error behaviour as the insert
        ''' wrapper.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ModificarCS(ByVal request As TalriVex.GALLADEX.ModificarCSRequest) As TalriVex.GALLADEX.ModificarCSResponse Implements TalriVex.GALLADEX.CrudCSESoap.ModificarCS
            Return MyBase.Channel.ModificarCS(request)
        End Function
        
        ''' <summary>
        ''' Takes the same eleven arguments and types as InsertarCS; only the request and response
        ''' wrapper types differ. The Alumnos page passes the same form fields to both.
        ''' </summary>
        Public Function ModificarCS(ByVal Tabla As String, ByVal Id As String, ByVal Nombre As String, ByVal Paterno As String, ByVal Materno As String, ByVal RFC As String, ByVal CURP As String, ByVal Sexo As String, ByVal clv_estado As Integer, ByVal clv_municipio As Integer, ByVal clv_localidad As String) As String
            Dim inValue As TalriVex.GALLADEX.ModificarCSRequest = New TalriVex.GALLADEX.ModificarCSRequest()
            inValue.Body = New TalriVex.GALLADEX.ModificarCSRequestBody()
            inValue.Body.Tabla = Tabla
            inValue.Body.Id = Id
            inValue.Body.Nombre = Nombre
            inValue.Body.Paterno = Paterno
            inValue.Body.Materno = Materno
            inValue.Body.RFC = RFC
            inValue.Body.CURP = CURP
            inValue.Body.Sexo = Sexo
            inValue.Body.clv_estado = clv_estado
            inValue.Body.clv_municipio = clv_municipio
            inValue.Body.clv_localidad = clv_localidad
            ' Goes through the contract, as the insert overload does, so the wrapper above
            ' performs the actual call.
            Dim retVal As TalriVex.GALLADEX.ModificarCSResponse = CType(Me,TalriVex.GALLADEX.CrudCSESoap).ModificarCS(inValue)
            Return retVal.Body.ModificarCSResult
        End Function
        
        ''' <summary>
        ''' Asynchronous update wrapper; hands back the channel's task as is.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function ModificarCSAsync(ByVal request As TalriVex.GALLADEX.ModificarCSRequest) As System.Threading.Tasks.Task(Of TalriVex.GALLADEX.ModificarCSResponse) Implements TalriVex.GALLADEX.CrudCSESoap.ModificarCSAsync
            Return MyBase.Channel.ModificarCSAsync(request)
        End Function
        
        ''' <summary>
        ''' Fills the body like the blocking ModificarCS, but the caller must unwrap
        ''' Body.ModificarCSResult from the completed task.
        ''' </summary>
        Public Function ModificarCSAsync(ByVal Tabla As String, ByVal Id As String, ByVal Nombre As String, ByVal Paterno As String, ByVal Materno As String, ByVal RFC As String, ByVal CURP As String, ByVal Sexo As String, ByVal clv_estado As Integer, ByVal clv_municipio As Integer, ByVal clv_localidad As String) As System.Threading.Tasks.Task(Of TalriVex.GALLADEX.ModificarCSResponse)
            Dim inValue As TalriVex.GALLADEX.ModificarCSRequest = New TalriVex.GALLADEX.ModificarCSRequest()
            inValue.Body = New TalriVex.GALLADEX.ModificarCSRequestBody()
            inValue.Body.Tabla = Tabla
            inValue.Body.Id = Id
            inValue.Body.Nombre = Nombre
            inValue.Body.Paterno = Paterno
            inValue.Body.Materno = Materno
            inValue.Body.RFC = RFC
            inValue.Body.CURP = CURP
            inValue.Body.Sexo = Sexo
            inValue.Body.clv_estado = clv_estado
            inValue.Body.clv_municipio = clv_municipio
            inValue.Body.clv_localidad = clv_localidad
            Return CType(Me,TalriVex.GALLADEX.CrudCSESoap).ModificarCSAsync(inValue)
        End Function
        
        ''' <summary>
        ''' Forwards the delete request to the channel.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EliminarCS(ByVal request As TalriVex.GALLADEX.EliminarCSRequest) As TalriVex.GALLADEX.EliminarCSResponse Implements TalriVex.GALLADEX.CrudCSESoap.EliminarCS
            Return MyBase.Channel.EliminarCS(request)
        End Function
        
        ''' <summary>
        ''' Only the table name and Id travel; the Alumnos page passes "Alumnos" and the text of
        ''' txt_mat.
        ''' </summary>
        Public Function EliminarCS(ByVal Tabla As String, ByVal Id As String) As String
            Dim inValue As TalriVex.GALLADEX.EliminarCSRequest = New TalriVex.GALLADEX.EliminarCSRequest()
            inValue.Body = New TalriVex.GALLADEX.EliminarCSRequestBody()
            inValue.Body.Tabla = Tabla
            inValue.Body.Id = Id
            Dim retVal As TalriVex.GALLADEX.EliminarCSResponse = CType(Me,TalriVex.GALLADEX.CrudCSESoap).EliminarCS(inValue)
            Return retVal.Body.EliminarCSResult
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EliminarCSAsync(ByVal request As TalriVex.GALLADEX.EliminarCSRequest) As System.Threading.Tasks.Task(Of TalriVex.GALLADEX.EliminarCSResponse) Implements TalriVex.GALLADEX.CrudCSESoap.EliminarCSAsync
            Return MyBase.Channel.EliminarCSAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the task of the full delete response rather than the result string.
        ''' </summary>
        Public Function EliminarCSAsync(ByVal Tabla As String, ByVal Id As String) As System.Threading.Tasks.Task(Of TalriVex.GALLADEX.EliminarCSResponse)
            Dim inValue As TalriVex.GALLADEX.EliminarCSRequest = New TalriVex.GALLADEX.EliminarCSRequest()
            inValue.Body = New TalriVex.GALLADEX.EliminarCSRequestBody()
            inValue.Body.Tabla = Tabla
            inValue.Body.Id = Id
            Return CType(Me,TalriVex.GALLADEX.CrudCSESoap).EliminarCSAsync(inValue)
        End Function
        
        ''' <summary>
        ''' The contract's DesencriptarCS is implemented under this different name. On a
        ''' CrudCSESoapClient reference, the name DesencriptarCS therefore resolves only to the
        ''' plain-string overloads, and the request form is reached by this name or through the
        ''' interface.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GALLADEX_CrudCSESoap_DesencriptarCS(ByVal request As TalriVex.GALLADEX.DesencriptarCSRequest) As TalriVex.GALLADEX.DesencriptarCSResponse Implements TalriVex.GALLADEX.CrudCSESoap.DesencriptarCS
            Return MyBase.Channel.DesencriptarCS(request)
        End Function
        
        ''' <summary>
        ''' Sends one string as textoEncrip and returns whatever the service answers; each call is
        ''' its own round trip, so the Alumnos page makes four per row selection.
        ''' </summary>
        Public Function DesencriptarCS(ByVal textoEncrip As String) As String
            Dim inValue As TalriVex.GALLADEX.DesencriptarCSRequest = New TalriVex.GALLADEX.DesencriptarCSRequest()
            inValue.Body = New TalriVex.GALLADEX.DesencriptarCSRequestBody()
            inValue.Body.textoEncrip = textoEncrip
            ' The cast is required: on the class itself, DesencriptarCS(inValue) matches no
            ' overload because the request form carries another name.
            Dim retVal As TalriVex.GALLADEX.DesencriptarCSResponse = CType(Me,TalriVex.GALLADEX.CrudCSESoap).DesencriptarCS(inValue)
            Return retVal.Body.DesencriptarCSResult
        End Function
        
        ''' <summary>
        ''' Asynchronous request form, renamed the same way, returning the channel's task unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function GALLADEX_CrudCSESoap_DesencriptarCSAsync(ByVal request As TalriVex.GALLADEX.DesencriptarCSRequest) As System.Threading.Tasks.Task(Of TalriVex.GALLADEX.DesencriptarCSResponse) Implements TalriVex.GALLADEX.CrudCSESoap.DesencriptarCSAsync
            Return MyBase.Channel.DesencriptarCSAsync(request)
        End Function
        
        ''' <summary>
        ''' Returns the task of the whole response; read Body.DesencriptarCSResult after it
        ''' completes.
        ''' </summary>
        Public Function DesencriptarCSAsync(ByVal textoEncrip As String) As System.Threading.Tasks.Task(Of TalriVex.GALLADEX.DesencriptarCSResponse)
            Dim inValue As TalriVex.GALLADEX.DesencriptarCSRequest = New TalriVex.GALLADEX.DesencriptarCSRequest()
            inValue.Body = New TalriVex.GALLADEX.DesencriptarCSRequestBody()
            inValue.Body.textoEncrip = textoEncrip
            Return CType(Me,TalriVex.GALLADEX.CrudCSESoap).DesencriptarCSAsync(inValue)
        End Function
    End Class
End Namespace
