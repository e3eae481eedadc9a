<%@ Page Language="vb" AutoEventWireup="false" MasterPageFile="~/Nivel2.Master" CodeBehind="evento1.aspx.vb" Inherits="beldaria.evento1" %>
<%@ Register Assembly="AjaxControlToolkit" Namespace="AjaxControlToolkit" TagPrefix="ajaxToolkit" %>
<asp:Content ID="Content2" ContentPlaceHolderID="contenido" runat="server">
    <asp:Image ID="Flecha_evento" runat="server" ImageUrl="~/Imagenes/botones/flecha.png" AlternateText="Evento" />
    <asp:ImageButton ID="BTNNuevo_evento" runat="server" ImageUrl="~/Imagenes/botones/nuevo.png" AlternateText="Nuevo evento" ToolTip="Nuevo evento" />
    <asp:ImageButton ID="BTNEditar" runat="server" ImageUrl="~/Imagenes/botones/editar.png" AlternateText="Editar evento" ToolTip="Editar evento" />
    <asp:Label ID="LBLEvento" runat="server" Text="Evento" />
    <asp:Panel ID="Panel_upload" runat="server">
        Imagen del evento:
        <ajaxToolkit:AsyncFileUpload ID="FUImagen" runat="server" />
        <asp:ImageButton ID="BTNIBorrar" runat="server" ImageUrl="~/Imagenes/botones/borrar.png" AlternateText="Borrar imagen" ToolTip="Borrar imagen" />
    </asp:Panel>
    <ajaxToolkit:CollapsiblePanelExtender ID="Panel_upload_CollapsiblePanelExtender" runat="server" TargetControlID="Panel_upload" />
    <asp:Panel ID="EventoCargado" runat="server">
        <asp:Image ID="IMGEvento" runat="server" ImageUrl="~/Imagenes/CabeceraEventos.jpg" AlternateText="Imagen del evento" />
        <div id="Finalizado" runat="server" visible="false">
            <asp:Image ID="IMGFinalizado" runat="server" ImageUrl="~/Imagenes/botones/finalizado.png" AlternateText="Finalizado" />
            <asp:Label ID="LBLEstado" runat="server" Text="Evento finalizado" />
        </div>
        <p>Cliente: <asp:Label ID="LBLCliente" runat="server" /></p>
        <p>Inscritos: <asp:Label ID="LBLInscritos" runat="server" /></p>
    </asp:Panel>
    <asp:Button ID="btnShowPopup" runat="server" Style="display: none" />
    <asp:Panel ID="Panel_Popup" runat="server" CssClass="popup">
        <asp:UpdatePanel ID="UPEvento" runat="server" UpdateMode="Conditional">
            <Triggers>
                <asp:PostBackTrigger ControlID="BTNGuardar" />
                <asp:PostBackTrigger ControlID="BTNCerrar" />
            </Triggers>
            <ContentTemplate>
                <asp:Panel ID="Panel_edicion" runat="server">
                    <asp:ImageButton ID="BTNCerrar" runat="server" ImageUrl="~/Imagenes/botones/cerrar.png" AlternateText="Cerrar" ToolTip="Cerrar" />
                    <p>Nombre: <asp:TextBox ID="TXTNombre" runat="server" />
                        <asp:RequiredFieldValidator ID="RFVNombre" runat="server" ControlToValidate="TXTNombre"
                            ErrorMessage="Escriba el nombre del evento" Text="*" ValidationGroup="evento" />
                        <ajaxToolkit:ValidatorCalloutExtender ID="RFVNombre_ValidatorCalloutExtender" runat="server" TargetControlID="RFVNombre" /></p>
                    <p>Fecha de inicio: <asp:TextBox ID="TXTFInicio" runat="server" />
                        <ajaxToolkit:CalendarExtender ID="TXTFInicio_CalendarExtender" runat="server" TargetControlID="TXTFInicio" Format="dd/MM/yyyy" />
                        Hora de inicio: <asp:TextBox ID="TXTHInicio" runat="server" />
                        <ajaxToolkit:MaskedEditExtender ID="TXTHInicio_MaskedEditExtender" runat="server" TargetControlID="TXTHInicio" Mask="99:99" MaskType="Time" />
                        <ajaxToolkit:MaskedEditValidator ID="MEVHInicio" runat="server" ControlToValidate="TXTHInicio" ControlExtender="TXTHInicio_MaskedEditExtender"
                            InvalidValueMessage="Hora no válida (hh:mm)" Text="*" ValidationGroup="evento" /></p>
                    <p>Fecha de fin: <asp:TextBox ID="TXTFFin" runat="server" />
                        <ajaxToolkit:CalendarExtender ID="TXTFFin_CalendarExtender" runat="server" TargetControlID="TXTFFin" Format="dd/MM/yyyy" />
                        Hora de fin: <asp:TextBox ID="TXTHFin" runat="server" />
                        <ajaxToolkit:MaskedEditValidator ID="MEVHFin" runat="server" ControlToValidate="TXTHFin" ControlExtender="TXTHFin_MaskedEditExtender"
                            InvalidValueMessage="Hora no válida (hh:mm)" Text="*" ValidationGroup="evento" />
                        <ajaxToolkit:MaskedEditExtender ID="TXTHFin_MaskedEditExtender" runat="server" TargetControlID="TXTHFin" Mask="99:99" MaskType="Time" /></p>
                    <p><asp:CheckBox ID="CHKFinalizado" runat="server" Text="Finalizado" />
                        <ajaxToolkit:ToggleButtonExtender ID="CHKFinalizado_ToggleButtonExtender" runat="server" TargetControlID="CHKFinalizado" />
                        Sede: <asp:TextBox ID="TXTSede" runat="server" />
                        <asp:CheckBox ID="CHKBloqueada" runat="server" Text="Bloqueada" />
                        <ajaxToolkit:ToggleButtonExtender ID="CHKBloqueada_ToggleButtonExtender" runat="server" TargetControlID="CHKBloqueada" /></p>
                    <p>Cliente: <asp:DropDownList ID="DRCliente" runat="server" /></p>
                    <p>Dirección: <asp:TextBox ID="TXTDireccion" runat="server" />
                        Población: <asp:TextBox ID="TXTPoblacion" runat="server" />
                        C.P.: <asp:TextBox ID="TXTCp" runat="server" />
                        Provincia: <asp:TextBox ID="TXTProbincia" runat="server" /></p>
                    <p>Contacto: <asp:TextBox ID="TXTContacto" runat="server" />
                        Email: <asp:TextBox ID="TXTMail" runat="server" />
                        Web: <asp:TextBox ID="TXTWeb" runat="server" /></p>
                    <p>Acciones:<br /><asp:TextBox ID="TXTAccciones" runat="server" TextMode="MultiLine" Rows="3" Columns="60" /></p>
                    <p>Notas:<br /><asp:TextBox ID="TXTNotas" runat="server" TextMode="MultiLine" Rows="3" Columns="60" /></p>
                    <asp:ImageButton ID="BTNGuardar" runat="server" ImageUrl="~/Imagenes/botones/guardar.png" AlternateText="Guardar evento" ToolTip="Guardar evento" CausesValidation="false"
                        OnClientClick="return Page_ClientValidate('evento');" />
                </asp:Panel>
            </ContentTemplate>
        </asp:UpdatePanel>
    </asp:Panel>
    <ajaxToolkit:ModalPopupExtender ID="Modal_Popup" runat="server" TargetControlID="btnShowPopup" PopupControlID="Panel_Popup" />
</asp:Content>
