' Jobs 14 to 17: hotels and rooms, user types, users, reports.
Public Class AdminTests

    ''' <summary>The cells of the first table row whose text holds text.</summary>
    Function Cells(b As Browser, text As String) As String()
        ' Takes the first row with no row nested inside it, so a layout table that wraps a grid
        ' cannot match in place of the grid row itself. Each td's text is trimmed, so a row
        ' reading "Bilbao | 2" gives {"Bilbao", "2"}.
        Dim tr = b.Doc.QuerySelectorAll("tr").FirstOrDefault(Function(r) r.QuerySelector("tr") Is Nothing AndAlso r.TextContent.Contains(text))
        Assert.True(tr IsNot Nothing, $"no row with {text}: {b.Text}")
        Return tr.QuerySelectorAll("td").Select(Function(c) c.TextContent.Trim()).ToArray()
    End Function

    ''' <summary>
    ''' Uses two events so that a room's event can be moved from one to the other. A hotel with no
    ''' rooms checks that the room grid is not carried over between edits.
    ''' </summary>
    <Fact>
    Public Sub HotelsAndTheirRoomsAreAddedEditedAndDeleted()
        Dim ev = [Event](Client().Id), otro = [Event](Client().Id)
        Dim vacio = Unique("Hotel")
        Insert("hoteles", "hotel", vacio)
        ' The last hotel is gone, so the next one's Id is not the last one's plus one.
        Query("DELETE FROM hoteles WHERE Id = @p0", Insert("hoteles", "hotel", Unique("Hotel")))
        ' The new-hotel button only shows the popup panel; nothing is saved until BTNGuardar.
        Dim b = Admin().Open("hoteles.aspx").Click("BTNNuevo_hotel")
        Assert.True(b.Shown("Panel_Popup"))
        Dim name = Unique("Hotel")
        b.Type("TXTHotel", name).Choose("RCategoria", "4").Type("TXTPoblacion", "Bilbao").Click("BTNGuardar")
        b.Type("TXTWeb", "hotel.es").Click("BTNGuardar")
        Dim h = Row("SELECT * FROM hoteles WHERE hotel = @p0", name)
        ' Assert.Equal(Of Object) compares the boxed column value, so the type must match as well
        ' as the value: Integer 4, not "4".
        Assert.Equal(Of Object)(4, h("estrellas"))
        Assert.Equal(Of Object)("Bilbao", h("poblacion"))
        Assert.Equal(Of Object)("hotel.es", h("web"))
        Assert.Contains(name, b.Find("GRDHoteles").TextContent)

        b.Click("BTNeditar", name)
        Assert.Equal(name, b.Value("TXTHotel"))
        ' The star rating must come back as the checked attribute on the matching radio, rendered
        ' by the server.
        Assert.True(b.Doc.QuerySelectorAll("input[type=radio][checked]").Any(Function(r) r.GetAttribute("value") = "4"))
        b.Choose("RCategoria", "5").Type("TXTTelefono", "944000000").Type("TXTPoblacion", "").Click("BTNGuardar")
        h = Row("SELECT * FROM hoteles WHERE Id = @p0", h("Id"))
        Assert.Equal(Of Object)(5, h("estrellas"))
        Assert.Equal(Of Object)("944000000", h("telefono"))
        Assert.Equal(Of Object)(DBNull.Value, h("poblacion"))
        Assert.Equal(1, Count("hoteles", "hotel = @p0", name))

        ' The new-room fields live in the hotel popup. The event list is chosen by the event's Id,
        ' which is its option value.
        b.Type("TXTNTipo", "Doble").Type("TXTNCapacidad", "2").Type("TXTNPrecio", "75").Choose("DRNEvento", ev.Id.ToString()).Click("BTNNuevaHabitacion")
        Dim hab = Row("SELECT * FROM habitaciones WHERE hotel = @p0", h("Id"))
        Assert.Equal(Of Object)("Doble", hab("tipo"))
        Assert.Equal(Of Object)(2, hab("capacidad"))
        ' Price columns are money and come back as Decimal, hence 75D.
        Assert.Equal(Of Object)(75D, hab("Precio"))
        Assert.Equal(Of Object)(ev.Id, hab("evento"))
        Assert.Contains(ev.Name, b.Find("GRDEHabitaciones").TextContent)
        ' The row is found by the text "Doble". Guardar is searched across all grid rows, which
        ' works because only the edited row shows it.
        b.Command("GRDEHabitaciones", "Editar", "Doble").Type("TXTHPrecio", "90").Choose("DRHEvento", otro.Id.ToString()).Command("GRDEHabitaciones", "Guardar")
        hab = Row("SELECT * FROM habitaciones WHERE Id = @p0", hab("Id"))
        Assert.Equal(Of Object)(90D, hab("Precio"))
        Assert.Equal(Of Object)(otro.Id, hab("evento"))
        Assert.Equal(Of Object)("Doble", hab("tipo"))
        b.Command("GRDEHabitaciones", "Borrar", "Doble")
        Assert.Equal(0, Count("habitaciones", "Id = @p0", hab("Id")))

        ' Adds the room straight to the database, so the page only sees it on its next load.
        Insert("habitaciones", "tipo", "Suite", "hotel", h("Id"), "evento", ev.Id, "Precio", 120D)
        ' A hotel without rooms shows none, not those of the hotel edited before.
        Assert.Contains("Suite", b.Open("hoteles.aspx").Click("BTNeditar", name).Find("GRDEHabitaciones").TextContent)
        b.Click("BTNeditar", vacio)
        ' Passes whether the room grid is absent or present but empty of the other hotel's room.
        Assert.False(b.Has("GRDEHabitaciones") AndAlso b.Find("GRDEHabitaciones").TextContent.Contains("Suite"))
        b.Open("hoteles.aspx").Command("GRDHoteles", "Borrar", name)
        Assert.Equal(0, Count("hoteles", "Id = @p0", h("Id")))
        ' Deleting a hotel must also remove its rooms.
        Assert.Equal(0, Count("habitaciones", "hotel = @p0", h("Id")))
        Assert.DoesNotContain(name, b.Text)
    End Sub

    <Fact>
    Public Sub UserTypesAreAddedEditedWithEmptyFieldsKeptCancelledAndDeleted()
        Dim b = Admin().Open("tipos_usu.aspx")
        Dim name = Unique("Tipo")
        ' Añadir sits in the grid's footer row, so no row text is given. Permission 2 shows as
        ' "coordinador" in the row, and the colour goes into the row's inline style.
        b.Type("TXTNuevoTipo", name).Type("TXTNuevoColor", "ABCDEF").Choose("DRPermiso", "2").Command("GRDTipos", "Añadir")
        Dim t = Row("SELECT * FROM tipos WHERE tipo = @p0", name)
        Assert.Equal(Of Object)("ABCDEF", t("color"))
        Assert.Equal(Of Object)(2, t("permisos"))
        Dim fila = b.Rows("GRDTipos", name).Single()
        Assert.Contains("coordinador", fila.TextContent)
        Assert.Contains("ABCDEF", fila.GetAttribute("style"), StringComparison.OrdinalIgnoreCase)

        ' Update with the name left empty: the stored name stays.
        b.Command("GRDTipos", "Editar", name)
        Assert.Equal(name, b.Value("TXTTipo"))
        ' Sends a blank name together with a new colour and permission 3. Only the blank name must
        ' be ignored.
        b.Type("TXTTipo", "").Type("TXTColor", "123456").Choose("DRPermisos", "3").Command("GRDTipos", "Guardar")
        t = Row("SELECT * FROM tipos WHERE Id = @p0", t("Id"))
        Assert.Equal(Of Object)(name, t("tipo"))
        Assert.Equal(Of Object)("123456", t("color"))
        Assert.Equal(Of Object)(3, t("permisos"))
        Assert.Contains("inscrito", b.Rows("GRDTipos", name).Single().TextContent)

        b.Command("GRDTipos", "Editar", name).Type("TXTColor", "000000").Command("GRDTipos", "Cancelar")
        ' TXTColor only exists while a row is in edit mode, so its absence shows the cancel closed
        ' the row.
        Assert.False(b.Has("TXTColor"))
        Assert.Equal(Of Object)("123456", Row("SELECT color FROM tipos WHERE Id = @p0", t("Id"))(0))
        b.Command("GRDTipos", "Borrar", name)
        Assert.Equal(0, Count("tipos", "Id = @p0", t("Id")))
        Assert.DoesNotContain(name, b.Text)
    End Sub

    <Fact>
    Public Sub UserTypesSortByAColumnAndASecondClickReverses()
        ' The names sort a before z, while their permissions (3 and 1) sort the other way. This
        ' lets one check tell which column the grid is sorted by and in which direction.
        Dim a = Unique("TipoA"), z = Unique("TipoZ")
        Insert("tipos", "tipo", a, "permisos", 3)
        Insert("tipos", "tipo", z, "permisos", 1)
        Dim b = Admin().Open("tipos_usu.aspx")
        ' Reads b.Text again on each call, so it always reflects the page after the latest
        ' postback.
        Dim AFirst = Function() b.Text.IndexOf(a) < b.Text.IndexOf(z)
        ' The first click sorts ascending, putting TipoA before TipoZ.
        b.Command("GRDTipos", "Sort$tipo")
        Assert.True(AFirst())
        b.Command("GRDTipos", "Sort$tipo")
        Assert.False(AFirst())
        ' Edit opens the row clicked in the sorted grid.
        Assert.Equal(z, b.Command("GRDTipos", "Editar", z).Value("TXTTipo"))
        ' By permission ascending, z (1) comes before a (3). The second click reverses this.
        b.Command("GRDTipos", "Cancelar").Command("GRDTipos", "Sort$permisos")
        Assert.False(AFirst())
        b.Command("GRDTipos", "Sort$permisos")
        Assert.True(AFirst())
        ' A type added after a sort is in the next one.
        Dim nuevo = Unique("TipoN")
        b.Type("TXTNuevoTipo", nuevo).Choose("DRPermiso", "2").Command("GRDTipos", "Añadir").Command("GRDTipos", "Sort$tipo")
        Assert.Contains(nuevo, b.Text)
    End Sub

    <Fact>
    Public Sub UsersAreAddedWithAGeneratedPasswordFoundEditedAndDeleted()
        Dim t = Tipo(2)
        Dim b = Admin().Open("usuarios.aspx").Click("BTNNuevo_Usuario")
        Assert.True(b.Shown("Panel_Popup"))
        b.Click("BTNGenerar")
        Dim clave = b.Value("TXTClave")
        Assert.InRange(clave.Length, 8, 10)
        Dim nif = Unique("U"), ap = Unique("Apellido"), area = Unique("Area")
        b.Type("TXTCif", nif).Type("TXTMail", nif & "@prueba.es").Type("TXTNombre", "Pedro").Type("TXTApellidos", ap).Type("TXTArea", area).Type("TXTMovil", "699000000")
        b.Choose("DRTipo", t.Id.ToString()).Click("BTNGuardar")
        ' In usuarios the NIF is the Id.
        Dim u = Row("SELECT * FROM usuarios WHERE Id = @p0", nif)
        Assert.Equal(Of Object)(clave, u("clave"))
        Assert.Equal(Of Object)(nif & "@prueba.es", u("email"))
        Assert.Equal(Of Object)(t.Id, u("tipo"))
        Assert.Equal(Of Object)(area, u("area"))
        Assert.Contains(t.Name, b.Rows("GRDUsuarios", "Pedro " & ap).Single().TextContent)

        b.Click("BTNeditar", ap)
        Assert.Equal(nif & "@prueba.es", b.Value("TXTMail"))
        b.Type("TXTTelefono", "600111222").Type("TXTMovil", "").Click("BTNGuardar")
        Assert.Equal(Of Object)("600111222", Row("SELECT telefono FROM usuarios WHERE Id = @p0", nif)(0))
        Assert.Equal(Of Object)(DBNull.Value, Row("SELECT movil FROM usuarios WHERE Id = @p0", nif)(0))
        Assert.Equal(Of Object)(clave, Row("SELECT clave FROM usuarios WHERE Id = @p0", nif)(0))

        For Each search In {("nif", nif), ("apellidos", ap.Substring(3)), ("area", area.Substring(2))}
            b.Choose("DRBusqueda", search.Item1).Type("TXTCriterios", search.Item2).Click("BTNBuscar")
            Assert.Contains(ap, b.Find("GRDUsuarios").TextContent)
            Assert.DoesNotContain("Beldaria", b.Find("GRDUsuarios").TextContent)
        Next
        b.Choose("DRBusqueda", "tipo").Choose("DRBTipo", t.Id.ToString()).Click("BTNBuscar")
        ' Rows with a td are data rows, so the header row (th cells) is not counted.
        Assert.Single(b.Rows("GRDUsuarios"), Function(r) r.QuerySelector("td") IsNot Nothing)
        Assert.Contains(ap, b.Find("GRDUsuarios").TextContent)
        b.Click("BTNCBusqueda")
        Assert.Contains("Beldaria", b.Find("GRDUsuarios").TextContent)

        b.Command("GRDUsuarios", "Borrar", ap)
        Assert.Equal(0, Count("usuarios", "Id = @p0", nif))
        Assert.DoesNotContain(ap, b.Text)
    End Sub

    <Fact>
    Public Sub ReportsCountRegistrantsByTownAndStaysByHotelForATypeAndDates()
        ' The report is filtered by this type, so registrants of other types must not be counted.
        Dim t = Tipo(3)
        Dim ev = [Event](Client().Id, inicio:=#2029-06-01#)
        Dim pueblo = Unique("Pueblo"), otro = Unique("Pueblo")
        ' Two registrants of type t are in pueblo and one in otro. The registrant of type Id 3 in
        ' pueblo must be left out, so pueblo counts 2, not 3.
        Dim r1 = Registrant(ev.Id, "tipo_usu", t.Id, "poblacion", pueblo)
        Dim r2 = Registrant(ev.Id, "tipo_usu", t.Id, "poblacion", pueblo)
        Registrant(ev.Id, "tipo_usu", t.Id, "poblacion", otro)
        Registrant(ev.Id, "tipo_usu", 3, "poblacion", pueblo)
        Dim hotel = Unique("Hotel")
        ' The nested Insert returns the new hotel's Id, which links the room to it.
        Dim hab = Insert("habitaciones", "tipo", "Doble", "hotel", Insert("hoteles", "hotel", hotel), "evento", ev.Id, "Precio", 50D)
        ' The two stays total 100 + 50 = 150 across 2 stays for the hotel.
        Insert("alojamiento", "inscrito", r1.Id, "habitacion", hab, "evento", ev.Id, "total", 100D)
        Insert("alojamiento", "inscrito", r2.Id, "habitacion", hab, "evento", ev.Id, "total", 50D)

        Dim b = Admin().Open("WFRAPoblacion.aspx")
        ' By default the dates cover the current year, as dd/MM/yyyy.
        Assert.Equal("01/01/" & Now.Year, b.Value("TXTFInicio"))
        Assert.Equal("31/12/" & Now.Year, b.Value("TXTFFin"))
        b.Choose("DropDownList1", t.Id.ToString()).Type("TXTFInicio", "01/01/2029").Type("TXTFFin", "31/12/2029").Click("BTNBuscar")
        Assert.Equal({pueblo, "2"}, Cells(b, pueblo))
        Assert.Equal({otro, "1"}, Cells(b, otro))
        ' A start date after the event's start of 1 June 2029 excludes all of its registrants.
        b.Type("TXTFInicio", "01/07/2029").Click("BTNBuscar")
        Assert.DoesNotContain(pueblo, b.Text)

        b.Open("WFRAlojamiento.aspx").Choose("DropDownList1", t.Id.ToString()).Type("TXTFInicio", "01/01/2029").Type("TXTFFin", "31/12/2029").Click("BTNBuscar")
        Dim fila = Cells(b, hotel)
        Assert.Equal("2", fila(1))
        ' StartsWith leaves room for any decimal formatting the page puts after 150.
        Assert.StartsWith("150", fila(2))
    End Sub
End Class
