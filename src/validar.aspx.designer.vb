Option Strict On
Option Explicit On


Partial Public Class validar

    '''<summary>
    '''Control form1.
    '''</summary>
    '''<remarks>
    '''Campos generados automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    '''<summary>
    '''Control TXTUsuario.
    '''</summary>
    '''<remarks>
    '''Campos generados automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTUsuario As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control TXTClave.
    '''</summary>
    '''<remarks>
    '''Campos generados automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents TXTClave As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control BTNAceptar.
    '''</summary>
    '''<remarks>
    '''Campos generados automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents BTNAceptar As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Control ErrorLBL.
    '''</summary>
    '''<remarks>
    '''Campos generados automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents ErrorLBL As Global.System.Web.UI.WebControls.Label
End Class
