<%@ Page Language="vb" AutoEventWireup="false" MasterPageFile="~/nivel1.Master" CodeBehind="eventos.aspx.vb" Inherits="beldaria.eventos" %>
<%@ Register Assembly="AjaxControlToolkit" Namespace="AjaxControlToolkit" TagPrefix="ajaxToolkit" %>
<asp:Content ID="Content2" ContentPlaceHolderID="contenido" runat="server">
    <h1>Eventos</h1>
    <asp:ImageButton ID="BTNNuevo_Evento" runat="server" ImageUrl="~/Imagenes/botones/nuevo.png" AlternateText="Nuevo evento" ToolTip="Nuevo evento" />
    <asp:Image ID="IMGBusqueda" runat="server" ImageUrl="~/Imagenes/botones/busqueda.png" AlternateText="Búsqueda" ToolTip="Búsqueda" />
    <asp:Panel ID="Panel_Busqueda" runat="server">
        Buscar por:
        <asp:DropDownList ID="DRBusqueda" runat="server" AutoPostBack="True">
            <asp:ListItem Value="evento">Nombre del evento</asp:ListItem>
            <asp:ListItem Value="cliente">Cliente</asp:ListItem>
            <asp:ListItem Value="activos">Eventos activos</asp:ListItem>
        </asp:DropDownList>
        <asp:UpdatePanel ID="UPBTEventos" runat="server" UpdateMode="Conditional">
            <Triggers>
                <asp:AsyncPostBackTrigger ControlID="DRBusqueda" EventName="SelectedIndexChanged" />
            </Triggers>
            <ContentTemplate>
                <asp:TextBox ID="TXTCriterios" runat="server" />
                <asp:RequiredFieldValidator ID="RFVParametro" runat="server" ControlToValidate="TXTCriterios"
                    ErrorMessage="Escriba el texto a buscar" Text="*" ValidationGroup="busqueda" />
                <ajaxToolkit:ValidatorCalloutExtender ID="RFVParametro_ValidatorCalloutExtender" runat="server" TargetControlID="RFVParametro" />
                <asp:DropDownList ID="DRBCliente" runat="server" />
                <asp:ImageButton ID="BTNBuscar" runat="server" ImageUrl="~/Imagenes/botones/buscar.png" AlternateText="Buscar" ToolTip="Buscar" CausesValidation="false"
                    OnClientClick="return Page_ClientValidate('busqueda');" />
                <asp:ImageButton ID="BTNCBusqueda" runat="server" ImageUrl="~/Imagenes/botones/limpiar.png" AlternateText="Limpiar búsqueda" ToolTip="Limpiar búsqueda" />
            </ContentTemplate>
        </asp:UpdatePanel>
    </asp:Panel>
    <ajaxToolkit:CollapsiblePanelExtender ID="Panel_Busqueda_CollapsiblePanelExtender" runat="server"
        TargetControlID="Panel_Busqueda" ExpandControlID="IMGBusqueda" CollapseControlID="IMGBusqueda" />
    <asp:UpdatePanel ID="UPGrid" runat="server" UpdateMode="Conditional">
        <ContentTemplate>
            <asp:Panel ID="Panel_Eventos" runat="server">
                <asp:GridView ID="GRDEventos" runat="server" AutoGenerateColumns="False" DataKeyNames="Id">
                    <Columns>
                        <asp:TemplateField HeaderText="Evento"><ItemTemplate><%# Eval("[nombre]") %></ItemTemplate></asp:TemplateField>
                        <asp:TemplateField HeaderText="Cliente">
                            <ItemTemplate>
                                <asp:Label ID="LBLCliente" runat="server" />
                            </ItemTemplate>
                        </asp:TemplateField>
                        <asp:TemplateField HeaderText="Sede"><ItemTemplate><%# Eval("[sede]") %></ItemTemplate></asp:TemplateField>
                        <asp:TemplateField HeaderText="Inicio"><ItemTemplate><%# Eval("[fInicio]", "{0:d}") %></ItemTemplate></asp:TemplateField>
                        <asp:TemplateField HeaderText="Inscritos">
                            <ItemTemplate>
                                <asp:Label ID="LBLInscritos" runat="server" />
                            </ItemTemplate>
                        </asp:TemplateField>
                        <asp:TemplateField>
                            <ItemTemplate>
                                <asp:ImageButton ID="BTNeditar" runat="server" ImageUrl="~/Imagenes/botones/editar.png"
                                    AlternateText="Editar" ToolTip="Editar" OnClick="BTNeditar_Click" />
                            </ItemTemplate>
                        </asp:TemplateField>
                    </Columns>
                </asp:GridView>
            </asp:Panel>
        </ContentTemplate>
    </asp:UpdatePanel>
</asp:Content>
