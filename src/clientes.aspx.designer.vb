Partial Public Class clientes

    '''<summary>
    '''Control TXTNombre.
    '''</summary>
    Protected WithEvents TXTNombre As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Control BTNGuardar.
    '''</summary>
    Protected WithEvents BTNGuardar As Global.System.Web.UI.WebControls.Button
End Class
