<%@ Page Language="vb" AutoEventWireup="false" CodeBehind="Default.3.aspx.vb" Inherits="beldaria._Default" %>
<%@ Register Assembly="AjaxControlToolkit" Namespace="AjaxControlToolkit" TagPrefix="ajaxToolkit" %>
<!DOCTYPE html>
<html>
<head runat="server">
    <meta charset="utf-8" />
    <title>Beldaria - Administración</title>
</head>
<body>
    <form id="form1" runat="server">
    <ajaxToolkit:ToolkitScriptManager ID="ToolkitScript" runat="server" />
    <div>
        <h1>Administración</h1>
        <p>
            <asp:ImageButton ID="BTNTEventos" runat="server" ImageUrl="~/Imagenes/botones/eventos.png" AlternateText="Todos los eventos" ToolTip="Todos los eventos" />
            Eventos activos:
            <ajaxToolkit:ComboBox ID="CMBEventos" runat="server" AutoPostBack="True" />
            <asp:ImageButton ID="BTNEventos" runat="server" ImageUrl="~/Imagenes/botones/nuevo.png" AlternateText="Nuevo evento" ToolTip="Nuevo evento" />
        </p>
        <p>
            Clientes:
            <ajaxToolkit:ComboBox ID="CMBClientes" runat="server" AutoPostBack="True" />
            <asp:ImageButton ID="BTNClientes" runat="server" ImageUrl="~/Imagenes/botones/clientes.png" AlternateText="Nuevo cliente" ToolTip="Nuevo cliente" />
        </p>
        <p>
            <asp:ImageButton ID="BTNHoteles" runat="server" ImageUrl="~/Imagenes/botones/hoteles.png" AlternateText="Hoteles" ToolTip="Hoteles" />
            <asp:ImageButton ID="BTNUsuarios" runat="server" ImageUrl="~/Imagenes/botones/usuarios.png" AlternateText="Usuarios" ToolTip="Usuarios" />
            <asp:ImageButton ID="BTNTipos" runat="server" ImageUrl="~/Imagenes/botones/tipos.png" AlternateText="Tipos de usuario" ToolTip="Tipos de usuario" />
        </p>
    </div>
    </form>
</body>
</html>
