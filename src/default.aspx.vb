' Shows the events a coordinator is registered for. Page_Load lets only users whose session role
' is 2 through, loads their registrations by the session NIF and binds them to the grid. Binding
' fires GRDEventos_RowDataBound for each row, which looks up that row's event to fill the labels,
' edit link and finished colour. The edit button passes the chosen key through the session
' instead.
Imports System.Drawing
Imports System.Web.UI
Imports System.Web.UI.WebControls

Public Class _default1
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim dtInscritos As New DSInscritos
        Dim adpInscritos As New DSInscritosTableAdapters.inscritosTableAdapter
        Dim dtEventos As New DSEventos
        Dim adpEventos As New DSEventosTableAdapters.eventosTableAdapter

        ' Response.End stops the request after the redirect, so the grid is never filled for
        ' another role.
        If Session("Rol") <> 2 Then
            System.Web.Security.FormsAuthentication.RedirectToLoginPage()
            Response.End()
        End If

        adpInscritos.FillByNif(dtInscritos.inscritos, Session("NIF"))

        If dtInscritos.inscritos.Rows.Count > 0 Then
            GRDEventos.DataSource = dtInscritos.inscritos
            GRDEventos.DataBind()
        Else
            ' With no registrations, the grid stays unbound and only this message shows.
            LBLNodatos.Text = "No existen eventos para este coordinador"
        End If

    End Sub

    Protected Sub GRDEventos_RowDataBound(sender As Object, e As System.Web.UI.WebControls.GridViewRowEventArgs) Handles GRDEventos.RowDataBound
        Dim clave As Integer
        Dim dt As DSEventos
        Dim adp As DSEventosTableAdapters.eventosTableAdapter
        ' Header and footer rows have no DataItem, so only data rows are filled.
        If e.Row.RowType = DataControlRowType.DataRow Then
            'Asignamos un valor para el evento
            clave = DataBinder.Eval(e.Row.DataItem, "evento")
            'declaramos los datatable y los fill para buscar el evento correspondiente
            dt = New DSEventos
            adp = New DSEventosTableAdapters.eventosTableAdapter
            ' One query runs per bound row, keyed by the registration's event value.
            adp.FillById(dt.eventos, clave)

            Dim lnk As HyperLink = DirectCast(e.Row.FindControl("LNKEditar"), HyperLink)
            lnk.NavigateUrl = "evento.aspx?Clave=" & DataBinder.Eval(e.Row.DataItem, "evento")

            Dim Lbl_Evento As Label
            Dim Lbl_sede As Label
            Dim Lbl_fecha As Label

            Lbl_Evento = DirectCast(e.Row.FindControl("LBLEvento"), Label)
            Lbl_sede = DirectCast(e.Row.FindControl("LBLSede"), Label)
            Lbl_fecha = DirectCast(e.Row.FindControl("LBLFecha"), Label)

            Lbl_Evento.Text = dt.eventos(0).nombre

            ' Typed rows throw on DBNull, so nullable columns are checked first and left blank
            ' when empty.
            If Not dt.eventos(0).IsfInicioNull Then
                Lbl_fecha.Text = dt.eventos(0).fInicio
            End If

            If Not dt.eventos(0).IssedeNull Then
                Lbl_sede.Text = dt.eventos(0).sede
            End If

            ' Finished events get a red background.
            If dt.eventos(0).finalizado Then
                e.Row.BackColor = Color.FromName("#ff9999")
            End If


        End If
    End Sub

    Protected Sub BTNeditar_Click(sender As Object, e As EventArgs)

        Dim btn As ImageButton = CType(sender, ImageButton) 'El control que invocó este evento
        Dim row As GridViewRow = CType(btn.NamingContainer, GridViewRow) 'La fila donde se encuentra
        Dim clave As String
        ' NamingContainer gives the button's row, and its RowIndex picks the matching DataKeys
        ' entry.
        clave = GRDEventos.DataKeys(row.RowIndex).Value ' Obtenemos el valor de la clave primaria del DataKeyNames e la fila

        Session("evento") = clave
        Response.Redirect("evento.aspx")

    End Sub

End Class
