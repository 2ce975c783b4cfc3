''' <summary>
''' Prints the address and ports reported by ClientServiceValues, before and after assigning a port.
''' It then wraps each command-line argument in a notification and passes it to a
''' PackageReceivedEvent handler, which prints the text.
''' </summary>
Module Program
    Private Class TextNotification
        Implements INotification
        Public Text As String
    End Class

    Sub Main(args As String())
        Dim values As IServiceValues = New ClientServiceValues()
        Console.WriteLine(values.ServiceAddressValue)
        Console.WriteLine(values.ServicePortValue)
        Console.WriteLine(values.DefaultPort)
        values.ServicePortValue = "9000"
        Console.WriteLine(values.ServicePortValue)

        ' The cast succeeds only because every payload sent below is a TextNotification.
        Dim handler As PackageReceivedEvent = Sub(sender, e) Console.WriteLine(CType(e.Payload, TextNotification).Text)
        For Each argument In args
            handler(Nothing, New DocuProEventArgs(Of INotification)(New TextNotification With {.Text = argument}))
        Next
    End Sub
End Module
