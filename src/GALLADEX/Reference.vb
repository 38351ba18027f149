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
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Tabla As String
        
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
        ''' EmitDefaultValue is left at true for the integer keys, so a 0 is still sent. String
        ''' members set to Nothing are left out of the message entirely.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
        Public clv_estado As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
        Public clv_municipio As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public clv_localidad As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Each argument is copied onto the field of the same name. State and municipality are
        ''' integers, while the locality is a string.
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
    ''' Same members, order and serialization rules as the insert body, used for the modify
    ''' operation. Keep both classes in step with the service.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ModificarCSRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public Tabla As String
        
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
        
        <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
        Public clv_municipio As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public clv_localidad As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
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
    
End Namespace
