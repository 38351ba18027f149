<%@ Page Title="Inicio" Language="VB" AutoEventWireup="false" CodeBehind="Default.aspx.vb" Inherits="TalriVex._Default" %>
<!DOCTYPE html>
<html>
<head runat="server"><title>TalriVex</title></head>
<body>
    <h1>TalriVex</h1>
    <p>Registro de alumnos y directivos.</p>
    <ul>
        <li><a href="Alumnos">Alumnos</a></li>
        <li><a href="Directivos">Directivos</a></li>
        <li><a href="CheckRegistrations">Registros</a></li>
        <li><a href="About">Acerca de</a></li>
        <li><a href="Contact">Contacto</a></li>
    </ul>
</body>
</html>
