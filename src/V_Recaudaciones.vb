''' <summary>
''' Row for listing collections: pairs a recaudaciones entity with display values taken from its
''' related file, reconciliation and entity records. Crear projects a query into these rows and
''' materialises them, and the two description properties forward to the wrapped entity.
''' </summary>
Public Class V_Recaudaciones
    Public Property Recaudacion As recaudaciones
    Public Property MaquinaRecaudadora As String
    Public Property idEstadoConciliacion As Integer?
    Public Property NombreEntidad As String
    Public Property NumeroConductor As Integer?

    Public Shared Function Crear(Recaudaciones As IQueryable(Of recaudaciones)) As List(Of V_Recaudaciones)
        Dim Filas As IQueryable(Of V_Recaudaciones)
        ' Each If checks the nullable foreign key before navigating, giving an empty string or
        ' Nothing when it is unset; the projection stays in the IQueryable until ToList runs.
        Filas = From r In Recaudaciones
                Select New V_Recaudaciones With
                    {
                        .Recaudacion = r,
                        .MaquinaRecaudadora = If(r.idFichero.HasValue, r.ficherosrecaudadoras.maquinasrecaudadoras.Descripcion, ""),
                        .idEstadoConciliacion = If(r.idConciliacion.HasValue, r.conciliaciones.Estado, Nothing),
                        .NombreEntidad = If(r.idLiquidador.HasValue, r.entidades.Nombre, ""),
                        .NumeroConductor = If(r.idLiquidador.HasValue, r.entidades.idEntidadOrigen, Nothing)
                    }

        Return Filas.ToList
    End Function

    Public ReadOnly Property DescripcionEstadoLectura As String
        Get
            Return Recaudacion.DescripcionEstadoLectura
        End Get
    End Property

    Public ReadOnly Property DescripcionFormaInsercion As String
        Get
            Return Recaudacion.DescripcionFormaInsercion
        End Get
    End Property

End Class
