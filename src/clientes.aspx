<%@ Page Language="vb" AutoEventWireup="false" MasterPageFile="~/nivel1.Master" CodeBehind="clientes.aspx.vb" Inherits="beldaria.clientes" %>
<asp:Content ID="Content2" ContentPlaceHolderID="contenido" runat="server">
    <h1>Cliente</h1>
    <p>Nombre: <asp:TextBox ID="TXTNombre" runat="server" Columns="50" />
        <asp:Button ID="BTNGuardar" runat="server" Text="Guardar" /></p>
</asp:Content>
