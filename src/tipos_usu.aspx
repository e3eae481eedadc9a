<%@ Page Language="vb" AutoEventWireup="false" MasterPageFile="~/nivel1.Master" CodeBehind="tipos_usu.aspx.vb" Inherits="beldaria.tipos_usu" %>
<asp:Content ID="Content2" ContentPlaceHolderID="contenido" runat="server">
    <h1>Tipos de usuario</h1>
    <asp:Panel ID="Panel_tipos" runat="server">
        <asp:GridView ID="GRDTipos" runat="server" AutoGenerateColumns="False" AllowSorting="True" ShowFooter="True">
            <Columns>
                <asp:TemplateField HeaderText="Id" SortExpression="Id">
                    <ItemTemplate><asp:Label ID="LBLId" runat="server" Text='<%# Eval("[Id]") %>' /></ItemTemplate>
                    <EditItemTemplate><asp:TextBox ID="TXTId" runat="server" Text='<%# Eval("[Id]") %>' ReadOnly="True" /></EditItemTemplate>
                </asp:TemplateField>
                <asp:TemplateField HeaderText="Tipo" SortExpression="tipo">
                    <ItemTemplate><%# Eval("[tipo]") %></ItemTemplate>
                    <EditItemTemplate><asp:TextBox ID="TXTTipo" runat="server" Text='<%# Eval("[tipo]") %>' /></EditItemTemplate>
                    <FooterTemplate><asp:TextBox ID="TXTNuevoTipo" runat="server" /></FooterTemplate>
                </asp:TemplateField>
                <asp:TemplateField HeaderText="Color" SortExpression="color">
                    <ItemTemplate><%# Eval("[color]") %></ItemTemplate>
                    <EditItemTemplate><asp:TextBox ID="TXTColor" runat="server" Text='<%# Eval("[color]") %>' /></EditItemTemplate>
                    <FooterTemplate><asp:TextBox ID="TXTNuevoColor" runat="server" /></FooterTemplate>
                </asp:TemplateField>
                <asp:TemplateField HeaderText="Permisos" SortExpression="permisos">
                    <ItemTemplate><asp:Label ID="LBLPermisos" runat="server" /></ItemTemplate>
                    <EditItemTemplate>
                        <asp:DropDownList ID="DRPermisos" runat="server">
                            <asp:ListItem Value="1">Administrador</asp:ListItem>
                            <asp:ListItem Value="2">coordinador</asp:ListItem>
                            <asp:ListItem Value="3">inscrito</asp:ListItem>
                        </asp:DropDownList>
                    </EditItemTemplate>
                    <FooterTemplate>
                        <asp:DropDownList ID="DRPermiso" runat="server">
                            <asp:ListItem Value="1">Administrador</asp:ListItem>
                            <asp:ListItem Value="2">coordinador</asp:ListItem>
                            <asp:ListItem Value="3">inscrito</asp:ListItem>
                        </asp:DropDownList>
                    </FooterTemplate>
                </asp:TemplateField>
                <asp:TemplateField>
                    <ItemTemplate>
                        <asp:Button ID="BTNModificar" runat="server" CommandName="Edit" Text="Editar" />
                        <asp:Button ID="BTNBorrar" runat="server" CommandName="Delete" Text="Borrar" />
                    </ItemTemplate>
                    <EditItemTemplate>
                        <asp:Button ID="BTNActualizar" runat="server" CommandName="Update" Text="Guardar" />
                        <asp:Button ID="BTNCancelar" runat="server" CommandName="Cancel" Text="Cancelar" />
                    </EditItemTemplate>
                    <FooterTemplate>
                        <asp:Button ID="BTNNuevoTipo" runat="server" CommandName="AddTipo" Text="Añadir" />
                    </FooterTemplate>
                </asp:TemplateField>
            </Columns>
        </asp:GridView>
    </asp:Panel>
</asp:Content>
