' Stand-in for the Windows service controller (System.ServiceProcess.ServiceController), which
' Principal's designer creates and no code uses: Mono's own one throws on Linux as soon as
' ServiceName is set. It only holds the name.
Namespace Global.System.ServiceProcess
    Friend Class ServiceController
        Inherits Global.System.ComponentModel.Component

        Public Property ServiceName As String
    End Class
End Namespace
