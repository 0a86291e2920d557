<%@ Application Codebehind="Global.asax.vb" Inherits="DBService.Global" %>
