Imports System.Globalization
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading

Public Class RegistrosRecaudacionesTests
    ''' <summary>A record line of 26 fields plus the SHA-1 of what precedes it; pairs (index, text) replace fields.</summary>
    Private Shared Function Linea(ParamArray cambios As Object()) As String
        ' Starts from 26 zero fields and fills those the parser reads: import at 5, timestamp at
        ' 7, operation code at 9, null ids and date at 13, 17 and 21, and the coin and note counts
        ' at 23 and 25.
        Dim c = Enumerable.Repeat("0", 26).ToArray()
        c(5) = "12.50" : c(7) = "20260102 10:20:30.456" : c(9) = "DEPOSIT"
        c(13) = "null" : c(17) = "null" : c(21) = "null"
        c(23) = "1;2;3;4;5;6;7;8" : c(25) = "1;2;3;4;5;6;7"
        For i = 0 To cambios.Length - 1 Step 2
            ' Changes come as index and text pairs, so an odd count makes cambios(i + 1) throw.
            c(CInt(cambios(i))) = CStr(cambios(i + 1))
        Next
        Dim cuerpo = String.Join(",", c)
        ' The hash is appended as a 27th field, which is why Campos has 27 entries.
        Return cuerpo & "," & Sha1Hex(cuerpo)
    End Function

    Private Shared Function Sha1Hex(texto As String) As String
        Using sha = SHA1.Create()
            ' Lower-case hex with the separators of BitConverter removed, 40 characters for SHA-1.
            Return BitConverter.ToString(sha.ComputeHash(Encoding.ASCII.GetBytes(texto))).Replace("-", "").ToLower()
        End Using
    End Function

    Private Shared Function Registro(ParamArray cambios As Object()) As RegistrosRecaudaciones
        Return New RegistrosRecaudaciones(Linea(cambios), #2026-01-05#)
    End Function

    <Fact>
    Sub LeeLosCamposDeUnRegistro()
        ' The three nullable fields get real values here so that each one parses.
        Dim r = Registro(13, "7", 17, "20260103", 21, "42")
        Assert.Equal(27, r.Campos.Length)
        Assert.Equal("DEPOSIT", r.Campos(9))
        Assert.Equal(12.5, r.Importe)
        Assert.Equal(27.6, r.ImporteMonedas)    ' 1+4+15+40+100+300+700+1600 cents
        Assert.Equal(5485.0, r.ImporteBilletes) ' 5+20+60+200+500+1200+3500
        Assert.Equal(#2026-01-03#, r.FechaContable.Value)
        Assert.Equal(New Date(2026, 1, 2, 10, 20, 30, 456), r.FechaOperacion)
        Assert.Equal(7, r.idLiquidador.Value)
        Assert.Equal(42, r.idOperador.Value)
        Assert.True(r.Sha1Correcto)
    End Sub

    <Fact>
    Sub NullEnCualquierCasoYConEspaciosDaNothing()
        ' Null is recognised in any letter case and with surrounding spaces; the last line shows a
        ' padded number is trimmed too.
        Dim r = Registro(13, " NULL ", 17, " Null ", 21, "NULL")
        Assert.Null(r.idLiquidador)
        Assert.Null(r.FechaContable)
        Assert.Null(r.idOperador)
        Assert.Equal(7, Registro(13, " 7 ").idLiquidador.Value)
    End Sub

    <Theory>
    <InlineData("DEPOSIT", Estados.TipoRecaudacion.DEPOSITO)>
    <InlineData("UNFINISHED_TRANSACTION", Estados.TipoRecaudacion.DEPOSITO)>
    <InlineData("EXCHANGE", Estados.TipoRecaudacion.RETIRADA_EFECTIVO)>
    <InlineData("REFILL", Estados.TipoRecaudacion.OTROS)>
    Sub TipoSegunCodigoOperacion(codigo As String, esperado As Estados.TipoRecaudacion)
        ' UNFINISHED_TRANSACTION also counts as a deposit, and REFILL, being neither a deposit nor
        ' an exchange code, falls to OTROS.
        Assert.Equal(esperado, Registro(9, codigo).Tipo)
    End Sub

    <Fact>
    Sub Sha1DetectaUnCambioEIgnoraMayusculas()
        Dim l = Linea()
        Assert.True(New RegistrosRecaudaciones(l, Date.Today).Sha1Correcto)
        Assert.False(New RegistrosRecaudaciones(l.Replace("12.50", "12.51"), Date.Today).Sha1Correcto)
        ' Only the trailing 40 hex characters are upper-cased, so the body is untouched and the
        ' check must compare the hash without regard to case.
        Dim mayusculas = l.Substring(0, l.Length - 40) & l.Substring(l.Length - 40).ToUpper()
        Assert.True(New RegistrosRecaudaciones(mayusculas, Date.Today).Sha1Correcto)
        ' A two-field line is too short to hold a hash, and Sha1Correcto throws
        ' ArgumentOutOfRangeException instead of returning False.
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() New RegistrosRecaudaciones("a,b", Date.Today).Sha1Correcto)
    End Sub

    <Fact>
    Sub ImporteEnCulturaInvarianteRedondeadoLejosDeCero()
        Dim anterior = Thread.CurrentThread.CurrentCulture
        Try
            ' Under es-ES the decimal separator is a comma, so reading 12.50 as 12.5 shows the
            ' parse uses the invariant culture.
            Thread.CurrentThread.CurrentCulture = New CultureInfo("es-ES")
            Assert.Equal(12.5, Registro().Importe)
            ' 0.125 becomes 0.13 and −0.125 becomes −0.13: halves round away from zero, not to the
            ' even 0.12.
            Assert.Equal(0.13, Registro(5, "0.125").Importe)
            Assert.Equal(-0.13, Registro(5, "-0.125").Importe)
        Finally
            ' Restored in Finally so the culture change cannot leak into other tests on this
            ' thread.
            Thread.CurrentThread.CurrentCulture = anterior
        End Try
    End Sub

    <Fact>
    Sub CamposMalFormadosLanzan()
        Assert.Throws(Of InvalidCastException)(Function() Registro(21, "abc").idOperador)
        Assert.Throws(Of InvalidCastException)(Function() Registro(13, "abc").idLiquidador)
        ' The dates must keep the compact yyyyMMdd form and the operation time its milliseconds,
        ' so dashes or a missing fraction raise FormatException.
        Assert.Throws(Of FormatException)(Function() Registro(17, "2026-01-03").FechaContable)
        Assert.Throws(Of FormatException)(Function() Registro(7, "20260102 10:20:30").FechaOperacion)
        ' Seven coin counts or six note counts are one short of the eight and seven the sums
        ' index.
        Assert.Throws(Of IndexOutOfRangeException)(Function() Registro(23, "1;2;3;4;5;6;7").ImporteMonedas)
        Assert.Throws(Of IndexOutOfRangeException)(Function() Registro(25, "1;2;3;4;5;6").ImporteBilletes)
        ' Counts this large push the note total past its integer range, raising OverflowException.
        Assert.Throws(Of OverflowException)(Function() Registro(25, "0;0;0;0;0;10000;40000").ImporteBilletes)
    End Sub
End Class
