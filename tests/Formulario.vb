''' <summary>
''' A page of the running site, posted back as a browser posts its form: its hidden fields, text
''' boxes and selected options, with the changes that a user makes.
''' </summary>
Friend Class Formulario
    Private Shared ReadOnly Cliente As New HttpClient()
    Private ReadOnly Url As String
    Public Html As String

    Sub New(pagina As String)
        Url = SiteTests.Site & pagina
        Html = Cliente.GetStringAsync(Url).Result
    End Sub

    ''' <summary>Posts the form with the given name/value pairs changed.</summary>
    Sub Enviar(ParamArray cambios As String())
        Dim campos = Valores()
        For i = 0 To cambios.Length - 1 Step 2
            campos(cambios(i)) = cambios(i + 1)
        Next
        Dim respuesta = Cliente.PostAsync(Url, New FormUrlEncodedContent(campos)).Result
        Html = respuesta.Content.ReadAsStringAsync().Result
        Assert.Equal(HttpStatusCode.OK, respuesta.StatusCode)
    End Sub

    Function Valores() As Dictionary(Of String, String)
        Dim campos As New Dictionary(Of String, String)
        For Each campo As Match In Regex.Matches(Html, "<input type=""(?:hidden|text)""[^>]*>")
            campos(Atributo(campo.Value, "name")) = Atributo(campo.Value, "value")
        Next
        For Each lista As Match In Regex.Matches(Html, "<select name=""([^""]+)"".*?</select>", RegexOptions.Singleline)
            Dim elegida = Regex.Match(lista.Value, "<option selected=""selected"" value=""([^""]*)""")
            If Not elegida.Success Then elegida = Regex.Match(lista.Value, "<option value=""([^""]*)""")
            campos(lista.Groups(1).Value) = elegida.Groups(1).Value
        Next
        Return campos
    End Function

    ''' <summary>The texts of a drop-down list's options.</summary>
    Function Opciones(lista As String) As String()
        Dim html = Regex.Match(Me.Html, "<select name=""" & lista & """.*?</select>", RegexOptions.Singleline).Value
        Return Regex.Matches(html, "<option[^>]*>([^<]*)</option>").Cast(Of Match)().Select(Function(m) WebUtility.HtmlDecode(m.Groups(1).Value)).ToArray()
    End Function

    ''' <summary>The grid's data rows, each as the texts of its cells.</summary>
    Function Filas() As List(Of String())
        Return Regex.Matches(Html, "<tr>(.*?)</tr>", RegexOptions.Singleline).Cast(Of Match)().
            Select(Function(fila) Regex.Matches(fila.Value, "<td>(.*?)</td>", RegexOptions.Singleline).Cast(Of Match)().
                Select(Function(celda) WebUtility.HtmlDecode(celda.Groups(1).Value)).ToArray()).
            Where(Function(celdas) celdas.Length > 0).ToList()
    End Function

    Private Shared Function Atributo(etiqueta As String, nombre As String) As String
        Return WebUtility.HtmlDecode(Regex.Match(etiqueta, " " & nombre & "=""([^""]*)""").Groups(1).Value)
    End Function
End Class
