' Web page that edits "Directivos" records through a SOAP service client and a bound grid. Each
' button sends the text boxes, plus three dropdown values parsed as integers, to the service. It
' then clears the form and rebinds the grid and data source so the change shows. Selecting a row
' copies its cells back into the boxes, four of them through the service. The client lives for one
' request and is released on unload.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports TalriVex.GALLADEX

Public Class Directivos
    Inherits System.Web.UI.Page
    Dim GALLADEX As New CrudCSESoapClient
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Binding on every load, postbacks included, runs before the click handlers, so each
        ' handler binds again after its change.
        GV_directivos.DataBind()
        SqlDataSourceDirectivosEdoMunLoc.DataBind()
    End Sub
    Protected Sub Page_Unload(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Unload
        ' A faulted WCF channel throws on Close, so Abort releases it in that state.
        If GALLADEX.State = System.ServiceModel.CommunicationState.Faulted Then GALLADEX.Abort() Else GALLADEX.Close()
    End Sub

    Protected Sub Bt_agregar_Click(sender As Object, e As EventArgs) Handles Bt_agregar.Click
        ' Integer.Parse throws when a dropdown has no numeric selection, so nothing is sent and
        ' the form keeps its text.
        GALLADEX.InsertarCS("Directivos", txt_no.Text, txt_nom.Text, txt_ap.Text, txt_am.Text, txt_rfc.Text, txt_curp.Text, txt_sex.Text, Integer.Parse(ddl_estados.SelectedValue), Integer.Parse(ddl_municipios.SelectedValue), Integer.Parse(ddl_localidades.SelectedValue))
        Limpiar()
        GV_directivos.DataBind()
        SqlDataSourceDirectivosEdoMunLoc.DataBind()
    End Sub

    Protected Sub Bt_modificar_Click(sender As Object, e As EventArgs) Handles Bt_modificar.Click
        GALLADEX.ModificarCS("Directivos", txt_no.Text, txt_nom.Text, txt_ap.Text, txt_am.Text, txt_rfc.Text, txt_curp.Text, txt_sex.Text, Integer.Parse(ddl_estados.SelectedValue), Integer.Parse(ddl_municipios.SelectedValue), Integer.Parse(ddl_localidades.SelectedValue))
        Limpiar()
        GV_directivos.DataBind()
        SqlDataSourceDirectivosEdoMunLoc.DataBind()
    End Sub

    Protected Sub Bt_eliminar_Click(sender As Object, e As EventArgs) Handles Bt_eliminar.Click
        ' Only the table name and the number box's text are sent, so that box must hold the
        ' record's value.
        GALLADEX.EliminarCS("Directivos", txt_no.Text)
        Limpiar()
        GV_directivos.DataBind()
        SqlDataSourceDirectivosEdoMunLoc.DataBind()
    End Sub

    Protected Sub GV_directivos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles GV_directivos.SelectedIndexChanged
        ' Cell indexes 1 to 7 must follow the grid's column order. Cells 3 to 6 hold ciphertext
        ' that the service decrypts, while cells 1, 2 and 7 are decoded from the grid's HTML,
        ' where an empty cell shows &nbsp;.
        txt_no.Text = Server.HtmlDecode(GV_directivos.SelectedRow.Cells(1).Text.Replace("&nbsp;", ""))
        txt_nom.Text = Server.HtmlDecode(GV_directivos.SelectedRow.Cells(2).Text.Replace("&nbsp;", ""))
        txt_ap.Text = GALLADEX.DesencriptarCS(GV_directivos.SelectedRow.Cells(3).Text)
        txt_am.Text = GALLADEX.DesencriptarCS(GV_directivos.SelectedRow.Cells(4).Text)
        txt_rfc.Text = GALLADEX.DesencriptarCS(GV_directivos.SelectedRow.Cells(5).Text)
        txt_curp.Text = GALLADEX.DesencriptarCS(GV_directivos.SelectedRow.Cells(6).Text)
        txt_sex.Text = Server.HtmlDecode(GV_directivos.SelectedRow.Cells(7).Text.Replace("&nbsp;", ""))
    End Sub
    ''' <summary>
    ''' Only the text boxes are reset; dropdown selections stay as they were.
    ''' </summary>
    Sub Limpiar()
        txt_no.Text = ""
        txt_nom.Text = ""
        txt_ap.Text = ""
        txt_am.Text = ""
        txt_rfc.Text = ""
        txt_curp.Text = ""
        txt_sex.Text = ""
    End Sub
End Class
