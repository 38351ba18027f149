''' <summary>
''' The Alumnos and Directivos pages against the running site, its database and the CrudCSE
''' stand-in. Each record gets a new key, so runs don't collide.
''' </summary>
Public Class PageTests

    ''' <summary>
    ''' Builds an 11-character key: "T" plus the first 10 of the 32 hex digits of a new GUID, such
    ''' as "T3f2a9c01b7".
    ''' </summary>
    Private Shared Function NuevaClave() As String
        Return "T" & Guid.NewGuid().ToString("N").Substring(0, 10)
    End Function

    ''' <summary>The field changes and the button press that add a record.</summary>
    Private Shared Function Alta(clave As String, id As String, nombre As String, paterno As String) As String()
        ' Name/value pairs in the order Enviar reads them; clave names the page's key box, and RFC
        ' and CURP embed the id, so id "T3f2a9c01b7" gives RFC "RFCT3f2a9c01b7".
        Return {clave, id, "txt_nom", nombre, "txt_ap", paterno, "txt_am", "Ruiz", "txt_rfc", "RFC" & id, "txt_curp", "CURP" & id, "txt_sex", "M", "Bt_agregar", "Agregar"}
    End Function

    Private Shared Sub Seleccionar(pagina As Formulario, grid As String, id As String)
        ' Cell 1 holds the key; the index counts only rows with td cells, since Filas drops the
        ' others, and becomes the Select$ argument of the grid's postback.
        Dim indice = pagina.Filas().FindIndex(Function(celdas) celdas(1) = id)
        Assert.True(indice >= 0, id & " is not in the grid")
        pagina.Enviar("__EVENTTARGET", grid, "__EVENTARGUMENT", "Select$" & indice)
    End Sub

    <Theory>
    <InlineData("Alumnos", "txt_mat")>
    <InlineData("Directivos", "txt_no")>
    Public Sub AddedRecordsAreListedEncryptedAndSelectingOneDecryptsThem(nombrePagina As String, clave As String)
        Dim pagina As New Formulario(nombrePagina)
        Dim primero = NuevaClave(), segundo = NuevaClave()
        pagina.Enviar(Alta(clave, primero, "Ana", "López"))
        pagina.Enviar(Alta(clave, segundo, "Luis", "Pérez"))

        Dim fila = pagina.Filas().Single(Function(celdas) celdas(1) = segundo)
        Assert.Equal("Luis", fila(2))
        ' Cells from index 7 on are the sex and three place names, which hold the options Valores
        ' posted: the selected one, or else the first.
        Assert.Equal({"M", "Aguascalientes", "Aguascalientes", "Aguascalientes"}, fila.Skip(7))
        ' Cells 3 to 6 must be Base64, since FromBase64String throws otherwise, and must not
        ' contain the id, which plain RFC and CURP would.
        For Each cifrado In fila.Skip(3).Take(4)
            Assert.DoesNotContain(segundo, cifrado)
            Assert.NotEmpty(Convert.FromBase64String(cifrado))
        Next
        Assert.Contains(pagina.Filas(), Function(celdas) celdas(1) = primero)

        Seleccionar(pagina, "GV_" & nombrePagina.ToLower(), segundo)
        Dim valores = pagina.Valores()
        Assert.Equal({segundo, "Luis", "Pérez", "Ruiz", "RFC" & segundo, "CURP" & segundo, "M"},
                     {valores(clave), valores("txt_nom"), valores("txt_ap"), valores("txt_am"), valores("txt_rfc"), valores("txt_curp"), valores("txt_sex")})
        ' Deleting needs only the key box and the button.
        pagina.Enviar(clave, primero, "Bt_eliminar", "Eliminar")
        pagina.Enviar(clave, segundo, "Bt_eliminar", "Eliminar")
    End Sub

    <Theory>
    <InlineData("Alumnos", "txt_mat")>
    <InlineData("Directivos", "txt_no")>
    Public Sub ModificarChangesTheRecordAndKeepsItsOtherFieldsAndEliminarRemovesIt(nombrePagina As String, clave As String)
        Dim pagina As New Formulario(nombrePagina)
        Dim grid = "GV_" & nombrePagina.ToLower()
        Dim id = NuevaClave()
        ' Enviar applies the pairs in order, so this appended pair overrides Alta's "M" and the
        ' record is stored with an empty sex.
        pagina.Enviar(Alta(clave, id, "Inés", "Soto").Concat({"txt_sex", ""}).ToArray())
        Seleccionar(pagina, grid, id)
        ' The other boxes still hold the selected record, so they are posted back unchanged.
        pagina.Enviar("txt_ap", "Soto Vega", "Bt_modificar", "Modificar")

        Assert.Equal("Inés", pagina.Filas().Single(Function(celdas) celdas(1) = id)(2))
        Seleccionar(pagina, grid, id)
        Dim valores = pagina.Valores()
        Assert.Equal({"Inés", "Soto Vega", ""}, {valores("txt_nom"), valores("txt_ap"), valores("txt_sex")})

        ' No key is passed because the key box still holds the id from the last selection.
        pagina.Enviar("Bt_eliminar", "Eliminar")
        Assert.DoesNotContain(pagina.Filas(), Function(celdas) celdas(1) = id)
    End Sub

    <Theory>
    <InlineData("Alumnos")>
    <InlineData("Directivos")>
    Public Sub MunicipalitiesFollowTheStateAndLocalitiesTheMunicipality(nombrePagina As String)
        Dim pagina As New Formulario(nombrePagina)
        ' Naming the list in __EVENTTARGET makes the post act as its change event; the localities
        ' shown are those of the first municipality listed.
        pagina.Enviar("__EVENTTARGET", "ddl_estados", "ddl_estados", "14")
        Assert.Equal({"Guadalajara", "Zapopan"}, pagina.Opciones("ddl_municipios"))
        Assert.Equal({"Guadalajara"}, pagina.Opciones("ddl_localidades"))

        pagina.Enviar("__EVENTTARGET", "ddl_municipios", "ddl_municipios", "120")
        Assert.Equal({"Tesistán", "Zapopan"}, pagina.Opciones("ddl_localidades"))
    End Sub

End Class
