<%@ Application Codebehind="Global.asax.vb" Inherits="vbUserControlSample.Global" %>
