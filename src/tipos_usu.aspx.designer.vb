Partial Public Class tipos_usu

    '''<summary>
    '''Control Panel_tipos.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents Panel_tipos As Global.System.Web.UI.WebControls.Panel

    '''<summary>
    '''Control GRDTipos.
    '''</summary>
    '''<remarks>
    '''Campo generado automáticamente.
    '''Para modificarlo, mueva la declaración del campo del archivo del diseñador al archivo de código subyacente.
    '''</remarks>
    Protected WithEvents GRDTipos As Global.System.Web.UI.WebControls.GridView
End Class
