Imports netDumbster.smtp

''' <summary>The mail goes to a local receiver on the port of tsl5.PuertoSMTP (App.config); one class, so one at a time.</summary>
Public Class CorreoTests
    ''' <summary>
    ''' Throwing from a method of its own gives the inner exception a stack trace separate from the
    ''' outer one, and the mail has to carry both.
    ''' </summary>
    Private Shared Sub Lanza()
        Throw New InvalidOperationException("interior")
    End Sub

    <Fact>
    Sub ErrorNoControladoApEnviaTextoYTrazas()
        Dim ex As Exception = Nothing
        Try
            ' The nested Try leaves ex as the outer exception with this inner one as its
            ' InnerException, which the last assertion reads.
            Try
                Lanza()
            Catch interior As Exception
                Throw New Exception("exterior", interior)
            End Try
        Catch e As Exception
            ex = e
        End Try
        Utilidades.ErrorNoControladoAp(ex) ' no receiver yet: the failure is swallowed
        Using servidor = SimpleSmtpServer.Start(2525)
            Utilidades.ErrorNoControladoAp(ex)
            Dim correo = servidor.ReceivedEmail.Single
            Dim cuerpo = correo.MessageParts(0).BodyData
            Assert.Equal("Error en GestionVelsaNor", correo.Headers("Subject"))
            ' Every line feed in the body must come straight after a "<br />", so each line break
            ' of the text has to arrive as an HTML break.
            Assert.DoesNotMatch("\n(?!<br />)", cuerpo)
            Dim texto = cuerpo.Replace("<br />", "") ' the receiver gives line breaks as vbLf
            Assert.Contains("Tipo excepción: " & ex.ToString, texto)
            ' The body must end with the outer trace and then the inner one, each followed by a
            ' line break, so the chain of exceptions is written from outer to inner.
            Assert.EndsWith(ex.StackTrace & vbLf & ex.InnerException.StackTrace & vbLf, texto)
        End Using
    End Sub

    <Fact>
    Sub ActualizaConductoresSinBaseDeRecaudacionAvisaYSigue()
        Dim bdR = Ajustes("BaseDatosRecaudacion")
        ' A name built from a fresh GUID cannot exist on the server, so reading the personnel
        ' fails and the error path runs.
        bdR.DataBase = "no_existe_" & Guid.NewGuid.ToString("N")
        Dim consola As New IO.StringWriter, anterior = Console.Out
        Using servidor = SimpleSmtpServer.Start(2525)
            ' The console is restored in the Finally, so a failed call cannot leave later tests
            ' writing into this StringWriter.
            Console.SetOut(consola)
            Try
                entidades.ActualizaConductores(bdR, Ajustes())
            Finally
                Console.SetOut(anterior)
            End Try
            Assert.Contains("Error: Error Actualizando conductores. El proceso continuará. ", consola.ToString)
            Assert.Contains(bdR.DataBase, consola.ToString)
            Assert.Contains(bdR.DataBase, servidor.ReceivedEmail.Single.MessageParts(0).BodyData)
        End Using
    End Sub
End Class
