<%@ Page Language="vb" AutoEventWireup="false" MasterPageFile="~/nivel1.Master" CodeBehind="hoteles.aspx.vb" Inherits="beldaria.hoteles" %>
<%@ Register Assembly="AjaxControlToolkit" Namespace="AjaxControlToolkit" TagPrefix="ajaxToolkit" %>
<asp:Content ID="Content2" ContentPlaceHolderID="contenido" runat="server">
    <h1>Hoteles</h1>
    <asp:ImageButton ID="BTNNuevo_hotel" runat="server" ImageUrl="~/Imagenes/botones/nuevo.png" AlternateText="Nuevo hotel" ToolTip="Nuevo hotel" />
    <asp:UpdatePanel ID="UpdatePanel" runat="server">
        <ContentTemplate>
            <asp:Panel ID="Panel_Hoteles" runat="server">
                <asp:GridView ID="GRDHoteles" runat="server" AutoGenerateColumns="False" DataKeyNames="Id">
                    <Columns>
                        <asp:TemplateField HeaderText="Hotel"><ItemTemplate><%# Eval("[hotel]") %></ItemTemplate></asp:TemplateField>
                        <asp:TemplateField HeaderText="Población"><ItemTemplate><%# Eval("[poblacion]") %></ItemTemplate></asp:TemplateField>
                        <asp:TemplateField HeaderText="Estrellas"><ItemTemplate><%# Eval("[estrellas]") %></ItemTemplate></asp:TemplateField>
                        <asp:TemplateField HeaderText="Habitaciones">
                            <ItemTemplate>
                                <asp:GridView ID="GRDHabitaciones" runat="server" AutoGenerateColumns="False">
                                    <Columns>
                                        <asp:TemplateField HeaderText="Tipo"><ItemTemplate><%# Eval("[tipo]") %></ItemTemplate></asp:TemplateField>
                                        <asp:TemplateField HeaderText="Capacidad"><ItemTemplate><%# Eval("[capacidad]") %></ItemTemplate></asp:TemplateField>
                                        <asp:TemplateField HeaderText="Precio"><ItemTemplate><%# Eval("[Precio]") %></ItemTemplate></asp:TemplateField>
                                    </Columns>
                                </asp:GridView>
                            </ItemTemplate>
                        </asp:TemplateField>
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
        <asp:UpdatePanel ID="UPHoteles" runat="server" UpdateMode="Conditional">
            <ContentTemplate>
                <asp:Panel ID="Panel_edicion" runat="server">
                    <asp:ImageButton ID="BTNCerrar" runat="server" ImageUrl="~/Imagenes/botones/cerrar.png" AlternateText="Cerrar" ToolTip="Cerrar" />
                    <asp:HiddenField ID="TXTId" runat="server" />
                    <p>Hotel: <asp:TextBox ID="TXTHotel" runat="server" />
                        <asp:RequiredFieldValidator ID="RFVHotel" runat="server" ControlToValidate="TXTHotel"
                            ErrorMessage="Escriba el nombre del hotel" Text="*" ValidationGroup="hotel" />
                        <ajaxToolkit:ValidatorCalloutExtender ID="RFVHotel_ValidatorCalloutExtender" runat="server" TargetControlID="RFVHotel" />
                        Categoría: <ajaxToolkit:Rating ID="RCategoria" runat="server" MaxRating="5" /></p>
                    <p>Contacto: <asp:TextBox ID="TXTContacto" runat="server" />
                        Cargo: <asp:TextBox ID="TXTCargo" runat="server" /></p>
                    <p>Dirección: <asp:TextBox ID="TXTDireccion" runat="server" />
                        Población: <asp:TextBox ID="TXTPoblacion" runat="server" />
                        C.P.: <asp:TextBox ID="TXTCp" runat="server" />
                        Provincia: <asp:TextBox ID="TXTProbincia" runat="server" /></p>
                    <p>Teléfono: <asp:TextBox ID="TXTTelefono" runat="server" />
                        Móvil: <asp:TextBox ID="TXTMovil" runat="server" />
                        Web: <asp:TextBox ID="TXTWeb" runat="server" />
                        Email: <asp:TextBox ID="TXTMail" runat="server" /></p>
                    <p>Notas:<br /><asp:TextBox ID="TXTotas" runat="server" TextMode="MultiLine" Rows="3" Columns="60" /></p>
                    <asp:ImageButton ID="BTNGuardar" runat="server" ImageUrl="~/Imagenes/botones/guardar.png" AlternateText="Guardar hotel" ToolTip="Guardar hotel" CausesValidation="false"
                        OnClientClick="return Page_ClientValidate('hotel');" />
                </asp:Panel>
            </ContentTemplate>
        </asp:UpdatePanel>
        <asp:UpdatePanel ID="UPHabitaciones" runat="server" UpdateMode="Conditional">
            <ContentTemplate>
                <asp:Panel ID="Panel_Nueva_Habitacion" runat="server">
                    <p>Habitación: <asp:TextBox ID="TXTNTipo" runat="server" />
                        <asp:RequiredFieldValidator ID="RFVTipoHabitacion" runat="server" ControlToValidate="TXTNTipo"
                            ErrorMessage="Escriba el tipo de habitación" Text="*" ValidationGroup="habitacion" />
                        <ajaxToolkit:ValidatorCalloutExtender ID="RFVTipoHabitacion_ValidatorCalloutExtender" runat="server" TargetControlID="RFVTipoHabitacion" />
                        Capacidad: <asp:TextBox ID="TXTNCapacidad" runat="server" />
                        <asp:CompareValidator ID="CMVCantidad" runat="server" ControlToValidate="TXTNCapacidad" Operator="DataTypeCheck"
                            Type="Integer" ErrorMessage="Número no válido" Text="*" ValidationGroup="habitacion" />
                        <ajaxToolkit:ValidatorCalloutExtender ID="CMVCantidad_ValidatorCalloutExtender" runat="server" TargetControlID="CMVCantidad" />
                        Precio: <asp:TextBox ID="TXTNPrecio" runat="server" />
                        <asp:CompareValidator ID="CMVPrecio" runat="server" ControlToValidate="TXTNPrecio" Operator="DataTypeCheck"
                            Type="Double" ErrorMessage="Importe no válido" Text="*" ValidationGroup="habitacion" />
                        <ajaxToolkit:ValidatorCalloutExtender ID="CMVPrecio_ValidatorCalloutExtender" runat="server" TargetControlID="CMVPrecio" />
                        <ajaxToolkit:MaskedEditExtender ID="TXTNPrecio_MaskedEditExtender" runat="server" TargetControlID="TXTNPrecio" Mask="99999,99" MaskType="Number" />
                        Evento: <asp:DropDownList ID="DRNEvento" runat="server" />
                        <asp:ImageButton ID="BTNNuevaHabitacion" runat="server" ImageUrl="~/Imagenes/botones/nuevo.png" AlternateText="Añadir habitación" ToolTip="Añadir habitación" CausesValidation="false"
                            OnClientClick="return Page_ClientValidate('habitacion');" /></p>
                </asp:Panel>
                <asp:GridView ID="GRDEHabitaciones" runat="server" AutoGenerateColumns="False" DataKeyNames="Id">
                    <Columns>
                        <asp:TemplateField HeaderText="Tipo">
                            <ItemTemplate><%# Eval("[tipo]") %></ItemTemplate>
                            <EditItemTemplate><asp:TextBox ID="TXTHTipo" runat="server" Text='<%# Eval("[tipo]") %>' /></EditItemTemplate>
                        </asp:TemplateField>
                        <asp:TemplateField HeaderText="Capacidad">
                            <ItemTemplate><%# Eval("[capacidad]") %></ItemTemplate>
                            <EditItemTemplate><asp:TextBox ID="TXTHCapacidad" runat="server" Text='<%# Eval("[capacidad]") %>' /></EditItemTemplate>
                        </asp:TemplateField>
                        <asp:TemplateField HeaderText="Precio">
                            <ItemTemplate><%# Eval("[Precio]") %></ItemTemplate>
                            <EditItemTemplate><asp:TextBox ID="TXTHPrecio" runat="server" Text='<%# Eval("[Precio]") %>' /></EditItemTemplate>
                        </asp:TemplateField>
                        <asp:TemplateField HeaderText="Evento">
                            <ItemTemplate><asp:Label ID="LBLHEvento" runat="server" /></ItemTemplate>
                            <EditItemTemplate><asp:DropDownList ID="DRHEvento" runat="server" /></EditItemTemplate>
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
</asp:Content>
