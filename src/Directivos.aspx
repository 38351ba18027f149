<%@ Page Title="Directivos" Language="VB" AutoEventWireup="false" CodeBehind="Directivos.aspx.vb" Inherits="TalriVex.Directivos" %>
<!DOCTYPE html>
<html>
<head runat="server"><title>Directivos</title></head>
<body>
<form runat="server">
    <h2>Directivos</h2>
    <p>Número de directivo: <asp:TextBox ID="txt_no" runat="server" /></p>
    <p>Nombre: <asp:TextBox ID="txt_nom" runat="server" /></p>
    <p>Apellido paterno: <asp:TextBox ID="txt_ap" runat="server" /></p>
    <p>Apellido materno: <asp:TextBox ID="txt_am" runat="server" /></p>
    <p>RFC: <asp:TextBox ID="txt_rfc" runat="server" /></p>
    <p>CURP: <asp:TextBox ID="txt_curp" runat="server" /></p>
    <p>Sexo: <asp:TextBox ID="txt_sex" runat="server" /></p>
    <p>Estado:
        <asp:DropDownList ID="ddl_estados" runat="server" AutoPostBack="True" DataSourceID="SqlDataSourceEstados" DataTextField="nombre" DataValueField="clv_estado" />
        <asp:SqlDataSource ID="SqlDataSourceEstados" runat="server" ConnectionString="<%$ ConnectionStrings:DefaultConnection %>" ProviderName="Npgsql"
            SelectCommand="SELECT clv_estado, nombre FROM estados ORDER BY nombre" />
    </p>
    <p>Municipio:
        <asp:DropDownList ID="ddl_municipios" runat="server" AutoPostBack="True" DataSourceID="SqlDataSourceMunicipios" DataTextField="nombre" DataValueField="clv_municipio" />
        <asp:SqlDataSource ID="SqlDataSourceMunicipios" runat="server" ConnectionString="<%$ ConnectionStrings:DefaultConnection %>" ProviderName="Npgsql"
            SelectCommand="SELECT clv_municipio, nombre FROM municipios WHERE clv_estado = @clv_estado ORDER BY nombre">
            <SelectParameters>
                <asp:ControlParameter ControlID="ddl_estados" Name="clv_estado" PropertyName="SelectedValue" Type="Int32" />
            </SelectParameters>
        </asp:SqlDataSource>
    </p>
    <p>Localidad:
        <asp:DropDownList ID="ddl_localidades" runat="server" DataSourceID="SqlDataSourceLocalidades" DataTextField="nombre" DataValueField="clv_localidad" />
        <asp:SqlDataSource ID="SqlDataSourceLocalidades" runat="server" ConnectionString="<%$ ConnectionStrings:DefaultConnection %>" ProviderName="Npgsql"
            SelectCommand="SELECT clv_localidad, nombre FROM localidades WHERE clv_estado = @clv_estado AND clv_municipio = @clv_municipio ORDER BY nombre">
            <SelectParameters>
                <asp:ControlParameter ControlID="ddl_estados" Name="clv_estado" PropertyName="SelectedValue" Type="Int32" />
                <asp:ControlParameter ControlID="ddl_municipios" Name="clv_municipio" PropertyName="SelectedValue" Type="Int32" />
            </SelectParameters>
        </asp:SqlDataSource>
    </p>
    <p>
        <asp:Button ID="Bt_agregar" runat="server" Text="Agregar" />
        <asp:Button ID="Bt_modificar" runat="server" Text="Modificar" />
        <asp:Button ID="Bt_eliminar" runat="server" Text="Eliminar" />
    </p>
    <asp:GridView ID="GV_directivos" runat="server" AutoGenerateColumns="False" DataKeyNames="id" DataSourceID="SqlDataSourceDirectivosEdoMunLoc">
        <Columns>
            <asp:CommandField ShowSelectButton="True" SelectText="Seleccionar" />
            <asp:BoundField DataField="id" HeaderText="Número de directivo" />
            <asp:BoundField DataField="nombre" HeaderText="Nombre" />
            <asp:BoundField DataField="paterno" HeaderText="Paterno" />
            <asp:BoundField DataField="materno" HeaderText="Materno" />
            <asp:BoundField DataField="rfc" HeaderText="RFC" />
            <asp:BoundField DataField="curp" HeaderText="CURP" />
            <asp:BoundField DataField="sexo" HeaderText="Sexo" />
            <asp:BoundField DataField="estado" HeaderText="Estado" />
            <asp:BoundField DataField="municipio" HeaderText="Municipio" />
            <asp:BoundField DataField="localidad" HeaderText="Localidad" />
        </Columns>
    </asp:GridView>
    <asp:SqlDataSource ID="SqlDataSourceDirectivosEdoMunLoc" runat="server" ConnectionString="<%$ ConnectionStrings:DefaultConnection %>" ProviderName="Npgsql"
        SelectCommand="SELECT r.id, r.nombre, r.paterno, r.materno, r.rfc, r.curp, r.sexo, e.nombre AS estado, m.nombre AS municipio, l.nombre AS localidad
            FROM directivos r JOIN estados e ON e.clv_estado = r.clv_estado
            JOIN municipios m ON m.clv_estado = r.clv_estado AND m.clv_municipio = r.clv_municipio
            JOIN localidades l ON l.clv_estado = r.clv_estado AND l.clv_municipio = r.clv_municipio AND l.clv_localidad = r.clv_localidad
            ORDER BY r.id" />
    <p><a href="./">Inicio</a></p>
</form>
</body>
</html>
