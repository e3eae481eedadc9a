' Jobs 5 to 9: the client page, the events list, the event pages with services and picture, the fees.
Public Class EventTests

    ''' <summary>
    ''' Joins the text of every row of the named grid with " | ", so one Contains or DoesNotContain
    ''' checks a name against all rows at once.
    ''' </summary>
    Function GridText(b As Browser, grid As String) As String
        Return String.Join(" | ", b.Rows(grid).Select(Function(r) r.TextContent))
    End Function

    <Fact>
    Public Sub ClientIsCreatedAndEdited()
        Dim name = Unique("Cliente")
        Dim b = Admin().Click("BTNClientes")
        ' The client form opens empty, so the first save inserts a new client rather than updating
        ' one.
        Assert.Equal("", b.Value("TXTNombre"))
        b.Type("TXTNombre", name).Click("BTNGuardar")
        ' The new client's Id is read back by its unique name, because the later Choose and the
        ' update check both need it.
        Dim id = CInt(Row("SELECT Id FROM clientes WHERE nombre = @p0", name)(0))
        ' Saving returns to the administrator home, where CMBClientes is then used to reopen the
        ' same client.
        Assert.Equal("Default.3.aspx", b.Path, ignoreCase:=True)
        ' Choosing the client in CMBClientes loads it into the form, so the next save updates that
        ' Id.
        b.Choose("CMBClientes", id.ToString())
        Assert.Equal(name, b.Value("TXTNombre"))
        Dim nuevo = Unique("Cliente")
        b.Type("TXTNombre", nuevo).Click("BTNGuardar")
        ' The rename happens in place: the same Id now holds the new name, and the count below
        ' shows no row keeps the old one.
        Assert.Equal(Of Object)(nuevo, Row("SELECT nombre FROM clientes WHERE Id = @p0", id)(0))
        Assert.Equal(0, Count("clientes", "nombre = @p0", name))
    End Sub

    <Fact>
    Public Sub EventsListShowsClientsAndRegistrantsAndSearches()
        ' Two clients are needed: ajeno belongs to otro, so the search by client c must leave it
        ' out.
        Dim c = Client(), otro = Client()
        Dim activo = [Event](c.Id), acabado = [Event](c.Id, finalizado:=True), ajeno = [Event](otro.Id)
        ' Two registrants on activo make LBLInscritos in its row read "2".
        Registrant(activo.Id)
        Registrant(activo.Id)
        Dim b = Admin().Open("eventos.aspx")
        ' Rows(grid, text) gives the rows holding the text, and Single also asserts that exactly
        ' one row matches.
        Assert.Contains(c.Name, b.Rows("GRDEventos", activo.Name).Single().TextContent)
        Assert.Equal("2", b.Value("LBLInscritos", activo.Name))
        ' A finished event's row is marked by the ff9999 colour in its style attribute.
        Assert.Contains("ff9999", b.Rows("GRDEventos", acabado.Name).Single().GetAttribute("style"), StringComparison.OrdinalIgnoreCase)

        ' The client search lists both of c's events, the finished one included, and not otro's.
        b.Choose("DRBusqueda", "cliente").Choose("DRBCliente", c.Id.ToString()).Click("BTNBuscar")
        Assert.Contains(activo.Name, GridText(b, "GRDEventos"))
        Assert.Contains(acabado.Name, GridText(b, "GRDEventos"))
        Assert.DoesNotContain(ajeno.Name, GridText(b, "GRDEventos"))
        ' Substring(4) drops the first four characters of ajeno's name, so the event search
        ' matches on a part of the name. Only rows with a td cell are counted, which leaves header
        ' rows out.
        b.Choose("DRBusqueda", "evento").Type("TXTCriterios", ajeno.Name.Substring(4)).Click("BTNBuscar")
        Assert.Single(b.Rows("GRDEventos"), Function(r) r.QuerySelector("td") IsNot Nothing)
        Assert.Contains(ajeno.Name, GridText(b, "GRDEventos"))
        ' Choosing "activos" filters at once, without BTNBuscar, and hides the finished event.
        b.Choose("DRBusqueda", "activos")
        Assert.Contains(activo.Name, GridText(b, "GRDEventos"))
        Assert.DoesNotContain(acabado.Name, GridText(b, "GRDEventos"))
        ' BTNCBusqueda clears the search, so finished events and other clients' events come back.
        b.Click("BTNCBusqueda")
        Assert.Contains(acabado.Name, GridText(b, "GRDEventos"))
        Assert.Contains(ajeno.Name, GridText(b, "GRDEventos"))

        ' The edit button in ajeno's row opens that event, which the check on its client's name
        ' confirms.
        b.Click("BTNeditar", ajeno.Name)
        Assert.Equal("evento.aspx", b.Path, ignoreCase:=True)
        Assert.Equal(otro.Name, b.Value("LBLCliente"))
        ' The new-event button also lands on evento.aspx, but with the popup for a new event open.
        b.Open("eventos.aspx").Click("BTNNuevo_Evento")
        Assert.Equal("evento.aspx", b.Path, ignoreCase:=True)
        Assert.True(b.Shown("Panel_Popup"), "the new event's popup is open")
    End Sub

    <Fact>
    Public Sub EventIsCreatedEditedAndGetsAPicture()
        Dim c = Client()
        Dim b = Admin().Click("BTNEventos")
        Assert.True(b.Shown("Panel_Popup"), "the new event's popup is open")
        Dim name = Unique("Evento")
        ' The event is saved with no client chosen, so its cliente column is NULL.
        b.Type("TXTNombre", name).Type("TXTFInicio", "01/03/2031").Click("BTNGuardar")
        Assert.Equal(Of Object)(DBNull.Value, Row("SELECT cliente FROM eventos WHERE nombre = @p0", name)(0))
        ' The last event is gone, so the next one's Id is not the last one's plus one.
        Query("DELETE FROM eventos WHERE Id = @p0", [Event]().Id)
        b = Admin().Click("BTNEventos")
        name = Unique("Evento")
        ' Dates are typed day first, as the stored fInicio and fFin below show.
        b.Type("TXTNombre", name).Type("TXTFInicio", "10/03/2031").Type("TXTFFin", "12/03/2031").Type("TXTHInicio", "09:30")
        b.Type("TXTSede", "Palacio").Choose("DRCliente", c.Id.ToString()).Click("BTNGuardar")
        Dim ev = Row("SELECT * FROM eventos WHERE nombre = @p0", name)
        Assert.Equal(Of Object)(c.Id, ev("cliente"))
        Assert.Equal(Of Object)(#2031-03-10#, ev("fInicio"))
        Assert.Equal(Of Object)(#2031-03-12#, ev("fFin"))
        Assert.Equal(Of Object)("Palacio", ev("sede"))
        ' After saving, the popup closes and the page shows the new event; the Finalizado marker
        ' is absent while the event is not finished.
        Assert.False(b.Shown("Panel_Popup"))
        Assert.Equal(c.Name, b.Value("LBLCliente"))
        Assert.False(b.Has("Finalizado"))

        ' The edit popup is filled from the stored row. The start date box may carry more than the
        ' day, hence StartsWith.
        b.Click("BTNEditar")
        Assert.True(b.Shown("Panel_Popup"))
        Assert.Equal(name, b.Value("TXTNombre"))
        Assert.StartsWith("10/03/2031", b.Value("TXTFInicio"))
        Assert.Equal("09:30", b.Value("TXTHInicio"))
        ' Checking CHKFinalizado stores finalizado and makes the page show the Finalizado marker,
        ' while the name stays unchanged.
        b.Type("TXTSede", "Auditorio").Check("CHKFinalizado").Click("BTNGuardar")
        ev = Row("SELECT * FROM eventos WHERE Id = @p0", ev("Id"))
        Assert.Equal(Of Object)("Auditorio", ev("sede"))
        Assert.True(CBool(ev("finalizado")))
        Assert.Equal(Of Object)(name, ev("nombre"))
        Assert.True(b.Has("Finalizado"))

        ' Only pictures are taken, each under its event's Id.
        b.Upload("FUImagen", "notas.txt", Text.Encoding.UTF8.GetBytes("notas"))
        ' The text file is refused, so imagen is still NULL.
        Assert.Equal(Of Object)(DBNull.Value, Row("SELECT imagen FROM eventos WHERE Id = @p0", ev("Id"))(0))
        ' The stored file name is the event's Id, an underscore and the uploaded file name. For
        ' example, Id 42 and file X.png give 42_X.png.
        Dim imagen = ev("Id") & "_" & name & ".png"
        b.Upload("FUImagen", name & ".png", Png)
        Assert.Equal(Of Object)(imagen, Row("SELECT imagen FROM eventos WHERE Id = @p0", ev("Id"))(0))
        ' The page's IMGEvento points into Imagenes/logo_eventos at the stored name.
        Dim src = b.Open("evento.aspx").Find("IMGEvento").GetAttribute("src")
        Assert.EndsWith("Imagenes/logo_eventos/" & imagen, src)
        ' Both the picture and its thumbnail are opened; the thumbnail sits under tumbs as tumb_
        ' followed by the same file name.
        b.Open(src).Open("Imagenes/logo_eventos/tumbs/tumb_" & imagen)
        ' BTNIBorrar sets imagen back to NULL, and the page then falls back to the
        ' CabeceraEventos.jpg header.
        b.Open("evento.aspx").Click("BTNIBorrar")
        Assert.Equal(Of Object)(DBNull.Value, Row("SELECT imagen FROM eventos WHERE Id = @p0", ev("Id"))(0))
        Assert.EndsWith("Imagenes/CabeceraEventos.jpg", b.Find("IMGEvento").GetAttribute("src"))
        ' A picture that can't be read fails the upload where the user sees it.
        Assert.Throws(Of Xunit.Sdk.XunitException)(Sub() b.Upload("FUImagen", "rota.png", Text.Encoding.UTF8.GetBytes("rota")))
    End Sub

    <Fact>
    Public Sub EventServicesAreAddedEditedCancelledAndDeleted()
        Dim ev = [Event](Client().Id)
        Dim b = OnEvent(ev).Click("BTNEditar")
        Dim s = Unique("Servicio")
        ' "90,5" is stored as 90.5, so the page reads amounts with a comma as the decimal
        ' separator.
        b.Type("TXTServicio", s).Check("CHKContratado").Type("TXTVenta", "150").Type("TXTCoste", "90,5").Click("BTNSGuardar")
        Dim r = Row("SELECT * FROM servicios WHERE servicio = @p0", s)
        Assert.Equal(Of Object)(ev.Id, r("evento"))
        Assert.True(CBool(r("contratado")))
        Assert.Equal(Of Object)(150D, r("venta"))
        Assert.Equal(Of Object)(90.5D, r("coste"))
        ' After a save, the list shows the new service and the form is emptied for the next one.
        Assert.Contains(s, b.Find("LBServicios").TextContent)
        Assert.Equal("", b.Value("TXTServicio"))

        ' Choosing the service in LBServicios loads it, so the next save updates it; the count of
        ' 1 below proves no copy was added.
        b.Choose("LBServicios", r("Id").ToString())
        Assert.Equal(s, b.Value("TXTServicio"))
        Assert.StartsWith("150", b.Value("TXTVenta"))
        b.Type("TXTVenta", "175").Click("BTNSGuardar")
        Assert.Equal(Of Object)(175D, Row("SELECT venta FROM servicios WHERE servicio = @p0", s)(0))
        Assert.Equal(1, Count("servicios", "servicio = @p0", s))

        ' BTNSCancelar empties the form without saving, so the event still has just one service.
        b.Type("TXTServicio", Unique("Servicio")).Type("TXTVenta", "1").Click("BTNSCancelar")
        Assert.Equal("", b.Value("TXTServicio"))
        Assert.Equal(1, Count("servicios", "evento = @p0", ev.Id))
        ' The service must be chosen in the list before BTNSEliminar, which deletes that row.
        b.Choose("LBServicios", r("Id").ToString()).Click("BTNSEliminar")
        Assert.Equal(0, Count("servicios", "servicio = @p0", s))
        Assert.DoesNotContain(s, b.Find("LBServicios").TextContent)
    End Sub

    <Fact>
    Public Sub OlderEventPageEditsTheEventAndItsPicture()
        Dim c = Client()
        Dim ev = [Event](c.Id)
        ' evento1.aspx takes the event's Id in the Clave query string.
        Dim b = Admin().Open("evento1.aspx?Clave=" & ev.Id)
        Assert.Equal(c.Name, b.Value("LBLCliente"))
        b.Click("BTNEditar")
        Assert.Equal(ev.Name, b.Value("TXTNombre"))
        Dim name = Unique("Evento")
        ' Only the name and end date are changed, and the client must survive the save.
        b.Type("TXTNombre", name).Type("TXTFFin", "20/06/2031").Click("BTNGuardar")
        Dim r = Row("SELECT * FROM eventos WHERE Id = @p0", ev.Id)
        Assert.Equal(Of Object)(name, r("nombre"))
        Assert.Equal(Of Object)(#2031-06-20#, r("fFin"))
        Assert.Equal(Of Object)(c.Id, r("cliente"))

        ' The same upload rules as on evento.aspx apply: the text file is refused, and the picture
        ' is stored as Id_name.png.
        b.Upload("FUImagen", "notas.txt", Text.Encoding.UTF8.GetBytes("notas"))
        Assert.Equal(Of Object)(DBNull.Value, Row("SELECT imagen FROM eventos WHERE Id = @p0", ev.Id)(0))
        b.Upload("FUImagen", name & ".png", Png)
        Assert.Equal(Of Object)(ev.Id & "_" & name & ".png", Row("SELECT imagen FROM eventos WHERE Id = @p0", ev.Id)(0))
        ' Reopened without Clave, evento1.aspx still shows this event's picture, so the chosen
        ' event is kept for later requests.
        Assert.EndsWith("Imagenes/logo_eventos/" & ev.Id & "_" & name & ".png", b.Open("evento1.aspx").Find("IMGEvento").GetAttribute("src"))
        b.Click("BTNIBorrar")
        Assert.Equal(Of Object)(DBNull.Value, Row("SELECT imagen FROM eventos WHERE Id = @p0", ev.Id)(0))
    End Sub

    <Fact>
    Public Sub FeesAreAddedEditedWithEmptyFieldsKeptCancelledAndDeleted()
        ' The type's colour, 00FF00, is what the fee's grid row must carry in its style.
        Dim t = Tipo(3, "00FF00")
        Dim ev = [Event](Client().Id)
        Dim b = OnEvent(ev).Click("Cuotas")
        Assert.Equal("cuotas.aspx", b.Path, ignoreCase:=True)
        Dim name = Unique("Cuota")
        ' "120,50" is parsed with a comma decimal and stored as 120.5.
        b.Type("TXTNCuota", name).Type("TXTNImporte", "120,50").Choose("DRNTipo", t.Id.ToString()).Click("BTNNuevo")
        Dim r = Row("SELECT * FROM cuotas WHERE cuota = @p0", name)
        Assert.Equal(Of Object)(ev.Id, r("evento"))
        Assert.Equal(Of Object)(120.5D, r("importe"))
        Assert.Equal(Of Object)(t.Id, r("tipo"))
        Dim fila = b.Rows("GRDCuotas", name).Single()
        Assert.Contains(t.Name, fila.TextContent)
        Assert.Contains("00FF00", fila.GetAttribute("style"), StringComparison.OrdinalIgnoreCase)

        ' Update with the name left empty: the stored name stays.
        b.Command("GRDCuotas", "Editar", name)
        Assert.Equal(name, b.Value("TXTCuota"))
        b.Type("TXTCuota", "").Type("TXTImporte", "99").Command("GRDCuotas", "Guardar")
        r = Row("SELECT * FROM cuotas WHERE Id = @p0", r("Id"))
        Assert.Equal(Of Object)(name, r("cuota"))
        Assert.Equal(Of Object)(99D, r("importe"))
        ' After saving, the edit box is gone and TXTNCuota is enabled again, since the new-fee
        ' form must not stay disabled once an edit ends.
        Assert.False(b.Has("TXTCuota"))
        Assert.False(b.Find("TXTNCuota").HasAttribute("disabled"), "the new-fee form is back after an edit")

        ' Cancelling discards the typed amount of 1, so the stored amount stays 99.
        b.Command("GRDCuotas", "Editar", name).Type("TXTImporte", "1").Command("GRDCuotas", "Cancelar")
        Assert.False(b.Has("TXTCuota"))
        Assert.False(b.Find("TXTNCuota").HasAttribute("disabled"), "the new-fee form is back after a cancelled edit")
        Assert.Equal(Of Object)(99D, Row("SELECT importe FROM cuotas WHERE Id = @p0", r("Id"))(0))
        ' Borrar deletes the fee, and its name disappears from the page text.
        b.Command("GRDCuotas", "Borrar", name)
        Assert.Equal(0, Count("cuotas", "Id = @p0", r("Id")))
        Assert.DoesNotContain(name, b.Text)
    End Sub

    <Fact>
    Public Sub FeesWithoutAChosenEventGoToTheCoordinatorHome()
        ' A coordinator opening cuotas.aspx with no event chosen is sent to their home,
        ' default.aspx.
        Assert.Equal("default.aspx", User(2, "default.aspx").Web.Open("cuotas.aspx").Path, ignoreCase:=True)
    End Sub
End Class
