' Defines an event-handler signature whose arguments carry an INotification payload alongside the
' sender.
Imports DocuProNotificationModule
Imports Utilities.Contracts


Public Delegate Sub PackageReceivedEvent(sender As Object, e As DocuProEventArgs(Of INotification))
