' Jobs 10 to 13: registrants, their stays and travel, on inscritos.aspx and on the older Default.2.aspx.
Public Class RegistrantTests

    Function GridText(b As Browser) As String
        Return String.Join(" | ", b.Rows("GRDInscritos").Select(Function(r) r.TextContent))
    End Function

    ''' <summary>The registrants' grid shows those of found and none of the others of all.</summary>
    Sub Finds(b As Browser, all As String(), ParamArray found() As String)
        ' The checks look for substrings of the joined grid text, so no name in all may occur
        ' inside another.
        Dim grid = GridText(b)
        For Each x In all
            If found.Contains(x) Then Assert.Contains(x, grid) Else Assert.DoesNotContain(x, grid)
        Next
    End Sub

    Function Fee(evento As Integer, Optional tipo As Integer? = Nothing) As Integer
        ' Inserts a fee of 100 for the event; with no type given, a new Make.Tipo(3) is used. The
        ' returned Id is what DRCuota and DRBTipo take as their value.
        Return Insert("cuotas", "cuota", Unique("Cuota"), "importe", 100D, "tipo", If(tipo, Make.Tipo(3).Id), "evento", evento)
    End Function

    ''' <summary>A hotel with two rooms for the event (the room lists need more than one), priced 50 and 80 a night.</summary>
    Function Rooms(evento As Integer) As (Hotel As String, Doble As Integer, Suite As Integer)
        ' The hotel gets a unique name because the stay grid shows it as hotel-room type, and the
        ' tests find rows by that text.
        Dim hotel = Unique("Hotel")
        Dim id = Insert("hoteles", "hotel", hotel)
        Return (hotel, Insert("habitaciones", "tipo", "Doble", "hotel", id, "evento", evento, "Precio", 50D, "capacidad", 2),
                Insert("habitaciones", "tipo", "Suite", "hotel", id, "evento", evento, "Precio", 80D, "capacidad", 2))
    End Function

    <Fact>
    Public Sub RegistrantsAreAddedEditedAndTheirFlagsToggled()
        ' The type's name must show in the registrant's row.
        Dim t = Tipo(3, "CCCCFF")
        Dim ev = [Event](Client().Id)
        Dim cuota = Fee(ev.Id, t.Id)
        Dim b = OnEvent(ev).Click("BTNMInscritos")
        Assert.Equal("inscritos.aspx", b.Path, ignoreCase:=True)
        b.Click("BTNNuevo_Inscrito")
        Assert.True(b.Shown("Panel_Popup"))
        Dim ap = Unique("Apellido")
        b.Type("TXTCif", "12345678Z").Type("TXTNombre", "Luis").Type("TXTApellidos", ap).Type("TXTEmpresa", "Acme")
        ' DRCuota offers only this event's fees, so the fee made above is chosen by its Id.
        b.Choose("DRTratamiento", "Dr.").Choose("DRTipo", t.Id.ToString()).Choose("DRCuota", cuota.ToString()).Click("BTNGuardar")
        Dim r = Row("SELECT * FROM inscritos WHERE apellidos = @p0", ap)
        Assert.Equal(Of Object)(ev.Id, r("evento"))
        Assert.Equal(Of Object)("12345678Z", r("nif"))
        Assert.Equal(Of Object)("Dr.", r("tratamiento"))
        Assert.Equal(Of Object)(t.Id, r("tipo_usu"))
        Assert.Equal(Of Object)(cuota, r("cuota"))
        Assert.False(b.Shown("Panel_Popup"))
        ' The row shows the first name and surname joined by a space.
        Dim fila = b.Rows("GRDInscritos", "Luis " & ap).Single()
        Assert.Contains(t.Name, fila.TextContent)
        Assert.Contains("Acme", fila.TextContent)

        ' Editing reopens the popup filled from the row. Saving updates that registrant, as the
        ' count of 1 shows.
        b.Click("BTNeditar", ap)
        Assert.True(b.Shown("Panel_Popup"))
        Assert.Equal("Luis", b.Value("TXTNombre"))
        b.Type("TXTEmpresa", "Otra").Click("BTNGuardar")
        Assert.Equal(Of Object)("Otra", Row("SELECT empresa FROM inscritos WHERE Id = @p0", r("Id"))(0))
        Assert.Equal(1, Count("inscritos", "apellidos = @p0", ap))

        For Each flag In {"contactado", "confirmado", "pagado"}
            ' Each flag's button is BTNG followed by the flag with its first letter upper-cased:
            ' "pagado" gives BTNGPagado.
            Dim boton = "BTNG" & Char.ToUpper(flag(0)) & flag.Substring(1)
            b.Click(boton, ap)
            Assert.True(CBool(Row($"SELECT {flag} FROM inscritos WHERE Id = @p0", r("Id"))(0)), flag)
            ' A set flag shows the checked.png icon on its button.
            Assert.EndsWith("checked.png", b.Find(boton, ap).GetAttribute("src"))
        Next
        ' A second click clears contactado, so the buttons toggle rather than only set.
        b.Click("BTNGContactado", ap)
        Assert.False(CBool(Row("SELECT contactado FROM inscritos WHERE Id = @p0", r("Id"))(0)))
    End Sub

    <Fact>
    Public Sub RegistrantsAreFoundByEachCriterionAndTheSearchCleared()
        Dim ev = [Event](Client().Id)
        ' Two fees split the registrants: a has c1, and p and c have c2.
        Dim c1 = Fee(ev.Id), c2 = Fee(ev.Id)
        Dim empresa = Unique("Empresa")
        Dim a = Registrant(ev.Id, "empresa", empresa, "cuota", c1, "contactado", True)
        Dim p = Registrant(ev.Id, "cuota", c2, "pagado", True)
        Dim c = Registrant(ev.Id, "cuota", c2, "confirmado", True)
        ' fuera matches every criterion but belongs to another event, so it must never appear in
        ' this event's list.
        Dim fuera = Registrant([Event]().Id, "empresa", empresa, "cuota", c1, "contactado", True, "pagado", True, "confirmado", True)
        Dim b = OnEvent(ev).Click("BTNMInscritos")
        Dim all = {a.Name, p.Name, c.Name, fuera.Name}
        ' With no search, the list shows all three of this event's registrants.
        Finds(b, all, a.Name, p.Name, c.Name)
        b.Choose("DRBusqueda", "nombre").Type("TXTCriterios", p.Name).Click("BTNBuscar")
        Finds(b, all, p.Name)
        ' The fee search takes the fee's Id from DRBTipo and finds p and c, who share c2.
        b.Choose("DRBusqueda", "cuota").Choose("DRBTipo", c2.ToString()).Click("BTNBuscar")
        Finds(b, all, p.Name, c.Name)
        b.Choose("DRBusqueda", "empresa").Type("TXTCriterios", empresa).Click("BTNBuscar")
        Finds(b, all, a.Name)
        ' Each flag search needs its box checked to find the registrants with that flag set.
        b.Choose("DRBusqueda", "contactado").Check("CHKBContactado").Click("BTNBuscar")
        Finds(b, all, a.Name)
        b.Choose("DRBusqueda", "pagado").Check("CHKBPagado").Click("BTNBuscar")
        Finds(b, all, p.Name)
        b.Choose("DRBusqueda", "confirmado").Check("CHKBConfirmado").Click("BTNBuscar")
        Finds(b, all, c.Name)
        ' The search stays through the next postback.
        b.Click("BTNGContactado", c.Name)
        Finds(b, all, c.Name)
        ' BTNCBusqueda clears the search, and the three show again.
        b.Click("BTNCBusqueda")
        Finds(b, all, a.Name, p.Name, c.Name)
    End Sub

    <Fact>
    Public Sub StaysTotalRoomPriceTimesNightsWithTheEventDatesByDefault()
        ' The event spans three nights.
        Dim ev = [Event](Client().Id, inicio:=#2031-03-10#, fin:=#2031-03-13#)
        Dim h = Rooms(ev.Id)
        Dim r = Registrant(ev.Id)
        Dim b = OnEvent(ev).Click("BTNMInscritos").Click("BTNeditar", r.Name).Click("BTNMuestraAlojamiento")
        Assert.True(b.Shown("Panel_alojamiento"))
        ' No dates are typed, so the stay takes the event's dates. The total is 3 nights × 50 =
        ' 150.
        b.Choose("DRHabitacion", h.Doble.ToString()).Check("CHKHInvitado").Click("BTNHNuevo")
        Dim s = Row("SELECT * FROM alojamiento WHERE inscrito = @p0 AND habitacion = @p1", r.Id, h.Doble)
        Assert.Equal(Of Object)(150D, s("total"))
        Assert.Equal(Of Object)(#2031-03-10#, s("llegada"))
        Assert.Equal(Of Object)(#2031-03-13#, s("salida"))
        Assert.Equal(Of Object)(ev.Id, s("evento"))
        Assert.True(CBool(s("invitado")))
        ' The stay grid names the room as the hotel, a dash and the room type.
        Assert.Contains(h.Hotel & "-Doble", b.Find("GRAlojamiento").TextContent)

        ' The suite stay covers two nights at 80, so 2 × 80 = 160.
        b.Choose("DRHabitacion", h.Suite.ToString()).Type("TXTHLlegada", "11/03/2031").Type("TXTHSalida", "13/03/2031").Click("BTNHNuevo")
        Dim suite = Row("SELECT * FROM alojamiento WHERE inscrito = @p0 AND habitacion = @p1", r.Id, h.Suite)
        Assert.Equal(Of Object)(160D, suite("total"))

        ' The double stay moves to the suite. The empty arrival box keeps the stored arrival, and
        ' the new departure leaves two nights: 2 × 80 = 160.
        b.Command("GRAlojamiento", "Editar", h.Hotel & "-Doble")
        b.Choose("DREHabitacion", h.Suite.ToString()).Type("TXTHELlegada", "").Type("TXTHESalida", "12/03/2031").Command("GRAlojamiento", "Guardar")
        s = Row("SELECT * FROM alojamiento WHERE Id = @p0", s("Id"))
        Assert.Equal(Of Object)(h.Suite, s("habitacion"))
        Assert.Equal(Of Object)(#2031-03-10#, s("llegada"))
        Assert.Equal(Of Object)(160D, s("total"))
        ' The suite stay is the only row showing that arrival date, so it alone is deleted; the
        ' moved stay remains.
        b.Command("GRAlojamiento", "Borrar", "11/03/2031")
        Assert.Equal(0, Count("alojamiento", "Id = @p0", suite("Id")))
        Assert.Equal(1, Count("alojamiento", "inscrito = @p0", r.Id))
    End Sub

    <Fact>
    Public Sub TripIsSavedWithItsTotalAndItsLegsAddedEditedDeleted()
        Dim ev = [Event](Client().Id)
        Dim r = Registrant(ev.Id)
        Dim b = OnEvent(ev).Click("BTNMInscritos").Click("BTNeditar", r.Name).Click("BTNMostrarViaje")
        Assert.True(b.Shown("Panel_viajes"))
        ' The total is billetes + coste + peaje = 100 + 20.5 + 5 = 125.5; kilometres are stored
        ' but not added.
        b.Type("TXTVBilletes", "100").Type("TXTVCoste", "20,5").Type("TXTVPeaje", "5").Type("TXTVKilometros", "120")
        b.Check("CHKVAavv").Check("CHKVEmitidos").Type("TXTVNotas", "ida y vuelta").Click("BTNVGuardar")
        Dim v = Row("SELECT * FROM viajes WHERE inscrito = @p0", r.Id)
        Assert.Equal(Of Object)(125.5D, v("total"))
        Assert.Equal(Of Object)(100D, v("precio"))
        Assert.Equal(Of Object)(20.5D, v("costek"))
        Assert.Equal(Of Object)(120, v("kilometros"))
        Assert.True(CBool(v("aavv")) AndAlso CBool(v("emitidos")) AndAlso Not CBool(v("escoje")))
        Assert.Equal(Of Object)(ev.Id, v("evento"))
        ' The total box shows the sum with a comma decimal.
        Assert.Equal("125,5", b.Value("TXTVTotal"))
        ' Raising the toll to 10 makes the total 100 + 20.5 + 10 = 130.5. The same row is updated,
        ' so the count stays 1.
        b.Type("TXTVPeaje", "10").Click("BTNVGuardar")
        Assert.Equal(Of Object)(130.5D, Row("SELECT total FROM viajes WHERE inscrito = @p0", r.Id)(0))
        Assert.Equal(Of Object)("ida y vuelta", Row("SELECT notas FROM viajes WHERE inscrito = @p0", r.Id)(0)) ' saved twice, no tabs gained
        Assert.Equal(1, Count("viajes", "inscrito = @p0", r.Id))

        ' BTNNViaje opens the second popup for a new leg.
        b.Click("BTNNViaje")
        Assert.True(b.Shown("Panel_Popup2"))
        b.Type("TXTTNOrigen", "Bilbao").Type("TXTTNDestino", "Madrid").Type("TXTTNSalida", "10/03/2031").Type("TXTTNLlegada", "10/03/2031")
        b.Choose("DRTNTransporte", "Tren").Type("TXTTNLocalizador", "LOC1").Click("BTNTNGuardar")
        ' Legs are stored in trallectos, tied to both the registrant and the event.
        Dim l = Row("SELECT * FROM trallectos WHERE inscrito = @p0", r.Id)
        Assert.Equal(Of Object)("Madrid", l("destino"))
        Assert.Equal(Of Object)("Tren", l("transporte"))
        Assert.Equal(Of Object)(#2031-03-10#, l("salida"))
        Assert.Equal(Of Object)(ev.Id, l("evento"))
        ' The edit changes the destination and transport, and the origin must be kept.
        b.Command("GRDtrayectos", "Editar", "Bilbao").Type("TXTTEDestino", "Sevilla").Choose("DRTTransporte", "Avión").Command("GRDtrayectos", "Guardar")
        l = Row("SELECT * FROM trallectos WHERE Id = @p0", l("Id"))
        Assert.Equal(Of Object)("Sevilla", l("destino"))
        Assert.Equal(Of Object)("Avión", l("transporte"))
        Assert.Equal(Of Object)("Bilbao", l("origen"))
        Assert.Contains("Sevilla", b.Find("GRDtrayectos").TextContent)
        ' Borrar on the row with that origin removes the registrant's only leg.
        b.Command("GRDtrayectos", "Borrar", "Bilbao")
        Assert.Equal(0, Count("trallectos", "inscrito = @p0", r.Id))
    End Sub

    <Fact>
    Public Sub PopupsShowOnlyTheChosenRegistrantAndAOneRoomStayIsEdited()
        Dim ev = [Event](Client().Id, inicio:=#2031-03-10#, fin:=#2031-03-12#)
        Dim hotel = Unique("Hotel")
        ' One room at 50 a night, so the stay grid and edit work with a single room.
        Dim room = Insert("habitaciones", "tipo", "Doble", "hotel", Insert("hoteles", "hotel", hotel), "evento", ev.Id, "Precio", 50D, "capacidad", 2)
        Dim eva = Registrant(ev.Id, "nombre", "Eva")
        Dim luis = Registrant(ev.Id, "nombre", "Luis", "movil", "600111222")
        ' Only Luis has a trip, with notes and aavv set, and only Eva has a stay, of 100.
        Insert("viajes", "inscrito", luis.Id, "evento", ev.Id, "precio", 90D, "notas", "tren", "aavv", True)
        Dim stay = Insert("alojamiento", "inscrito", eva.Id, "habitacion", room, "evento", ev.Id, "llegada", #2031-03-10#, "salida", #2031-03-12#, "total", 100D)
        Dim b = OnEvent(ev).Click("BTNMInscritos").Click("BTNeditar", luis.Name).Click("BTNMostrarViaje")
        ' Luis's edit shows his mobile, and his trip popup shows his notes.
        Assert.Equal("600111222", b.Value("TXTMovil"))
        Assert.Equal("tren", b.Value("TXTVNotas"))
        ' Luis's values stay in the popups' boxes: Eva's edit and trip must not show them.
        b.Click("BTNCerrarViajes").Click("BTNeditar", eva.Name)
        ' Eva's edit must show an empty mobile box rather than Luis's number.
        Assert.Equal("", b.Value("TXTMovil"))
        b.Click("BTNMostrarViaje")
        Assert.Equal("", b.Value("TXTVNotas") & b.Value("TXTVBilletes"))
        ' Luis's aavv box must not stay checked in Eva's trip popup.
        Assert.False(DirectCast(b.Find("CHKVAavv"), IHtmlInputElement).IsChecked)
        b.Click("BTNCerrarViajes").Click("BTNMuestraAlojamiento").Command("GRAlojamiento", "Editar", hotel & "-Doble")
        ' Moving departure one day earlier leaves one night: 1 × 50 = 50.
        b.Type("TXTHESalida", "11/03/2031").Command("GRAlojamiento", "Guardar")
        Assert.Equal(Of Object)(50D, Row("SELECT total FROM alojamiento WHERE Id = @p0", stay)(0))
    End Sub

    <Fact>
    Public Sub OlderRegistrantsPageAddsRegistrantsStaysAndLegs()
        Dim ev = [Event](Client().Id, inicio:=#2031-03-10#, fin:=#2031-03-12#)
        Dim h = Rooms(ev.Id)
        Dim t = Tipo(3)
        Dim cuota = Fee(ev.Id)
        Dim otra = Registrant(ev.Id)
        ' evento1.aspx with Clave chooses the event, and Default.2.aspx then lists that event's
        ' registrants.
        Dim b = Admin().Open("evento1.aspx?Clave=" & ev.Id).Open("Default.2.aspx").Click("BTNNuevo_Inscrito")
        Dim ap = Unique("Apellido")
        b.Type("TXTNombre", "Eva").Type("TXTApellidos", ap).Choose("DRCuota", cuota.ToString()).Choose("DRTipo", t.Id.ToString()).Click("BTNGuardar")
        Dim r = Row("SELECT * FROM inscritos WHERE apellidos = @p0", ap)
        Assert.Equal(Of Object)(ev.Id, r("evento"))
        Assert.Equal(Of Object)(cuota, r("cuota"))
        Assert.Equal(Of Object)(t.Id, r("tipo_usu"))
        ' BTNGPagado sets pagado for Eva's row.
        b.Click("BTNGPagado", ap)
        Assert.True(CBool(Row("SELECT pagado FROM inscritos WHERE Id = @p0", r("Id"))(0)))
        ' The paid search lists the paid, and stays through the next postback.
        b.Choose("DRBusqueda", "pagado").Click("BTNBuscar").Click("BTNGContactado", ap)
        ' Eva, who is paid, is listed even after the contactado toggle; otra, who is unpaid, is
        ' not.
        Finds(b, {ap, otra.Name}, ap)

        b.Click("BTNeditar", ap).Type("TXTEmpresa", "Acme").Click("BTNGuardar")
        Assert.Equal(Of Object)("Acme", Row("SELECT empresa FROM inscritos WHERE Id = @p0", r("Id"))(0))
        ' No dates are typed, so the stay spans the event's two nights in the suite: 2 × 80 = 160.
        b.Click("BTNeditar", ap).Click("BTNMuestraAlojamiento").Choose("DRHabitacion", h.Suite.ToString()).Click("BTNHNuevo")
        Assert.Equal(Of Object)(160D, Row("SELECT total FROM alojamiento WHERE inscrito = @p0", r("Id"))(0))
        ' A leg is saved with only an origin and a transport given.
        b.Click("BTNMostrarViaje").Click("BTNNViaje").Type("TXTTNOrigen", "Vitoria").Choose("DRTNTransporte", "Coche").Click("BTNTNGuardar")
        Assert.Equal(Of Object)("Coche", Row("SELECT transporte FROM trallectos WHERE inscrito = @p0", r("Id"))(0))
        Assert.Contains("Vitoria", b.Find("GRDtrayectos").TextContent)
    End Sub
End Class
