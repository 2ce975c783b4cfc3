''' <summary>
''' Checks that ClientServiceValues reports an IPv4 address and port "8750" whatever is assigned to
''' it, and that a handler receives the payload it was sent.
''' </summary>
Public Class Tests
    Private Class Notification
        Implements INotification
    End Class

    <Fact>
    Sub ClientServiceValuesGiveThisMachinesEndpointAndIgnoreAssignments()
        Dim values As IServiceValues = New ClientServiceValues()
        ' The asserts below pass only if these writes are discarded.
        values.ServiceAddressValue = "not an address"
        values.ServicePortValue = "1"
        values.DefaultPort = "1"
        Assert.Equal(Net.Sockets.AddressFamily.InterNetwork, Net.IPAddress.Parse(values.ServiceAddressValue).AddressFamily)
        Assert.Equal("8750", values.ServicePortValue)
        Assert.Equal("8750", values.DefaultPort)
    End Sub

    <Fact>
    Sub PackageReceivedEventHandsTheNotificationToTheHandler()
        Dim received As INotification = Nothing
        Dim handler As PackageReceivedEvent = Sub(sender, e) received = e.Payload
        Dim sent As New Notification()
        handler(Me, New DocuProEventArgs(Of INotification)(sent))
        ' Assert.Same compares references, so the payload must arrive unwrapped and uncopied.
        Assert.Same(sent, received)
    End Sub
End Class
