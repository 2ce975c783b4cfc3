Imports Utilities.Contracts
Imports Utilities.Networking

Friend Class ClientServiceValues
    Implements IServiceValues
    ''' <summary>
    ''' The setter ignores its value, so reads always return 8750, the same port as
    ''' ServicePortValue.
    ''' </summary>
    Public Property DefaultPort As String Implements IServiceValues.DefaultPort
        Get
            Return "8750"
        End Get
        Set(value As String)
        End Set
    End Property

    Public Property ServiceAddressValue As String Implements IServiceValues.ServiceAddressValue
        Get
            ' This is looked up from the machine name on every read and is not cached.
            Return IPNetworking.GetIPV4Address(Environment.MachineName)
        End Get
        Set(value As String)
        End Set
    End Property

    Public Property ServicePortValue As String Implements IServiceValues.ServicePortValue
        Get
            Return "8750"
        End Get
        Set(value As String)
        End Set
    End Property


End Class
