' Stand-in for DevExpress's WPF message box: WPF does not run here, so the caption and text go to
' the console.
Namespace DevExpress.Xpf.Core
    Public Class DXMessageBox
        Public Shared Sub Show(Texto As String, Titulo As String)
            Console.WriteLine(Titulo & ": " & Texto)
        End Sub
    End Class
End Namespace
