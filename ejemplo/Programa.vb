Imports System.Configuration

''' <summary>
''' What a caller of bdVelsaNor does: sets the connection and the user, opens a context, adds a
''' driver and a deposit for it, saves, and shows the balances that the save hooks moved and the
''' collection rows.
''' </summary>
Module Programa
    ''' <summary>
    ''' Reused config keys come from the app's AppSettings; every key read below must be present
    ''' there.
    ''' </summary>
    Sub Main()
        Dim a = ConfigurationManager.AppSettings
        ' CInt turns a missing Puerto key into 0 and throws InvalidCastException on a non-numeric
        ' value, before any connection is opened.
        Utilidades.CbdVelsanor = New tsl5.Datos.BBDD With {.Servidor = a("Servidor"), .Puerto = CInt(a("Puerto")), .DataBase = a("BaseDatos"), .Usuario = a("Usuario"), .Password = a("Password")}
        Using bd = Utilidades.NuevaConexion(Utilidades.CbdVelsanor)
            ' FirstOrDefault gives Nothing when no row matches, so the first run creates the user
            ' and later runs reuse it.
            Dim usuario = bd.usuarios.FirstOrDefault(Function(x) x.Usuario = "ejemplo")
            If usuario Is Nothing Then
                usuario = New usuarios With {.Usuario = "ejemplo", .Nombre = "Usuario de ejemplo", .grupobd = New grupobd With {.Descripcion = "Ejemplo"}}
                bd.usuarios.AddObject(usuario)
                bd.SaveChanges()
            End If
            Utilidades.idUsuario = usuario.idUsuario

            Dim conductor As New entidades With {.Nombre = "Conductor de ejemplo", .idEntidadOrigen = 101, .SaldoInicial = 100, .SaldoProvisional = 100}
            bd.entidades.AddObject(conductor)
            ' The deposit is linked through the navigation property rather than an id, so one
            ' SaveChanges stores both rows together.
            bd.recaudaciones.AddObject(New recaudaciones With {.entidades = conductor, .Importe = 25.5, .Tipo = Estados.TipoRecaudacion.DEPOSITO,
                                       .Estado = Estados.EstadosRecaudacion.SIN_INCIDENCIAS, .FormaInsercion = Estados.FormaInsercionRecaudacion.MANUAL, .FechaLecturaContadora = Now})
            bd.SaveChanges()

            Console.WriteLine("Entidad {0} ({1}): saldo provisional {2:0.00}, saldo conciliado {3:0.00}", conductor.idEntidad, conductor.Nombre, conductor.SaldoProvisional, conductor.SaldoConciliado)
            For Each fila In V_Recaudaciones.Crear(bd.recaudaciones.Where(Function(x) x.idLiquidador = conductor.idEntidad))
                ' The 0.00 format prints an Importe of 25.5 as 25.50.
                Console.WriteLine("Recaudación {0}: {1:0.00} de {2} (nº {3}), {4}, {5}, creada {6} por el usuario {7}", fila.Recaudacion.idRecaudacion, fila.Recaudacion.Importe, fila.NombreEntidad,
                                  fila.NumeroConductor, fila.Recaudacion.DescripcionEstado, fila.DescripcionFormaInsercion, fila.Recaudacion.FechaCreacion, fila.Recaudacion.idUsuarioCreador)
            Next
        End Using
    End Sub
End Module
