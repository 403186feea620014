''' <summary>
''' Hands a mobile sales order over as the calling programs do: fills it, writes it to a file with
''' BinaryFormatter, reads it back and prints the copy.
''' </summary>
Module Program

    Function Main(args As String()) As Integer
        If args.Length <> 1 Then
            Console.WriteLine("usage: Example <file>  (writes a mobile sales order to the file and reads it back)")
            Return 1
        End If

        ' Both lines belong to order 1001, and each carries its own Product whose IdProducto
        ' repeats the line's, because the printout reads the code and description from the product
        ' rather than from the line.
        Dim lines As New List(Of DetPedidoMovil) From {
            New DetPedidoMovil With {.IdPedido = 1001, .IdProducto = "CAF-250", .Cantidad = 3, .Precio = 2.5,
                .product = New Product With {.IdProducto = "CAF-250", .descripcion = "Cafe molido 250 g"}},
            New DetPedidoMovil With {.IdPedido = 1001, .IdProducto = "AZU-1K", .Cantidad = 2, .Precio = 1.75,
                .product = New Product With {.IdProducto = "AZU-1K", .descripcion = "Azucar 1 kg"}}}
        ' SubTotal is worked out here, not set by hand: 3 x 2.5 gives 7.5 and 2 x 1.75 gives 3.5,
        ' and every line is flagged Insert.
        For Each line In lines
            line.SubTotal = line.Cantidad * line.Precio
            line.StatusType = Enumerator.StatusType.Insert
        Next
        Dim pago As New PagoCliente With {.IdPago = 1, .IdVenta = 1001, .Monto = 8, .TipoPago = "Efectivo"}
        Dim pedido As New PedidoMovil With {.IdPedido = 1001, .IdCliente = "CLI-7", .IdVendedor = "VEN-2", .IdMotivo = 1,
            .Cliente = New Clientes With {.IdCliente = "CLI-7", .nombre = "Tienda La Esquina"},
            .Vendedor = New VendedorDistribucion With {.IdVendedor = "VEN-2", .nombre = "Luis Rojas"},
            .Transportista = New Transportista With {.IdTransportista = "TRA-5", .nombre = "Rosa Flores"},
            .Motivo = New Motivo With {.IdMotivo = 1, .Descripcion = "Venta"},
            .collectionDetPedidosMobil = lines,
            .collectionPagos = New List(Of PagoCliente) From {pago}}
        ' The header totals follow from the lines: Monto is 7.5 + 3.5 = 11, Pagado takes the
        ' single payment of 8, and Saldo is 11 - 8 = 3.
        pedido.Monto = CDec(lines.Sum(Function(line) line.SubTotal))
        pedido.Pagado = CDec(pago.Monto)
        pedido.Saldo = pedido.Monto - pedido.Pagado
        pedido.StatusType = Enumerator.StatusType.Insert

        Dim formatter As New BinaryFormatter()
        ' File.Create replaces any file already at the path, and the Using block closes it before
        ' the same path is opened again for reading.
        Using stream = File.Create(args(0))
            formatter.Serialize(stream, pedido)
        End Using
        Dim copy As PedidoMovil
        Using stream = File.OpenRead(args(0))
            ' DirectCast throws if the root object read from the file is not a PedidoMovil.
            copy = DirectCast(formatter.Deserialize(stream), PedidoMovil)
        End Using

        ' All output comes from the deserialized copy, so it shows what survived the trip. The
        ' nested client, seller, carrier, motive and product objects are read without null checks,
        ' so each must come back set.
        Console.WriteLine("Pedido {0} ({1})", copy.IdPedido, copy.StatusType)
        Console.WriteLine("Cliente: {0} {1}", copy.Cliente.IdCliente, copy.Cliente.nombre)
        Console.WriteLine("Vendedor: {0} {1}", copy.Vendedor.IdVendedor, copy.Vendedor.nombre)
        Console.WriteLine("Transportista: {0} {1}", copy.Transportista.IdTransportista, copy.Transportista.nombre)
        Console.WriteLine("Motivo: {0} {1}", copy.Motivo.IdMotivo, copy.Motivo.Descripcion)
        For Each line In copy.collectionDetPedidosMobil
            Console.WriteLine("  {0} {1}: {2} x {3:0.00} = {4:0.00} ({5})", line.product.IdProducto, line.product.descripcion,
                              line.Cantidad, line.Precio, line.SubTotal, line.StatusType)
        Next
        Console.WriteLine("Monto: {0:0.00}  Pagado: {1:0.00}  Saldo: {2:0.00}", copy.Monto, copy.Pagado, copy.Saldo)
        Return 0
    End Function

End Module
