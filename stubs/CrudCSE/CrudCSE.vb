' Stand-in for the CrudCSE SOAP service, which can't be had here. It keeps the records of the
' tables Alumnos and Directivos in the site's PostgreSQL database, with Paterno, Materno, RFC and
' CURP encrypted (AES, key from the setting ClaveCifrado, stored as Base64 with the IV in front).
<WebService(Namespace:="https://www.crud-service.example/CrudCSE")>
<WebServiceBinding(ConformsTo:=WsiProfiles.BasicProfile1_1)>
Public Class CrudCSE
    Inherits WebService

    Private Shared ReadOnly Tablas As String() = {"Alumnos", "Directivos"}

    <WebMethod()>
    Public Function InsertarCS(Tabla As String, Id As String, Nombre As String, Paterno As String, Materno As String, RFC As String, CURP As String, Sexo As String, clv_estado As Integer, clv_municipio As Integer, clv_localidad As String) As String
        Ejecutar(Tabla, "INSERT INTO {0} (id, nombre, paterno, materno, rfc, curp, sexo, clv_estado, clv_municipio, clv_localidad) " &
                 "VALUES (@id, @nombre, @paterno, @materno, @rfc, @curp, @sexo, @clv_estado, @clv_municipio, @clv_localidad)",
                 Id, Nombre, Encriptar(Paterno), Encriptar(Materno), Encriptar(RFC), Encriptar(CURP), Sexo, clv_estado, clv_municipio, CInt(clv_localidad))
        Return "Registro insertado"
    End Function

    <WebMethod()>
    Public Function ModificarCS(Tabla As String, Id As String, Nombre As String, Paterno As String, Materno As String, RFC As String, CURP As String, Sexo As String, clv_estado As Integer, clv_municipio As Integer, clv_localidad As String) As String
        Dim filas = Ejecutar(Tabla, "UPDATE {0} SET nombre = @nombre, paterno = @paterno, materno = @materno, rfc = @rfc, curp = @curp, sexo = @sexo, " &
                             "clv_estado = @clv_estado, clv_municipio = @clv_municipio, clv_localidad = @clv_localidad WHERE id = @id",
                             Id, Nombre, Encriptar(Paterno), Encriptar(Materno), Encriptar(RFC), Encriptar(CURP), Sexo, clv_estado, clv_municipio, CInt(clv_localidad))
        Return "Registros modificados: " & filas
    End Function

    <WebMethod()>
    Public Function EliminarCS(Tabla As String, Id As String) As String
        Return "Registros eliminados: " & Ejecutar(Tabla, "DELETE FROM {0} WHERE id = @id", Id)
    End Function

    <WebMethod()>
    Public Function DesencriptarCS(textoEncrip As String) As String
        Dim datos = Convert.FromBase64String(textoEncrip)
        Using cifrador = NuevoCifrador()
            cifrador.IV = datos.Take(16).ToArray()
            Using descifrador = cifrador.CreateDecryptor()
                Return Encoding.UTF8.GetString(descifrador.TransformFinalBlock(datos, 16, datos.Length - 16))
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Runs the statement on the table named by Tabla, which must be Alumnos or Directivos. The
    ''' values bind in order to @id, @nombre, @paterno ... @clv_localidad.
    ''' </summary>
    Private Shared Function Ejecutar(tabla As String, sql As String, ParamArray valores() As Object) As Integer
        If Not Tablas.Contains(tabla) Then Throw New ArgumentException("Tabla no válida: " & tabla)
        Dim nombres = {"id", "nombre", "paterno", "materno", "rfc", "curp", "sexo", "clv_estado", "clv_municipio", "clv_localidad"}
        Using conexion As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("CrudCSE").ConnectionString)
            conexion.Open()
            Using comando As New NpgsqlCommand(String.Format(sql, tabla), conexion)
                For i = 0 To valores.Length - 1
                    comando.Parameters.AddWithValue(nombres(i), valores(i))
                Next
                Return comando.ExecuteNonQuery()
            End Using
        End Using
    End Function

    Private Shared Function Encriptar(texto As String) As String
        Dim datos = Encoding.UTF8.GetBytes(texto)
        Using cifrador = NuevoCifrador(), encriptador = cifrador.CreateEncryptor()
            Return Convert.ToBase64String(cifrador.IV.Concat(encriptador.TransformFinalBlock(datos, 0, datos.Length)).ToArray())
        End Using
    End Function

    Private Shared Function NuevoCifrador() As Aes
        Dim cifrador = Aes.Create()
        Using sha = SHA256.Create()
            cifrador.Key = sha.ComputeHash(Encoding.UTF8.GetBytes(ConfigurationManager.AppSettings("ClaveCifrado")))
        End Using
        Return cifrador
    End Function

End Class
