<%@ Page Title="Contacto" Language="VB" AutoEventWireup="false" CodeBehind="Contact.aspx.vb" Inherits="TalriVex.Contact" %>
<!DOCTYPE html>
<html>
<head runat="server"><title>Contacto</title></head>
<body>
    <h2>Contacto</h2>
    <p>Escriba a la dirección de la escuela.</p>
    <a href="./">Inicio</a>
</body>
</html>
