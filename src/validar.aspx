<%@ Page Language="vb" AutoEventWireup="false" CodeBehind="validar.aspx.vb" Inherits="beldaria.validar" %>
<!DOCTYPE html>
<html>
<head runat="server">
    <meta charset="utf-8" />
    <title>Beldaria - Acceso</title>
</head>
<body>
    <form id="form1" runat="server">
    <div>
        <h1>Acceso</h1>
        <p>Usuario (email): <asp:TextBox ID="TXTUsuario" runat="server" /></p>
        <p>Clave: <asp:TextBox ID="TXTClave" runat="server" TextMode="Password" /></p>
        <p><asp:Button ID="BTNAceptar" runat="server" Text="Aceptar" /></p>
        <p><asp:Label ID="ErrorLBL" runat="server" ForeColor="Red" /></p>
    </div>
    </form>
</body>
</html>
