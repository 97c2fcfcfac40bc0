' Sends an asynchronous ping to the stored address and passes the completion result to
' PingRecieved subscribers. Each PerformPing call creates its own Ping, whose completion handler
' raises the event and then disposes that Ping.
Imports System.Net.NetworkInformation

Public Class Pinger

    Private strAddress As String

    Public Delegate Sub PingRecievedEventHandler(ByVal e As System.Net.NetworkInformation.PingCompletedEventArgs)
    Public Event PingRecieved As PingRecievedEventHandler

    Public Property AddressToPing As String
        Get
            Return strAddress
        End Get
        Set(value As String)
            strAddress = value
        End Set
    End Property

#Region "Events"

    ''' <summary>
    ''' The sender is the Ping created in PerformPing, disposed only after subscribers have handled
    ''' the result.
    ''' </summary>
    Private Sub PingResult(ByVal sender As Object, ByVal e As PingCompletedEventArgs)

        RaiseEvent PingRecieved(e)
        CType(sender, Ping).Dispose()

    End Sub

#End Region

    Public Sub PerformPing()

        Try

            ' Milliseconds: a host silent for two seconds completes with a timed-out reply status.
            Dim timeout As Integer = 2000
            Dim buff As Byte() = {0, 10, 20, 30, 40, 50, 60, 70, 80, 90, 100, 110, 120, 130, 140, 150, 160, 170, 180, 190, 200}

            Dim ping As New Ping
            AddHandler ping.PingCompleted, AddressOf PingResult
            ' The 5 is the user token, returned as e.UserState; exceptions thrown when sending are
            ' swallowed by the empty Catch.
            ping.SendAsync(strAddress, timeout, 5)

        Catch ex As Exception
        End Try
    End Sub

End Class
