''' <summary>
''' Defines the integer status codes for liquidations, collections, cash withdrawals, pending
''' invoices and reconciliations, along with modes and insertion forms, and turns five of the status
''' enums into lists of Estado for display. Each list function walks its enum's values and builds
''' the description from the member name with underscores replaced by spaces, so renaming a member
''' changes the text shown. The explicit numbers are what Estado.id carries, so changing one changes
''' the id produced for that status.
''' </summary>
Public Class Estados
	Public Enum EstadosLiquidacion
		SIN_INCIDENCIAS = 0
		DESCARTADO = 1
		PENDIENTE_CIERRE = 10
		CONCILIACION_FACTURADA = 11
	End Enum

	Public Enum EstadosRecaudacion
		SIN_INCIDENCIAS = 0
		DESCARTADO = 1
		CONDUCTOR_NO_ENCONTRADO = 10
		CONDUCTOR_NO_ASIGNADO = 11
		CONCILIACION_FACTURADA = 12
		FECHA_CONTABLE_ANTERIOR_A_INICIO = 15
		FECHA_CONTABLE_POSTERIOR_A_DIA_LECTURA = 16
		SIN_FECHA_CONTABLE = 17
	End Enum
	Public Enum EstadosRetiradaEfectivo
		SIN_INCIDENCIAS = 0
		RETIRADA_NO_COINCIDE_CON_DEPÓSITOS = 50
		SUPERVISADA = 59
	End Enum
	Public Enum EstadosFacturaPendiente
		LISTA_PARA_FACTURAR = 0
		LISTA_PARA_FACTURAR_PENDIENTE_FACTURA_ANTERIOR = 1
		LISTA_PARA_FACTURAR_FECHA_SUPERIOR_LIMITES = 2
		CONCILIACIONES_PENDIENTES_CONFORMIDAD = 3
		FACTURADA = 10 ' Estado propio. No hay forma de identificarlo
	End Enum

	Public Enum EstadosConciliacion
		FACTURADA = 0
		FACTURADA_CON_LIQUIDACIONES_O_RECAUDACIONES_CON_INCIDENCIAS = 1
		CONFORME_PENDIENTE_FACTURACION = 2
		PENDIENTE_CONFORMIDAD = 10
		SIN_REGISTROS_RECAUDACIÓN_O_LIQUIDACION = 11
		DESCUADRE_SUPERIOR_A_LÍMITES = 12
		LIQUIDACIONES_O_RECAUDACIONES_CON_INCIDENCIAS = 13
	End Enum

	Public Enum ModoConciliacion
		AUTOMÁTICO = 0
		AUTOMÁTICO_ENTRE_FECHAS = 1
		MANUAL = 2
	End Enum

	Public Enum FormaInsercionLiquidacion
		MANUAL = 0
		BD_TSPRODUCCION = 1
	End Enum

	''' <summary>
	''' Without explicit values MANUAL is 0 and AUTOMATICA is 1.
	''' </summary>
	Public Enum FormaInsercionRecaudacion
		MANUAL
		AUTOMATICA
	End Enum

	''' <summary>
	''' DEPOSITO is implicitly 0 and RETIRADA_EFECTIVO is 1, while OTROS is fixed at 99.
	''' </summary>
	Public Enum TipoRecaudacion
		DEPOSITO
		RETIRADA_EFECTIVO
		OTROS = 99
	End Enum

	Shared Function ListaEstadosLiquidacion() As List(Of Estado)
		Dim listatipos As New List(Of Estado)
		' Enum.GetValues returns the members in ascending numeric order, so the list follows the
		' codes: 0, 1, 10, 11.
		For Each mienumerador As Estados.EstadosLiquidacion In System.Enum.GetValues(GetType(Estados.EstadosLiquidacion))
			listatipos.Add(New Estado With {.id = mienumerador, .Descripcion = mienumerador.ToString.Replace("_", " ")})
		Next
		Return listatipos
	End Function

	Shared Function ListaEstadosRecaudacion() As List(Of Estado)
		Dim listatipos As New List(Of Estado)
		For Each mienumerador As Estados.EstadosRecaudacion In System.Enum.GetValues(GetType(Estados.EstadosRecaudacion))
			listatipos.Add(New Estado With {.id = mienumerador, .Descripcion = mienumerador.ToString.Replace("_", " ")})
		Next
		Return listatipos
	End Function

	Shared Function ListaEstadosRetiradaEfectivo() As List(Of Estado)
		Dim listatipos As New List(Of Estado)
		For Each mienumerador As Estados.EstadosRetiradaEfectivo In System.Enum.GetValues(GetType(Estados.EstadosRetiradaEfectivo))
			listatipos.Add(New Estado With {.id = mienumerador, .Descripcion = mienumerador.ToString.Replace("_", " ")})
		Next
		Return listatipos
	End Function
	Shared Function ListaEstadosConciliacion() As List(Of Estado)
		Dim listatipos As New List(Of Estado)
		For Each mienumerador As Estados.EstadosConciliacion In System.Enum.GetValues(GetType(Estados.EstadosConciliacion))
			listatipos.Add(New Estado With {.id = mienumerador, .Descripcion = mienumerador.ToString.Replace("_", " ")})
		Next
		Return listatipos
	End Function
	Shared Function ListaEstadosFacturaPendiente() As List(Of Estado)
		Dim listatipos As New List(Of Estado)
		For Each mienumerador As Estados.EstadosFacturaPendiente In System.Enum.GetValues(GetType(Estados.EstadosFacturaPendiente))
			' Only the two suffixed LISTA_PARA_FACTURAR members get parentheses.
			' LISTA_PARA_FACTURAR_PENDIENTE_FACTURA_ANTERIOR becomes "LISTA PARA FACTURAR
			' (PENDIENTE FACTURA ANTERIOR)". Plain LISTA_PARA_FACTURAR has no trailing space after
			' the prefix, so it must stay in the Else branch or it would gain a stray ")".
			If (mienumerador = Estados.EstadosFacturaPendiente.LISTA_PARA_FACTURAR_FECHA_SUPERIOR_LIMITES Or mienumerador = Estados.EstadosFacturaPendiente.LISTA_PARA_FACTURAR_PENDIENTE_FACTURA_ANTERIOR) Then
				listatipos.Add(New Estado With {.id = mienumerador, .Descripcion = mienumerador.ToString.Replace("_", " ").Replace("LISTA PARA FACTURAR ", "LISTA PARA FACTURAR (") & ")"})
			Else
				listatipos.Add(New Estado With {.id = mienumerador, .Descripcion = mienumerador.ToString.Replace("_", " ")})
			End If
		Next
		Return listatipos
	End Function
End Class

''' <summary>
''' Id and description pair returned by the Estados list functions, where id holds the enum's
''' integer value.
''' </summary>
Public Class Estado
	Public Property id As Integer
	Public Property Descripcion As String
End Class
