Option Strict On
Option Explicit On


Partial Public Class cuotas

    '''<summary>
    '''Control Panel_cuotas.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''To modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents Panel_cuotas As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''Control Cuota_Nueva.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''To modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents Cuota_Nueva As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''Control TXTNCuota.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''To modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTNCuota As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control RVCuota.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''To modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents RVCuota As Global.System.Web.UI.WebControls.RequiredFieldValidator

    '''<summary>
    '''Control RVCuota_ValidatorCalloutExtender.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''To modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents RVCuota_ValidatorCalloutExtender As Global.AjaxControlToolkit.ValidatorCalloutExtender

    '''<summary>
    '''Control TXTNImporte.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''To modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTNImporte As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control TXTNImporte_MaskedEditExtender.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''To modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTNImporte_MaskedEditExtender As Global.AjaxControlToolkit.MaskedEditExtender

    '''<summary>
    '''Control DRNTipo.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''To modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents DRNTipo As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''Control BTNNuevo.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''To modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents BTNNuevo As Global.System.Web.UI.WebControls.ImageButton

    '''<summary>
    '''Control UPCuotas.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''To modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents UPCuotas As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''Control GRDCuotas.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''To modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents GRDCuotas As Global.System.Web.UI.WebControls.GridView
End Class
