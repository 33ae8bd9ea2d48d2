''' <summary>
''' Checks that each Estados list method returns its states ordered by id with the exact
''' descriptions, position by position. Comprueba projects the list twice, once into ids and once
''' into descriptions. A wrong order, a missing state or a changed text therefore all fail the same
''' comparison. The second fact pins down that in the pending-invoice list only the two variants of
''' LISTA PARA FACTURAR carry a parenthesised suffix, while the base state reads plain.
''' </summary>
Public Class EstadosTests
    Private Shared Sub Comprueba(lista As List(Of Estado), ids As Integer(), descripciones As String())
        Assert.Equal(ids, lista.Select(Function(x) x.id).ToArray())
        Assert.Equal(descripciones, lista.Select(Function(x) x.Descripcion).ToArray())
    End Sub

    <Fact>
    Sub ListasOrdenadasPorIdConDescripciones()
        Comprueba(Estados.ListaEstadosLiquidacion(), {0, 1, 10, 11},
                  {"SIN INCIDENCIAS", "DESCARTADO", "PENDIENTE CIERRE", "CONCILIACION FACTURADA"})
        Comprueba(Estados.ListaEstadosRecaudacion(), {0, 1, 10, 11, 12, 15, 16, 17},
                  {"SIN INCIDENCIAS", "DESCARTADO", "CONDUCTOR NO ENCONTRADO", "CONDUCTOR NO ASIGNADO", "CONCILIACION FACTURADA",
                   "FECHA CONTABLE ANTERIOR A INICIO", "FECHA CONTABLE POSTERIOR A DIA LECTURA", "SIN FECHA CONTABLE"})
        Comprueba(Estados.ListaEstadosRetiradaEfectivo(), {0, 50, 59},
                  {"SIN INCIDENCIAS", "RETIRADA NO COINCIDE CON DEPÓSITOS", "SUPERVISADA"})
        Comprueba(Estados.ListaEstadosConciliacion(), {0, 1, 2, 10, 11, 12, 13},
                  {"FACTURADA", "FACTURADA CON LIQUIDACIONES O RECAUDACIONES CON INCIDENCIAS", "CONFORME PENDIENTE FACTURACION",
                   "PENDIENTE CONFORMIDAD", "SIN REGISTROS RECAUDACIÓN O LIQUIDACION", "DESCUADRE SUPERIOR A LÍMITES",
                   "LIQUIDACIONES O RECAUDACIONES CON INCIDENCIAS"})
    End Sub

    <Fact>
    Sub FacturaPendienteConParentesisSoloEnLasVariantes()
        Comprueba(Estados.ListaEstadosFacturaPendiente(), {0, 1, 2, 3, 10},
                  {"LISTA PARA FACTURAR", "LISTA PARA FACTURAR (PENDIENTE FACTURA ANTERIOR)",
                   "LISTA PARA FACTURAR (FECHA SUPERIOR LIMITES)", "CONCILIACIONES PENDIENTES CONFORMIDAD", "FACTURADA"})
    End Sub
End Class
