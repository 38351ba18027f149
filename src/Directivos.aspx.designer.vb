Option Strict On
Option Explicit On


Partial Public Class Directivos

    '''<summary>
    '''txt_no control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txt_no As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txt_nom control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txt_nom As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txt_ap control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txt_ap As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txt_am control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txt_am As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txt_rfc control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txt_rfc As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txt_curp control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txt_curp As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''txt_sex control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txt_sex As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''ddl_estados control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ddl_estados As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''SqlDataSourceEstados control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents SqlDataSourceEstados As Global.System.Web.UI.WebControls.SqlDataSource

    '''<summary>
    '''ddl_municipios control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ddl_municipios As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''SqlDataSourceMunicipios control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents SqlDataSourceMunicipios As Global.System.Web.UI.WebControls.SqlDataSource

    '''<summary>
    '''ddl_localidades control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ddl_localidades As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''SqlDataSourceLocalidades control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents SqlDataSourceLocalidades As Global.System.Web.UI.WebControls.SqlDataSource

    '''<summary>
    '''Bt_agregar control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Bt_agregar As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Bt_modificar control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Bt_modificar As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Bt_eliminar control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Bt_eliminar As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''GV_directivos control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GV_directivos As Global.System.Web.UI.WebControls.GridView

    '''<summary>
    '''SqlDataSourceDirectivosEdoMunLoc control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents SqlDataSourceDirectivosEdoMunLoc As Global.System.Web.UI.WebControls.SqlDataSource
End Class
