<%@ WebService Language="VB" Class="CrudCSE.CrudCSE" %>
