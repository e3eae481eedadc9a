<%@ Page Language="vb" AutoEventWireup="false" MasterPageFile="~/nivel1.Master" CodeBehind="usuarios.aspx.vb" Inherits="beldaria.usuarios" %>
<%@ Register Assembly="AjaxControlToolkit" Namespace="AjaxControlToolkit" TagPrefix="ajaxToolkit" %>
<asp:Content ID="Content2" ContentPlaceHolderID="contenido" runat="server">
    <h1>Usuarios</h1>
    <asp:ImageButton ID="BTNNuevo_Usuario" runat="server" ImageUrl="~/Imagenes/botones/nuevo.png" AlternateText="Nuevo usuario" ToolTip="Nuevo usuario" />
    <asp:Image ID="IMGBusqueda" runat="server" ImageUrl="~/Imagenes/botones/busqueda.png" AlternateText="Búsqueda" ToolTip="Búsqueda" />
    <asp:Panel ID="Panel_Busqueda" runat="server">
        Buscar por:
        <asp:DropDownList ID="DRBusqueda" runat="server" AutoPostBack="True">
            <asp:ListItem Value="nif">NIF</asp:ListItem>
            <asp:ListItem Value="apellidos">Apellidos</asp:ListItem>
            <asp:ListItem Value="tipo">Tipo</asp:ListItem>
            <asp:ListItem Value="area">Área</asp:ListItem>
        </asp:DropDownList>
        <asp:UpdatePanel ID="UPBTUsuarios" runat="server" UpdateMode="Conditional">
            <Triggers>
                <asp:AsyncPostBackTrigger ControlID="DRBusqueda" EventName="SelectedIndexChanged" />
            </Triggers>
            <ContentTemplate>
                <asp:DropDownList ID="DRBTipo" runat="server" />
                <asp:TextBox ID="TXTCriterios" runat="server" />
                <asp:RequiredFieldValidator ID="RFVParametro" runat="server" ControlToValidate="TXTCriterios"
                    ErrorMessage="Escriba el texto a buscar" Text="*" ValidationGroup="busqueda" />
                <ajaxToolkit:ValidatorCalloutExtender ID="RFVParametro_ValidatorCalloutExtender" runat="server" TargetControlID="RFVParametro" />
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
            <asp:Panel ID="Panel_Usuarios" runat="server">
                <asp:GridView ID="GRDUsuarios" runat="server" AutoGenerateColumns="False" DataKeyNames="Id">
                    <Columns>
                        <asp:TemplateField HeaderText="NIF"><ItemTemplate><%# Eval("[Id]") %></ItemTemplate></asp:TemplateField>
                        <asp:TemplateField HeaderText="Nombre">
                            <ItemTemplate><asp:Label ID="LBLNombre" runat="server" /></ItemTemplate>
                        </asp:TemplateField>
                        <asp:TemplateField HeaderText="Tipo">
                            <ItemTemplate><asp:Label ID="LBLtipo" runat="server" /></ItemTemplate>
                        </asp:TemplateField>
                        <asp:TemplateField HeaderText="Área"><ItemTemplate><%# Eval("[area]") %></ItemTemplate></asp:TemplateField>
                        <asp:TemplateField>
                            <ItemTemplate>
                                <asp:ImageButton ID="BTNeditar" runat="server" ImageUrl="~/Imagenes/botones/editar.png"
                                    AlternateText="Editar" ToolTip="Editar" OnClick="BTNeditar_Click" />
                            </ItemTemplate>
                        </asp:TemplateField>
                        <asp:TemplateField>
                            <ItemTemplate>
                                <asp:Button ID="BTNBorrar" runat="server" CommandName="Delete" Text="Borrar" />
                            </ItemTemplate>
                        </asp:TemplateField>
                    </Columns>
                </asp:GridView>
            </asp:Panel>
        </ContentTemplate>
    </asp:UpdatePanel>

    <ajaxToolkit:ModalPopupExtender ID="Modal_Popup" runat="server" TargetControlID="btnShowPopup" PopupControlID="Panel_Popup" />
    <asp:Button ID="btnShowPopup" runat="server" Style="display: none" />
    <asp:Panel ID="Panel_Popup" runat="server" CssClass="popup">
        <asp:UpdatePanel ID="UPUsuarios" runat="server" UpdateMode="Conditional">
            <ContentTemplate>
                <asp:Panel ID="Panel_edicion" runat="server">
                    <asp:ImageButton ID="BTNCerrar" runat="server" ImageUrl="~/Imagenes/botones/cerrar.png" AlternateText="Cerrar" ToolTip="Cerrar" />
                    <p>NIF: <asp:TextBox ID="TXTCif" runat="server" />
                        <asp:RequiredFieldValidator ID="RFVCif" runat="server" ControlToValidate="TXTCif"
                            ErrorMessage="Escriba el NIF" Text="*" ValidationGroup="usuario" />
                        <asp:RegularExpressionValidator ID="REVCif" runat="server" ControlToValidate="TXTCif" ValidationExpression="[0-9A-Za-z]{8,12}"
                            ErrorMessage="NIF no válido" Text="*" ValidationGroup="usuario" />
                        <ajaxToolkit:ValidatorCalloutExtender ID="REVCif_ValidatorCalloutExtender" runat="server" TargetControlID="REVCif" />
                        <ajaxToolkit:ValidatorCalloutExtender ID="RFVCif_ValidatorCalloutExtender" runat="server" TargetControlID="RFVCif" />
                        Tipo: <asp:DropDownList ID="DRTipo" runat="server" /></p>
                    <p>Nombre: <asp:TextBox ID="TXTNombre" runat="server" />
                        Apellidos: <asp:TextBox ID="TXTApellidos" runat="server" /></p>
                    <p>Dirección: <asp:TextBox ID="TXTDireccion" runat="server" />
                        Población: <asp:TextBox ID="TXTPoblacion" runat="server" />
                        C.P.: <asp:TextBox ID="TXTCp" runat="server" />
                        Provincia: <asp:TextBox ID="TXTProbincia" runat="server" /></p>
                    <p>Teléfono: <asp:TextBox ID="TXTTelefono" runat="server" />
                        Móvil: <asp:TextBox ID="TXTMovil" runat="server" />
                        Área: <asp:TextBox ID="TXTArea" runat="server" /></p>
                    <p>Email: <asp:TextBox ID="TXTMail" runat="server" />
                        <asp:RequiredFieldValidator ID="RFVEmail" runat="server" ControlToValidate="TXTMail"
                            ErrorMessage="Escriba el email" Text="*" ValidationGroup="usuario" />
                        <ajaxToolkit:ValidatorCalloutExtender ID="RFVEmail_ValidatorCalloutExtender" runat="server" TargetControlID="RFVEmail" />
                        <asp:RegularExpressionValidator ID="REVEmail" runat="server" ControlToValidate="TXTMail"
                            ValidationExpression="\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*"
                            ErrorMessage="Email no válido" Text="*" ValidationGroup="usuario" />
                        <ajaxToolkit:ValidatorCalloutExtender ID="REVEmail_ValidatorCalloutExtender" runat="server" TargetControlID="REVEmail" />
                        Clave: <asp:TextBox ID="TXTClave" runat="server" />
                        <asp:RequiredFieldValidator ID="RVClave" runat="server" ControlToValidate="TXTClave"
                            ErrorMessage="Escriba la clave" Text="*" ValidationGroup="usuario" />
                        <ajaxToolkit:ValidatorCalloutExtender ID="RVClave_ValidatorCalloutExtender" runat="server" TargetControlID="RVClave" />
                        <asp:Button ID="BTNGenerar" runat="server" Text="Generar clave" /></p>
                    <p>Notas:<br /><asp:TextBox ID="TXTotas" runat="server" TextMode="MultiLine" Rows="3" Columns="60" /></p>
                    <asp:ImageButton ID="BTNGuardar" runat="server" ImageUrl="~/Imagenes/botones/guardar.png" AlternateText="Guardar usuario" ToolTip="Guardar usuario" CausesValidation="false"
                        OnClientClick="return Page_ClientValidate('usuario');" />
                </asp:Panel>
            </ContentTemplate>
        </asp:UpdatePanel>
    </asp:Panel>
</asp:Content>
