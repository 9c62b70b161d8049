' Stand-in for the driver's glue to the printer (kuwpdglu), which is not here. It asks the
' printer for its status over TCP; the printer itself is whatever answers on that port.
Imports System.IO
Imports System.Net.Sockets

Namespace kuwpdglu
Public Class IpsGlu

    ''' <summary>
    ''' Sends one request line (STATUS;device;meterA;meterB) to ipAddress:port and returns the
    ''' printer's one-line reply, or "" when no printer answers within ipTime milliseconds.
    ''' </summary>
    Public Shared Function RefreshStatus(ByVal deviceName As String, ByVal ipAddress As String, ByVal port As Integer, ByVal unique As Integer, ByVal isPortMonitor As Integer, ByVal ipTime As Integer, ByVal meterA As String, ByVal meterB As String) As String
        If ipTime <= 0 Then ipTime = 3000
        Try
            Using client As New TcpClient()
                If Not client.ConnectAsync(ipAddress, port).Wait(ipTime) Then Return ""
                client.ReceiveTimeout = ipTime
                Using stream As NetworkStream = client.GetStream(), writer As New StreamWriter(stream), reader As New StreamReader(stream)
                    writer.Write("STATUS;" & deviceName & ";" & meterA & ";" & meterB & vbLf)
                    writer.Flush()
                    Dim reply As String = reader.ReadLine()
                    If reply Is Nothing Then Return ""
                    Return reply
                End Using
            End Using
        Catch ex As Exception
            Trace.WriteLine("RefreshStatus: " & ex.Message)
            Return ""
        End Try
    End Function

End Class
End Namespace
