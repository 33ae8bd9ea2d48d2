''' <summary>
''' Daily cash totals: groups collections by the calendar day of their counter reading, sums
''' banknotes, coins and total amount per day, and returns the days in date order.
''' </summary>
Public Class V_RetiradasEfectivoDiaria
    Public Property Fecha As Date
    Public Property TotalBilletes As Double
    Public Property TotalMonedas As Double
    Public Property TotalImporte As Double

    Public Shared Function Crear(Recaudaciones As IQueryable(Of recaudaciones)) As List(Of V_RetiradasEfectivoDiaria)
        ' ToList loads every row first, so grouping and sums run in memory; a row whose
        ' FechaLecturaContadora is empty makes .Value throw.
        Return Recaudaciones.ToList.GroupBy(Function(x) x.FechaLecturaContadora.Value.Date).
            Select(Function(x) New V_RetiradasEfectivoDiaria With {.Fecha = x.First.FechaLecturaContadora.Value.Date,
                                                   .TotalBilletes = x.Sum(Function(y) y.ImporteBilletes),
                                                   .TotalMonedas = x.Sum(Function(y) y.ImporteMonedas),
                                                   .TotalImporte = x.Sum(Function(y) y.Importe)}).OrderBy(Function(x) x.Fecha).ToList
    End Function
End Class
