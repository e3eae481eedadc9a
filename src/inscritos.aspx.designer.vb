Option Strict On
Option Explicit On


Partial Public Class inscritos

    '''<summary>
    '''BTNNuevo_Inscrito control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BTNNuevo_Inscrito As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''IMGBusqueda control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents IMGBusqueda As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''Panel_Busqueda control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Panel_Busqueda As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''DRBusqueda control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DRBusqueda As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''UPBusqueda control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPBusqueda As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''TXTCriterios control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTCriterios As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''RFVParametro control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents RFVParametro As Global.System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''RFVParametro_ValidatorCalloutExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents RFVParametro_ValidatorCalloutExtender As Global.AjaxControlToolkit.ValidatorCalloutExtender

    '''<summary>
    '''DRBTipo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DRBTipo As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''CHKBPagado control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CHKBPagado As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''CHKPagado_ToggleButtonExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CHKPagado_ToggleButtonExtender As Global.AjaxControlToolkit.ToggleButtonExtender

    '''<summary>
    '''CHKBContactado control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CHKBContactado As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''CHKBContactado_ToggleButtonExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CHKBContactado_ToggleButtonExtender As Global.AjaxControlToolkit.ToggleButtonExtender

    '''<summary>
    '''CHKBConfirmado control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CHKBConfirmado As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''CHKConfirmado_ToggleButtonExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CHKConfirmado_ToggleButtonExtender As Global.AjaxControlToolkit.ToggleButtonExtender

    '''<summary>
    '''BTNBuscar control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BTNBuscar As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''BTNCBusqueda control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BTNCBusqueda As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''Panel_Busqueda_CollapsiblePanelExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Panel_Busqueda_CollapsiblePanelExtender As Global.AjaxControlToolkit.CollapsiblePanelExtender

    '''<summary>
    '''UPGrid control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPGrid As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''Panel_Inscritos control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Panel_Inscritos As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''GRDInscritos control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GRDInscritos As Global.System.Web.UI.WebControls.GridView

    '''<summary>
    '''Modal_Popup control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Modal_Popup As Global.AjaxControlToolkit.ModalPopupExtender

    '''<summary>
    '''btnShowPopup control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btnShowPopup As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Panel_Popup control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Panel_Popup As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''UPInscrito control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPInscrito As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''Panel_edicion control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Panel_edicion As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''BTNCerrar control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BTNCerrar As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''TXTId control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTId As Global.System.Web.UI.WebControls.HiddenField

    '''<summary>
    '''TXTCif control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTCif As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTCif_TextBoxWatermarkExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTCif_TextBoxWatermarkExtender As Global.AjaxControlToolkit.TextBoxWatermarkExtender

    '''<summary>
    '''RFVCif control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents RFVCif As Global.System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''REVCif control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents REVCif As Global.System.Web.UI.WebControls.RegularExpressionValidator

    '''<summary>
    '''REVCif_ValidatorCalloutExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents REVCif_ValidatorCalloutExtender As Global.AjaxControlToolkit.ValidatorCalloutExtender

    '''<summary>
    '''RFVCif_ValidatorCalloutExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents RFVCif_ValidatorCalloutExtender As Global.AjaxControlToolkit.ValidatorCalloutExtender

    '''<summary>
    '''DRTipo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DRTipo As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''DRCuota control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DRCuota As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''DRTratamiento control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DRTratamiento As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''TXTNombre control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTNombre As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''RVNombre control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents RVNombre As Global.System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''TXTApellidos control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTApellidos As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTDireccion control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTDireccion As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTCp control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTCp As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTPoblacion control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTPoblacion As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTProvincia control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTProvincia As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTFijo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTFijo As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTMovil control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTMovil As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTEmail control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTEmail As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTEmpresa control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTEmpresa As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTCargo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTCargo As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTEDireccion control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTEDireccion As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTECp control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTECp As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTEPoblacion control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTEPoblacion As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTEProvincia control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTEProvincia As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTNotas control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTNotas As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTNotas_TextBoxWatermarkExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTNotas_TextBoxWatermarkExtender As Global.AjaxControlToolkit.TextBoxWatermarkExtender

    '''<summary>
    '''BTNGuardar control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BTNGuardar As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''BTNMuestraAlojamiento control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BTNMuestraAlojamiento As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''BTNMostrarViaje control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BTNMostrarViaje As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''ModalPopup_alojamiento control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ModalPopup_alojamiento As Global.AjaxControlToolkit.ModalPopupExtender

    '''<summary>
    '''btnShowPopup_alojamiento control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btnShowPopup_alojamiento As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Panel_alojamiento control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Panel_alojamiento As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''UPAlojamiento control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPAlojamiento As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''BTNAlojamoentoCerrar control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BTNAlojamoentoCerrar As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''PanelNuevoAlojamiento control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents PanelNuevoAlojamiento As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''DRHabitacion control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DRHabitacion As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''TXTHLlegada control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTHLlegada As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''CVHLllegada control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CVHLllegada As Global.System.Web.UI.WebControls.CompareValidator

    '''<summary>
    '''CVHLllegada_ValidatorCalloutExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CVHLllegada_ValidatorCalloutExtender As Global.AjaxControlToolkit.ValidatorCalloutExtender

    '''<summary>
    '''TXTHLlegada_CalendarExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTHLlegada_CalendarExtender As Global.AjaxControlToolkit.CalendarExtender

    '''<summary>
    '''TXTHSalida control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTHSalida As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTHSalida_CalendarExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTHSalida_CalendarExtender As Global.AjaxControlToolkit.CalendarExtender

    '''<summary>
    '''CVHSalida control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CVHSalida As Global.System.Web.UI.WebControls.CompareValidator

    '''<summary>
    '''CVHSalida_ValidatorCalloutExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CVHSalida_ValidatorCalloutExtender As Global.AjaxControlToolkit.ValidatorCalloutExtender

    '''<summary>
    '''LBLHTotal control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBLHTotal As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''CHKHPagado control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CHKHPagado As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''CHKHInvitado control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CHKHInvitado As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''TXTHNotas control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTHNotas As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTHNotas_TextBoxWatermarkExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTHNotas_TextBoxWatermarkExtender As Global.AjaxControlToolkit.TextBoxWatermarkExtender

    '''<summary>
    '''BTNHNuevo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BTNHNuevo As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''BTNHCancelar control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BTNHCancelar As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''UPGAlojamiento control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPGAlojamiento As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''GRAlojamiento control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GRAlojamiento As Global.System.Web.UI.WebControls.GridView

    '''<summary>
    '''ModalPopupViaje control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ModalPopupViaje As Global.AjaxControlToolkit.ModalPopupExtender

    '''<summary>
    '''btnShowPopup_Viajes control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btnShowPopup_Viajes As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Panel_viajes control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Panel_viajes As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''UPViajes control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPViajes As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''BTNCerrarViajes control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BTNCerrarViajes As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''BTNNViaje control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BTNNViaje As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''BTNVGuardar control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BTNVGuardar As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''CHKVClientePasa control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CHKVClientePasa As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''CHKVClientePasa_ToggleButtonExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CHKVClientePasa_ToggleButtonExtender As Global.AjaxControlToolkit.ToggleButtonExtender

    '''<summary>
    '''CHKPasaCliente control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CHKPasaCliente As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''CHKPasaCliente_ToggleButtonExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CHKPasaCliente_ToggleButtonExtender As Global.AjaxControlToolkit.ToggleButtonExtender

    '''<summary>
    '''CHKVElije control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CHKVElije As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''CHKVElije_ToggleButtonExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CHKVElije_ToggleButtonExtender As Global.AjaxControlToolkit.ToggleButtonExtender

    '''<summary>
    '''CHKVAavv control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CHKVAavv As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''CHKVAavv_ToggleButtonExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CHKVAavv_ToggleButtonExtender As Global.AjaxControlToolkit.ToggleButtonExtender

    '''<summary>
    '''CHKVEmitidos control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CHKVEmitidos As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''CHKVEmitidos_ToggleButtonExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CHKVEmitidos_ToggleButtonExtender As Global.AjaxControlToolkit.ToggleButtonExtender

    '''<summary>
    '''CHKVEnviados control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CHKVEnviados As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''CHKVEnviados_ToggleButtonExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CHKVEnviados_ToggleButtonExtender As Global.AjaxControlToolkit.ToggleButtonExtender

    '''<summary>
    '''TXTVBilletes control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTVBilletes As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''CVPVilletes control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CVPVilletes As Global.System.Web.UI.WebControls.CompareValidator

    '''<summary>
    '''CVPVilletes_ValidatorCalloutExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CVPVilletes_ValidatorCalloutExtender As Global.AjaxControlToolkit.ValidatorCalloutExtender

    '''<summary>
    '''TXTVBilletes_MaskedEditExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTVBilletes_MaskedEditExtender As Global.AjaxControlToolkit.MaskedEditExtender

    '''<summary>
    '''TXTVPeaje control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTVPeaje As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''CVPeaje control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CVPeaje As Global.System.Web.UI.WebControls.CompareValidator

    '''<summary>
    '''CVPeaje_ValidatorCalloutExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CVPeaje_ValidatorCalloutExtender As Global.AjaxControlToolkit.ValidatorCalloutExtender

    '''<summary>
    '''TXTVPeaje_MaskedEditExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTVPeaje_MaskedEditExtender As Global.AjaxControlToolkit.MaskedEditExtender

    '''<summary>
    '''TXTVKilometros control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTVKilometros As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''CVKilometros control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CVKilometros As Global.System.Web.UI.WebControls.CompareValidator

    '''<summary>
    '''CVKilometros_ValidatorCalloutExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CVKilometros_ValidatorCalloutExtender As Global.AjaxControlToolkit.ValidatorCalloutExtender

    '''<summary>
    '''TXTVCoste control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTVCoste As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''CVCoste control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CVCoste As Global.System.Web.UI.WebControls.CompareValidator

    '''<summary>
    '''CVCoste_ValidatorCalloutExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CVCoste_ValidatorCalloutExtender As Global.AjaxControlToolkit.ValidatorCalloutExtender

    '''<summary>
    '''TXTVCoste_MaskedEditExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTVCoste_MaskedEditExtender As Global.AjaxControlToolkit.MaskedEditExtender

    '''<summary>
    '''TXTVTotal control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTVTotal As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''CVCTotal control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CVCTotal As Global.System.Web.UI.WebControls.CompareValidator

    '''<summary>
    '''CVCTotal_ValidatorCalloutExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CVCTotal_ValidatorCalloutExtender As Global.AjaxControlToolkit.ValidatorCalloutExtender

    '''<summary>
    '''TXTVTotal_MaskedEditExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTVTotal_MaskedEditExtender As Global.AjaxControlToolkit.MaskedEditExtender

    '''<summary>
    '''TXTVNotas control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTVNotas As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''UPGViajes control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPGViajes As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''GRDtrayectos control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GRDtrayectos As Global.System.Web.UI.WebControls.GridView

    '''<summary>
    '''ModalPopup_viajes control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ModalPopup_viajes As Global.AjaxControlToolkit.ModalPopupExtender

    '''<summary>
    '''btnShowPopup2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btnShowPopup2 As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Panel_Popup2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Panel_Popup2 As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''UPNTrayecto control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPNTrayecto As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''BTNPTCerrar control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BTNPTCerrar As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''TXTTNOrigen control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTTNOrigen As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTTNDestino control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTTNDestino As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTTNSalida control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTTNSalida As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTTNSalida_CalendarExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTTNSalida_CalendarExtender As Global.AjaxControlToolkit.CalendarExtender

    '''<summary>
    '''TXTTNLlegada control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTTNLlegada As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TXTTNLlegada_CalendarExtender control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTTNLlegada_CalendarExtender As Global.AjaxControlToolkit.CalendarExtender

    '''<summary>
    '''DRTNTransporte control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DRTNTransporte As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''TXTTNLocalizador control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TXTTNLocalizador As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''BTNTNGuardar control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BTNTNGuardar As Global.System.Web.UI.WebControls.ImageButton
End Class
