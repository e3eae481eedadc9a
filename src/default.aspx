<%@ Page Language="vb" AutoEventWireup="false" CodeBehind="default.aspx.vb" Inherits="beldaria._default1" %>
<%@ Register Assembly="AjaxControlToolkit" Namespace="AjaxControlToolkit" TagPrefix="ajaxToolkit" %>
<!DOCTYPE html>
<html>
<head id="Head1" runat="server">
    <meta charset="utf-8" />
    <title>Beldaria - Coordinación</title>
</head>
<body>
    <form id="form1" runat="server">
    <ajaxToolkit:ToolkitScriptManager ID="ToolkitScript" runat="server" />
    <div>
        <h1>Mis eventos</h1>
        <asp:ImageButton ID="BTNTEventos" runat="server" ImageUrl="~/Imagenes/botones/eventos.png" AlternateText="Todos los eventos" ToolTip="Todos los eventos" PostBackUrl="~/eventos.aspx" />
        <asp:UpdatePanel ID="UPGrid" runat="server">
            <ContentTemplate>
                <asp:Panel ID="Panel_Eventos" runat="server">
                    <asp:GridView ID="GRDEventos" runat="server" AutoGenerateColumns="False" DataKeyNames="evento">
                        <Columns>
                            <asp:TemplateField HeaderText="Evento">
                                <ItemTemplate>
                                    <asp:HyperLink ID="LNKEditar" runat="server" Text="Ver" />
                                    <asp:Label ID="LBLEvento" runat="server" />
                                </ItemTemplate>
                            </asp:TemplateField>
                            <asp:TemplateField HeaderText="Sede">
                                <ItemTemplate>
                                    <asp:Label ID="LBLSede" runat="server" />
                                </ItemTemplate>
                            </asp:TemplateField>
                            <asp:TemplateField HeaderText="Fecha de inicio">
                                <ItemTemplate>
                                    <asp:Label ID="LBLFecha" runat="server" />
                                </ItemTemplate>
                            </asp:TemplateField>
                            <asp:TemplateField>
                                <ItemTemplate>
                                    <asp:ImageButton ID="BTNeditar" runat="server" ImageUrl="~/Imagenes/botones/editar.png"
                                        AlternateText="Abrir evento" ToolTip="Abrir evento" OnClick="BTNeditar_Click" />
                                </ItemTemplate>
                            </asp:TemplateField>
                        </Columns>
                    </asp:GridView>
                    <asp:Label ID="LBLNodatos" runat="server" />
                </asp:Panel>
            </ContentTemplate>
        </asp:UpdatePanel>
    </div>
    </form>
</body>
</html>
