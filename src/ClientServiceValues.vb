Imports Utilities.Contracts
Imports Utilities.Networking

''' <summary>
''' All setters ignore their value, so these settings cannot be overridden at runtime.
''' </summary>
Friend Class ClientServiceValues
    Implements IServiceValues


    ''' <summary>
    ''' Get/Set DefaultPort
    ''' The setter ignores its value, so reads always return 8750, the same port as
    ''' ServicePortValue.
    ''' </summary>
    ''' <returns>DefaultPort</returns>
    Public Property DefaultPort As String Implements IServiceValues.DefaultPort
        Get
            Return "8750"
        End Get
        Set(value As String)

        End Set
    End Property

    ''' <summary>
    ''' Get/Set ServiceAddressValue
    ''' </summary>
    ''' <returns>ServiceAddressValue</returns>
    Public Property ServiceAddressValue As String Implements IServiceValues.ServiceAddressValue
        Get
            ' Resolved from this machine's own name on every read, so the client always targets a
            ' service on the local host; assigned values are discarded.
            ' This is looked up from the machine name on every read and is not cached.
            Return IPNetworking.GetIPV4Address(Environment.MachineName)
        End Get
        Set(value As String)

        End Set
    End Property

    ''' <summary>
    ''' Get/Set ServicePortValue
    ''' </summary>
    ''' <returns>ServicePortValue</returns>
    Public Property ServicePortValue As String Implements IServiceValues.ServicePortValue
        Get
            Return DefaultPort
        End Get
        Set(value As String)

        End Set
    End Property

End Class
