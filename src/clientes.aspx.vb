''' <summary>
''' Edits or creates one client's name: the first load shows the stored nombre of the client whose
''' Id is in Session("cliente"); a save reloads that row, or adds one when the value is empty, sets
''' nombre from TXTNombre and stores it.
''' </summary>
Public Class clientes
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Session("cliente") holds the chosen client's Id, or "" for a new client.
        If Not IsPostBack Then
            If Session("cliente") <> "" Then
                Dim ds As New DSClientes
                Dim ta As New DSClientesTableAdapters.clientesTableAdapter
                ta.FillById(ds.clientes, CInt(Session("cliente")))
                TXTNombre.Text = ds.clientes(0).nombre
            End If
        End If
    End Sub

    Protected Sub BTNGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTNGuardar.Click
        Dim ds As New DSClientes
        Dim ta As New DSClientesTableAdapters.clientesTableAdapter
        If Session("cliente") <> "" Then
            ta.FillById(ds.clientes, CInt(Session("cliente")))
        Else
            ' A new row added to the empty table sits at index 0, so the same assignment fills it
            ' and Update inserts it.
            ds.clientes.Rows.Add()
        End If
        ds.clientes(0).nombre = TXTNombre.Text
        ta.Update(ds.clientes)
        Response.Redirect("Default.3.aspx")
    End Sub
End Class
