' Keeps local driver entities in step with staff records from the collection database.
' ActualizaConductores copies changed full names onto entities that have an origin id, and
' CrearEntidad builds a new entity named from the matching staff record.
Partial Public Class entidades

    ''' <summary>
    ''' Actualizar conductores existentes
    ''' </summary>
    ''' <param name="bd_R">Entidades base de datos de recaudación</param>
    ''' <param name="bd_EH">Entidades base de datos de velsanor</param>
    Public Shared Sub ActualizaConductores(bd_R As tsl5.Datos.BBDD, bd_EH As tsl5.Datos.BBDD)
        Try
            Using bdr As bdRecaudacion.RecaudacionEntities = bdRecaudacion.Utilidades.NuevaConexion(bd_R),
                  bd As velsanorEntities = Utilidades.NuevaConexion(bd_EH, False)

                ' Both sets are loaded into memory once; entities without an origin id and staff
                ' without NTrafico are skipped.
                Dim cond As List(Of entidades) = (From x In bd.entidades Where x.idEntidadOrigen IsNot Nothing).ToList
                Dim pers As List(Of bdRecaudacion.tblPersonal) = (From x In bdr.TblPersonal Where x.NTrafico IsNot Nothing).ToList

                For Each c As entidades In cond
                    ' If several staff rows share an NTrafico, the first one found is used.
                    Dim conductor As bdRecaudacion.tblPersonal = pers.FirstOrDefault(Function(x) x.NTrafico = c.idEntidadOrigen)
                    If conductor IsNot Nothing AndAlso conductor.NombreCompleto <> c.Nombre Then
                        c.Nombre = conductor.NombreCompleto
                        ' Each rename is saved right away, so changes made before a later error
                        ' stay stored.
                        bd.SaveChanges()
                    End If
                Next
            End Using
        Catch ex As Exception
            ' The error is logged and shown but not rethrown, so the caller carries on.
            Utilidades.ErrorNoControladoAp(ex)
            DevExpress.Xpf.Core.DXMessageBox.Show("Error Actualizando conductores. El proceso continuará. " & ex.Message, "Error")
        End Try
    End Sub

    Public Shared Function CrearEntidad(bd As velsanorEntities, bdr As bdRecaudacion.RecaudacionEntities, idEntidad As Integer, Tipo As String, ByRef EntidadesExistentes As List(Of entidades)) As entidades

        ' First throws if no enumeration has the code given in Tipo.
        Dim ent As New entidades With {.idTipo = bd.enumeraciones.First(Function(x) x.Codigo = Tipo).idEnumeracion,
                                              .idEntidadOrigen = idEntidad}
        Dim cp As bdRecaudacion.tblPersonal = bdr.TblPersonal.FirstOrDefault(Function(x) x.NTrafico = idEntidad)
        If cp Is Nothing Then
            ent.Nombre = "** DESCONOCIDO (Nº " & idEntidad.ToString & ") **"
        Else
            ent.Nombre = cp.NombreCompleto
        End If
        ' The entity is only added to the context, so the caller must save it; adding it to the
        ' caller's list makes it visible to the caller's later lookups.
        bd.entidades.AddObject(ent)
        EntidadesExistentes.Add(ent)
        Return ent
    End Function

End Class
