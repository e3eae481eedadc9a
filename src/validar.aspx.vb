Imports System.Web.Security
Public Class validar
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not IsPostBack Then
            ' The label starts hidden only on first load; on later postbacks it keeps the
            ' visibility it was last given.
            ErrorLBL.Visible = False
        End If
    End Sub

    Protected Sub BTNAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTNAceptar.Click
        Dim dsUsuarios As New DSUsuarios
        Dim taUsuarios As New DSUsuariosTableAdapters.usuariosTableAdapter
        ' Loads the rows whose user name matches the typed name, but only the first row is
        ' checked.
        taUsuarios.FillByUsuario(dsUsuarios.usuarios, TXTUsuario.Text)
        If dsUsuarios.usuarios.Rows.Count > 0 Then
            If dsUsuarios.usuarios(0).clave = TXTClave.Text Then

                Session("NIF") = dsUsuarios.usuarios(0).Id
                Dim dst As New DSTipos
                Dim tat As New DSTiposTableAdapters.tiposTableAdapter
                tat.FillById(dst.tipos, dsUsuarios.usuarios(0).tipo)
                ' Indexing row 0 throws if the user's type has no matching row in tipos.
                Session("Rol") = dst.tipos(0).permisos
                Dim _userTicket As New FormsAuthenticationTicket(1, _
                TXTUsuario.Text, Now, _
                Now.AddMinutes(30), False, "1")
                Dim _container As String = FormsAuthentication.Encrypt(_userTicket)
                ' Sin página pedida, cada rol va a su inicio: los coordinadores a default.aspx, el resto al defaultUrl.
                If Request.QueryString("ReturnUrl") Is Nothing Then
                    FormsAuthentication.SetAuthCookie(TXTUsuario.Text, False)
                    ' For example, permisos 2 goes to default.aspx and any other value to
                    ' Default.3.aspx; Response.Redirect ends the request, so the next line never
                    ' runs here.
                    Response.Redirect(If(Session("Rol") = 2, "default.aspx", "Default.3.aspx"))
                End If
                ' Reached only when ReturnUrl is present: issues the auth cookie and sends the
                ' user back to that page.
                FormsAuthentication.RedirectFromLoginPage(TXTUsuario.Text, False)


            Else
                ' si la clave es incorrecta
                ErrorLBL.Visible = True
                ErrorLBL.Text = "la clave del usuario seleccionado no es correcta"
            End If
        Else
            ' Si el usuario es incorrecto
            ErrorLBL.Visible = True
            ErrorLBL.Text = "el usuario seleccionado no es correcto"
        End If
    End Sub
End Class
