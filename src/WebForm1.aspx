<%@ Page Language="vb" AutoEventWireup="false" Codebehind="WebForm1.aspx.vb" Inherits="vbUserControlSample.WebForm1" %>
<%@ Register TagPrefix="uc1" TagName="AddressBox" Src="AddressBox.ascx" %>
<%@ Register TagPrefix="cc1" Namespace="vbCustomControlsSample" Assembly="vbCustomControlsSample" %>
<!DOCTYPE html>
<html>
<head>
    <title>WebForm1</title>
</head>
<body>
    <form id="Form1" method="post" runat="server">
        <cc1:DigitPad id="DigitPad1" runat="server"></cc1:DigitPad>
        <uc1:AddressBox id="Address1" runat="server" Style="border: 1px solid black; padding: 4px; width: 600px"></uc1:AddressBox>
        <asp:TextBox id="txtNew" runat="server"></asp:TextBox>
        <cc1:BarChart id="BarChart1" runat="server" Values="3,5,2,8"></cc1:BarChart>
    </form>
</body>
</html>
