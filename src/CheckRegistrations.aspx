<%@ Page Language="VB" AutoEventWireup="false" CodeBehind="CheckRegistrations.aspx.vb" Inherits="TalriVex.CheckRegistrations" %>
<!DOCTYPE html>
<html>
<head runat="server"><title>Registros</title></head>
<body>
    <form id="form1" runat="server">
        <h2>Registros</h2>
        <p><a href="Alumnos">Alumnos</a> | <a href="Directivos">Directivos</a> | <a href="./">Inicio</a></p>
    </form>
</body>
</html>
