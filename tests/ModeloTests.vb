''' <summary>The model against the database, through contexts that Utilidades.NuevaConexion opens.</summary>
Public Class ModeloTests
    <Fact>
    Sub GuardaYLeeEntidadesRelacionadas()
        ' Held outside the first context so the second can find the rows by their generated keys.
        Dim rec As recaudaciones, liq As liquidaciones, usuario As usuarios
        Using bd = Abrir()
            Dim conductor As New entidades With {.Nombre = "Relaciones"}
            Dim tipo As New enumeraciones With {.Codigo = "REL", .Descripcion = "Tipo"}
            Dim fichero As New ficherosrecaudadoras With {.Fecha = #2026-01-02#, .Fichero = {1, 2}, .NombreFichero = "f.csv", .FechaLectura = #2026-01-02#, .Version = "1", .SHA1 = "x",
                .maquinasrecaudadoras = New maquinasrecaudadoras With {.Descripcion = "Máquina Ñ"}}
            rec = New recaudaciones With {.Importe = 5, .ficherosrecaudadoras = fichero}
            ' One enumeraciones instance serves both navigations, so a single row is inserted and
            ' both foreign keys point at it.
            liq = New liquidaciones With {.enumeraciones = tipo, .enumeraciones1 = tipo, .conciliaciones = New conciliaciones With {.entidades = conductor,
                .facturas = New facturas With {.NumeroFactura = "F-1", .FechaFactura = #2026-01-31#, .FechaContable = #2026-01-31#, .FechaCreacion = #2026-01-31#}}}
            usuario = New usuarios With {.Usuario = "relaciones", .grupobd = New grupobd With {.Descripcion = "Grupo BD"}}
            bd.recaudaciones.AddObject(rec)
            bd.liquidaciones.AddObject(liq)
            bd.usuarios.AddObject(usuario)
            ' One SaveChanges inserts the whole graph, including the machine, invoice, driver and
            ' group reached only through navigations.
            bd.SaveChanges()
        End Using
        Using bd = Abrir()
            ' A new context follows the navigations from freshly loaded rows; the non-ASCII
            ' description also checks that the text survives the round trip.
            Assert.Equal("Máquina Ñ", bd.recaudaciones.First(Function(x) x.idRecaudacion = rec.idRecaudacion).ficherosrecaudadoras.maquinasrecaudadoras.Descripcion)
            Dim leida = bd.liquidaciones.First(Function(x) x.idLiquidacion = liq.idLiquidacion)
            Assert.Equal("F-1", leida.conciliaciones.facturas.NumeroFactura)
            Assert.Equal("Relaciones", leida.conciliaciones.entidades.Nombre)
            Assert.Equal("Tipo", leida.enumeraciones1.Descripcion)
            Assert.Equal("Grupo BD", bd.usuarios.First(Function(x) x.idUsuario = usuario.idUsuario).grupobd.Descripcion)
        End Using
    End Sub

    <Fact>
    Sub CadaVistaDeInformesLeeSusFilas()
        ' A random RN keeps each run's inserted rows apart from those of earlier runs.
        Dim rn = New Random().Next(1, Integer.MaxValue)
        Using bd = Abrir()
            For Each vista In {"v_auxventasmaq", "v_auxventasrecauda", "v_ventassindeposito", "v_depincretmat", "v_depposretmaq"}
                ' ExecuteStoreCommand binds {0} and {1} as parameters; the view name is joined
                ' into the text because identifiers cannot be parameters.
                bd.ExecuteStoreCommand("INSERT INTO " & vista & " (RN, Nombre) VALUES ({0}, {1})", rn, vista)
            Next
            ' This row is found by its end date instead, made distinct per run by adding rn
            ' seconds to a fixed day.
            Dim fin = #2026-01-01#.AddSeconds(rn)
            bd.ExecuteStoreCommand("INSERT INTO VSTRetiradasMaquinasRANGO (FhRangoFIN, Maquina) VALUES ({0}, {1})", fin, "M1")
            Assert.Equal("v_auxventasmaq", bd.v_auxventasmaq.First(Function(x) x.RN = rn).Nombre)
            Assert.Equal("v_auxventasrecauda", bd.v_auxventasrecauda.First(Function(x) x.RN = rn).Nombre)
            Assert.Equal("v_ventassindeposito", bd.v_ventassindeposito.First(Function(x) x.RN = rn).Nombre)
            Assert.Equal("v_depincretmat", bd.v_depincretmat.First(Function(x) x.RN = rn).Nombre)
            Assert.Equal("v_depposretmaq", bd.v_depposretmaq.First(Function(x) x.RN = rn).Nombre)
            Assert.Equal("M1", bd.VSTRetiradasMaquinasRANGO.First(Function(x) x.FhRangoFIN = fin).Maquina)
        End Using
    End Sub

    <Fact>
    Sub AhoraSqlServerDaLaHoraDelServidorOLaLocal()
        Using bd = Abrir()
            bd.Connection.Open()
            ' Same three-hour session offset as in the save tests, so a server-side time shows up
            ' as 180 minutes ahead of UTC.
            bd.ExecuteStoreCommand("SET time_zone = '+03:00'")
            Dim servidor = Utilidades.AhoraSqlServer(bd)
            Assert.InRange((servidor - Date.UtcNow).TotalMinutes, 179, 181)
        End Using
        ' With CbdVelsanor set to Nothing the parameterless overload must return the local clock;
        ' the settings are restored in Finally so later tests still reach the database.
        Dim ajustes = Utilidades.CbdVelsanor
        Utilidades.CbdVelsanor = Nothing
        Try
            Assert.InRange((Utilidades.AhoraSqlServer() - Now).TotalSeconds, -2, 2)
        Finally
            Utilidades.CbdVelsanor = ajustes
        End Try
    End Sub
End Class
