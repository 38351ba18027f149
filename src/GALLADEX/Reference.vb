Option Strict On
Option Explicit On


Namespace GALLADEX
    
    ''' <summary>
    ''' Request body for the insert operation. Members are serialized by their Order values 0 to 10
    ''' under the tempuri.org namespace, so names, order and namespace must match the service
    ''' contract.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class InsertarCSRequestBody
        
        ''' <summary>
        ''' Tabla is passed through as given, and no member of this class checks it. Whatever string
        ''' the caller supplies goes into the message unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Tabla As String
        
        ''' <summary>
        ''' Id is typed as String, not Integer, so a key with leading zeros or with letters reaches
        ''' the service exactly as the caller wrote it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Id As String
        
        ''' <summary>
        ''' Nombre, Paterno and Materno follow in that fixed sequence. A caller who builds the body
        ''' through the long constructor must pass them in the same positional order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Nombre As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Paterno As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public Materno As String
        
        ''' <summary>
        ''' RFC and CURP are plain strings, and this class applies no length or format check to
        ''' them, so validation, if any, happens elsewhere.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public RFC As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public CURP As String
        
        ''' <summary>
        ''' Sexo is the last string before the two integer keys. Any value, including Nothing, is
        ''' accepted here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public Sexo As String
        
        ''' <summary>
        ''' EmitDefaultValue is left at true for the integer keys, so a 0 is still sent. String
        ''' members set to Nothing are left out of the message entirely.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
        Public clv_estado As Integer
        
        ''' <summary>
        ''' Because clv_municipio is an Integer it can never be Nothing. For example, New() followed
        ''' by setting only Tabla and Id still sends 0 for both clv_estado and clv_municipio.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
        Public clv_municipio As Integer
        
        ''' <summary>
        ''' clv_localidad is a String, unlike the two keys before it. Under Option Strict On an
        ''' Integer will not convert to it implicitly, so a numeric value needs an explicit
        ''' conversion such as CStr before assignment.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public clv_localidad As String
        
        ''' <summary>
        ''' The parameterless constructor lets the serializer, and callers who prefer it, create an
        ''' empty body and then set fields one at a time. Fields left unset keep Nothing for strings
        ''' and 0 for integers.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Each argument is copied onto the field of the same name. State and municipality are
        ''' integers, while the locality is a string.
        ''' </summary>
        Public Sub New(ByVal Tabla As String, ByVal Id As String, ByVal Nombre As String, ByVal Paterno As String, ByVal Materno As String, ByVal RFC As String, ByVal CURP As String, ByVal Sexo As String, ByVal clv_estado As Integer, ByVal clv_municipio As Integer, ByVal clv_localidad As String)
            ' All eleven values are positional, and eight string parameters come in a row.
            ' Swapping two of them still compiles but puts each value under the wrong element, so
            ' named arguments are the surer way to call this.
            MyBase.New
            ' Each parameter shadows the field of the same name, so the Me. qualifier is required.
            ' Without it, the line would assign the parameter to itself and leave the field unset.
            Me.Tabla = Tabla
            Me.Id = Id
            Me.Nombre = Nombre
            Me.Paterno = Paterno
            Me.Materno = Materno
            Me.RFC = RFC
            Me.CURP = CURP
            Me.Sexo = Sexo
            ' The integer keys are copied with no range check. A negative number or 0 is stored
            ' and sent exactly as given.
            Me.clv_estado = clv_estado
            Me.clv_municipio = clv_municipio
            ' Strings in .NET are immutable, so later changes the caller makes to its own
            ' variables cannot alter what this body holds.
            Me.clv_localidad = clv_localidad
        End Sub
    End Class
    
    ''' <summary>
    ''' Same members, order and serialization rules as the insert body, used for the modify
    ''' operation. Keep both classes in step with the service.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ModificarCSRequestBody
        
        ''' <summary>
        ''' Order 0 matches the insert body. Any member added, renamed or reordered in one class
        ''' must be mirrored here for the two operations to keep the same shape.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Tabla As String
        
        ''' <summary>
        ''' The Id travels inside the same body as the data fields, since this operation takes no
        ''' separate key parameter.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Id As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Nombre As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Paterno As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public Materno As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public RFC As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public CURP As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public Sexo As String
        
        ''' <summary>
        ''' As in the insert body, 0 is still sent for these integers, while null strings are
        ''' omitted.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
        Public clv_estado As Integer
        
        ''' <summary>
        ''' As in the insert body, an unset municipality is sent as 0, not omitted. The caller must
        ''' therefore supply the current value on every modify call.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
        Public clv_municipio As Integer
        
        ''' <summary>
        ''' Order 10 is the last element of the modify body. Any new member needs an Order above 10
        ''' to keep the current ones in place.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public clv_localidad As String
        
        ''' <summary>
        ''' This constructor is needed for serialization, because serializers create the object
        ''' before filling in its fields.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The signature is identical to the insert constructor, so a call site can switch between
        ''' the two operations by changing only the type it creates. As before, the Me. qualifiers
        ''' below are what keep the fields from staying unset.
        ''' </summary>
        Public Sub New(ByVal Tabla As String, ByVal Id As String, ByVal Nombre As String, ByVal Paterno As String, ByVal Materno As String, ByVal RFC As String, ByVal CURP As String, ByVal Sexo As String, ByVal clv_estado As Integer, ByVal clv_municipio As Integer, ByVal clv_localidad As String)
            MyBase.New
            Me.Tabla = Tabla
            Me.Id = Id
            Me.Nombre = Nombre
            Me.Paterno = Paterno
            Me.Materno = Materno
            Me.RFC = RFC
            Me.CURP = CURP
            Me.Sexo = Sexo
            Me.clv_estado = clv_estado
            Me.clv_municipio = clv_municipio
            Me.clv_localidad = clv_localidad
        End Sub
    End Class
    
    ''' <summary>
    ''' Only Tabla and Id are carried. No constructor is declared, so Visual Basic supplies a
    ''' parameterless one, and callers must assign both fields after creating the object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://www.crud-service.example/CrudCSE")>  _
    Public Class EliminarCSRequestBody
        
        ''' <summary>
        ''' Tabla and Id take Order 0 and 1 here, the same positions they hold in the insert and
        ''' modify bodies.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Tabla As String
        
        ''' <summary>
        ''' Id is a String here too, so the value used to insert a record can be passed back
        ''' unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Id As String
        
    End Class
    
    ''' <summary>
    ''' This body holds a single string and has only the implicit parameterless constructor, so
    ''' callers create it and then set textoEncrip.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="https://www.crud-service.example/CrudCSE")>  _
    Public Class DesencriptarCSRequestBody
        
        ''' <summary>
        ''' The text is sent exactly as assigned. No encoding or transformation happens in this
        ''' class.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public textoEncrip As String
        
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class InsertarCSRequest
        
        ''' <summary>
        ''' With IsWrapped false, no extra wrapper is added, so this member is written directly as
        ''' the InsertarCS element. That element name and its namespace must match what the service
        ''' expects as the operation's request element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="InsertarCS", [Namespace]:="https://www.crud-service.example/CrudCSE", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www.crud-service.example/CrudCSE")>  _
        Public Body As TalriVex.GALLADEX.InsertarCSRequestBody
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class InsertarCSResponse
        
        ''' <summary>
        ''' The reply is read from the InsertarCSResponse element into Body. Callers reach the
        ''' returned data through the Body member of the response.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="InsertarCSResponse", [Namespace]:="https://www.crud-service.example/CrudCSE", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www.crud-service.example/CrudCSE")>  _
        Public Body As TalriVex.GALLADEX.InsertarCSResponseBody
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class ModificarCSRequest
        
        ''' <summary>
        ''' The ModificarCS element name is what the service uses to tell this request apart from an
        ''' insert, even though the two body types have identical members.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ModificarCS", [Namespace]:="https://www.crud-service.example/CrudCSE", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www.crud-service.example/CrudCSE")>  _
        Public Body As TalriVex.GALLADEX.ModificarCSRequestBody
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class ModificarCSResponse
        
        ''' <summary>
        ''' The response Body is filled from the ModificarCSResponse element. Its type is declared
        ''' separately from the insert response type.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ModificarCSResponse", [Namespace]:="https://www.crud-service.example/CrudCSE", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www.crud-service.example/CrudCSE")>  _
        Public Body As TalriVex.GALLADEX.ModificarCSResponseBody
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class EliminarCSRequest
        
        ''' <summary>
        ''' The EliminarCS element carries only the Tabla and Id of the body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="EliminarCS", [Namespace]:="https://www.crud-service.example/CrudCSE", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www.crud-service.example/CrudCSE")>  _
        Public Body As TalriVex.GALLADEX.EliminarCSRequestBody
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class EliminarCSResponse
        
        ''' <summary>
        ''' As with the other responses, the result sits under Body. A caller must check Body before
        ''' reading its members.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="EliminarCSResponse", [Namespace]:="https://www.crud-service.example/CrudCSE", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www.crud-service.example/CrudCSE")>  _
        Public Body As TalriVex.GALLADEX.EliminarCSResponseBody
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DesencriptarCSRequest
        
        ''' <summary>
        ''' The DesencriptarCS element wraps the single textoEncrip string of its body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DesencriptarCS", [Namespace]:="https://www.crud-service.example/CrudCSE", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www.crud-service.example/CrudCSE")>  _
        Public Body As TalriVex.GALLADEX.DesencriptarCSRequestBody
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class DesencriptarCSResponse
        
        ''' <summary>
        ''' The reply element DesencriptarCSResponse is read into Body in the service namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="DesencriptarCSResponse", [Namespace]:="https://www.crud-service.example/CrudCSE", Order:=0),  _
         System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www.crud-service.example/CrudCSE")>  _
        Public Body As TalriVex.GALLADEX.DesencriptarCSResponseBody
    End Class
    
    ''' <summary>
    ''' Contract of the CrudCSE service. Each operation uses the XmlSerializer, which reads and writes
    ''' the bodies above and below in the service namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="https://www.crud-service.example/CrudCSE", ConfigurationName:="GALLADEX.CrudCSESoap")>  _
    Public Interface CrudCSESoap
        
        ''' <summary>
        ''' A ReplyAction of "*" tells the client not to check the action header of the reply.
        ''' Setting SupportFaults to true means SOAP fault details are also read with the
        ''' XmlSerializer.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://www.crud-service.example/CrudCSE/InsertarCS", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function InsertarCS(ByVal request As TalriVex.GALLADEX.InsertarCSRequest) As TalriVex.GALLADEX.InsertarCSResponse
        
        ''' <summary>
        ''' This shares its Action with InsertarCS. WCF pairs a Task-returning method ending in
        ''' Async with the synchronous one of the same base name, so both map to a single operation
        ''' on the wire.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://www.crud-service.example/CrudCSE/InsertarCS", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function InsertarCSAsync(ByVal request As TalriVex.GALLADEX.InsertarCSRequest) As System.Threading.Tasks.Task(Of TalriVex.GALLADEX.InsertarCSResponse)
        
        ''' <summary>
        ''' The synchronous call blocks until the reply arrives or the channel raises a fault or
        ''' timeout exception.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://www.crud-service.example/CrudCSE/ModificarCS", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ModificarCS(ByVal request As TalriVex.GALLADEX.ModificarCSRequest) As TalriVex.GALLADEX.ModificarCSResponse
        
        ''' <summary>
        ''' The returned Task completes with the response, or faults with the same exceptions the
        ''' synchronous call would throw.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://www.crud-service.example/CrudCSE/ModificarCS", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ModificarCSAsync(ByVal request As TalriVex.GALLADEX.ModificarCSRequest) As System.Threading.Tasks.Task(Of TalriVex.GALLADEX.ModificarCSResponse)
        
        ''' <summary>
        ''' The request carries only Tabla and Id, so everything the service needs to act on must be
        ''' expressed by those two strings.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://www.crud-service.example/CrudCSE/EliminarCS", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function EliminarCS(ByVal request As TalriVex.GALLADEX.EliminarCSRequest) As TalriVex.GALLADEX.EliminarCSResponse
        
        ''' <summary>
        ''' As with the other pairs, the Async form reuses the same Action, so choosing it changes
        ''' only how the caller waits for the reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://www.crud-service.example/CrudCSE/EliminarCS", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function EliminarCSAsync(ByVal request As TalriVex.GALLADEX.EliminarCSRequest) As System.Threading.Tasks.Task(Of TalriVex.GALLADEX.EliminarCSResponse)
        
        ''' <summary>
        ''' The caller gets the reply through the Body of the returned response. No processing of
        ''' the text happens on this side.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://www.crud-service.example/CrudCSE/DesencriptarCS", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function DesencriptarCS(ByVal request As TalriVex.GALLADEX.DesencriptarCSRequest) As TalriVex.GALLADEX.DesencriptarCSResponse
        
        ''' <summary>
        ''' This is the awaitable form of DesencriptarCS. Because both methods share one operation,
        ''' a configuration change to that operation affects both.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://www.crud-service.example/CrudCSE/DesencriptarCS", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function DesencriptarCSAsync(ByVal request As TalriVex.GALLADEX.DesencriptarCSRequest) As System.Threading.Tasks.Task(Of TalriVex.GALLADEX.DesencriptarCSResponse)
    End Interface
    
End Namespace
