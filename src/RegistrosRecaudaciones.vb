''' <summary>
''' Wraps one comma-separated collection record line together with the date of its file, and exposes
''' each field by re-parsing the line through Campos on every access. Amounts are parsed with the
''' invariant culture and rounded to two decimals, and coin and banknote totals are built from
''' per-denomination counts in cents. Sha1Correcto compares the trailing field with
''' tsl5.crypt.SHA1ASCII applied to the rest of the line, and Tipo maps the operation code to a
''' collection type.
''' </summary>
Public Class RegistrosRecaudaciones
    Dim Linea As String
    Dim Fecha As Date

    Sub New(Registro As String, FechaFichero As Date)
        Me.Linea = Registro
        Me.Fecha = FechaFichero
    End Sub

    Public ReadOnly Property Campos As String()
        Get
            ' Every property calls this again, so each access splits and trims the whole line
            ' anew; all field indexes below assume no field itself contains a comma.
            Return Linea.Split(",").Select(Function(x) x.Trim).ToArray
        End Get
    End Property

    Public ReadOnly Property Version As String
        Get
            Return Campos(0)
        End Get
    End Property

    Public ReadOnly Property CodigoOperacion As String
        Get
            Return Campos(9)
        End Get
    End Property

    Public ReadOnly Property idOperador As Integer?
        Get
            ' The literal text null, in any case, gives no operator; any other text must convert
            ' with CInt or the getter throws.
            If Campos(21).Trim.ToLower = "null" Then Return Nothing
            Return CInt(Campos(21).Trim)
        End Get
    End Property

    Public ReadOnly Property Importe As Double
        Get
            ' The invariant culture makes field 5 use a dot as decimal separator whatever the
            ' machine culture; for example 12.125 rounds away from zero to 12.13.
            Return Math.Round(Double.Parse(Campos(5), Globalization.CultureInfo.InvariantCulture), 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    Public ReadOnly Property ImporteMonedas As Double
        Get
            ' Field 23 must hold at least eight semicolon-separated coin counts, weighted below by
            ' 1, 2, 5, 10, 20, 50, 100 and 200 cents; fewer parts throw an index error.
            Dim Partes As String() = Campos(23).Split(";").Select(Function(x) x.Trim).ToArray
            Dim Valor As Integer = 0
            For Contador = 0 To 7
                Select Case Contador
                    Case 0
                        Valor += CInt(Partes(Contador))
                    Case 1
                        Valor += CInt(Partes(Contador)) * 2
                    Case 2
                        Valor += CInt(Partes(Contador)) * 5
                    Case 3
                        Valor += CInt(Partes(Contador)) * 10
                    Case 4
                        Valor += CInt(Partes(Contador)) * 20
                    Case 5
                        Valor += CInt(Partes(Contador)) * 50
                    Case 6
                        Valor += CInt(Partes(Contador)) * 100
                    Case 7
                        Valor += CInt(Partes(Contador)) * 200
                End Select
            Next
            ' The / operator divides in floating point, so counts 3;0;1;0;0;2;0;1 give 3 + 5 + 100
            ' + 200 = 308 cents, returned as 3.08.
            Return Math.Round(Valor / 100, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    Public ReadOnly Property ImporteBilletes As Double
        Get
            ' Field 25 must hold at least seven banknote counts, weighted below by 500 up to 50000
            ' cents.
            Dim Partes As String() = Campos(25).Split(";").Select(Function(x) x.Trim).ToArray
            Dim Valor As Integer = 0
            For Contador = 0 To 6
                Select Case Contador
                    Case 0
                        Valor += CInt(Partes(Contador)) * 500
                    Case 1
                        Valor += CInt(Partes(Contador)) * 1000
                    Case 2
                        Valor += CInt(Partes(Contador)) * 2000
                    Case 3
                        Valor += CInt(Partes(Contador)) * 5000
                    Case 4
                        Valor += CInt(Partes(Contador)) * 10000
                    Case 5
                        Valor += CInt(Partes(Contador)) * 20000
                    Case 6
                        Valor += CInt(Partes(Contador)) * 50000
                End Select
            Next
            ' For example, counts 0;2;0;1;0;0;0 give 2000 + 5000 = 7000 cents, returned as 70.
            Return Math.Round(Valor / 100, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    Public ReadOnly Property Secuencia As Integer
        Get
            ' CInt throws if field 4 is not numeric.
            Dim Numero As Integer = CInt(Campos(4))
            If Numero = 1538 Then Debug.WriteLine("aqui")
            Return Numero
        End Get
    End Property

    Public ReadOnly Property CodigoBarras As String
        Get
            Return Campos(19)
        End Get
    End Property

    Public ReadOnly Property idLiquidador As Integer?
        Get
            ' Same null rule as idOperador, applied to field 13.
            If Campos(13).Trim.ToLower = "null" Then Return Nothing
            Return CInt(Campos(13).Trim)
        End Get
    End Property

    Public ReadOnly Property FechaContable As Date?
        Get
            ' Campos has already trimmed the field, so no trim is needed here; a non-null value
            ' must match yyyyMMdd exactly or ParseExact throws.
            If Campos(17).ToLower = "null" Then Return Nothing
            Return Date.ParseExact(Campos(17), "yyyyMMdd", Globalization.CultureInfo.InvariantCulture)
        End Get
    End Property

    Public ReadOnly Property FechaOperacion As Date
        Get
            ' Field 7 must match yyyyMMdd HH:mm:ss.fff exactly, with milliseconds always present.
            Return Date.ParseExact(Campos(7), "yyyyMMdd HH:mm:ss.fff", Globalization.CultureInfo.InvariantCulture)
        End Get
    End Property

    Public ReadOnly Property Sha1 As String
        Get
            Return Campos.Last
        End Get
    End Property

    Public ReadOnly Property Sha1Correcto As Boolean
        Get
            ' Drops the last 41 characters of the trimmed length, which is the 40-character hex
            ' digest plus its comma, so the remainder is hashed exactly as written, spaces
            ' included.
            Dim Cadena As String = Linea.Substring(0, Linea.Trim.Length - 41)
            ' Both sides are lower-cased, so the hex case in the file does not matter.
            Return Sha1.ToLower = tsl5.crypt.SHA1ASCII(Cadena).ToLower
        End Get
    End Property

    Public ReadOnly Property Tipo As Estados.TipoRecaudacion
        Get
            ' Unfinished transactions count as deposits, and any unrecognised code falls to OTROS
            ' rather than failing.
            Select Case CodigoOperacion
                Case "DEPOSIT", "UNFINISHED_TRANSACTION"
                    Return Estados.TipoRecaudacion.DEPOSITO
                Case "EXCHANGE"
                    Return Estados.TipoRecaudacion.RETIRADA_EFECTIVO
                Case Else
                    Return Estados.TipoRecaudacion.OTROS
            End Select
        End Get
    End Property
End Class
