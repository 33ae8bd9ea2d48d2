''' <summary>
''' Checks the display values that recaudaciones, liquidaciones and facturas derive from their own
''' fields and collections, entirely in memory and without a database. Each fact sets only the
''' fields a property reads and compares the text or number it returns. It covers unset fields,
''' unknown codes and empty collections. Several asserts show that a missing navigation throws
''' NullReferenceException rather than yielding a default.
''' </summary>
Public Class ValoresPresentacionTests
    <Theory>
    <InlineData(0, 10, "CONDUCTOR NO ENCONTRADO")>
    <InlineData(0, 50, "50")>
    <InlineData(1, 50, "RETIRADA NO COINCIDE CON DEPÓSITOS")>
    <InlineData(1, 10, "10")>
    Sub RecaudacionDescripcionEstadoSegunTipo(tipo As Integer, estado As Integer, esperado As String)
        ' The estado is looked up in the recaudación list for tipo 0 and in the withdrawal list
        ' for tipo 1; a code absent from that list comes back as its number in text, so 50 reads
        ' "50" for a deposit.
        Assert.Equal(esperado, New recaudaciones With {.Tipo = tipo, .Estado = estado}.DescripcionEstado)
    End Sub

    <Fact>
    Sub RecaudacionDescripcionesTipoYFormaInsercion()
        Assert.Equal("RETIRADA EFECTIVO", New recaudaciones With {.Tipo = 1}.DescripcionTipo)
        ' A tipo outside the known ones, here 99, reads OTROS, and an unset FormaInsercion reads
        ' as an empty string.
        Assert.Equal("OTROS", New recaudaciones With {.Tipo = 99}.DescripcionTipo)
        Assert.Equal("", New recaudaciones().DescripcionFormaInsercion)
        Assert.Equal("MANUAL", New recaudaciones With {.FormaInsercion = 0}.DescripcionFormaInsercion)
        Assert.Equal("AUTOMATICA", New recaudaciones With {.FormaInsercion = 1}.DescripcionFormaInsercion)
    End Sub

    <Fact>
    Sub RecaudacionPendienteSoloConIncidencia()
        Assert.False(New recaudaciones With {.Estado = 0}.Pendiente)
        Assert.False(New recaudaciones With {.Estado = 1}.Pendiente)
        ' Only estado 10, an incidence, counts as pending; 0 (no incidences) and 1 (discarded) do
        ' not.
        Assert.True(New recaudaciones With {.Estado = 10}.Pendiente)
    End Sub

    <Fact>
    Sub RecaudacionSumaYDiferencia()
        Dim retirada As New recaudaciones With {.Importe = -10}
        retirada.recaudaciones1.Add(New recaudaciones With {.ImporteBilletes = 3, .ImporteMonedas = 100})
        retirada.recaudaciones1.Add(New recaudaciones With {.ImporteBilletes = 2})
        retirada.recaudaciones11.Add(New recaudaciones With {.ImporteMonedas = 5.125, .ImporteBilletes = 100})
        ' Suma takes the billetes of the recaudaciones1 rows and the monedas of the
        ' recaudaciones11 rows, 3 + 2 + 5.125 = 10.125, ignoring the other import on each side.
        ' Diferencia adds it to the withdrawal's −10, and 0.125 rounds to 0.13.
        Assert.Equal(10.125, retirada.Suma)
        Assert.Equal(0.13, retirada.Diferencia)
        Assert.Equal(-10.0, New recaudaciones With {.Importe = -10}.Diferencia)
    End Sub

    <Fact>
    Sub RecaudacionDatosRegistro()
        Dim rec As New recaudaciones With {.Linea = "1,2,3", .ficherosrecaudadoras = New ficherosrecaudadoras With {.Fecha = #2026-01-02#}}
        Assert.Equal({"1", "2", "3"}, rec.DatosRegistrosRecaudaciones().Campos)
        ' The record is built from the linked file, so without ficherosrecaudadoras the call
        ' throws NullReferenceException.
        Assert.Throws(Of NullReferenceException)(Function() New recaudaciones With {.Linea = "1"}.DatosRegistrosRecaudaciones())
    End Sub

    <Fact>
    Sub LiquidacionValoresPresentacion()
        Dim liq As New liquidaciones With {.Estado = 10, .FormaInsercion = 1, .Cerrado = 2, .idOrigen = 7,
            .enumeraciones1 = New enumeraciones With {.Descripcion = "Taquilla"}}
        ' Estado 10 maps through the liquidation list, FormaInsercion 1 to the production database
        ' label, and Cerrado 2 counts as closed.
        Assert.Equal("PENDIENTE CIERRE", liq.DescripcionEstado)
        Assert.Equal("BD TSPRODUCCION", liq.DescripcionFormaInsercion)
        Assert.True(liq.LiquidacionCerrada)
        ' idOrigenTipo joins idOrigen and the origin description with " - ", writing nothing for
        ' an unset idOrigen but throwing when enumeraciones1 is missing.
        Assert.Equal("7 - Taquilla", liq.idOrigenTipo)
        Dim vacia As New liquidaciones With {.enumeraciones1 = New enumeraciones With {.Descripcion = "Taquilla"}}
        Assert.Equal("", vacia.DescripcionEstado)
        Assert.Equal("", vacia.DescripcionFormaInsercion)
        Assert.False(vacia.LiquidacionCerrada)
        Assert.Equal(" - Taquilla", vacia.idOrigenTipo)
        Assert.Throws(Of NullReferenceException)(Function() New liquidaciones With {.idOrigen = 7}.idOrigenTipo)
    End Sub

    <Fact>
    Sub FacturaDiferenciaYTotalLiquidaciones()
        Dim f As New facturas With {.TotalFactura = 1200, .TotalRecaudaciones = 1250.5}
        ' Diferencia is TotalRecaudaciones minus TotalFactura, 1250.5 − 1200 = 50.5, and
        ' TotalLiquidaciones equals TotalFactura.
        Assert.Equal(50.5, f.Diferencia)
        Assert.Equal(1200.0, f.TotalLiquidaciones)
    End Sub

    <Fact>
    Sub FacturaDetallesPareadosPorEntidadOrigen()
        Dim f As New facturas
        Dim e10 As New entidades With {.idEntidadOrigen = 10}, e20 As New entidades With {.idEntidadOrigen = 20}, e30 As New entidades With {.idEntidadOrigen = 30}
        f.conciliaciones.Add(New conciliaciones With {.TotalLiquidacion = 3, .TotalRecaudacion = 33, .entidades = e30})
        f.conciliaciones.Add(New conciliaciones With {.TotalLiquidacion = 0, .TotalRecaudacion = 99, .entidades = New entidades With {.idEntidadOrigen = 1}})
        f.conciliaciones.Add(New conciliaciones With {.TotalLiquidacion = 1, .TotalRecaudacion = 11, .entidades = e10})
        f.conciliaciones.Add(New conciliaciones With {.TotalLiquidacion = 2, .TotalRecaudacion = 22, .entidades = e20})
        ' The conciliation with TotalLiquidacion 0 does not appear. The other three are ordered by
        ' idEntidadOrigen (10, 20, 30) and laid two to a row, so the odd third fills Entidad1 of a
        ' second row and the second half stays Nothing.
        Dim d = f.DetallesPareados
        Assert.Equal(2, d.Count)
        Assert.Same(e10, d(0).Entidad1) : Assert.Equal(1.0, d(0).ImporteLiquidado1) : Assert.Equal(11.0, d(0).ImporteRecaudado1)
        Assert.Same(e20, d(0).Entidad2) : Assert.Equal(2.0, d(0).ImporteLiquidado2.Value) : Assert.Equal(22.0, d(0).ImporteRecaudado2.Value)
        Assert.Same(e30, d(1).Entidad1) : Assert.Equal(3.0, d(1).ImporteLiquidado1) : Assert.Equal(33.0, d(1).ImporteRecaudado1)
        Assert.Null(d(1).Entidad2) : Assert.Null(d(1).ImporteLiquidado2) : Assert.Null(d(1).ImporteRecaudado2)
        ' An invoice without conciliations yields an empty list rather than a half-filled row.
        Assert.Empty(New facturas().DetallesPareados)
    End Sub
End Class
