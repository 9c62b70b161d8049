' Plays the printer driver's part, which is not here: reads a driver-info file, shows the
' settings dialog as the driver does, prints the value it returns (1 OK, 2 Cancel) and writes the
' edited settings back to the file.
' Usage: Host.exe driverinfo.xml [acct]   (acct shows the accounting dialog alone)
Imports LanvoRix

Module Host
    Function Main(ByVal args() As String) As Integer
        If args.Length = 0 Then
            Console.Error.WriteLine("usage: Host.exe driverinfo.xml [acct]")
            Return 1
        End If
        Dim path As String = args(0)
        Dim ui As New clsDorrelorPrintDrvUI()
        Dim kdInfo As dorrelorDriverInfo
        If Not ui.ReadStructureF(kdInfo, path) Then
            Console.Error.WriteLine("cannot read " & path)
            Return 1
        End If
        ui.kdInfo = kdInfo
        Dim ret As Integer
        If args.Length > 1 AndAlso args(1) = "acct" Then
            ret = ui.ShowAcctForm(kdInfo)
        Else
            ret = ui.ShowForm(kdInfo, IntPtr.Zero, IntPtr.Zero)
        End If
        Console.WriteLine(ret)
        If ret = 1 Then ui.SaveStructureF(ui.kdInfo, path)
        Return 0
    End Function
End Module
