Public Class ModeloTests
    <Fact>
    Sub GuardaYLeeEntidadesRelacionadas()
        Using bd = Abrir()
            Dim maquina As New maquinasrecaudadoras With {.Descripcion = "Máquina 1"}
            Dim fichero As New ficherosrecaudadoras With {.Fecha = #2026-01-02#, .Fichero = {1, 2}, .NombreFichero = "f.csv", .FechaLectura = #2026-01-02#, .Version = "1", .SHA1 = "x", .maquinasrecaudadoras = maquina}
            Dim rec As New recaudaciones With {.Importe = 5, .Tipo = 0, .Estado = 0, .ficherosrecaudadoras = fichero}
            bd.recaudaciones.AddObject(rec)
            bd.SaveChanges()
            Using bd2 = Abrir()
                Dim leida = bd2.recaudaciones.First(Function(x) x.idRecaudacion = rec.idRecaudacion)
                Assert.Equal("Máquina 1", leida.ficherosrecaudadoras.maquinasrecaudadoras.Descripcion)
            End Using
        End Using
    End Sub
End Class
