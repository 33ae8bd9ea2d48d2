Imports MySql.Data.MySqlClient

Public Class EntidadesTests
    ''' <summary>A traffic number in a high range, with the next one free too, so runs do not collide.</summary>
    Private Shared Function NumeroLibre() As Integer
        ' Next(500000000) gives 0 to 499999999, so n runs from 1500000000 to 1999999999 and n + 1
        ' stays below Integer.MaxValue (2147483647). The seed comes from a new GUID, so runs
        ' started together do not pick the same number.
        Return 1500000000 + New Random(Guid.NewGuid.GetHashCode).Next(500000000)
    End Function

    ''' <summary>
    ''' Inserts straight into the tblPersonal table that RecaudacionEntities.TblPersonal reads back.
    ''' </summary>
    Private Shared Sub Personal(NTrafico As Integer, Nombre As String)
        Dim a = Ajustes("BaseDatosRecaudacion")
        Using cn As New MySqlConnection(New MySqlConnectionStringBuilder With {.Server = a.Servidor, .Port = CUInt(a.Puerto), .Database = a.DataBase, .UserID = a.Usuario, .Password = a.Password, .SslMode = MySqlSslMode.None}.ConnectionString),
              orden As New MySqlCommand("INSERT INTO tblPersonal (NTrafico, NombreCompleto) VALUES (@n, @nombre)", cn)
            orden.Parameters.AddWithValue("@n", NTrafico)
            orden.Parameters.AddWithValue("@nombre", Nombre)
            cn.Open()
            orden.ExecuteNonQuery()
        End Using
    End Sub

    <Fact>
    Sub CrearEntidadNombraDesdePersonalOComoDesconocida()
        ' The code carries n, so Single later finds only this run's enumeration.
        Dim n = NumeroLibre(), codigo = "conductor " & n
        Personal(n, "Ana " & n)
        Using bd = Abrir()
            bd.enumeraciones.AddObject(New enumeraciones With {.Codigo = codigo, .Descripcion = "Conductor"})
            bd.SaveChanges()
            Dim lista As New List(Of entidades)
            Dim bdr = bdRecaudacion.Utilidades.NuevaConexion(Ajustes("BaseDatosRecaudacion"))
            ' Only n has a personnel row; n + 1 has none. Both new entities go into lista and stay
            ' unsaved until SaveChanges.
            Dim a = entidades.CrearEntidad(bd, bdr, n, codigo, lista)
            Dim b = entidades.CrearEntidad(bd, bdr, n + 1, codigo, lista)
            Assert.Equal({a, b}, lista)
            Assert.Equal(Data.Entity.EntityState.Added, b.EntityState)
            bd.SaveChanges()
        End Using
        Using bd = Abrir()
            Dim tipo = bd.enumeraciones.Single(Function(x) x.Codigo = codigo).idEnumeracion
            Dim guardadas = bd.entidades.Where(Function(x) x.idTipo = tipo).OrderBy(Function(x) x.idEntidadOrigen).ToList
            Assert.Equal({n, n + 1}, guardadas.Select(Function(x) x.idEntidadOrigen.Value))
            ' A number without personnel is named with it, e.g. n = 1500000000 gives "**
            ' DESCONOCIDO (Nº 1500000001) **" for the second.
            Assert.Equal({"Ana " & n, "** DESCONOCIDO (Nº " & (n + 1) & ") **"}, guardadas.Select(Function(x) x.Nombre))
        End Using
    End Sub

    <Fact>
    Sub ActualizaConductoresRenombraSoloLasQueTienenPersonal()
        Dim n = NumeroLibre()
        Personal(n, "Luis " & n)
        Using bd = Abrir()
            ' Only n has a personnel row, so only this placeholder should be renamed; n + 1 keeps
            ' its name.
            bd.entidades.AddObject(New entidades With {.idEntidadOrigen = n, .Nombre = "** DESCONOCIDO **"})
            bd.entidades.AddObject(New entidades With {.idEntidadOrigen = n + 1, .Nombre = "Sin personal"})
            bd.SaveChanges()
        End Using
        ' The call takes only the two databases' settings, so the entities are saved beforehand
        ' and read back through a fresh context.
        entidades.ActualizaConductores(Ajustes("BaseDatosRecaudacion"), Ajustes())
        Using bd = Abrir()
            Dim nombres = bd.entidades.Where(Function(x) x.idEntidadOrigen = n OrElse x.idEntidadOrigen = n + 1).OrderBy(Function(x) x.idEntidadOrigen).Select(Function(x) x.Nombre)
            Assert.Equal({"Luis " & n, "Sin personal"}, nombres)
        End Using
    End Sub
End Class
