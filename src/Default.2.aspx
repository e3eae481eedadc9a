<%@ Page Language="vb" AutoEventWireup="false" MasterPageFile="~/Nivel2.Master" CodeBehind="Default.2.aspx.vb" Inherits="beldaria.inscritos1" %>
<%@ Register Assembly="AjaxControlToolkit" Namespace="AjaxControlToolkit" TagPrefix="ajaxToolkit" %>
<asp:Content ID="Content2" ContentPlaceHolderID="contenido" runat="server">
    <h1>Inscritos</h1>
    <asp:ImageButton ID="BTNNuevo_Inscrito" runat="server" ImageUrl="~/Imagenes/botones/nuevo.png" AlternateText="Nuevo inscrito" ToolTip="Nuevo inscrito" />
    <asp:Image ID="IMGBusqueda" runat="server" ImageUrl="~/Imagenes/botones/busqueda.png" AlternateText="Búsqueda" ToolTip="Búsqueda" />
    <asp:Panel ID="Panel_Busqueda" runat="server">
        Buscar por:
        <asp:DropDownList ID="DRBusqueda" runat="server" AutoPostBack="True">
            <asp:ListItem Value="nombre">Apellidos</asp:ListItem>
            <asp:ListItem Value="cuota">Cuota</asp:ListItem>
            <asp:ListItem Value="empresa">Empresa</asp:ListItem>
            <asp:ListItem Value="contactado">Contactado</asp:ListItem>
            <asp:ListItem Value="pagado">Pagado</asp:ListItem>
            <asp:ListItem Value="confirmado">Confirmado</asp:ListItem>
        </asp:DropDownList>
        <asp:UpdatePanel ID="UPBusqueda" runat="server" UpdateMode="Conditional">
            <Triggers>
                <asp:AsyncPostBackTrigger ControlID="DRBusqueda" EventName="SelectedIndexChanged" />
            </Triggers>
            <ContentTemplate>
                <asp:TextBox ID="TXTCriterios" runat="server" />
                <asp:RequiredFieldValidator ID="RFVParametro" runat="server" ControlToValidate="TXTCriterios"
                    ErrorMessage="Escriba el texto a buscar" Text="*" ValidationGroup="busqueda" />
                <ajaxToolkit:ValidatorCalloutExtender ID="RFVParametro_ValidatorCalloutExtender" runat="server" TargetControlID="RFVParametro" />
                <asp:DropDownList ID="DRBTipo" runat="server" />
                <asp:CheckBox ID="CHKBContactado" runat="server" Text="Contactado" />
                <ajaxToolkit:ToggleButtonExtender ID="CHKBContactado_ToggleButtonExtender" runat="server" TargetControlID="CHKBContactado" />
                <asp:CheckBox ID="CHKBConfirmado" runat="server" Text="Confirmado" />
                <ajaxToolkit:ToggleButtonExtender ID="CHKConfirmado_ToggleButtonExtender" runat="server" TargetControlID="CHKBConfirmado" />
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
            <asp:Panel ID="Panel_Inscritos" runat="server">
                <asp:GridView ID="GRDInscritos" runat="server" AutoGenerateColumns="False" DataKeyNames="Id">
                    <Columns>
                        <asp:TemplateField HeaderText="Nombre">
                            <ItemTemplate><asp:Label ID="LBLNombre" runat="server" /></ItemTemplate>
                        </asp:TemplateField>
                        <asp:TemplateField HeaderText="Empresa"><ItemTemplate><%# Eval("[empresa]") %></ItemTemplate></asp:TemplateField>
                        <asp:TemplateField HeaderText="Cuota">
                            <ItemTemplate><asp:Label ID="LBLCuota" runat="server" /></ItemTemplate>
                        </asp:TemplateField>
                        <asp:TemplateField HeaderText="Tipo">
                            <ItemTemplate><asp:Label ID="LBLDTipo" runat="server" /></ItemTemplate>
                        </asp:TemplateField>
                        <asp:TemplateField HeaderText="Contactado">
                            <ItemTemplate>
                                <asp:ImageButton ID="BTNGContactado" runat="server" ImageUrl="~/Imagenes/checked/checkbox.png"
                                    AlternateText="Contactado" ToolTip="Cambiar contactado" OnClick="BTNGContactado_Click" />
                            </ItemTemplate>
                        </asp:TemplateField>
                        <asp:TemplateField HeaderText="Confirmado">
                            <ItemTemplate>
                                <asp:ImageButton ID="BTNGConfirmado" runat="server" ImageUrl="~/Imagenes/checked/checkbox.png"
                                    AlternateText="Confirmado" ToolTip="Cambiar confirmado" OnClick="BTNGConfirmado_Click" />
                            </ItemTemplate>
                        </asp:TemplateField>
                        <asp:TemplateField HeaderText="Pagado">
                            <ItemTemplate>
                                <asp:ImageButton ID="BTNGPagado" runat="server" ImageUrl="~/Imagenes/checked/checkbox.png"
                                    AlternateText="Pagado" ToolTip="Cambiar pagado" OnClick="BTNGPagado_Click" />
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

    <ajaxToolkit:ModalPopupExtender ID="Modal_Popup" runat="server" TargetControlID="btnShowPopup" PopupControlID="Panel_Popup" />
    <asp:Button ID="btnShowPopup" runat="server" Style="display: none" />
    <asp:Panel ID="Panel_Popup" runat="server" CssClass="popup">
        <asp:UpdatePanel ID="UPInscrito" runat="server" UpdateMode="Conditional">
            <ContentTemplate>
                <asp:Panel ID="Panel_edicion" runat="server">
                    <asp:ImageButton ID="BTNCerrar" runat="server" ImageUrl="~/Imagenes/botones/cerrar.png" AlternateText="Cerrar" ToolTip="Cerrar" />
                    <asp:HiddenField ID="TXTId" runat="server" />
                    <p>Tipo: <asp:DropDownList ID="DRTipo" runat="server" />
                        Cuota: <asp:DropDownList ID="DRCuota" runat="server" /></p>
                    <p>Tratamiento: <asp:DropDownList ID="DRTratamiento" runat="server">
                            <asp:ListItem>Sr.</asp:ListItem>
                            <asp:ListItem>Sra.</asp:ListItem>
                            <asp:ListItem>Dr.</asp:ListItem>
                            <asp:ListItem>Dra.</asp:ListItem>
                        </asp:DropDownList>
                        Nombre: <asp:TextBox ID="TXTNombre" runat="server" />
                        Apellidos: <asp:TextBox ID="TXTApellidos" runat="server" /></p>
                    <p>Dirección: <asp:TextBox ID="TXTDireccion" runat="server" />
                        C.P.: <asp:TextBox ID="TXTCp" runat="server" />
                        Población: <asp:TextBox ID="TXTPoblacion" runat="server" />
                        Provincia: <asp:TextBox ID="TXTProvincia" runat="server" /></p>
                    <p>Teléfono: <asp:TextBox ID="TXTFijo" runat="server" />
                        Móvil: <asp:TextBox ID="TXTMovil" runat="server" />
                        Email: <asp:TextBox ID="TXTEmail" runat="server" /></p>
                    <p>Empresa: <asp:TextBox ID="TXTEmpresa" runat="server" />
                        Cargo: <asp:TextBox ID="TXTCargo" runat="server" /></p>
                    <p>Dirección de la empresa: <asp:TextBox ID="TXTEDireccion" runat="server" />
                        C.P.: <asp:TextBox ID="TXTECp" runat="server" />
                        Población: <asp:TextBox ID="TXTEPoblacion" runat="server" />
                        Provincia: <asp:TextBox ID="TXTEProvincia" runat="server" /></p>
                    <p><asp:TextBox ID="TXTNotas" runat="server" TextMode="MultiLine" Rows="3" Columns="60" />
                        <ajaxToolkit:TextBoxWatermarkExtender ID="TXTNotas_TextBoxWatermarkExtender" runat="server" TargetControlID="TXTNotas" WatermarkText="Notas" /></p>
                    <asp:ImageButton ID="BTNGuardar" runat="server" ImageUrl="~/Imagenes/botones/guardar.png" AlternateText="Guardar inscrito" ToolTip="Guardar inscrito" />
                    <asp:ImageButton ID="BTNMuestraAlojamiento" runat="server" ImageUrl="~/Imagenes/botones/alojamiento.png" AlternateText="Alojamiento" ToolTip="Alojamiento" />
                    <asp:ImageButton ID="BTNMostrarViaje" runat="server" ImageUrl="~/Imagenes/botones/viaje.png" AlternateText="Viaje" ToolTip="Viaje" />
                </asp:Panel>
            </ContentTemplate>
        </asp:UpdatePanel>
    </asp:Panel>

    <ajaxToolkit:ModalPopupExtender ID="ModalPopup_alojamiento" runat="server" TargetControlID="btnShowPopup_alojamiento" PopupControlID="Panel_alojamiento" />
    <asp:Button ID="btnShowPopup_alojamiento" runat="server" Style="display: none" />
    <asp:Panel ID="Panel_alojamiento" runat="server" CssClass="popup">
        <asp:UpdatePanel ID="UPAlojamiento" runat="server" UpdateMode="Conditional">
            <ContentTemplate>
                <asp:ImageButton ID="BTNAlojamoentoCerrar" runat="server" ImageUrl="~/Imagenes/botones/cerrar.png" AlternateText="Cerrar" ToolTip="Cerrar" />
                Alojamiento
                <asp:Panel ID="PanelNuevoAlojamiento" runat="server">
                    <p>Habitación: <asp:DropDownList ID="DRHabitacion" runat="server" />
                        Llegada: <asp:TextBox ID="TXTHLlegada" runat="server" />
                        <ajaxToolkit:CalendarExtender ID="TXTHLlegada_CalendarExtender" runat="server" TargetControlID="TXTHLlegada" Format="dd/MM/yyyy" />
                        Salida: <asp:TextBox ID="TXTHSalida" runat="server" />
                        <ajaxToolkit:CalendarExtender ID="TXTHSalida_CalendarExtender" runat="server" TargetControlID="TXTHSalida" Format="dd/MM/yyyy" />
                    </p>
                    <p><asp:CheckBox ID="CHKHInvitado" runat="server" Text="Invitado" />
                        <asp:ImageButton ID="BTNHNuevo" runat="server" ImageUrl="~/Imagenes/botones/nuevo.png" AlternateText="Añadir estancia" ToolTip="Añadir estancia" />
                        <asp:ImageButton ID="BTNHCancelar" runat="server" ImageUrl="~/Imagenes/botones/cancelar.png" AlternateText="Cancelar" ToolTip="Cancelar" /></p>
                </asp:Panel>
            </ContentTemplate>
        </asp:UpdatePanel>
        <asp:UpdatePanel ID="UPGAlojamiento" runat="server" UpdateMode="Conditional">
            <ContentTemplate>
                <asp:GridView ID="GRAlojamiento" runat="server" AutoGenerateColumns="False" DataKeyNames="Id">
                    <Columns>
                        <asp:TemplateField HeaderText="Habitación">
                            <ItemTemplate><asp:Label ID="LBLAlojamiento" runat="server" /></ItemTemplate>
                            <EditItemTemplate><asp:DropDownList ID="DREHabitacion" runat="server" /></EditItemTemplate>
                        </asp:TemplateField>
                        <asp:TemplateField HeaderText="Llegada">
                            <ItemTemplate><%# Eval("[llegada]", "{0:d}") %></ItemTemplate>
                            <EditItemTemplate><asp:TextBox ID="TXTHELlegada" runat="server" Text='<%# Eval("[llegada]", "{0:d}") %>' /></EditItemTemplate>
                        </asp:TemplateField>
                        <asp:TemplateField HeaderText="Salida">
                            <ItemTemplate><%# Eval("[salida]", "{0:d}") %></ItemTemplate>
                            <EditItemTemplate><asp:TextBox ID="TXTHESalida" runat="server" Text='<%# Eval("[salida]", "{0:d}") %>' /></EditItemTemplate>
                        </asp:TemplateField>
                        <asp:TemplateField HeaderText="Total"><ItemTemplate><%# Eval("[total]") %></ItemTemplate></asp:TemplateField>
                        <asp:TemplateField HeaderText="Invitado">
                            <ItemTemplate><asp:Image ID="IMGHInvitado" runat="server" AlternateText="Invitado" /></ItemTemplate>
                            <EditItemTemplate><asp:CheckBox ID="CHKHEInvitado" runat="server" /></EditItemTemplate>
                        </asp:TemplateField>
                        <asp:TemplateField HeaderText="Pagado">
                            <ItemTemplate><asp:Image ID="IMGHPagado" runat="server" AlternateText="Pagado" /></ItemTemplate>
                            <EditItemTemplate><asp:CheckBox ID="CHKHEPagado" runat="server" /></EditItemTemplate>
                        </asp:TemplateField>
                        <asp:TemplateField HeaderText="Notas">
                            <ItemTemplate><%# Eval("[notas]") %></ItemTemplate>
                            <EditItemTemplate><asp:TextBox ID="TXTHENotas" runat="server" Text='<%# Eval("[notas]") %>' /></EditItemTemplate>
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
                        </asp:TemplateField>
                    </Columns>
                </asp:GridView>
            </ContentTemplate>
        </asp:UpdatePanel>
    </asp:Panel>

    <ajaxToolkit:ModalPopupExtender ID="ModalPopupViaje" runat="server" TargetControlID="btnShowPopup_Viajes" PopupControlID="Panel_viajes" />
    <asp:Button ID="btnShowPopup_Viajes" runat="server" Style="display: none" />
    <asp:Panel ID="Panel_viajes" runat="server" CssClass="popup">
        <asp:UpdatePanel ID="UPViajes" runat="server" UpdateMode="Conditional">
            <ContentTemplate>
                <asp:ImageButton ID="BTNCerrarViajes" runat="server" ImageUrl="~/Imagenes/botones/cerrar.png" AlternateText="Cerrar" ToolTip="Cerrar" />
                Viaje
                <asp:ImageButton ID="BTNNViaje" runat="server" ImageUrl="~/Imagenes/botones/nuevo.png" AlternateText="Nuevo trayecto" ToolTip="Nuevo trayecto" />
            </ContentTemplate>
        </asp:UpdatePanel>
        <asp:UpdatePanel ID="UPGViajes" runat="server" UpdateMode="Conditional">
            <ContentTemplate>
                <asp:GridView ID="GRDtrayectos" runat="server" AutoGenerateColumns="False" DataKeyNames="Id">
                    <Columns>
                        <asp:TemplateField HeaderText="Transporte">
                            <ItemTemplate><%# Eval("[transporte]") %></ItemTemplate>
                            <EditItemTemplate>
                                <asp:DropDownList ID="DRTTransporte" runat="server">
                                    <asp:ListItem>Avión</asp:ListItem>
                                    <asp:ListItem>Tren</asp:ListItem>
                                    <asp:ListItem>Autobús</asp:ListItem>
                                    <asp:ListItem>Coche</asp:ListItem>
                                    <asp:ListItem>Barco</asp:ListItem>
                                </asp:DropDownList>
                            </EditItemTemplate>
                        </asp:TemplateField>
                        <asp:TemplateField HeaderText="Origen">
                            <ItemTemplate><%# Eval("[origen]") %></ItemTemplate>
                            <EditItemTemplate><asp:TextBox ID="TXTTEOrigen" runat="server" Text='<%# Eval("[origen]") %>' /></EditItemTemplate>
                        </asp:TemplateField>
                        <asp:TemplateField HeaderText="Destino">
                            <ItemTemplate><%# Eval("[destino]") %></ItemTemplate>
                            <EditItemTemplate><asp:TextBox ID="TXTTEDestino" runat="server" Text='<%# Eval("[destino]") %>' /></EditItemTemplate>
                        </asp:TemplateField>
                        <asp:TemplateField HeaderText="Salida">
                            <ItemTemplate><%# Eval("[salida]", "{0:d}") %></ItemTemplate>
                            <EditItemTemplate><asp:TextBox ID="TXTTESalida" runat="server" Text='<%# Eval("[salida]", "{0:d}") %>' /></EditItemTemplate>
                        </asp:TemplateField>
                        <asp:TemplateField HeaderText="Llegada">
                            <ItemTemplate><%# Eval("[llegada]", "{0:d}") %></ItemTemplate>
                            <EditItemTemplate><asp:TextBox ID="TXTTELlegada" runat="server" Text='<%# Eval("[llegada]", "{0:d}") %>' /></EditItemTemplate>
                        </asp:TemplateField>
                        <asp:TemplateField HeaderText="Localizador">
                            <ItemTemplate><%# Eval("[localizador]") %></ItemTemplate>
                            <EditItemTemplate><asp:TextBox ID="TXTTELocalizador" runat="server" Text='<%# Eval("[localizador]") %>' /></EditItemTemplate>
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
                        </asp:TemplateField>
                    </Columns>
                </asp:GridView>
            </ContentTemplate>
        </asp:UpdatePanel>
    </asp:Panel>

    <ajaxToolkit:ModalPopupExtender ID="ModalPopup_viajes" runat="server" TargetControlID="btnShowPopup2" PopupControlID="Panel_Popup2" />
    <asp:Button ID="btnShowPopup2" runat="server" Style="display: none" />
    <asp:Panel ID="Panel_Popup2" runat="server" CssClass="popup">
        <asp:UpdatePanel ID="UPNTrayecto" runat="server" UpdateMode="Conditional">
            <ContentTemplate>
                <asp:ImageButton ID="BTNPTCerrar" runat="server" ImageUrl="~/Imagenes/botones/cerrar.png" AlternateText="Cerrar" ToolTip="Cerrar" />
                Nuevo trayecto
                <p>Origen: <asp:TextBox ID="TXTTNOrigen" runat="server" />
                    Destino: <asp:TextBox ID="TXTTNDestino" runat="server" /></p>
                <p>Salida: <asp:TextBox ID="TXTTNSalida" runat="server" />
                    <ajaxToolkit:CalendarExtender ID="TXTTNSalida_CalendarExtender" runat="server" TargetControlID="TXTTNSalida" Format="dd/MM/yyyy" />
                    Llegada: <asp:TextBox ID="TXTTNLlegada" runat="server" />
                    <ajaxToolkit:CalendarExtender ID="TXTTNLlegada_CalendarExtender" runat="server" TargetControlID="TXTTNLlegada" Format="dd/MM/yyyy" /></p>
                <p>Transporte: <asp:DropDownList ID="DRTNTransporte" runat="server">
                        <asp:ListItem>Avión</asp:ListItem>
                        <asp:ListItem>Tren</asp:ListItem>
                        <asp:ListItem>Autobús</asp:ListItem>
                        <asp:ListItem>Coche</asp:ListItem>
                        <asp:ListItem>Barco</asp:ListItem>
                    </asp:DropDownList>
                    Localizador: <asp:TextBox ID="TXTTNLocalizador" runat="server" /></p>
                <asp:ImageButton ID="BTNTNGuardar" runat="server" ImageUrl="~/Imagenes/botones/guardar.png" AlternateText="Guardar trayecto" ToolTip="Guardar trayecto" />
            </ContentTemplate>
        </asp:UpdatePanel>
    </asp:Panel>
</asp:Content>
