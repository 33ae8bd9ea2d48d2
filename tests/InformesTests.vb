''' <summary>The report rows built from queries over recaudaciones.</summary>
Public Class InformesTests
    <Fact>
    Sub VRecaudacionesLeeLasFilasRelacionadasSoloSiHayClave()
        ' Declared outside the first context so their generated ids are still readable in the
        ' second, which reads the rows back from the database.
        Dim completa As recaudaciones, sola As recaudaciones
        Using bd = Abrir()
            completa = New recaudaciones With {.Importe = 3, .Tipo = 1,
                .entidades = New entidades With {.Nombre = "Ana", .idEntidadOrigen = 7},
                .conciliaciones = New conciliaciones With {.Estado = 2, .entidades = New entidades With {.Nombre = "Ana"}},
                .ficherosrecaudadoras = New ficherosrecaudadoras With {.Fecha = #2026-02-01#, .Fichero = {0}, .NombreFichero = "m.csv", .FechaLectura = #2026-02-01#, .Version = "1", .SHA1 = "x",
                    .maquinasrecaudadoras = New maquinasrecaudadoras With {.Descripcion = "M-7"}}}
            ' With no entity, conciliation or file, this row exercises the path where the related
            ' keys are missing.
            sola = New recaudaciones With {.Importe = 4, .Tipo = 1}
            bd.recaudaciones.AddObject(completa)
            bd.recaudaciones.AddObject(sola)
            bd.SaveChanges()
        End Using
        Using bd = Abrir()
            ' Ordering by id makes filas(0) the complete row and filas(1) the bare one.
            Dim filas = V_Recaudaciones.Crear(bd.recaudaciones.Where(Function(x) x.idRecaudacion = completa.idRecaudacion Or x.idRecaudacion = sola.idRecaudacion).OrderBy(Function(x) x.idRecaudacion))
            Assert.Equal({"M-7", "Ana"}, {filas(0).MaquinaRecaudadora, filas(0).NombreEntidad})
            Assert.Equal(2, filas(0).idEstadoConciliacion)
            Assert.Equal(7, filas(0).NumeroConductor)
            Assert.Equal(completa.idRecaudacion, filas(0).Recaudacion.idRecaudacion)
            ' Missing related rows give empty strings for the text columns and Nothing for the
            ' numeric ones instead of throwing.
            Assert.Equal({"", ""}, {filas(1).MaquinaRecaudadora, filas(1).NombreEntidad})
            Assert.Null(filas(1).idEstadoConciliacion)
            Assert.Null(filas(1).NumeroConductor)
        End Using
    End Sub

    <Fact>
    Sub RetiradasDiariasSumaCadaDiaEnOrden()
        ' A fresh GUID in Observaciones keeps this test's rows apart from any others in the table.
        Dim marca = Guid.NewGuid.ToString
        Using bd = Abrir()
            ' The readings are inserted out of date order and two fall on 1 March, so the result
            ' must group by calendar day and sort: 5 + 20 = 25 in notes and 0.5 + 2 = 2.5 in coins
            ' for 1 March.
            For Each r In {(#2026-03-02 10:00#, 10.0, 1.0), (#2026-03-01 09:00#, 5.0, 0.5), (#2026-03-01 18:00#, 20.0, 2.0)}
                bd.recaudaciones.AddObject(New recaudaciones With {.Tipo = 1, .Observaciones = marca, .FechaLecturaContadora = r.Item1,
                                           .ImporteBilletes = r.Item2, .ImporteMonedas = r.Item3, .Importe = r.Item2 + r.Item3})
            Next
            bd.SaveChanges()
        End Using
        Using bd = Abrir()
            Dim dias = V_RetiradasEfectivoDiaria.Crear(bd.recaudaciones.Where(Function(x) x.Observaciones = marca))
            Assert.Equal({#2026-03-01#, #2026-03-02#}, dias.Select(Function(x) x.Fecha))
            Assert.Equal({25.0, 10.0}, dias.Select(Function(x) x.TotalBilletes))
            Assert.Equal({2.5, 1.0}, dias.Select(Function(x) x.TotalMonedas))
            ' Each day's total is its notes plus coins: 25 + 2.5 = 27.5 and 10 + 1 = 11.
            Assert.Equal({27.5, 11.0}, dias.Select(Function(x) x.TotalImporte))
        End Using
    End Sub
End Class
