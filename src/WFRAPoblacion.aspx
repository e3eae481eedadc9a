<%@ Page Language="vb" AutoEventWireup="false" MasterPageFile="~/nivel2_eventos_.Master" CodeBehind="WFRAPoblacion.aspx.vb" Inherits="beldaria.WFRAPoblacion" %>
<%@ Register Assembly="AjaxControlToolkit" Namespace="AjaxControlToolkit" TagPrefix="ajaxToolkit" %>
<%@ Register Assembly="Microsoft.ReportViewer.WebForms" Namespace="Microsoft.Reporting.WebForms" TagPrefix="rsweb" %>
<asp:Content ID="Content2" ContentPlaceHolderID="contenido" runat="server">
    <h1>Inscritos por población</h1>
    <p>Tipo de usuario: <asp:DropDownList ID="DropDownList1" runat="server" />
        Desde: <asp:TextBox ID="TXTFInicio" runat="server" />
        <ajaxToolkit:CalendarExtender ID="TXTFInicio_CalendarExtender" runat="server" TargetControlID="TXTFInicio" Format="dd/MM/yyyy" />
        Hasta: <asp:TextBox ID="TXTFFin" runat="server" />
        <asp:ImageButton ID="BTNBuscar" runat="server" ImageUrl="~/Imagenes/botones/buscar.png" AlternateText="Buscar" ToolTip="Buscar" />
        <ajaxToolkit:CalendarExtender ID="TXTFFin_CalendarExtender" runat="server" TargetControlID="TXTFFin" Format="dd/MM/yyyy" /></p>
    <rsweb:ReportViewer ID="RVEstadisticaPoblacion" runat="server">
        <LocalReport>
            <DataSources>
                <rsweb:ReportDataSource Name="DSInformes_Estadisticas_tipo" DataSourceId="SQLDSInformes" />
            </DataSources>
        </LocalReport>
    </rsweb:ReportViewer>
    <asp:SqlDataSource ID="SQLDSInformes" runat="server" ConnectionString="<%$ ConnectionStrings:beldariaConnectionString1 %>"
        SelectCommand="SELECT inscritos.poblacion, COUNT(*) AS inscritos FROM inscritos INNER JOIN eventos ON inscritos.evento = eventos.Id WHERE inscritos.tipo_usu = @tipo AND eventos.fInicio BETWEEN @fInicio AND @fFin GROUP BY inscritos.poblacion ORDER BY inscritos.poblacion">
        <SelectParameters>
            <asp:ControlParameter Name="tipo" ControlID="DropDownList1" PropertyName="SelectedValue" Type="Int32" />
            <asp:ControlParameter Name="fInicio" ControlID="TXTFInicio" PropertyName="Text" Type="DateTime" />
            <asp:ControlParameter Name="fFin" ControlID="TXTFFin" PropertyName="Text" Type="DateTime" />
        </SelectParameters>
    </asp:SqlDataSource>
</asp:Content>
