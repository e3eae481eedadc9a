Option Strict On
Option Explicit On


Partial Public Class inscritos1

    '''<summary>
    '''Control BTNNuevo_Inscrito.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents BTNNuevo_Inscrito As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''Control IMGBusqueda.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents IMGBusqueda As Global.System.Web.UI.WebControls.Image

    '''<summary>
    '''Control Panel_Busqueda.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents Panel_Busqueda As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''Control DRBusqueda.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents DRBusqueda As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''Control UPBusqueda.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents UPBusqueda As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''Control TXTCriterios.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTCriterios As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control RFVParametro.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents RFVParametro As Global.System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''Control RFVParametro_ValidatorCalloutExtender.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents RFVParametro_ValidatorCalloutExtender As Global.AjaxControlToolkit.ValidatorCalloutExtender

    '''<summary>
    '''Control DRBTipo.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents DRBTipo As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''Control CHKBContactado.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents CHKBContactado As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''Control CHKBContactado_ToggleButtonExtender.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents CHKBContactado_ToggleButtonExtender As Global.AjaxControlToolkit.ToggleButtonExtender

    '''<summary>
    '''Control CHKBConfirmado.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents CHKBConfirmado As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''Control CHKConfirmado_ToggleButtonExtender.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents CHKConfirmado_ToggleButtonExtender As Global.AjaxControlToolkit.ToggleButtonExtender

    '''<summary>
    '''Control BTNBuscar.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents BTNBuscar As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''Control BTNCBusqueda.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents BTNCBusqueda As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''Control Panel_Busqueda_CollapsiblePanelExtender.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents Panel_Busqueda_CollapsiblePanelExtender As Global.AjaxControlToolkit.CollapsiblePanelExtender

    '''<summary>
    '''Control UPGrid.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents UPGrid As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''Control Panel_Inscritos.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents Panel_Inscritos As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''Control GRDInscritos.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents GRDInscritos As Global.System.Web.UI.WebControls.GridView

    '''<summary>
    '''Control Modal_Popup.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents Modal_Popup As Global.AjaxControlToolkit.ModalPopupExtender

    '''<summary>
    '''Control btnShowPopup.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents btnShowPopup As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Control Panel_Popup.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents Panel_Popup As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''Control UPInscrito.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents UPInscrito As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''Control Panel_edicion.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents Panel_edicion As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''Control BTNCerrar.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents BTNCerrar As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''Control TXTId.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTId As Global.System.Web.UI.WebControls.HiddenField

    '''<summary>
    '''Control DRTipo.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents DRTipo As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''Control DRCuota.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents DRCuota As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''Control DRTratamiento.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents DRTratamiento As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''Control TXTNombre.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTNombre As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control TXTApellidos.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTApellidos As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control TXTDireccion.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTDireccion As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control TXTCp.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTCp As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control TXTPoblacion.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTPoblacion As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control TXTProvincia.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTProvincia As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control TXTFijo.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTFijo As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control TXTMovil.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTMovil As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control TXTEmail.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTEmail As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control TXTEmpresa.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTEmpresa As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control TXTCargo.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTCargo As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control TXTEDireccion.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTEDireccion As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control TXTECp.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTECp As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control TXTEPoblacion.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTEPoblacion As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control TXTEProvincia.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTEProvincia As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control TXTNotas.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTNotas As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control TXTNotas_TextBoxWatermarkExtender.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTNotas_TextBoxWatermarkExtender As Global.AjaxControlToolkit.TextBoxWatermarkExtender

    '''<summary>
    '''Control BTNGuardar.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents BTNGuardar As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''Control BTNMuestraAlojamiento.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents BTNMuestraAlojamiento As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''Control BTNMostrarViaje.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents BTNMostrarViaje As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''Control ModalPopup_alojamiento.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents ModalPopup_alojamiento As Global.AjaxControlToolkit.ModalPopupExtender

    '''<summary>
    '''Control btnShowPopup_alojamiento.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents btnShowPopup_alojamiento As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Control Panel_alojamiento.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents Panel_alojamiento As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''Control UPAlojamiento.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents UPAlojamiento As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''Control BTNAlojamoentoCerrar.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents BTNAlojamoentoCerrar As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''Control PanelNuevoAlojamiento.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents PanelNuevoAlojamiento As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''Control DRHabitacion.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents DRHabitacion As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''Control TXTHLlegada.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTHLlegada As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control TXTHLlegada_CalendarExtender.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTHLlegada_CalendarExtender As Global.AjaxControlToolkit.CalendarExtender

    '''<summary>
    '''Control TXTHSalida.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTHSalida As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control TXTHSalida_CalendarExtender.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTHSalida_CalendarExtender As Global.AjaxControlToolkit.CalendarExtender

    '''<summary>
    '''Control CHKHInvitado.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents CHKHInvitado As Global.System.Web.UI.WebControls.CheckBox

    '''<summary>
    '''Control BTNHNuevo.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents BTNHNuevo As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''Control BTNHCancelar.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents BTNHCancelar As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''Control UPGAlojamiento.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents UPGAlojamiento As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''Control GRAlojamiento.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents GRAlojamiento As Global.System.Web.UI.WebControls.GridView

    '''<summary>
    '''Control ModalPopupViaje.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents ModalPopupViaje As Global.AjaxControlToolkit.ModalPopupExtender

    '''<summary>
    '''Control btnShowPopup_Viajes.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents btnShowPopup_Viajes As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Control Panel_viajes.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents Panel_viajes As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''Control UPViajes.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents UPViajes As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''Control BTNCerrarViajes.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents BTNCerrarViajes As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''Control BTNNViaje.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents BTNNViaje As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''Control UPGViajes.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents UPGViajes As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''Control GRDtrayectos.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents GRDtrayectos As Global.System.Web.UI.WebControls.GridView

    '''<summary>
    '''Control ModalPopup_viajes.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents ModalPopup_viajes As Global.AjaxControlToolkit.ModalPopupExtender

    '''<summary>
    '''Control btnShowPopup2.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents btnShowPopup2 As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Control Panel_Popup2.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents Panel_Popup2 As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''Control UPNTrayecto.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents UPNTrayecto As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''Control BTNPTCerrar.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents BTNPTCerrar As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''Control TXTTNOrigen.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTTNOrigen As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control TXTTNDestino.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTTNDestino As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control TXTTNSalida.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTTNSalida As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control TXTTNSalida_CalendarExtender.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTTNSalida_CalendarExtender As Global.AjaxControlToolkit.CalendarExtender

    '''<summary>
    '''Control TXTTNLlegada.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTTNLlegada As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control TXTTNLlegada_CalendarExtender.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTTNLlegada_CalendarExtender As Global.AjaxControlToolkit.CalendarExtender

    '''<summary>
    '''Control DRTNTransporte.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents DRTNTransporte As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''Control TXTTNLocalizador.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTTNLocalizador As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control BTNTNGuardar.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents BTNTNGuardar As Global.System.Web.UI.WebControls.ImageButton
End Class
