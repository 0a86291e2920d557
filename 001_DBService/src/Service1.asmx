<%@ WebService Codebehind="Service1.asmx.vb" Class="DBService.Service1" %>
