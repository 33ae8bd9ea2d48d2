' Opens Entity Framework contexts for the velsanor database and, unless told not to, hooks their
' SavingChanges event so that each save first stamps audit fields and adjusts running balances. On
' save, ActualizaCampos filters the tracked entries by state and entity set, then stamps creation
' or modification times from the database clock along with the shared idUsuario. It also moves
' amounts into the saldos of entidades, the totals of conciliaciones and the unsold counts of
' talonarios. Added rows are applied with factor +1, deleted rows are reversed from their original
' values with -1, and modified rows get both. CbdVelsanor must be set before AhoraSqlServer runs
' without a context, and idUsuario before any save. A separate routine mails reports of unhandled
' exceptions.
Imports tsl5.Datos
Imports bdRecaudacion
Public Class Utilidades
    ''' <summary>
    ''' Connection settings used whenever AhoraSqlServer has to open its own context, including the
    ''' calls made from ActualizaRecaudaciones and ActualizaLiquidaciones during a save.
    ''' </summary>
    Public Shared Property CbdVelsanor As BBDD
    Public Shared dsc As New DatosSesionCliente
    ''' <summary>
    ''' Written into idUsuarioCreador and idUsuarioModificador on every save of a hooked context. It
    ''' is shared by all contexts in the process, so it must hold the current user before
    ''' SaveChanges is called.
    ''' </summary>
    Public Shared idUsuario As Integer
    ''' <summary>
    ''' Unpacks the BBDD settings into Conectar. A failure is rethrown with the same message and the
    ''' original exception as its inner exception.
    ''' </summary>
    Public Shared Function NuevaConexion(bd As BBDD, Optional ByVal SinEnventoSavingChanges As Boolean = False) As velsanorEntities
        Try
            Return Conectar(bd.Servidor, bd.DataBase, bd.Usuario, bd.Password, bd.Puerto, SinEnventoSavingChanges)
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Function
    ''' <summary>
    ''' Takes the time from the database server so that all audit stamps follow one clock rather
    ''' than each workstation's. Any failure, such as CbdVelsanor being Nothing or the server being
    ''' unreachable, silently falls back to the local Now.
    ''' </summary>
    Public Shared Function AhoraSqlServer(Optional ByVal bd As velsanorEntities = Nothing) As Date
        Dim propia As Boolean = bd Is Nothing
        Try
            If bd Is Nothing Then
                bd = NuevaConexion(CbdVelsanor)
            End If
            Return bd.ExecuteStoreQuery(Of Date)("select  SYSDATETIME() as Ahora").First
        Catch ex As Exception
            Return Now
        Finally
            ' A context opened here is closed here; one handed in stays with its caller.
            If propia AndAlso bd IsNot Nothing Then bd.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Builds the entity connection string through the tsl5 helper and creates the context. With
    ''' SinEnventoSavingChanges True, the returned context saves without any of the stamping or
    ''' balance work below.
    ''' </summary>
    Public Shared Function Conectar(Datasource As String, Database As String, Usuario As String, Password As String, Puerto As Integer, SinEnventoSavingChanges As Boolean) As velsanorEntities
        Dim resultado As New velsanorEntities(tsl5.bbdd.ObtieneEntityConnectionStringSQLServer(Datasource, Database, Usuario, Password, "VelsaNor", False, Puerto, 60))
        If Not SinEnventoSavingChanges Then
            AddHandler resultado.SavingChanges, AddressOf GuardandoCambios
        End If
        Return resultado
    End Function
    ''' <summary>
    ''' The sender is the context being saved. An exception raised here propagates out of
    ''' SaveChanges, so nothing is written when the bookkeeping fails.
    ''' </summary>
    Private Shared Sub GuardandoCambios(sender As Object, e As EventArgs)
        Try
            Dim bd As velsanorEntities = sender
            ActualizaCampos(bd)
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Each query runs again against the ObjectStateManager and matches the entity set name in
    ''' lower case. Because Where is lazy, every Count and For Each re-enumerates the current
    ''' entries. The order of calls sets which balances change before the context writes. Entities
    ''' changed here stay in their current state or become Modified, but only the entries found by
    ''' each query are processed.
    ''' </summary>
    Private Shared Sub ActualizaCampos(bd As velsanorEntities)
        Try
            Dim mrec As IEnumerable(Of Data.Entity.Core.Objects.ObjectStateEntry)
            ' New recaudaciones get their creation stamps first, and then their amounts are
            ' applied to the liquidador and its conciliación.
            mrec = bd.ObjectStateManager.GetObjectStateEntries(Data.Entity.EntityState.Added).Where(Function(x) x.EntitySet.Name.ToLower = "recaudaciones")
            AsignaidUsuarioCreadorRecaudaciones(bd, mrec)
            ActualizaRecaudacionesAñadidas(bd, mrec)
            mrec = bd.ObjectStateManager.GetObjectStateEntries(Data.Entity.EntityState.Deleted).Where(Function(x) x.EntitySet.Name.ToLower = "recaudaciones")
            ActualizaRecaudacionesEliminadas(bd, mrec)
            ' A modified recaudación is applied with its current values and then reversed with its
            ' original values. For example, changing Importe from 100 to 120 gives
            ' SaldoProvisional -120 then +100, a net -20. A change of liquidador or conciliación
            ' moves the amount between them in the same way.
            mrec = bd.ObjectStateManager.GetObjectStateEntries(Data.Entity.EntityState.Modified).Where(Function(x) x.EntitySet.Name.ToLower = "recaudaciones")
            ActualizaFechasRecaudaciones(bd, mrec)
            ActualizaRecaudacionesAñadidas(bd, mrec)
            ActualizaRecaudacionesEliminadas(bd, mrec)
            ' Liquidaciones follow the same add, delete and modify pattern as recaudaciones, with
            ' the opposite sign on the entity saldos (see ActualizaLiquidaciones).
            mrec = bd.ObjectStateManager.GetObjectStateEntries(Data.Entity.EntityState.Added).Where(Function(x) x.EntitySet.Name.ToLower = "liquidaciones")
            ActualizaLiquidacionesAñadidas(bd, mrec)
            AsignaidUsuarioCreadorLiquidaciones(bd, mrec)
            mrec = bd.ObjectStateManager.GetObjectStateEntries(Data.Entity.EntityState.Deleted).Where(Function(x) x.EntitySet.Name.ToLower = "liquidaciones")
            ActualizaliquidacionesEliminadas(bd, mrec)
            mrec = bd.ObjectStateManager.GetObjectStateEntries(Data.Entity.EntityState.Modified).Where(Function(x) x.EntitySet.Name.ToLower = "liquidaciones")
            ActualizaFechasLiquidaciones(bd, mrec)
            ActualizaLiquidacionesAñadidas(bd, mrec)
            ActualizaliquidacionesEliminadas(bd, mrec)
            ' Conciliaciones only receive stamps here; their totals are changed through the
            ' recaudación and liquidación paths above.
            mrec = bd.ObjectStateManager.GetObjectStateEntries(Data.Entity.EntityState.Added).Where(Function(x) x.EntitySet.Name.ToLower = "conciliaciones")
            AsignaidUsuarioCreadorConciliaciones(bd, mrec)
            mrec = bd.ObjectStateManager.GetObjectStateEntries(Data.Entity.EntityState.Modified).Where(Function(x) x.EntitySet.Name.ToLower = "conciliaciones")
            ActualizaFechasConciliaciones(bd, mrec)
            ' Incidencias are stamped only when added; deletions and modifications leave them
            ' untouched.
            mrec = bd.ObjectStateManager.GetObjectStateEntries(Data.Entity.EntityState.Added).Where(Function(x) x.EntitySet.Name.ToLower = "incidenciaslecturasrecaudaciones")
            AsignaidUsuarioCreadorIncidenciasRecaudaciones(bd, mrec)
            ' Talonario lines adjust BilletesSinVender. For a modified line, changing
            ' NumeroBilletes from 10 to 12 subtracts 12 and then adds back 10, a net of -2.
            mrec = bd.ObjectStateManager.GetObjectStateEntries(Data.Entity.EntityState.Added).Where(Function(x) x.EntitySet.Name.ToLower = "liquidacionestalonarios")
            ActualizaTalonariosAñadidos(bd, mrec)
            mrec = bd.ObjectStateManager.GetObjectStateEntries(Data.Entity.EntityState.Deleted).Where(Function(x) x.EntitySet.Name.ToLower = "liquidacionestalonarios")
            ActualizaTalonariosEliminados(bd, mrec)
            mrec = bd.ObjectStateManager.GetObjectStateEntries(Data.Entity.EntityState.Modified).Where(Function(x) x.EntitySet.Name.ToLower = "liquidacionestalonarios")
            ActualizaTalonariosAñadidos(bd, mrec)
            ActualizaTalonariosEliminados(bd, mrec)
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the current entity and its talonarios navigation property. If that property is Nothing,
    ''' the resulting exception aborts the save.
    ''' </summary>
    Private Shared Sub ActualizaTalonariosAñadidos(bd As velsanorEntities, ByVal mrec As IEnumerable(Of Data.Entity.Core.Objects.ObjectStateEntry))
        Try
            If mrec.Count > 0 Then
                For Each re As Data.Entity.Core.Objects.ObjectStateEntry In mrec
                    Dim liqt As liquidacionestalonarios = re.Entity
                    With liqt.talonarios
                        .BilletesSinVender -= liqt.NumeroBilletes
                    End With
                Next
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Deleted entries expose only OriginalValues, so the talonario is looked up by its stored id.
    ''' First throws when no talonario matches, which aborts the save.
    ''' </summary>
    Private Shared Sub ActualizaTalonariosEliminados(bd As velsanorEntities, ByVal mre As IEnumerable(Of Data.Entity.Core.Objects.ObjectStateEntry))
        Try
            If mre.Count > 0 Then
                For Each re As Data.Entity.Core.Objects.ObjectStateEntry In mre
                    Dim rec = re.OriginalValues
                    Dim idTalonario As Integer = rec("idTalonario")
                    Dim NumeroBilletes As Integer = rec("NumeroBilletes")
                    With bd.talonarios.First(Function(x) x.idTalonario = idTalonario)
                        .BilletesSinVender += NumeroBilletes
                    End With
                Next
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' One server time is fetched per batch, so every incidencia added in the same save gets the
    ''' same Fecha.
    ''' </summary>
    Private Shared Sub AsignaidUsuarioCreadorIncidenciasRecaudaciones(bd As velsanorEntities, ByVal ms As IEnumerable(Of Data.Entity.Core.Objects.ObjectStateEntry))
        Try
            If ms.Count > 0 Then
                Dim ahora = AhoraSqlServer(bd)
                For Each re As Data.Entity.Core.Objects.ObjectStateEntry In ms
                    Dim rec As incidenciaslecturasrecaudaciones = re.Entity
                    rec.Fecha = ahora
                    rec.idUsuarioCreador = idUsuario
                Next
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Stamps creation time and creator on new recaudaciones, with one server time per batch.
    ''' </summary>
    Private Shared Sub AsignaidUsuarioCreadorRecaudaciones(bd As velsanorEntities, ByVal ms As IEnumerable(Of Data.Entity.Core.Objects.ObjectStateEntry))
        Try
            If ms.Count > 0 Then
                Dim ahora = AhoraSqlServer(bd)
                For Each re As Data.Entity.Core.Objects.ObjectStateEntry In ms
                    Dim rec As recaudaciones = re.Entity
                    rec.FechaCreacion = ahora
                    rec.idUsuarioCreador = idUsuario
                Next
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub
    Private Shared Sub AsignaidUsuarioCreadorLiquidaciones(bd As velsanorEntities, ByVal ms As IEnumerable(Of Data.Entity.Core.Objects.ObjectStateEntry))
        Try
            If ms.Count > 0 Then
                Dim ahora = AhoraSqlServer(bd)
                For Each re As Data.Entity.Core.Objects.ObjectStateEntry In ms
                    Dim rec As liquidaciones = re.Entity
                    rec.FechaCreacion = ahora
                    rec.idUsuarioCreador = idUsuario
                Next
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' A new conciliación starts with FechaEstado equal to its creation time.
    ''' </summary>
    Private Shared Sub AsignaidUsuarioCreadorConciliaciones(bd As velsanorEntities, ByVal ms As IEnumerable(Of Data.Entity.Core.Objects.ObjectStateEntry))
        Try
            If ms.Count > 0 Then
                Dim ahora = AhoraSqlServer(bd)
                For Each re As Data.Entity.Core.Objects.ObjectStateEntry In ms
                    Dim rec As conciliaciones = re.Entity
                    rec.FechaCreacion = ahora
                    rec.FechaEstado = ahora
                    rec.idUsuarioCreador = idUsuario
                Next
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' FechaEstado is refreshed only when Estado is among the modified properties, while the
    ''' modification stamp and modifier are set on every modified conciliación.
    ''' </summary>
    Private Shared Sub ActualizaFechasConciliaciones(bd As velsanorEntities, ByVal ms As IEnumerable(Of Data.Entity.Core.Objects.ObjectStateEntry))
        Try
            If ms.Count > 0 Then
                Dim ahora = AhoraSqlServer(bd)
                For Each re As Data.Entity.Core.Objects.ObjectStateEntry In ms
                    Dim entidad As conciliaciones = re.Entity
                    If re.GetModifiedProperties.Contains("Estado") Then
                        entidad.FechaEstado = ahora
                    End If
                    entidad.FechaModificacion = ahora
                    entidad.idUsuarioModificador = idUsuario
                Next
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Stamps modification time and modifier on changed recaudaciones. Their balance effects are
    ''' handled separately by the add and delete routines.
    ''' </summary>
    Private Shared Sub ActualizaFechasRecaudaciones(bd As velsanorEntities, ByVal ms As IEnumerable(Of Data.Entity.Core.Objects.ObjectStateEntry))
        Try
            If ms.Count > 0 Then
                Dim ahora = AhoraSqlServer(bd)
                For Each re As Data.Entity.Core.Objects.ObjectStateEntry In ms
                    Dim rec As recaudaciones = re.Entity
                    rec.FechaModificacion = ahora
                    rec.idUsuarioModificador = idUsuario
                Next
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub
    Private Shared Sub ActualizaFechasLiquidaciones(bd As velsanorEntities, ByVal ms As IEnumerable(Of Data.Entity.Core.Objects.ObjectStateEntry))
        Try
            If ms.Count > 0 Then
                Dim ahora = AhoraSqlServer(bd)
                For Each re As Data.Entity.Core.Objects.ObjectStateEntry In ms
                    Dim rec As liquidaciones = re.Entity
                    rec.FechaModificacion = ahora
                    rec.idUsuarioModificador = idUsuario
                Next
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Works from current values and the navigation properties entidades and conciliaciones. Only
    ''' rows with a liquidador and Tipo Recaudacion move any balance.
    ''' </summary>
    Private Shared Sub ActualizaRecaudacionesAñadidas(bd As velsanorEntities, ByVal ms As IEnumerable(Of Data.Entity.Core.Objects.ObjectStateEntry))
        Try
            If ms.Count > 0 Then
                For Each re As Data.Entity.Core.Objects.ObjectStateEntry In ms
                    Dim rec As recaudaciones = re.Entity
                    If rec.idLiquidador IsNot Nothing AndAlso rec.Tipo = TiposRecaudacion.Recaudacion Then
                        ActualizaRecaudaciones(bd, rec.entidades, rec.conciliaciones, rec.Estado, rec.Importe, 1)
                    End If
                Next
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub
    Private Shared Sub ActualizaRecaudacionesEliminadas(bd As velsanorEntities, ByVal mre As IEnumerable(Of Data.Entity.Core.Objects.ObjectStateEntry))
        Try
            If mre.Count > 0 Then
                For Each re As Data.Entity.Core.Objects.ObjectStateEntry In mre
                    ' Values are read from OriginalValues so that a deleted or modified row
                    ' reverses what was stored, not what the entity holds now. The related rows
                    ' are then fetched by id. DBNull marks a missing liquidador or conciliación,
                    ' and First throws if an id is not found, which aborts the save. As on the
                    ' added path, only a stored Tipo Recaudacion had moved any balance.
                    Dim rec = re.OriginalValues
                    If rec("idLiquidador").GetType <> GetType(DBNull) AndAlso rec("Tipo") = TiposRecaudacion.Recaudacion Then
                        Dim idLiquidador As Integer = rec("idLiquidador")
                        Dim estado As Integer = rec("Estado")
                        Dim Importe As Double = rec("Importe")
                        Dim Liquidador = bd.entidades.First(Function(x) x.idEntidad = idLiquidador)
                        Dim Conciliacion As conciliaciones = Nothing
                        If rec("idConciliacion").GetType <> GetType(DBNull) Then
                            Dim idConciliacion As Integer = rec("idConciliacion")
                            Conciliacion = bd.conciliaciones.First(Function(X) X.idConciliacion = idConciliacion)
                        End If
                        ActualizaRecaudaciones(bd, Liquidador, Conciliacion, estado, Importe, -1)
                    End If
                Next
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike recaudaciones, liquidaciones are not filtered by Tipo; every one with a liquidador is
    ''' applied.
    ''' </summary>
    Private Shared Sub ActualizaLiquidacionesAñadidas(bd As velsanorEntities, ByVal mrec As IEnumerable(Of Data.Entity.Core.Objects.ObjectStateEntry))
        Try
            If mrec.Count > 0 Then
                For Each re As Data.Entity.Core.Objects.ObjectStateEntry In mrec
                    Dim liq As liquidaciones = re.Entity
                    If liq.idLiquidador IsNot Nothing Then
                        ActualizaLiquidaciones(bd, liq.entidades, liq.conciliaciones, liq.Estado, liq.Importe, 1)
                    End If
                Next
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors ActualizaRecaudacionesEliminadas, reversing stored values with factor -1 and
    ''' resolving the liquidador and conciliación by id.
    ''' </summary>
    Private Shared Sub ActualizaliquidacionesEliminadas(bd As velsanorEntities, ByVal mre As IEnumerable(Of Data.Entity.Core.Objects.ObjectStateEntry))
        Try
            If mre.Count > 0 Then
                For Each re As Data.Entity.Core.Objects.ObjectStateEntry In mre
                    Dim rec = re.OriginalValues
                    If rec("idLiquidador").GetType <> GetType(DBNull) Then
                        Dim idLiquidador As Integer = rec("idLiquidador")
                        Dim estado As Integer = rec("Estado")
                        Dim Importe As Double = rec("Importe")
                        Dim Liquidador = bd.entidades.First(Function(x) x.idEntidad = idLiquidador)
                        Dim Conciliacion As conciliaciones = Nothing
                        If rec("idConciliacion").GetType <> GetType(DBNull) Then
                            Dim idConciliacion As Integer = rec("idConciliacion")
                            Conciliacion = bd.conciliaciones.First(Function(X) X.idConciliacion = idConciliacion)
                        End If
                        ActualizaLiquidaciones(bd, Liquidador, Conciliacion, estado, Importe, -1)
                    End If
                Next
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' A recaudación moves the entity in the opposite direction to a liquidación, because importe
    ''' is multiplied by -Factor for the saldos. For example, with SaldoProvisional 500, adding a
    ''' recaudación of 120 gives 380. Every result is rounded to two decimals, with midpoints
    ''' rounded away from zero.
    ''' </summary>
    Private Shared Sub ActualizaRecaudaciones(bd As velsanorEntities, Entidad As entidades, ByVal Conciliacion As conciliaciones, estado As Estados.EstadosRecaudacion, ByVal importe As Double, ByVal Factor As Integer)
        Try
            ' A DESCARTADO recaudación leaves SaldoProvisional alone, but it can still change the
            ' conciliación's CI totals below.
            If estado <> Estados.EstadosRecaudacion.DESCARTADO Then
                Entidad.SaldoProvisional = Math.Round(Entidad.SaldoProvisional + importe * -Factor, 2, MidpointRounding.AwayFromZero)
            End If
            If Conciliacion IsNot Nothing Then
                Conciliacion.idUsuarioModificador = idUsuario
                ' Called without a context, so each call opens and disposes a fresh context from
                ' CbdVelsanor, or falls back to local time when that fails.
                Conciliacion.FechaModificacion = AhoraSqlServer()
                ' Only SIN_INCIDENCIAS amounts reach SaldoConciliado and the main totals, while
                ' all other states go to the CI totals. For example, with TotalLiquidacion 300 and
                ' TotalRecaudacion 200, adding 120 gives TotalRecaudacion 320 and Diferencia -20.
                If estado = Estados.EstadosRecaudacion.SIN_INCIDENCIAS Then
                    Entidad.SaldoConciliado = Math.Round(Entidad.SaldoConciliado + importe * -Factor, 2, MidpointRounding.AwayFromZero)
                    Conciliacion.TotalRecaudacion = Math.Round(Conciliacion.TotalRecaudacion + importe * Factor, 2, MidpointRounding.AwayFromZero)
                    Conciliacion.Diferencia = Math.Round(Conciliacion.TotalLiquidacion - Conciliacion.TotalRecaudacion, 2, MidpointRounding.AwayFromZero)
                Else
                    Conciliacion.TotalRecaudacionCI = Math.Round(Conciliacion.TotalRecaudacionCI + importe * Factor, 2, MidpointRounding.AwayFromZero)
                    Conciliacion.DiferenciaCI = Math.Round(Conciliacion.TotalLiquidacionCI - Conciliacion.TotalRecaudacionCI, 2, MidpointRounding.AwayFromZero)
                End If
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same structure as ActualizaRecaudaciones, but importe is multiplied by Factor, so an added
    ''' liquidación raises SaldoProvisional and SaldoConciliado. Diferencia is always recomputed
    ''' from both totals, so it stays equal to TotalLiquidacion minus TotalRecaudacion.
    ''' </summary>
    Private Shared Sub ActualizaLiquidaciones(bd As velsanorEntities, Entidad As entidades, ByVal Conciliacion As conciliaciones, estado As Estados.EstadosLiquidacion, ByVal importe As Double, ByVal Factor As Integer)
        Try
            ' DESCARTADO liquidaciones skip SaldoProvisional, but they still count toward the CI
            ' totals of their conciliación.
            If estado <> Estados.EstadosLiquidacion.DESCARTADO Then
                Entidad.SaldoProvisional = Math.Round(Entidad.SaldoProvisional + importe * Factor, 2, MidpointRounding.AwayFromZero)
            End If
            If Conciliacion IsNot Nothing Then
                Conciliacion.idUsuarioModificador = idUsuario
                Conciliacion.FechaModificacion = AhoraSqlServer()
                If estado = Estados.EstadosLiquidacion.SIN_INCIDENCIAS Then
                    Entidad.SaldoConciliado = Math.Round(Entidad.SaldoConciliado + importe * Factor, 2, MidpointRounding.AwayFromZero)
                    Conciliacion.TotalLiquidacion = Math.Round(Conciliacion.TotalLiquidacion + importe * Factor, 2, MidpointRounding.AwayFromZero)
                    Conciliacion.Diferencia = Math.Round(Conciliacion.TotalLiquidacion - Conciliacion.TotalRecaudacion, 2, MidpointRounding.AwayFromZero)
                Else
                    Conciliacion.TotalLiquidacionCI = Math.Round(Conciliacion.TotalLiquidacionCI + importe * Factor, 2, MidpointRounding.AwayFromZero)
                    Conciliacion.DiferenciaCI = Math.Round(Conciliacion.TotalLiquidacionCI - Conciliacion.TotalRecaudacionCI, 2, MidpointRounding.AwayFromZero)
                End If
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a report from the full ToString of the outer exception, followed by the stack trace
    ''' of each exception down the InnerException chain. The report is prefixed with the local time
    ''' and machine name and sent by mail through the tsl5 helper.
    ''' </summary>
    Public Shared Sub ErrorNoControladoAp(ByVal ex As System.Exception)
        Try
            Dim mensaje As String
            Dim stackTrace As String = "Tipo excepción: " & ex.ToString() & vbNewLine
            Do
                stackTrace += ex.StackTrace & vbNewLine
                ex = ex.InnerException
            Loop While Not IsNothing(ex)
            mensaje = "StackTrace: " & stackTrace
            mensaje = Now.ToLongTimeString & " Error enviado desde " & Environment.MachineName & ". " & mensaje
            Dim de As String = "avisos@empresa.example"
            Dim servidorsmtp As String = "correo.empresa.example"
            Dim para As String = "logs@empresa.example"
            ' Line feeds become HTML line breaks so that the trace keeps its layout in the mail
            ' body.
            If mensaje IsNot Nothing Then mensaje = mensaje.Replace(vbLf, vbLf & "<br />")
            ' Any failure while building or sending the report is swallowed, so calling this never
            ' throws.
            tsl5.Correo.Funciones.EnviaCorreo(servidorsmtp, para, de, "Error en GestionVelsaNor", mensaje, Nothing, "", "", "", "", 25, False)
        Catch ex2 As Exception
        End Try
    End Sub
End Class
