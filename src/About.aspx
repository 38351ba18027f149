<%@ Page Title="Acerca de" Language="VB" AutoEventWireup="false" CodeBehind="About.aspx.vb" Inherits="TalriVex.About" %>
<!DOCTYPE html>
<html>
<head runat="server"><title>Acerca de</title></head>
<body>
    <h2>Acerca de</h2>
    <p>TalriVex registra alumnos y directivos por medio del servicio CrudCSE.</p>
    <a href="./">Inicio</a>
</body>
</html>
