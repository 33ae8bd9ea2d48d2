Imports System.Configuration

''' <summary>The test database's settings, from App.config, and the user that the audit stamps take.</summary>
Module Conexion
    Function Ajustes(Optional BaseDatos As String = "BaseDatos") As tsl5.Datos.BBDD
        Dim a = ConfigurationManager.AppSettings
        Return New tsl5.Datos.BBDD With {.Servidor = a("Servidor"), .Puerto = CInt(a("Puerto")), .DataBase = a(BaseDatos), .Usuario = a("Usuario"), .Password = a("Password")}
    End Function

    ''' <summary>A context as the program opens it, after the user of the stamps has been set.</summary>
    Function Abrir(Optional SinEnventoSavingChanges As Boolean = False) As velsanorEntities
        Dim bbdd = Ajustes()
        Utilidades.CbdVelsanor = bbdd
        SyncLock GetType(Conexion)
            If Utilidades.idUsuario = 0 Then
                Using bd = Utilidades.NuevaConexion(bbdd, True)
                    Dim usuario As New usuarios With {.Usuario = "pruebas", .grupobd = New grupobd With {.Descripcion = "pruebas"}}
                    bd.usuarios.AddObject(usuario)
                    bd.SaveChanges()
                    Utilidades.idUsuario = usuario.idUsuario
                End Using
            End If
        End SyncLock
        Return Utilidades.NuevaConexion(bbdd, SinEnventoSavingChanges)
    End Function
End Module
