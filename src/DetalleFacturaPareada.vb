''' <summary>
''' Holds two entities side by side with their settled and collected amounts; the second side's
''' amounts may be absent.
''' </summary>
Public Class DetalleFacturaPareada

    Public Property Entidad1 As entidades
    Public Property ImporteLiquidado1 As Double
    Public Property ImporteRecaudado1 As Double

    Public Property Entidad2 As entidades
    Public Property ImporteLiquidado2 As Double?
    Public Property ImporteRecaudado2 As Double?

End Class
