' Jobs 1 to 4: login, the two home pages, the menus of the three masters.
Public Class HomeTests

    <Fact>
    Public Sub LoginGoesToThePageAskedForOrTheDefault()
        Dim u = User(1)
        Dim b = New Browser().Open("hoteles.aspx")
        ' An anonymous request for hoteles.aspx is sent to the login, which then returns to
        ' hoteles.aspx after a good login.
        Assert.Equal("validar.aspx", b.Path, ignoreCase:=True)
        b.Type("TXTUsuario", u.Mail).Type("TXTClave", u.Clave).Click("BTNAceptar")
        Assert.Equal("hoteles.aspx", b.Path, ignoreCase:=True)
        ' Logging in on validar.aspx itself, with no page asked for, lands User(1) on the
        ' administrator home.
        Assert.Equal("Default.3.aspx", Browser.LogIn(u.Mail, u.Clave, "validar.aspx").Path, ignoreCase:=True)
    End Sub

    <Fact>
    Public Sub LoginRefusesAnUnknownUserAndAWrongPassword()
        Dim u = User(1)
        ' Prefixing "nadie" gives an unknown mail. The two failures show different messages:
        ' unknown user, then wrong password.
        Dim b = Browser.LogIn("nadie" & u.Mail, u.Clave)
        Assert.Equal("validar.aspx", b.Path, ignoreCase:=True)
        Assert.Contains("el usuario seleccionado no es correcto", b.Text)
        b.Type("TXTUsuario", u.Mail).Type("TXTClave", u.Clave & "x").Click("BTNAceptar")
        Assert.Contains("la clave del usuario seleccionado no es correcta", b.Text)
        ' Failed logins leave no session, so the home still redirects to the login.
        Assert.Equal("validar.aspx", b.Open("Default.3.aspx").Path, ignoreCase:=True)
    End Sub

    <Fact>
    Public Sub EachHomeSendsOtherRolesToTheLogin()
        Dim coordinador = User(2, "default.aspx").Web
        ' Each home refuses the other role: the coordinator is turned away from Default.3.aspx and
        ' the administrator from default.aspx.
        Assert.Equal("validar.aspx", coordinador.Open("Default.3.aspx").Path, ignoreCase:=True)
        Dim inicio = Admin()
        Assert.Equal("validar.aspx", inicio.Open("default.aspx").Path, ignoreCase:=True)
        ' A postback of the administrator's home is sent to the login too, and does nothing.
        Dim ev = [Event](Client().Id)
        inicio.Open("Default.3.aspx")
        ' The coordinator's browser takes the administrator home's URL and document, so Choose
        ' posts that form back under the coordinator's session; it must end at the login rather
        ' than open the event.
        coordinador.Url = inicio.Url
        coordinador.Doc = inicio.Doc
        Assert.Equal("validar.aspx", coordinador.Choose("CMBEventos", ev.Id.ToString()).Path, ignoreCase:=True)
    End Sub

    <Fact>
    Public Sub AdministratorHomeOpensClientsEventsAndTheAdministrationPages()
        Dim c = Client()
        Dim activo = [Event](c.Id), acabado = [Event](c.Id, finalizado:=True)
        Dim b = Admin()
        Assert.Equal("Default.3.aspx", b.Path, ignoreCase:=True)
        ' The home's combos list the clients and only unfinished events.
        Assert.Contains(c.Name, b.Find("CMBClientes").TextContent)
        Assert.Contains(activo.Name, b.Find("CMBEventos").TextContent)
        Assert.DoesNotContain(acabado.Name, b.Find("CMBEventos").TextContent)

        b.Choose("CMBClientes", c.Id.ToString())
        Assert.Equal("clientes.aspx", b.Path, ignoreCase:=True)
        Assert.Contains(c.Name, b.Html)
        b.Open("Default.3.aspx").Choose("CMBEventos", activo.Id.ToString())
        Assert.Equal("evento.aspx", b.Path, ignoreCase:=True)
        Assert.Equal(c.Name, b.Value("LBLCliente"))

        ' Each pair is a home button and the page it must reach; the home is reopened on each pass
        ' so every click starts from it.
        For Each go In {("BTNEventos", "evento.aspx"), ("BTNTEventos", "eventos.aspx"), ("BTNHoteles", "hoteles.aspx"),
                        ("BTNUsuarios", "usuarios.aspx"), ("BTNTipos", "tipos_usu.aspx"), ("BTNClientes", "clientes.aspx")}
            Assert.Equal(go.Item2, b.Open("Default.3.aspx").Click(go.Item1).Path, ignoreCase:=True)
        Next
    End Sub

    <Fact>
    Public Sub CoordinatorHomeListsTheEventsOfTheirRegistrations()
        Dim u = User(2)
        Dim c = Client()
        ' activo carries a venue and a start date that its row must show. acabado is finished, and
        ' ajeno has no registration of this coordinator.
        Dim activo = [Event](c.Id, "Sede Norte", #2030-05-04#), acabado = [Event](c.Id, finalizado:=True), ajeno = [Event](c.Id)
        ' The coordinator's events are those holding a registrant whose nif equals the
        ' coordinator's Nif.
        Registrant(activo.Id, "nif", u.Nif)
        Registrant(acabado.Id, "nif", u.Nif)
        Registrant(ajeno.Id)
        ' Logged in at the login page itself, with no page asked for: the coordinator lands on their home.
        Dim b = Browser.LogIn(u.Mail, u.Clave, "validar.aspx")
        Assert.Equal("default.aspx", b.Path, ignoreCase:=True)
        Dim fila = b.Rows("GRDEventos", activo.Name).Single()
        Assert.Contains("Sede Norte", fila.TextContent)
        ' The start date is shown day first.
        Assert.Contains("04/05/2030", fila.TextContent)
        ' If(..., "") covers a row with no style attribute.
        Assert.DoesNotContain("ff9999", If(fila.GetAttribute("style"), ""), StringComparison.OrdinalIgnoreCase)
        Assert.Contains("ff9999", b.Rows("GRDEventos", acabado.Name).Single().GetAttribute("style"), StringComparison.OrdinalIgnoreCase)
        Assert.DoesNotContain(ajeno.Name, b.Text)

        ' The link is read before the click, because the click replaces the page.
        Dim enlace = fila.QuerySelector("a[href*='evento.aspx']").GetAttribute("href")
        b.Click("BTNeditar", activo.Name)
        Assert.Equal("evento.aspx", b.Path, ignoreCase:=True)
        Assert.Equal(c.Name, b.Value("LBLCliente"))
        ' The row's link opens the event too, in a new session where no event was chosen before.
        Assert.Equal(c.Name, Browser.LogIn(u.Mail, u.Clave, "default.aspx").Open(enlace).Value("LBLCliente"))
    End Sub

    <Fact>
    Public Sub CoordinatorWithoutEventsIsToldSo()
        ' With no registrations, the home shows this message instead of a grid of events.
        Assert.Contains("No existen eventos para este coordinador", User(2, "default.aspx").Web.Text)
    End Sub

    <Fact>
    Public Sub MenusOfTheThreeMastersOpenTheirPages()
        Dim c = Client()
        Dim b = Admin()
        ' The menus are clicked from tipos_usu.aspx; there, BTNEventos leads to the events list,
        ' not to evento.aspx.
        For Each go In {("BTNMHome", "Default.3.aspx"), ("BTNMClientes", "clientes.aspx"), ("BTNEventos", "eventos.aspx"),
                        ("BTNMUsuarios", "usuarios.aspx"), ("BTNMTipos", "tipos_usu.aspx"), ("BTNMHoteles", "hoteles.aspx")}
            Assert.Equal(go.Item2, b.Open("tipos_usu.aspx").Click(go.Item1).Path, ignoreCase:=True)
        Next
        ' The client's name is a link on the page and opens clientes.aspx with that client.
        b.Open("tipos_usu.aspx").Click(c.Name)
        Assert.Equal("clientes.aspx", b.Path, ignoreCase:=True)
        Assert.Contains(c.Name, b.Html)

        ' The event masters, as a coordinator whose home is default.aspx.
        Dim u = User(2)
        Dim ev = [Event](c.Id)
        Registrant(ev.Id, "nif", u.Nif)
        ' Logging in with evento1.aspx asked for lands on the event's page with this event chosen.
        Dim d = Browser.LogIn(u.Mail, u.Clave, "evento1.aspx?Clave=" & ev.Id)
        For Each go In {("BTNEvento", "evento.aspx"), ("BTNMInscritos", "inscritos.aspx"), ("BTNMHome", "default.aspx")}
            Assert.Equal(go.Item2, d.Open("evento1.aspx?Clave=" & ev.Id).Click(go.Item1).Path, ignoreCase:=True)
        Next
        Assert.Contains(ev.Name, d.Text)
        For Each go In {("BTNEvento", "evento.aspx"), ("BTNMInscritos", "inscritos.aspx"), ("Cuotas", "cuotas.aspx"), ("BTNMHome", "default.aspx")}
            ' evento1.aspx is opened first so the event is chosen before evento.aspx and its menu
            ' are used.
            d.Open("evento1.aspx?Clave=" & ev.Id).Open("evento.aspx").Click(go.Item1)
            Assert.Equal(go.Item2, d.Path, ignoreCase:=True)
        Next
        ' The value chosen in LBInformes is the report page that opens.
        d.Open("evento1.aspx?Clave=" & ev.Id).Open("evento.aspx").Choose("LBInformes", "WFRAPoblacion.aspx")
        Assert.Equal("WFRAPoblacion.aspx", d.Path, ignoreCase:=True)
    End Sub
End Class
