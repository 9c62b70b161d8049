Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports kuwpdglu
Imports System.IO

Namespace LanvoRix

Partial Public Class frmDorrelorPrintDrvUI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Message 1024 (WM_USER) lets the host finish the dialog; all other messages go to the base
    ''' only while the form is not disposing. Any exception here is traced and swallowed.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Try
            Select Case m.Msg

                Case 1024   'WM_USER

                    MyBase.WndProc(m)           'confirms cmd for TRACE

                    'WM_USER is useful if UIEE code needs to force completion
                    'of the UIEE dlg. Since OK/Cancel processing typically ends
                    'in-process it may not be possible for UIEE to initiate
                    'completion of OK/Cancel processing. 
                    'UIEE form must implement WndProc and check for
                    ' KIPUI_USERMSG. In that case:
                    '       1) WParam will contain DORRELOR_USERMSG_OK or _CANCEL. 
                    '           These are #define in KIPUI.H
                    '		    2) See usage in DorrelorUISample.cpp::InstallInterfaceEx()
                    TraceWriteLine("Received WM_USER msg=" + m.Msg.ToString + " WParam=" + m.WParam.ToString + " LParam=" + m.LParam.ToString())
                    ' WParam 1 runs FormOK and 2 runs FormCancel. Any other value is only traced.
                    If m.WParam = New IntPtr(1) Then
                        FormOK()
                    ElseIf m.WParam = New IntPtr(2) Then
                        FormCancel()
                    End If

                Case Else

                    'important to check Disposing. If DDEI calls GetDefaultDevmode repeatedly
                    'each call continues to dispose of the form object.
                    'Not checking disposing results in double-frees and negative file HANDLE values.
                    If (Not Me.Disposing) Then
                        MyBase.WndProc(m)
                    End If
            End Select

        Catch ex As Exception
            'introduced to avoid grief of exceptions when m.LParam not initialized by KWPDG exe
            'in some DEVMODE build modes
            TraceWriteError("Error in WndProc", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Takes the top-row digit keys (Keys.D0-D9) only with no modifier, since Shift makes them
    ''' type symbols, and the keypad digits (Keys.NumPad0-NumPad9).
    ''' </summary>
    Private Sub txtPIN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPIN.KeyDown

        'allow numerals only to be entered into text box
        'Use numeral_digit if no control key sequence pressed
        If (((e.KeyCode >= Keys.D0) And (e.KeyCode <= Keys.D9) And (e.Modifiers = Keys.None)) Or (e.KeyCode = Keys.Back) Or ((e.KeyCode >= Keys.NumPad0) And e.KeyCode <= Keys.NumPad9)) Then
            e.SuppressKeyPress = False
        Else
            ' Suppressing also marks the key handled, so no character reaches the box.
            e.SuppressKeyPress = True
        End If

    End Sub

    Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        TraceWriteLine("Enter btnRefresh")
        ' Both buttons stay disabled while the status refresh runs.
        btnRefresh.Enabled = False
        btnInstallRequest.Enabled = False
        goRefreshStatus()
        btnInstallRequest.Enabled = True
        btnRefresh.Enabled = True
        TraceWriteLine("Leave btnRefresh")
    End Sub

    ''' <summary>
    ''' Queries the printer and fills the status tab. The reply must hold at least 23 fields
    ''' separated by ";"; anything shorter hides the status groups and shows INVALID.
    ''' </summary>
    Public Sub goRefreshStatus()
        TraceWriteLine("Enter goRefreshStatus")
        Dim status As New printerStatus()
        Dim statusStr As String
        With gkdInfo.dm.dmDorrelor
            statusStr = IpsGlu.RefreshStatus(gkdInfo.dm.dmPublic.dmDeviceName, .dorrelorIPAddress, .dorrelorIPPort, .dorrelorUnique, .isDorrelorPortMonitor, .IPTime, .MeterA, .MeterB)
        End With
        Dim splits() As String = Split(statusStr, ";")
        ' UBound 22 or more means fields 0 to 22 exist; an empty reply splits to one field.
        If UBound(splits) >= 22 Then
            status.Roll1Media = splits(0)
            status.Roll2Media = splits(1)
            status.Roll3Media = splits(2)
            status.Roll4Media = splits(3)
            status.Roll5Media = splits(4)
            status.Roll1 = splits(5)
            status.Roll2 = splits(6)
            status.Roll3 = splits(7)
            status.Roll4 = splits(8)
            status.Roll5 = splits(9)
            ' CByte throws on text that isn't a number or on values outside 0..255.
            status.Roll1Remain = CByte(splits(10))
            status.Roll2Remain = CByte(splits(11))
            status.Roll3Remain = CByte(splits(12))
            status.Roll4Remain = CByte(splits(13))
            ' Val reads the leading number, 0 for text, and is rounded: "42.6" becomes 43.
            status.TonerAmountRemaining = CByte(Math.Round(Val(splits(14))))
            status.CyanTonerAmountRemaining = CByte(Math.Round(Val(splits(15))))
            status.MagentaTonerAmountRemaining = CByte(Math.Round(Val(splits(16))))
            status.YellowTonerAmountRemaining = CByte(Math.Round(Val(splits(17))))
            status.PrinterMeter = splits(18)
            status.RollInfo = splits(19)
            status.Version = splits(20)
            status.ErrorName = splits(21)
            status.ErrorNumber = CInt(Math.Round(Val(splits(22))))
            DisplayStatus(status, gkdInfo.dm.dmDorrelor.dorrelorIPAddress)
        Else
            tbRollInfo.Text = "INVALID"
            grpIPAddress.Visible = False
            grpDriverVersion.Visible = False
            grpLoadedConsumables.Visible = False
            grpPrinterMeters.Visible = False
        End If
        TraceWriteLine("Leave goRefreshStatus")
    End Sub

End Class

End Namespace
