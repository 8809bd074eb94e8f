<%@ Page AutoEventWireup="false" CodeBehind="WebForm1.aspx.vb" Inherits="vbAudioSnippet.WebForm1" %>
<html>
<body>
	<form id="Form1" method="post" runat="server">
		<asp:Button id="butPlay" runat="server" Text="Play"></asp:Button>
		<object id="objWMPlay" classid="clsid:22D6F312-B0F6-11D0-94AB-0080C74C7E95"></object>
	</form>
</body>
</html>
