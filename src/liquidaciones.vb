' Adds read-only display values to the liquidaciones entity. Nullable numeric codes become
' readable enum names, Cerrado becomes a closed flag, and idOrigen is joined to the description of
' the related enumeraciones1 record.
Partial Public Class liquidaciones
    Inherits System.Data.Entity.Core.Objects.DataClasses.EntityObject

    Public ReadOnly Property DescripcionEstado() As String
        Get
            If Me.Estado.HasValue Then
                ' The code is cast to its enum and underscores become spaces, so a member named
                ' A_B displays as "A B".
                Return CType(Me.Estado.Value, Estados.EstadosLiquidacion).ToString.Replace("_", " ")
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property DescripcionEstadoLectura() As String
        Get
            If Me.EstadoLectura.HasValue Then
                Return CType(Me.EstadoLectura.Value, Estados.EstadosLiquidacion).ToString.Replace("_", " ")
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property LiquidacionCerrada() As Boolean
        Get
            ' Any positive Cerrado counts as closed, and zero or less counts as open.
            Return Me.Cerrado > 0
        End Get
    End Property

    Public ReadOnly Property DescripcionFormaInsercion() As String
        Get
            If Me.FormaInsercion.HasValue Then
                Return CType(Me.FormaInsercion.Value, Estados.FormaInsercionLiquidacion).ToString.Replace("_", " ")
            Else
                Return ""
            End If

        End Get
    End Property

    Public ReadOnly Property idOrigenTipo() As String
        Get
            ' For example, idOrigen 5 with description "X" gives "5 - X".
            Return Me.idOrigen & " - " & Me.enumeraciones1.Descripcion
        End Get
    End Property


End Class
