Imports System.Web.UI.WebControls

Public Class tipos_usu
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim DS As New DSTipos
        Dim TA As New DSTiposTableAdapters.tiposTableAdapter

        'comprobamos que no es un postback
        If Not IsPostBack Then
            'llenamos el dataset
            TA.Fill(DS.tipos)
            'guardamos la tabla del dataset en la propiedad DTTipos
            Me.DTTipos = DS.tipos

            'le asginamos al gridview el origen de datos
            Me.GRDTipos.DataSource = DS.tipos
            ' Sorting works from the ViewState copy in DTTipos, which every change to the types
            ' saves again, instead of reading the database again.
            Me.GRDTipos.DataBind()
        End If

    End Sub

    ''' <summary>
    ''' Only the AddTipo command from the footer is handled here; edit, update and delete are
    ''' handled in their own events.
    ''' </summary>
    Protected Sub GRDTipos_RowCommand(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewCommandEventArgs) Handles GRDTipos.RowCommand

        'código para el botón nuevo
        'comprobamos el comando que viene de la fila de pie
        If e.CommandName = "AddTipo" Then
            ' The add form lives in the footer row, so these lookups need the footer to be shown
            ' and bound.
            Dim campotipo As TextBox = CType(Me.GRDTipos.FooterRow.FindControl("TXTNuevoTipo"), TextBox)
            Dim campocolor As TextBox = CType(Me.GRDTipos.FooterRow.FindControl("TXTNuevoColor"), TextBox)
            Dim campopermiso As DropDownList = CType(Me.GRDTipos.FooterRow.FindControl("DRPermiso"), DropDownList)

            'creamos un objeto de dataset
            Dim DS As New DSTipos
            'creamos un objeto para acceder a la base de datos
            Dim TA As New DSTiposTableAdapters.tiposTableAdapter

            Dim numerofila As Integer

            'obtenemos los datos de la BD para rellenar el dataset
            TA.Fill(DS.tipos)

            'hay una fila que sirve de plantilla, de forma que si solo hay una fila, se está consultando esa plantilla
            'si hay más de una fila significa que hay datos en la tabla
            'con esta condición estamos comprobado ese caso 
            'y cogenmos el número de la última fila
            DS.tipos.Rows.Add()
            If DS.tipos.Rows.Count = 1 Then
                numerofila = 0
            Else
                ' Rows.Add appended an empty row at the end, so both branches pick that new row:
                ' with 4 stored types Count is 5 and the index is 4, with none Count is 1 and the
                ' index is 0.
                numerofila = DS.tipos.Rows.Count - 1
            End If

            'copiamos el valor en el campos del dataset
            DS.tipos(numerofila).tipo = campotipo.Text
            ' A blank colour leaves the column unset, so the row later shows the grid's default
            ' background.
            If Not campocolor.Text = "" Then
                DS.tipos(numerofila).color = campocolor.Text
            End If
            ' CInt needs a numeric SelectedValue; 1, 2 and 3 are the levels that RowDataBound
            ' turns into role names.
            DS.tipos(numerofila).permisos = CInt(campopermiso.SelectedValue)

            ' actualizamos la BD con el método Update de la clase adaptadora, para lo que
            'le pasamos el dataset subyacente, introduciendo los datos
            TA.Update(DS.tipos)

            'nos traemos los datos  de la tabla con los datos actualizados
            TA.Fill(DS.tipos)
            Me.DTTipos = DS.tipos
            Me.ViewState("SortExpression") = Nothing

            'le asginamos  al gridview el origen de datos
            'y llamamos al método databind para que rellene el gridview
            'con los datos recibidos del dataset 
            Me.GRDTipos.DataSource = DS.tipos
            Me.GRDTipos.DataBind()

        End If

    End Sub

    Protected Sub GRDTipos_RowEditing(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewEditEventArgs) Handles GRDTipos.RowEditing
        Dim DS As New DSTipos
        Dim TA As New DSTiposTableAdapters.tiposTableAdapter
        ' EditIndex is set before binding so that this row is rendered with its edit template.
        Me.GRDTipos.EditIndex = e.NewEditIndex
        TA.Fill(DS.tipos)
        ' The rows keep the order of the sort in force (rebinding in the stored order clears it), so the
        ' edited row is the one clicked.
        If Me.ViewState("SortExpression") IsNot Nothing Then DS.tipos.DefaultView.Sort = Me.ViewState("SortExpression") & " " & Me.ViewState("SortDirection")

        Me.GRDTipos.DataSource = DS.tipos
        ' FooterRow only exists after DataBind, so the footer is hidden after binding, which keeps
        ' the add form away while a row is being edited.
        Me.GRDTipos.DataBind()

        'ocultamos el pie
        Me.GRDTipos.FooterRow.Visible = False
    End Sub

    Protected Sub GRDTipos_RowDeleting(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewDeleteEventArgs) Handles GRDTipos.RowDeleting

        Dim DS As New DSTipos
        Dim TA As New DSTiposTableAdapters.tiposTableAdapter

        ' Creamos una instancia de la fila que se va a borrar
        Dim FilaDelete As GridViewRow = Me.GRDTipos.Rows(e.RowIndex)

        If FilaDelete IsNot Nothing Then
            ' FillById loads only the type with this id, so the row to delete is taken at index 0.
            Dim id As String = CType(FilaDelete.FindControl("LBLId"), Label).Text
            'llenamos el dataset
            TA.FillById(DS.tipos, CInt(id))
            'eliminamos la fila del dataset
            DS.tipos(0).Delete()
            'actualizamos el origen
            TA.Update(DS.tipos)
        End If
        'obtenemos los datos de la base y le pasamos el dataset para que rellene
        TA.Fill(DS.tipos)
        Me.DTTipos = DS.tipos
        Me.ViewState("SortExpression") = Nothing
        'le asginamos al gridview el origen de datos
        Me.GRDTipos.DataSource = DS.tipos
        Me.GRDTipos.DataBind()
    End Sub

    'Evento databounding del control GridView.
    'Se invoca cuando una fila del control GridView se enlaza con datos de la base de datos.
    Protected Sub GRDTipos_RowDataBound(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewRowEventArgs) Handles GRDTipos.RowDataBound
        'comprobamos que es una fila de datos y no una de colunas
        If e.Row.RowType = DataControlRowType.DataRow Then
            'miramos si el campo color del dataset es distinto de ""
            'con eval se obtiene el valor del campo de la base de datos y la convertimos en stingpara comprarlo con ""
            If Not DataBinder.Eval(e.Row.DataItem, "color").ToString = "" Then
                ' The colour is stored as hex digits without the leading #, so a stored FF0000 is
                ' applied as #FF0000.
                Dim c As String
                'obtenemos el valor del campo color del dataset
                c = CType(DataBinder.Eval(e.Row.DataItem, "color"), String)
                'miramos que no sea vacio
                If Not c = "" Then
                    'establecemos el color de fondo en el objeto backcolor con el método Color.FromNombre que nos pide el nombre en texto del color
                    'le debemos pasar un string/, nosotros le pasamos el codigo #RRGGBB que nos ha dado el objeto ColorPickerExtender
                    'lo almacenamos en la BD y lo recuperamos desde aquí, al hacerlo al codigo almacenado desde el color picker le ponemos delante # y ya tenemos el codigo #RRGGBB
                    e.Row.BackColor = Drawing.Color.FromName("#" + c)
                End If
            End If


            '******************* seguimiento de permisos *********************
            'con esto no sacaba el valor inicialmente 
            Dim labelP As Label = CType(e.Row.FindControl("LBLPermisos"), Label)
            'si no es Nothing
            If Not labelP Is Nothing Then
                Dim permisos As Object = DataBinder.Eval(e.Row.DataItem, "permisos")
                ' permisos is an Object, so these comparisons convert at run time; 1, 2 and 3 give
                ' the three role names and any other value leaves the label text unchanged.
                If permisos = 1 Then
                    labelP.Text = "Administrador"
                ElseIf permisos = 2 Then
                    labelP.Text = "coordinador"
                ElseIf permisos = 3 Then
                    labelP.Text = "inscrito"
                End If

            End If
            '************ modificar seguimiento del permiso ******************
            Dim DropP As DropDownList = CType(e.Row.FindControl("DRPermisos"), DropDownList)
            'si no es Nothing
            If Not DropP Is Nothing Then
                ' SelectedValue has to match one of the item values in DRPermisos, so every stored
                ' permisos value needs an item in that list or the binding throws.
                DropP.SelectedValue = CType(DataBinder.Eval(e.Row.DataItem, "permisos"), String)
            End If

        End If

    End Sub

    Protected Sub GRDTipos_RowUpdating(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewUpdateEventArgs) Handles GRDTipos.RowUpdating
        Dim DS As New DSTipos
        Dim TA As New DSTiposTableAdapters.tiposTableAdapter

        'Creamos una instancia de la fila que se va a actualizar
        Dim FilaUpdate As GridViewRow = Me.GRDTipos.Rows(e.RowIndex)
        If FilaUpdate IsNot Nothing Then
            ' While the row is in edit mode the id comes from the TXTId textbox of the edit
            ' template, not from the LBLId label used in display mode.
            Dim id As String = CType(FilaUpdate.FindControl("TXTId"), TextBox).Text
            ' Obtenemos los datos del Data Grid
            'llenamos el dataset
            TA.FillById(DS.tipos, CInt(id))

            ' Each blank field keeps the stored value, so an edit cannot clear a colour once it is
            ' set.
            If Not CType(FilaUpdate.FindControl("TXTTipo"), TextBox).Text = "" Then
                'actualizamos el dataset con los datos de la textbox
                DS.tipos(0).tipo = CType(FilaUpdate.FindControl("TXTTipo"), TextBox).Text
            End If
            If Not CType(FilaUpdate.FindControl("TXTColor"), TextBox).Text = "" Then
                'actualizamos el dataset con los datos de la textbox
                DS.tipos(0).color = CType(FilaUpdate.FindControl("TXTColor"), TextBox).Text
            End If
            If Not CType(FilaUpdate.FindControl("DRPermisos"), DropDownList).Text = "" Then
                'actualizamos el dataset con los datos de la dropdownlist
                DS.tipos(0).permisos = CInt(CType(FilaUpdate.FindControl("DRPermisos"), DropDownList).SelectedValue)
            End If

            'actualizamos el origen
            TA.Update(DS.tipos)

            'Se Indica que la fila ya no está en modo edición
            Me.GRDTipos.EditIndex = -1
            'obtenemos los datos de la base y le pasamos el dataset para que rellene
            TA.Fill(DS.tipos)
            Me.DTTipos = DS.tipos
            Me.ViewState("SortExpression") = Nothing
            'le asginamos al gridview el origen de datos
            Me.GRDTipos.DataSource = DS.tipos
            Me.GRDTipos.DataBind()
        End If
    End Sub

    Protected Sub GRDTipos_RowCancelingEdit(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewCancelEditEventArgs) Handles GRDTipos.RowCancelingEdit
        Dim DS As New DSTipos
        Dim TA As New DSTiposTableAdapters.tiposTableAdapter

        ' Indicamos que ninguna fila está en modo edición, para esto se le da el valor -1 a la propiedad EditIndex
        Me.GRDTipos.EditIndex = -1

        ' Enlazamos con los datos
        TA.Fill(DS.tipos)
        Me.ViewState("SortExpression") = Nothing
        'le asginamos al gridview el origen de datos
        Me.GRDTipos.DataSource = DS.tipos
        ' EditIndex -1 is set before binding so that every row comes back in display mode.
        Me.GRDTipos.DataBind()

    End Sub

    'manejamos lo que pasa cuando se hace clic en la cabecera para ordenar el grid
    'evento sorting
    Protected Sub GRDTipos_Sorting(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewSortEventArgs) Handles GRDTipos.Sorting
        'ordenamos la tabla DTTIPOS, concatenmaos la columna por la queordenamos con un espacio y con el sentido que recuperamos de la funcion GetSortDirection
        DTTipos.DefaultView.Sort = e.SortExpression & " " & GetSortDirection(e.SortExpression)
        'le asginamos al gridview el origen de datos, en este caso el view de la tabla
        Me.GRDTipos.DataSource = DTTipos
        ' A DataTable is bound through its DefaultView, so the Sort set above decides the row
        ' order.
        Me.GRDTipos.DataBind()
    End Sub

    'esta funcion recibe el nombre de la columna que va a oredenar
    Private Function GetSortDirection(ByVal column As String) As String
        'inicializamos la varible que nos da la direcciones
        Dim sortDirection As String = "ASC"

        'leemos el estado del viewstate de ese control
        Dim sortExpression As String
        ' The previous column is kept in ViewState, so the toggle only carries across postbacks of
        ' this page; on the first sort it is Nothing and the direction stays ASC.
        sortExpression = TryCast(Me.ViewState("SortExpression"), String)

        'Si el viewstate es igual a null es que nunca se ha accedido al método y damos el valor ASC para la direccion
        'Si el viewstate tiene datos comprobamos los datos almacenados en él
        If sortExpression IsNot Nothing Then
            '***************esto solo funciona si la misma función actua sobre la misma columna
            'miramos cual fue la última expressión que hemos almacenado
            'parensis la que se ha utilizado en el último sort
            'si esta es igual a la que viene del click comprobamos el view state del sort direction
            If sortExpression = column Then
                ' Only a repeat click on the same column reads the last direction, so ASC turns
                ' into DESC, DESC or no value goes back to ASC, and a different column always
                ' starts at ASC.
                Dim lastDirection As String = TryCast(ViewState("SortDirection"), String)
                'y como es asc le cambiamos al método desc 
                If (lastDirection IsNot Nothing) AndAlso (lastDirection = "ASC") Then
                    sortDirection = "DESC"
                End If
            End If
        End If

        'ahora almacenamos el valor nuevo en el viewstate y retornamos el signo de la direccion del orden
        Me.ViewState("SortDirection") = sortDirection

        'antes siempre nos daba DESC porque era el último valor almacenado
        Me.ViewState("SortExpression") = column

        ' The caller appends this after the column name, giving for example "tipo DESC".
        Return sortDirection
    End Function

    'declaramos la propiedad privada DTTIPOS de tipo datatable
    Private Property DTTipos() As DataTable
        Get
            'Retornamos el valor almacenado en el viewstate, convirtiéndolo a datatable
            Return CType(Me.ViewState.Item("dtTabla "), DataTable)
        End Get
        Set(ByVal Value As DataTable)
            'Recibe la tabla y la almacena en el viewstate
            Me.ViewState.Item("dtTabla ") = Value
        End Set
    End Property

End Class
