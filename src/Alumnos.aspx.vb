' Code-behind for a student-record page. A grid lists the rows, and selecting a row fills the
' form. Three buttons insert, modify or delete a record through the GALLADEX SOAP client. Each
' button then clears the form and rebinds both the grid and SqlDataSourceAlumnosEdoMunLoc so the
' changed data shows. The client field lives for one request and is closed or aborted on Unload.
Imports System.Web.UI
Imports System.Web.UI.WebControls

Public Class Alumnos
    Inherits Page
    ''' <summary>
    ''' One client per page instance, so each request opens its own channel; inside the class this
    ''' field name shadows the GALLADEX namespace.
    ''' </summary>
    Dim GALLADEX As New GALLADEX.CrudCSESoapClient

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Runs on every request, postbacks included, and before any button handler fires, so the
        ' handlers bind again after changing data.
        GV_alumnos.DataBind()
        SqlDataSourceAlumnosEdoMunLoc.DataBind()
    End Sub

    Protected Sub Page_Unload(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Unload
        ' Calling Close on a Faulted channel throws, so a channel broken by a failed call has to
        ' be aborted instead.
        If GALLADEX.State = System.ServiceModel.CommunicationState.Faulted Then GALLADEX.Abort() Else GALLADEX.Close()
    End Sub

    Protected Sub Bt_agregar_Click(sender As Object, e As EventArgs) Handles Bt_agregar.Click
        ' Integer.Parse throws on an empty or non-numeric selected value, so the service is never
        ' called in that case. The result string returned by the service is not read.
        GALLADEX.InsertarCS("Alumnos", txt_mat.Text, txt_nom.Text, txt_ap.Text, txt_am.Text, txt_rfc.Text, txt_curp.Text, txt_sex.Text, Integer.Parse(ddl_estados.SelectedValue), Integer.Parse(ddl_municipios.SelectedValue), Integer.Parse(ddl_localidades.SelectedValue))
        Limpiar()
        GV_alumnos.DataBind()
        SqlDataSourceAlumnosEdoMunLoc.DataBind()
    End Sub

    Protected Sub Bt_modificar_Click(sender As Object, e As EventArgs) Handles Bt_modificar.Click
        GALLADEX.ModificarCS("Alumnos", txt_mat.Text, txt_nom.Text, txt_ap.Text, txt_am.Text, txt_rfc.Text, txt_curp.Text, txt_sex.Text, Integer.Parse(ddl_estados.SelectedValue), Integer.Parse(ddl_municipios.SelectedValue), Integer.Parse(ddl_localidades.SelectedValue))
        Limpiar()
        GV_alumnos.DataBind()
        SqlDataSourceAlumnosEdoMunLoc.DataBind()
    End Sub

    Protected Sub Bt_eliminar_Click(sender As Object, e As EventArgs) Handles Bt_eliminar.Click
        GALLADEX.EliminarCS("Alumnos", txt_mat.Text)
        Limpiar()
        GV_alumnos.DataBind()
        SqlDataSourceAlumnosEdoMunLoc.DataBind()
    End Sub

    Protected Sub GV_alumnos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles GV_alumnos.SelectedIndexChanged
        ' GridView renders an empty cell as &nbsp;, which is stripped before HTML decoding so that
        ' an empty column becomes an empty text box.
        txt_mat.Text = Server.HtmlDecode(GV_alumnos.SelectedRow.Cells(1).Text.Replace("&nbsp;", ""))
        txt_nom.Text = Server.HtmlDecode(GV_alumnos.SelectedRow.Cells(2).Text.Replace("&nbsp;", ""))
        ' Cells 3 to 6 are sent to the service as raw cell text, one round trip each, and whatever
        ' comes back is shown as is.
        txt_ap.Text = GALLADEX.DesencriptarCS(GV_alumnos.SelectedRow.Cells(3).Text)
        txt_am.Text = GALLADEX.DesencriptarCS(GV_alumnos.SelectedRow.Cells(4).Text)
        txt_rfc.Text = GALLADEX.DesencriptarCS(GV_alumnos.SelectedRow.Cells(5).Text)
        txt_curp.Text = GALLADEX.DesencriptarCS(GV_alumnos.SelectedRow.Cells(6).Text)
        txt_sex.Text = Server.HtmlDecode(GV_alumnos.SelectedRow.Cells(7).Text.Replace("&nbsp;", ""))


    End Sub

    ''' <summary>
    ''' Clears only the seven text boxes; the state, municipality and locality drop-downs keep their
    ''' selection.
    ''' </summary>
    Sub Limpiar()
        txt_mat.Text = ""
        txt_nom.Text = ""
        txt_ap.Text = ""
        txt_am.Text = ""
        txt_rfc.Text = ""
        txt_curp.Text = ""
        txt_sex.Text = ""
    End Sub

End Class
