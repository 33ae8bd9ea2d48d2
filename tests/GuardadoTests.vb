''' <summary>The save hooks (Utilidades.GuardandoCambios and ActualizaCampos) through SaveChanges.</summary>
Public Class GuardadoTests
    ''' <summary>A driver with balances of 100.00 and a conciliation whose settled totals and differences are 500.00.</summary>
    Private Shared Function Conductor(bd As velsanorEntities) As conciliaciones
        ' With TotalLiquidacion and Diferencia both at 500 and nothing recaudado, each movement
        ' reads straight off the totals: a deposit of 20 turns Diferencia into 480 and the
        ' balances from 100 into 80.
        Dim conciliacion As New conciliaciones With {.TotalLiquidacion = 500, .Diferencia = 500, .TotalLiquidacionCI = 500, .DiferenciaCI = 500, .entidades = New entidades With {.Nombre = "Saldos", .SaldoProvisional = 100, .SaldoConciliado = 100}}
        bd.conciliaciones.AddObject(conciliacion)
        ' Saving here runs the save hooks on the conciliation itself, so the creation stamps later
        ' checked on it come from this save.
        bd.SaveChanges()
        Return conciliacion
    End Function

    Private Shared Function Deposito(c As conciliaciones, importe As Double, estado As Estados.EstadosRecaudacion) As recaudaciones
        ' The deposit points at the conciliation's own entity instance, so the hooks change the
        ' very balances the test reads afterwards.
        Return New recaudaciones With {.Importe = importe, .Estado = estado, .Tipo = Estados.TipoRecaudacion.DEPOSITO, .entidades = c.entidades, .conciliaciones = c}
    End Function

    <Fact>
    Sub SellaCreadorYModificadorConLaHoraDelServidor()
        Using bd = Abrir()
            ' Opening the connection explicitly keeps one session for the whole block, so the time
            ' zone set next still applies when SaveChanges runs.
            bd.Connection.Open()
            ' Three hours ahead of UTC, so a stamp taken from the server clock lands 179 to 181
            ' minutes after Date.UtcNow, which is how the asserts tell it apart from a client-side
            ' time.
            bd.ExecuteStoreCommand("SET time_zone = '+03:00'")
            Dim conciliacion = Conductor(bd)
            Dim rec As New recaudaciones With {.Importe = 1, .Tipo = 1}
            Dim liq As New liquidaciones With {.enumeraciones = New enumeraciones With {.Descripcion = "Tipo"}, .enumeraciones1 = New enumeraciones With {.Descripcion = "Origen"}}
            Dim incidencia As New incidenciaslecturasrecaudaciones With {.Incidencia = "Línea ilegible"}
            bd.recaudaciones.AddObject(rec)
            bd.liquidaciones.AddObject(liq)
            bd.incidenciaslecturasrecaudaciones.AddObject(incidencia)
            bd.SaveChanges()
            ' Each pair couples a timestamp with the user id written beside it; incidencia.Fecha
            ' is widened to Date? so every tuple has the same type.
            For Each sello In {(rec.FechaCreacion, rec.idUsuarioCreador), (liq.FechaCreacion, liq.idUsuarioCreador), (conciliacion.FechaCreacion, conciliacion.idUsuarioCreador),
                               (conciliacion.FechaEstado, conciliacion.idUsuarioCreador), (CType(incidencia.Fecha, Date?), incidencia.idUsuarioCreador)}
                Assert.InRange((sello.Item1.Value - Date.UtcNow).TotalMinutes, 179, 181)
                Assert.Equal(Utilidades.idUsuario, sello.Item2)
            Next
            ' A freshly inserted row has no modification stamp until a later save changes it.
            Assert.Null(rec.FechaModificacion)
            Dim estado = conciliacion.FechaEstado
            rec.Observaciones = "cambio"
            liq.Observaciones = "cambio"
            conciliacion.Diferencia = 1
            ' The pause of over a second keeps the later FechaEstado strictly greater than the
            ' first even if stamps are stored to the whole second.
            System.Threading.Thread.Sleep(1100)
            bd.SaveChanges()
            For Each sello In {(rec.FechaModificacion, rec.idUsuarioModificador), (liq.FechaModificacion, liq.idUsuarioModificador), (conciliacion.FechaModificacion, conciliacion.idUsuarioModificador)}
                Assert.InRange((sello.Item1.Value - Date.UtcNow).TotalMinutes, 179, 181)
                Assert.Equal(Utilidades.idUsuario, sello.Item2)
            Next
            ' Changing Diferencia alone leaves FechaEstado as it was; only the Estado change saved
            ' next moves it.
            Assert.Equal(estado, conciliacion.FechaEstado)
            conciliacion.Estado = Estados.EstadosConciliacion.PENDIENTE_CONFORMIDAD
            bd.SaveChanges()
            Assert.True(conciliacion.FechaEstado > estado)
        End Using
    End Sub

    <Fact>
    Sub UnaRecaudacionMueveSaldosAlAñadirModificarYBorrar()
        Using bd = Abrir()
            Dim c = Conductor(bd)
            Dim rec = Deposito(c, 20, Estados.EstadosRecaudacion.SIN_INCIDENCIAS)
            bd.recaudaciones.AddObject(rec)
            bd.SaveChanges()
            ' From the 100/500 start, the SIN_INCIDENCIAS deposit of 20 lowers both balances to
            ' 80, raises TotalRecaudacion to 20 and lowers Diferencia to 480.
            Assert.Equal({80.0, 80.0, 20.0, 480.0}, {c.entidades.SaldoProvisional, c.entidades.SaldoConciliado, c.TotalRecaudacion, c.Diferencia})
            ' An edit moves only the change in import: 30 − 20 = 10 more comes off, giving 70 and
            ' 470.
            rec.Importe = 30
            bd.SaveChanges()
            Assert.Equal({70.0, 70.0, 30.0, 470.0}, {c.entidades.SaldoProvisional, c.entidades.SaldoConciliado, c.TotalRecaudacion, c.Diferencia})
            ' Deleting reverses the whole remaining 30, so every figure is back at its starting
            ' value.
            bd.recaudaciones.DeleteObject(rec)
            bd.SaveChanges()
            Assert.Equal({100.0, 100.0, 0.0, 500.0}, {c.entidades.SaldoProvisional, c.entidades.SaldoConciliado, c.TotalRecaudacion, c.Diferencia})
        End Using
        Using bd = Abrir()
            Dim c = Conductor(bd)
            bd.recaudaciones.AddObject(Deposito(c, 0.375, Estados.EstadosRecaudacion.SIN_INCIDENCIAS))
            bd.SaveChanges()
            ' 100 − 0.375 = 99.625 is kept as 99.63, so the balance is rounded to two decimals
            ' with the half going away from zero rather than to the even 99.62.
            Assert.Equal(99.63, c.entidades.SaldoProvisional)
        End Using
    End Sub

    <Fact>
    Sub ElEstadoDecideQueTotalesMueveUnaRecaudacion()
        Using bd = Abrir()
            Dim c = Conductor(bd)
            bd.recaudaciones.AddObject(Deposito(c, 10, Estados.EstadosRecaudacion.CONDUCTOR_NO_ENCONTRADO))
            bd.recaudaciones.AddObject(Deposito(c, 5, Estados.EstadosRecaudacion.DESCARTADO))
            Dim retirada = Deposito(c, 7, Estados.EstadosRecaudacion.SIN_INCIDENCIAS)
            retirada.Tipo = Estados.TipoRecaudacion.RETIRADA_EFECTIVO
            bd.recaudaciones.AddObject(retirada)
            bd.recaudaciones.AddObject(New recaudaciones With {.Importe = 9, .conciliaciones = c})
            bd.SaveChanges()
            ' Only the CONDUCTOR_NO_ENCONTRADO deposit of 10 reaches SaldoProvisional (100 − 10 =
            ' 90). None of these is a SIN_INCIDENCIAS deposit, so SaldoConciliado,
            ' TotalRecaudacion and Diferencia stay put. The withdrawal and the row with no estado,
            ' tipo or entity move none of these four figures.
            Assert.Equal({90.0, 100.0, 0.0, 500.0}, {c.entidades.SaldoProvisional, c.entidades.SaldoConciliado, c.TotalRecaudacion, c.Diferencia})
            ' The CI pair counts the incidence deposit and the discarded one, 10 + 5 = 15, leaving
            ' 500 − 15 = 485.
            Assert.Equal({15.0, 485.0}, {c.TotalRecaudacionCI, c.DiferenciaCI})
            ' Editing and then deleting the withdrawal must leave every figure where the insert
            ' left it.
            retirada.Importe = 8
            bd.SaveChanges()
            bd.recaudaciones.DeleteObject(retirada)
            bd.SaveChanges()
            Assert.Equal({90.0, 100.0, 0.0, 500.0}, {c.entidades.SaldoProvisional, c.entidades.SaldoConciliado, c.TotalRecaudacion, c.Diferencia})
        End Using
    End Sub

    <Fact>
    Sub UnaLiquidacionMueveSaldosConSignoContrario()
        Using bd = Abrir()
            Dim c = Conductor(bd)
            Dim tipo As New enumeraciones With {.Descripcion = "Tipo"}
            Dim liq As New liquidaciones With {.Importe = 50, .Estado = Estados.EstadosLiquidacion.SIN_INCIDENCIAS, .entidades = c.entidades, .conciliaciones = c, .enumeraciones = tipo, .enumeraciones1 = tipo}
            bd.liquidaciones.AddObject(liq)
            bd.liquidaciones.AddObject(New liquidaciones With {.Importe = 4, .Estado = Estados.EstadosLiquidacion.PENDIENTE_CIERRE, .entidades = c.entidades, .conciliaciones = c, .enumeraciones = tipo, .enumeraciones1 = tipo})
            bd.liquidaciones.AddObject(New liquidaciones With {.Importe = 2, .Estado = Estados.EstadosLiquidacion.DESCARTADO, .entidades = c.entidades, .enumeraciones = tipo, .enumeraciones1 = tipo})
            bd.SaveChanges()
            ' Liquidations add where deposits subtract. The 50 without incidences raises both
            ' balances, TotalLiquidacion and Diferencia. The 4 pending close reaches only
            ' SaldoProvisional (154) and the CI pair (504). The discarded 2 moves nothing.
            Assert.Equal({154.0, 150.0, 550.0, 550.0}, {c.entidades.SaldoProvisional, c.entidades.SaldoConciliado, c.TotalLiquidacion, c.Diferencia})
            Assert.Equal({504.0, 504.0}, {c.TotalLiquidacionCI, c.DiferenciaCI})
            ' Raising 50 to 60 adds the 10 difference to each figure the first liquidation moved.
            liq.Importe = 60
            bd.SaveChanges()
            Assert.Equal({164.0, 160.0, 560.0}, {c.entidades.SaldoProvisional, c.entidades.SaldoConciliado, c.TotalLiquidacion})
            bd.liquidaciones.DeleteObject(liq)
            bd.SaveChanges()
            ' Deleting takes away the 60, leaving only the pending 4 still counted in
            ' SaldoProvisional.
            Assert.Equal({104.0, 100.0, 500.0}, {c.entidades.SaldoProvisional, c.entidades.SaldoConciliado, c.TotalLiquidacion})
        End Using
    End Sub

    <Fact>
    Sub LasLineasDeTalonarioMuevenLosBilletesSinVender()
        Using bd = Abrir()
            Dim a As New talonarios With {.BilletesSinVender = 50}, b As New talonarios With {.BilletesSinVender = 100}
            Dim tipo As New enumeraciones With {.Descripcion = "Tipo"}
            ' Talonario a enters the context only through the line's object graph, while b is
            ' added directly; the line is saved against a.
            Dim linea As New liquidacionestalonarios With {.NumeroBilletes = 10, .talonarios = a,
                .liquidaciones = New liquidaciones With {.enumeraciones = tipo, .enumeraciones1 = tipo}}
            bd.talonarios.AddObject(b)
            bd.liquidacionestalonarios.AddObject(linea)
            bd.SaveChanges()
            ' Inserting a line of 10 billetes takes them off its talonario's unsold count, 50 to
            ' 40.
            Assert.Equal({40, 100}, {a.BilletesSinVender, b.BilletesSinVender})
            ' Repointing the line gives the 10 back to a and takes them from b.
            linea.talonarios = b
            bd.SaveChanges()
            Assert.Equal({50, 90}, {a.BilletesSinVender, b.BilletesSinVender})
            ' Deleting returns the billetes to the talonario the line points at last.
            bd.liquidacionestalonarios.DeleteObject(linea)
            bd.SaveChanges()
            Assert.Equal({50, 100}, {a.BilletesSinVender, b.BilletesSinVender})
        End Using
    End Sub

    <Fact>
    Sub SinEventoNoSellaNiMueveSaldos()
        ' With SinEnventoSavingChanges set, the same save neither stamps nor moves balances, so
        ' both effects depend on that handler being attached.
        Using bd = Abrir(SinEnventoSavingChanges:=True)
            Dim c = Conductor(bd)
            Dim rec = Deposito(c, 20, Estados.EstadosRecaudacion.SIN_INCIDENCIAS)
            bd.recaudaciones.AddObject(rec)
            bd.SaveChanges()
            Assert.Null(rec.FechaCreacion)
            Assert.Null(rec.idUsuarioCreador)
            Assert.Equal({100.0, 100.0, 0.0}, {c.entidades.SaldoProvisional, c.entidades.SaldoConciliado, c.TotalRecaudacion})
        End Using
    End Sub
End Class
