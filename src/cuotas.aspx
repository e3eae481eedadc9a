<%@ Page Language="vb" AutoEventWireup="false" MasterPageFile="~/nivel2_eventos_.Master" CodeBehind="cuotas.aspx.vb" Inherits="beldaria.cuotas" %>
<%@ Register Assembly="AjaxControlToolkit" Namespace="AjaxControlToolkit" TagPrefix="ajaxToolkit" %>
<asp:Content ID="Content2" ContentPlaceHolderID="contenido" runat="server">
    <h1>Cuotas</h1>
    <asp:Panel ID="Panel_cuotas" runat="server">
        <asp:Panel ID="Cuota_Nueva" runat="server">
            Cuota: <asp:TextBox ID="TXTNCuota" runat="server" />
            <asp:RequiredFieldValidator ID="RVCuota" runat="server" ControlToValidate="TXTNCuota"
                ErrorMessage="Escriba el nombre de la cuota" Text="*" ValidationGroup="cuota" />
            <ajaxToolkit:ValidatorCalloutExtender ID="RVCuota_ValidatorCalloutExtender" runat="server" TargetControlID="RVCuota" />
            Importe: <asp:TextBox ID="TXTNImporte" runat="server" />
            <ajaxToolkit:MaskedEditExtender ID="TXTNImporte_MaskedEditExtender" runat="server"
                TargetControlID="TXTNImporte" Mask="99999,99" MaskType="Number" />
            Tipo: <asp:DropDownList ID="DRNTipo" runat="server" />
            <asp:ImageButton ID="BTNNuevo" runat="server" ImageUrl="~/Imagenes/botones/nuevo.png"
                AlternateText="Añadir cuota" ToolTip="Añadir cuota" CausesValidation="false"
                    OnClientClick="return Page_ClientValidate('cuota');" />
        </asp:Panel>
        <asp:UpdatePanel ID="UPCuotas" runat="server" UpdateMode="Conditional">
            <ContentTemplate>
                <asp:GridView ID="GRDCuotas" runat="server" AutoGenerateColumns="False" DataKeyNames="Id">
                    <Columns>
                        <asp:TemplateField HeaderText="Cuota">
                            <ItemTemplate><%# Eval("[cuota]") %></ItemTemplate>
                            <EditItemTemplate>
                                <asp:TextBox ID="TXTCuota" runat="server" Text='<%# Eval("[cuota]") %>' />
                            </EditItemTemplate>
                        </asp:TemplateField>
                        <asp:TemplateField HeaderText="Importe">
                            <ItemTemplate><%# Eval("[importe]") %></ItemTemplate>
                            <EditItemTemplate>
                                <asp:TextBox ID="TXTImporte" runat="server" Text='<%# Eval("[importe]") %>' />
                            </EditItemTemplate>
                        </asp:TemplateField>
                        <asp:TemplateField HeaderText="Tipo">
                            <ItemTemplate>
                                <asp:Label ID="LBLTipo" runat="server" />
                            </ItemTemplate>
                            <EditItemTemplate>
                                <asp:DropDownList ID="DRTipo" runat="server" />
                            </EditItemTemplate>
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
