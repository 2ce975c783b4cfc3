' Stand-ins for the outside libraries Utilities and DocuProNotificationModule, which can't be had:
' only the members that src/ uses.
Namespace Utilities.Contracts
    Public Interface IServiceValues
        Property DefaultPort As String
        Property ServiceAddressValue As String
        Property ServicePortValue As String
    End Interface

    Public Interface INotification
    End Interface
End Namespace

Namespace Utilities.Networking
    Public Class IPNetworking
        ''' <summary>Resolves the host name through DNS and returns its first IPv4 address.</summary>
        Public Shared Function GetIPV4Address(hostName As String) As String
            Return Net.Dns.GetHostAddresses(hostName).First(Function(a) a.AddressFamily = Net.Sockets.AddressFamily.InterNetwork).ToString()
        End Function
    End Class
End Namespace

Namespace DocuProNotificationModule
    ''' <summary>Carries a received payload of type T.</summary>
    Public Class DocuProEventArgs(Of T)
        Inherits EventArgs

        Public Sub New(payload As T)
            Me.Payload = payload
        End Sub

        Public ReadOnly Property Payload As T
    End Class
End Namespace
