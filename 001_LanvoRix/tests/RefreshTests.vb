Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading.Tasks
Imports LanvoRix

''' <summary>
''' Refresh on the Printer Status tab against a printer that answers one status line.
''' </summary>
Public Class RefreshTests

    ''' <summary>
    ''' Runs the dialog with a printer on 127.0.0.1 that answers reply, clicks Refresh and returns
    ''' what probe read from the form afterwards.
    ''' </summary>
    Private Shared Function RefreshAgainst(ByVal reply As String, ByVal probe As Func(Of frmDorrelorPrintDrvUI, String)) As String
        ' Port 0 lets the system pick a free port, which is then written into the driver info so
        ' RefreshStatus connects here.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim printer As Task = Task.Run(
            Sub()
                ' The fake printer serves one connection. It reads the single request line and
                ' answers with reply plus a line feed, which ReadLine on the other side needs to
                ' end.
                Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                    Dim reader As New StreamReader(stream)
                    reader.ReadLine()
                    Dim writer As New StreamWriter(stream)
                    writer.Write(reply & vbLf)
                    writer.Flush()
                End Using
            End Sub)
        Dim info As dorrelorDriverInfo = DialogTests.Sample()
        ' Only the port changes, so the sample's IP address must reach this loopback listener.
        info.dm.dmDorrelor.dorrelorIPPort = CType(listener.LocalEndpoint, IPEndPoint).Port
        Dim seen As String = Nothing
        DialogTests.Run(New clsDorrelorPrintDrvUI(), info, False,
            Sub(f)
                f.tabMain.SelectedTab = f.tabPrinterStatus
                f.btnRefresh.PerformClick()
                seen = probe(f)
            End Sub, DialogTests.Post(2))
        ' This waits at most five seconds for the fake printer to finish before the listener is
        ' stopped.
        printer.Wait(5000)
        listener.Stop()
        Return seen
    End Function

    <Fact>
    Public Sub ValidReplyIsShown()
        ' The reply has 23 fields, indices 0 to 22. The 42.6 in field 14 rounds to the 43%
        ' expected, roll 3 media is empty, and fields 18, 20 and 19 give the meter, version and
        ' roll info.
        Dim line As String = "Bond;Film;;;;36 Inch;24 Inch;;;;80;30;0;0;42.6;0;0;0;1002 Sq/Ft;Roll 1 ready;2.5;OK;0"
        Dim seen As String = RefreshAgainst(line,
            Function(f) String.Join("|", f.lblLoadedConsumeablesRoll1.Text, f.lblLoadedConsumeablesRoll3.Text,
                                    f.R1d.Visible, f.R2b.Visible, f.R2c.Visible, f.lblLoadedConsumeablesTonerBK.Text,
                                    f.lblPrinterMeters1.Text, f.lblDriverVersion.Text, f.tbRollInfo.Text))
        Assert.Equal("Roll #1 - 36 Inch - Bond||True|True|False|Toner Remaining - 43%|1002 Sq/Ft|2.5|Roll 1 ready", seen)
    End Sub

    <Fact>
    Public Sub ShortReplyIsInvalid()
        ' Three fields give UBound 2, which is below 22. So INVALID is shown, the consumables
        ' group is hidden, and Refresh is enabled again after the call.
        Dim seen As String = RefreshAgainst("Bond;Film;OK",
            Function(f) f.tbRollInfo.Text & "|" & f.grpLoadedConsumables.Visible & "|" & f.btnRefresh.Enabled)
        Assert.Equal("INVALID|False|True", seen)
    End Sub

End Class
