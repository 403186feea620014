''' <summary>
''' One test a job: each builds the job's record graph, sends it through BinaryFormatter as the
''' programs that share these records do, and checks what comes back.
''' </summary>
Public Class HandOverTests

    ''' <summary>
    ''' Serializes the value into memory, then rewinds the stream to the start so Deserialize reads
    ''' what was just written instead of the end. It casts the result back to T. Every test goes
    ''' through this helper, and any type in the graph that the formatter cannot serialize makes it
    ''' throw.
    ''' </summary>
    Private Shared Function RoundTrip(Of T)(value As T) As T
        Using stream As New MemoryStream()
            Dim formatter As New BinaryFormatter()
            formatter.Serialize(stream, value)
            stream.Position = 0
            Return DirectCast(formatter.Deserialize(stream), T)
        End Using
    End Function

    <Fact>
    Public Sub MobileSalesOrderKeepsItsClientPeopleLinesAndPayments()
        ' The line carries both a Product and a price-list entry, so objects nested two levels
        ' below the order are checked along with the order's own fields.
        Dim line As New DetPedidoMovil With {.IdPedido = 7, .IdProducto = "P1", .Cantidad = 3, .Precio = 2.5, .SubTotal = 7.5,
            .product = New Product With {.IdProducto = "P1", .descripcion = "Cafe"},
            .priceListProduct = New ListaPrecioProducto With {.idProducto = "P1", .precio = 2.5D}}
        line.StatusType = Enumerator.StatusType.Insert
        ' Saldo is set by hand to Monto minus Pagado, 7.5 - 5 = 2.5. The test checks only that it
        ' comes back unchanged, not that it is recomputed.
        Dim pedido As New PedidoMovil With {.IdPedido = 7, .IdMotivo = 4, .IdVendedor = "V1", .Monto = 7.5D, .Pagado = 5D, .Saldo = 2.5D,
            .Cliente = New Clientes With {.IdCliente = "C1", .nombre = "Ana"},
            .Motivo = New Motivo With {.IdMotivo = 4, .Descripcion = "Venta"},
            .Vendedor = New VendedorDistribucion With {.IdVendedor = "V1", .nombre = "Luis"},
            .Transportista = New Transportista With {.IdTransportista = "T1", .nombre = "Rosa"},
            .collectionDetPedidosMobil = New List(Of DetPedidoMovil) From {line},
            .collectionPagos = New List(Of PagoCliente) From {New PagoCliente With {.IdPago = 1, .Monto = 5}},
            .resumePagos = New PagoCliente With {.Monto = 5}}

        Dim copy = RoundTrip(pedido)

        Assert.Equal(7L, copy.IdPedido)
        Assert.Equal(2.5D, copy.Saldo)
        Assert.Equal("Ana", copy.Cliente.nombre)
        Assert.Equal("Venta", copy.Motivo.Descripcion)
        Assert.Equal("Luis", copy.Vendedor.nombre)
        Assert.Equal("Rosa", copy.Transportista.nombre)
        ' Assert.Single fails unless the list holds exactly one element and then returns that
        ' element, so it checks both the count and the contents of the copied collection.
        Dim copiedLine = Assert.Single(copy.collectionDetPedidosMobil)
        Assert.Equal(7.5, copiedLine.SubTotal)
        Assert.Equal(Enumerator.StatusType.Insert, copiedLine.StatusType)
        Assert.Equal("Cafe", copiedLine.product.descripcion)
        Assert.Equal(2.5D, copiedLine.priceListProduct.precio)
        Assert.Equal(5.0, Assert.Single(copy.collectionPagos).Monto)
        ' resumePagos is a PagoCliente separate from the one in collectionPagos, so both paths to
        ' a payment are asserted.
        Assert.Equal(5.0, copy.resumePagos.Monto)
    End Sub

    <Fact>
    Public Sub MobileOrderKeepsItsLines()
        ' The detail line keeps its default status, so only the identifying fields and the header
        ' values are asserted.
        Dim order As New OrderMobile With {.IdPedido = 9, .cliente = "Ana", .total = 12.3D,
            .collectionDetailOrder = New List(Of DetPedidoMovil) From {New DetPedidoMovil With {.IdPedido = 9, .IdProducto = "P2", .Cantidad = 2}}}

        Dim copy = RoundTrip(order)

        ' 12.3D is a Decimal literal, so the total is compared exactly, with no floating-point
        ' rounding.
        Assert.Equal(12.3D, copy.total)
        Assert.Equal("Ana", copy.cliente)
        Dim line = Assert.Single(copy.collectionDetailOrder)
        Assert.Equal(9L, line.IdPedido)
        Assert.Equal("P2", line.IdProducto)
    End Sub

    <Fact>
    Public Sub LocalInvoiceKeepsItsLinesDosageAndHeader()
        Dim factura As New FacturaLocal With {.IdFactura = 3, .IdDosificacion = 2, .TotalFactura = 20D,
            .collectionDetFacturasLocal = New List(Of DetFacturaLocal) From {
                New DetFacturaLocal With {.IdDetFactura = 1, .IdFactura = 3, .IdProducto = "P1", .Cantidad = 4D, .Precio = 5D, .SubTotal = 20D}}}
        ' Related records go out together in one object array. The formatter keeps the array's
        ' order, so each element is read back by index and cast to the type it was sent as.
        Dim sent As Object() = {factura,
            New Dosificacion With {.IdDosificacion = 2, .NroAutorizacion = 123456789L, .Llave = "K"},
            New Dossage With {.IdDosificacion = "2", .NroActual = "10", .Estado = True},
            New Print With {.Nombre = "Distribuidora", .NIT = "1020"}}

        Dim copy = RoundTrip(sent)

        Dim invoice = DirectCast(copy(0), FacturaLocal)
        Assert.Equal(20D, invoice.TotalFactura)
        Dim line = Assert.Single(invoice.collectionDetFacturasLocal)
        Assert.Equal(3L, line.IdFactura)
        Assert.Equal(20D, line.SubTotal)
        Assert.Equal(123456789L, DirectCast(copy(1), Dosificacion).NroAutorizacion)
        ' Dossage holds its id and current number as strings, unlike Dosificacion, so its
        ' assertion compares text.
        Assert.Equal("10", DirectCast(copy(2), Dossage).NroActual)
        Assert.Equal("1020", DirectCast(copy(3), Print).NIT)
    End Sub

    <Fact>
    Public Sub PurchaseKeepsItsLines()
        Dim compra As New Compras With {.IdCompra = 5, .MontoCompra = 7.5D,
            .lstCompraDetail = New List(Of DetailCompras) From {New DetailCompras With {.IdCompra = 5, .IdProducto = "P1", .SubTotal = 7.5D}}}
        ' A non-default status is set so the test shows the flag itself survives, not just its
        ' initial value.
        compra.StatusType = Enumerator.StatusType.Update

        Dim copy = RoundTrip(compra)

        Assert.Equal(7.5D, copy.MontoCompra)
        Assert.Equal(Enumerator.StatusType.Update, copy.StatusType)
        Dim line = Assert.Single(copy.lstCompraDetail)
        Assert.Equal("P1", line.IdProducto)
        Assert.Equal(7.5D, line.SubTotal)
    End Sub

    <Fact>
    Public Sub QuoteKeepsItsLinesAndAMissingNumber()
        ' NroDoc starts with no value. The asserts below need it to come back null and, once set
        ' to 0, to come back as 0, so a missing number and zero must stay distinct.
        Dim proforma As New Proformas With {.IdProforma = 6, .Monto = 10D, .NroDoc = Nothing,
            .collectionDetProforma = New List(Of DetProformas) From {New DetProformas With {.IdProforma = 6, .IdProducto = "P3", .Precio = 10}}}

        Dim copy = RoundTrip(proforma)

        Assert.Null(copy.NroDoc)
        Assert.Equal(10D, copy.Monto)
        Assert.Equal("P3", Assert.Single(copy.collectionDetProforma).IdProducto)
        ' The second trip starts from the changed original, so zero is checked on its own, apart
        ' from the missing value.
        proforma.NroDoc = 0
        Assert.Equal(0L, RoundTrip(proforma).NroDoc)
    End Sub

    <Fact>
    Public Sub StockCountKeepsItsLines()
        Dim inventario As New InventarioMobil With {.IdRegistro = 8, .IdAlmacen = "A1",
            .lstDetailInventarioMobil = New List(Of DetInventarioMobil) From {New DetInventarioMobil With {.IdRegistro = 8, .IdProducto = "P4", .Cantidad = 12}}}

        Dim copy = RoundTrip(inventario)

        Assert.Equal("A1", copy.IdAlmacen)
        Dim line = Assert.Single(copy.lstDetailInventarioMobil)
        Assert.Equal("P4", line.IdProducto)
        Assert.Equal(12.0, line.Cantidad)
    End Sub

    <Fact>
    Public Sub StockTransferKeepsItsLines()
        Dim traspaso As New Traspaso With {.IdTraspaso = 2, .IdAlmacenOri = "A1", .IdAlmacenDes = "A2",
            .collectionDetTraspaso = New List(Of DetailTraspaso) From {New DetailTraspaso With {.IdTraspaso = 2, .IdProducto = "P5", .Cantidad = 6, .Recibido = 5}}}

        Dim copy = RoundTrip(traspaso)

        Assert.Equal("A2", copy.IdAlmacenDes)
        Dim line = Assert.Single(copy.collectionDetTraspaso)
        ' Cantidad and Recibido are given different values, 6 and 5, so swapping the two fields
        ' would fail the test.
        Assert.Equal(6.0, line.Cantidad)
        Assert.Equal(5.0, line.Recibido)
    End Sub

    <Fact>
    Public Sub CollectionRecordsKeepTheirValues()
        ' Seven collection-related records travel in one graph, and the first nests a Clientes so
        ' a referenced object inside a record is checked too.
        Dim sent As Object() = {
            New CobrosPendientes With {.idCobroPendiente = 1, .monto = 15.5, .Cliente = New Clientes With {.IdCliente = "C1"}},
            New MCobrosPendientes With {.idCobrador = "K1", .cobrado = 40},
            New QuasadexCobros With {.idVenta = 3, .montoSaldo = 60},
            New QuasadexPagos With {.IdCobrador = 4, .Monto = 25},
            New PagoCliente With {.IdVenta = 3, .Monto = 40},
            New Cobrador With {.idCobrador = "K1", .imei = "0123"},
            New CobradorWeb With {.IdVendedor = "V1", .email = "v@x.bo"}}

        Dim copy = RoundTrip(sent)

        Dim cobro = DirectCast(copy(0), CobrosPendientes)
        Assert.Equal(15.5, cobro.monto)
        Assert.Equal("C1", cobro.Cliente.IdCliente)
        Assert.Equal(40.0, DirectCast(copy(1), MCobrosPendientes).cobrado)
        Assert.Equal(60.0, DirectCast(copy(2), QuasadexCobros).montoSaldo)
        Assert.Equal(25.0, DirectCast(copy(3), QuasadexPagos).Monto)
        Assert.Equal(40.0, DirectCast(copy(4), PagoCliente).Monto)
        Assert.Equal("0123", DirectCast(copy(5), Cobrador).imei)
        Assert.Equal("v@x.bo", DirectCast(copy(6), CobradorWeb).email)
    End Sub

    <Fact>
    Public Sub CatalogueAndClientRecordsKeepTheirValues()
        ' Thirteen catalogue and client records, one distinguishing field each, are read back by
        ' index in the same order they were sent.
        Dim sent As Object() = {
            New Product With {.IdProducto = "P1", .precioVenta = 2.5},
            New ProductLocal With {.IdProducto = "P2", .Impresora = "Cocina"},
            New ProductoFoto With {.IdProducto = "P3", .Foto = "p3.jpg"},
            New MsGrupos With {.IdGrupo = "G1"},
            New Stock With {.IdProducto = "P1", .stock = 14},
            New ListaPrecio With {.idTabla = 2, .descripcion = "Mayor"},
            New ListaPrecioProducto With {.idProducto = "P1", .factorB = 1.2D},
            New Customer With {.IdCliente = "C2", .correo = "c@x.bo"},
            New Clientes With {.IdCliente = "C1", .IdTablaPrecio = 2},
            New ClienteVenta With {.nit = "555"},
            New ClientesDistribucion With {.IdCliente = "C3", .IdRuta = 7},
            New ProgramacionCliente With {.IdRegistro = 1, .IdCliente = "C3"},
            New UserImei With {.IdUsuario = "U1", .imei = "0099"}}

        Dim copy = RoundTrip(sent)

        Assert.Equal(2.5, DirectCast(copy(0), Product).precioVenta)
        Assert.Equal("Cocina", DirectCast(copy(1), ProductLocal).Impresora)
        Assert.Equal("p3.jpg", DirectCast(copy(2), ProductoFoto).Foto)
        Assert.Equal("G1", DirectCast(copy(3), MsGrupos).IdGrupo)
        Assert.Equal(14.0, DirectCast(copy(4), Stock).stock)
        Assert.Equal("Mayor", DirectCast(copy(5), ListaPrecio).descripcion)
        Assert.Equal(1.2D, DirectCast(copy(6), ListaPrecioProducto).factorB)
        Assert.Equal("c@x.bo", DirectCast(copy(7), Customer).correo)
        Assert.Equal(2, DirectCast(copy(8), Clientes).IdTablaPrecio)
        Assert.Equal("555", DirectCast(copy(9), ClienteVenta).nit)
        Assert.Equal(7, DirectCast(copy(10), ClientesDistribucion).IdRuta)
        Assert.Equal("C3", DirectCast(copy(11), ProgramacionCliente).IdCliente)
        Assert.Equal("0099", DirectCast(copy(12), UserImei).imei)
    End Sub

    <Fact>
    Public Sub ReportRecordsKeepTheirValues()
        ' Disponible 10 minus Pedidos 4 matches Saldo 6, but the test checks only that Saldo
        ' survives as sent.
        Dim sent As Object() = {
            New ReporteDisponible With {.IdProducto = "P1", .Disponible = 10D, .Pedidos = 4D, .Saldo = 6D},
            New CantVentas With {.IdProducto = "P1", .Cantidad = 3, .PrecioProduct = 2.5D},
            New HistPedidos With {.TotalPedidos = 12, .TotalMonto = 340.5}}

        Dim copy = RoundTrip(sent)

        Assert.Equal(6D, DirectCast(copy(0), ReporteDisponible).Saldo)
        Dim ventas = DirectCast(copy(1), CantVentas)
        Assert.Equal(3, ventas.Cantidad)
        Assert.Equal(2.5D, ventas.PrecioProduct)
        Assert.Equal(340.5, DirectCast(copy(2), HistPedidos).TotalMonto)
    End Sub

    <Fact>
    Public Sub StatusTypeAndItsFieldAreOneValueOnEveryRecord()
        ' Uses reflection to find every type in the records' assembly with a public field named
        ' enuStatusType, and expects exactly 14. Adding or removing such a record changes the
        ' count and fails the test. Each type also needs a public parameterless constructor for
        ' Activator.CreateInstance.
        Dim records = GetType(PedidoMovil).Assembly.GetTypes().Where(Function(t) t.GetField("enuStatusType") IsNot Nothing).ToList()
        Assert.Equal(14, records.Count)
        For Each recordType In records
            Dim record = Activator.CreateInstance(recordType)
            Dim field = recordType.GetField("enuStatusType")
            Dim statusProperty = recordType.GetProperty("StatusType")
            ' A newly created record reports NoAction before anything sets its status.
            Assert.Equal(Enumerator.StatusType.NoAction, CType(statusProperty.GetValue(record), Enumerator.StatusType))
            ' Writing the property must show in the field, and writing the field must show through
            ' the property after a round trip. So the two hold one stored value, and the field is
            ' what the formatter carries.
            statusProperty.SetValue(record, Enumerator.StatusType.Delete)
            Assert.Equal(Enumerator.StatusType.Delete, CType(field.GetValue(record), Enumerator.StatusType))
            field.SetValue(record, Enumerator.StatusType.Update)
            Assert.Equal(Enumerator.StatusType.Update, CType(statusProperty.GetValue(RoundTrip(record)), Enumerator.StatusType))
        Next
        ' These asserts pin the underlying numbers of several enum members, so renumbering any of
        ' these Enumerator values fails here.
        Assert.Equal(1L, CLng(Enumerator.TipoCliente.Proveedor))
        Assert.Equal(41L, CLng(Enumerator.Day.Lunes))
        Assert.Equal(46L, CLng(Enumerator.Day.Sabado))
        Assert.Equal(CByte(3), CByte(Enumerator.StatusType.Delete))
    End Sub

End Class
