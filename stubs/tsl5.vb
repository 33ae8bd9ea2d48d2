' Stand-in for tsl5, the maker's own library, which is not available here. Only the members that
' bdVelsaNor calls, written from those calls. The entity connection string points at the MariaDB
' that stands in for SQL Server.
Imports System.Configuration
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports System.Text
Imports MySql.Data.MySqlClient

Namespace tsl5.Datos
    ''' <summary>Connection settings of one database.</summary>
    Public Class BBDD
        Public Property Servidor As String
        Public Property DataBase As String
        Public Property Usuario As String
        Public Property Password As String
        Public Property Puerto As Integer
    End Class

    Public Class DatosSesionCliente
    End Class
End Namespace

Namespace tsl5
    Public Class bbdd
        ''' <summary>
        ''' Entity connection string for the model whose conceptual, storage and mapping parts are
        ''' embedded as Modelo.csdl, Modelo.ssdl and Modelo.msl, over the MySQL provider.
        ''' </summary>
        Public Shared Function ObtieneEntityConnectionStringSQLServer(Servidor As String, BaseDatos As String, Usuario As String, Password As String, Modelo As String, SeguridadIntegrada As Boolean, Puerto As Integer, TiempoEspera As Integer) As String
            Dim proveedor As New MySqlConnectionStringBuilder With {.Server = Servidor, .Port = CUInt(Puerto), .Database = BaseDatos,
                .SslMode = MySqlSslMode.None, .ConnectionTimeout = CUInt(TiempoEspera)}
            If SeguridadIntegrada Then
                proveedor.IntegratedSecurity = True
            Else
                proveedor.UserID = Usuario
                proveedor.Password = Password
            End If
            Return String.Format("metadata=res://*/{0}.csdl|res://*/{0}.ssdl|res://*/{0}.msl;provider=MySql.Data.MySqlClient;provider connection string=""{1}""", Modelo, proveedor.ConnectionString)
        End Function
    End Class

    Public Class crypt
        ''' <summary>SHA-1 of the text's ASCII bytes, as lower-case hex.</summary>
        Public Shared Function SHA1ASCII(Texto As String) As String
            Using sha As SHA1 = SHA1.Create()
                Return String.Concat(sha.ComputeHash(Encoding.ASCII.GetBytes(Texto)).Select(Function(b) b.ToString("x2")))
            End Using
        End Function
    End Class
End Namespace

Namespace tsl5.Correo
    Public Class Funciones
        ''' <summary>
        ''' Sends an HTML mail over SMTP. The settings tsl5.ServidorSMTP and tsl5.PuertoSMTP of the
        ''' running program's configuration, where present, take the place of the given server and
        ''' port, so runs and tests can point the mail at a local receiver.
        ''' </summary>
        Public Shared Sub EnviaCorreo(ServidorSMTP As String, Para As String, De As String, Asunto As String, Cuerpo As String, Adjuntos As String(), Copia As String, CopiaOculta As String, Usuario As String, Password As String, Puerto As Integer, SSL As Boolean)
            If ConfigurationManager.AppSettings("tsl5.ServidorSMTP") IsNot Nothing Then ServidorSMTP = ConfigurationManager.AppSettings("tsl5.ServidorSMTP")
            If ConfigurationManager.AppSettings("tsl5.PuertoSMTP") IsNot Nothing Then Puerto = CInt(ConfigurationManager.AppSettings("tsl5.PuertoSMTP"))
            Using mensaje As New MailMessage(De, Para, Asunto, Cuerpo) With {.IsBodyHtml = True}
                If Copia <> "" Then mensaje.CC.Add(Copia)
                If CopiaOculta <> "" Then mensaje.Bcc.Add(CopiaOculta)
                If Adjuntos IsNot Nothing Then
                    For Each adjunto In Adjuntos
                        mensaje.Attachments.Add(New Attachment(adjunto))
                    Next
                End If
                Using cliente As New SmtpClient(ServidorSMTP, Puerto) With {.EnableSsl = SSL}
                    If Usuario <> "" Then cliente.Credentials = New Net.NetworkCredential(Usuario, Password)
                    cliente.Send(mensaje)
                End Using
            End Using
        End Sub
    End Class
End Namespace
