<%@ Application Codebehind="Global.asax.vb" Inherits="TalriVex.Global_asax" Language="VB" %>
