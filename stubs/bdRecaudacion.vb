' Stand-in for bdRecaudacion, the maker's library of the collections database, which is not
' available here. Only the members that bdVelsaNor calls: the personnel rows (table tblPersonal,
' created by bdRecaudacion.sql beside this file) read from that database in MariaDB.
Imports MySql.Data.MySqlClient

Namespace bdRecaudacion
    Public Enum TiposRecaudacion
        Recaudacion = 0
    End Enum

    Public Class tblPersonal
        Public Property NTrafico As Integer?
        Public Property NombreCompleto As String
    End Class

    Public Class RecaudacionEntities
        Implements IDisposable
        Private ReadOnly CadenaConexion As String

        Public Sub New(CadenaConexion As String)
            Me.CadenaConexion = CadenaConexion
        End Sub

        ''' <summary>
        ''' The rows of tblPersonal that have an NTrafico, read anew on each use. The library only
        ''' matches rows by NTrafico: the real query does it in SQL, where a row without one never
        ''' matches, but compared here in memory such a row would throw, so it is left out.
        ''' </summary>
        Public ReadOnly Property TblPersonal As IQueryable(Of tblPersonal)
            Get
                Dim filas As New List(Of tblPersonal)
                Using conexion As New MySqlConnection(CadenaConexion), orden As New MySqlCommand("SELECT NTrafico, NombreCompleto FROM tblPersonal WHERE NTrafico IS NOT NULL", conexion)
                    conexion.Open()
                    Using lector = orden.ExecuteReader()
                        While lector.Read()
                            filas.Add(New tblPersonal With {.NTrafico = If(lector.IsDBNull(0), CType(Nothing, Integer?), lector.GetInt32(0)),
                                                            .NombreCompleto = If(lector.IsDBNull(1), Nothing, lector.GetString(1))})
                        End While
                    End Using
                End Using
                Return filas.AsQueryable
            End Get
        End Property

        ''' <summary>Each read opens and closes its own connection, so there is nothing left to release.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class Utilidades
        Public Shared Function NuevaConexion(bd As tsl5.Datos.BBDD) As RecaudacionEntities
            Return New RecaudacionEntities(New MySqlConnectionStringBuilder With {.Server = bd.Servidor, .Port = CUInt(bd.Puerto), .Database = bd.DataBase,
                                           .UserID = bd.Usuario, .Password = bd.Password, .SslMode = MySqlSslMode.None}.ConnectionString)
        End Function
    End Class
End Namespace
