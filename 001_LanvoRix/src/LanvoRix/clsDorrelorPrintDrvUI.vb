' Shows a modal print-driver settings dialog. It fills one form from a driver-info structure and
' hands the edited copy back to the caller. ShowForm copies kdInfo into the controls and writes
' the structure as XML to a per-IP file in TEMP. It then shows the form, takes the form's edited
' structure back, rewrites that file and posts the result code to the driver window. GetResults
' later reads the same file by IP address, and Result returns the stored code. ShowAcctForm reuses
' the form with only the accounting tabs left. Both disposes and releases the form after it
' closes, so each instance serves one dialog.
Imports System.Drawing.Printing

Namespace LanvoRix
''' <summary>
''' Wraps one frmDorrelorPrintDrvUI instance. It loads driver settings into the form and shows it
''' modally. It returns the result and, in ShowForm, also posts it to the driver window.
''' </summary>
Public Class clsDorrelorPrintDrvUI
    ''' <summary>
    ''' The single form that ClearForm, ShowForm, ShowAcctForm and InitAccountingTab all work on; it
    ''' is set to Nothing once a dialog has closed.
    ''' </summary>
    Dim myt As New frmDorrelorPrintDrvUI
    ''' <summary>
    ''' Result code of the last dialog, reset to 0 at the start of each Show call and returned by
    ''' both Result and GetResults.
    ''' </summary>
    Private cResult As Integer

    ''' <summary>
    ''' Source of every value loaded into the form; after the dialog closes it is replaced by the
    ''' form's edited copy.
    ''' </summary>
    Public kdInfo As dorrelorDriverInfo
    ''' <summary>
    ''' Window that receives the posted result message in ShowForm.
    ''' </summary>
    Public gkipHandle As IntPtr
    ''' <summary>
    ''' Owner window for the dialog; IntPtr.Zero means the dialog is shown without an owner.
    ''' </summary>
    Public gkipPO As IntPtr

    ''' <summary>
    ''' True only when dmColor equals 2, the colour setting; it decides which colour controls and
    ''' tabs stay on the form.
    ''' </summary>
    Public bColor As Boolean = False
    Public CurLang As String
    ''' <summary>
    ''' Field-by-field copy of the printer status from kdInfo.ps, filled near the end of ShowForm's
    ''' loading.
    ''' </summary>
    Public myPS As printerStatus2

    ''' <summary>
    ''' Looks a string id up in CurLang, so it only gives the intended language after ShowForm or
    ''' ShowAcctForm has set CurLang.
    ''' </summary>
    Public Function GetString(ByVal str As String) As String
        Return GetString2(str, CurLang)
    End Function

    Public ReadOnly Property Handle() As IntPtr
        Get
            ' WinForms creates the window handle on first access if the form has none yet.
            Handle = myt.Handle
        End Get
    End Property

    ''' <summary>
    ''' Adds only non-empty strings, so combo indexes can drift from array indexes: {"A","","B"}
    ''' gives items A and B, and index 1 is then B. A Nothing array leaves the combo empty once it
    ''' has been cleared.
    ''' </summary>
    Private Sub LoadCombo(ByVal myCbo As ComboBox, ByVal strArray() As String, Optional ByVal bClear As Boolean = True)
        If bClear = True Then myCbo.Items.Clear()
        If IsNothing(strArray) Then Exit Sub

        For j As Integer = 0 To strArray.Length - 1
            ' The Try wraps each element, so one failing Add does not stop the remaining items
            ' from loading.
            Try
                If strArray(j) <> "" Then
                    myCbo.Items.Add(strArray(j))
                End If
            Catch ex As Exception

            End Try
        Next
    End Sub

    ''' <summary>
    ''' Clamps value into minvalue..maxvalue: with -20 and 20, 35 gives 20, -25 gives -20 and 7
    ''' stays 7.
    ''' </summary>
    Private Function MinMax(ByVal value As Integer, ByVal minvalue As Integer, ByVal maxvalue As Integer) As Integer
        MinMax = 0
        If value < minvalue Then
            MinMax = minvalue
        Else
            If value > maxvalue Then
                MinMax = maxvalue
            Else
                MinMax = value
            End If
        End If
    End Function
    ''' <summary>
    ''' Fills the form from the kdInfo field, not from lkdInfo (only brandType is read from
    ''' lkdInfo), so the caller sets kdInfo first. The edited settings are written back to the
    ''' kdInfo field and to the file that GetResults reads. The return value is the form's Ret.
    ''' </summary>
    Public Function ShowForm(ByRef lkdInfo As dorrelorDriverInfo, ByRef dorrelorHandle As IntPtr, dorrelorPO As IntPtr) As Integer
        TraceWriteLine("Enter ShowForm")
        ' Reset first, so a failure before the dialog returns leaves the result at 0.
        cResult = 0
        gkipHandle = dorrelorHandle

        gkipPO = dorrelorPO

        Dim ret As Integer = 0
        Dim xmlfile As String = ""
        Try
            xmlfile = Environment.ExpandEnvironmentVariables("%TEMP%\gds_ip_" & kdInfo.dm.dmDorrelor.dorrelorIPAddress.Replace(".", "_") & ".txt")
            ' The language is set before any GetString call below.
            CurLang = FindLanguageID()
            ' Controls are reset to defaults, so any value not set below keeps the ClearForm
            ' default.
            ClearForm(myt)

            If lkdInfo.dm.dmDorrelor.brandType = 0 Then
                myt.bNoBrand = True
            Else
                myt.bNoBrand = False
            End If

            ' Refresh is available only when isDorrelorPortMonitor is non-zero.
            If kdInfo.dm.dmDorrelor.isDorrelorPortMonitor = 0 Then
                myt.btnRefresh.Enabled = False
            Else
                myt.btnRefresh.Enabled = True
            End If

            If kdInfo.dm.dmDorrelor.PINsupported = 1 Then
                myt.gbPIN.Visible = True
            Else
                myt.gbPIN.Enabled = False
            End If

            myt.gkdInfo = kdInfo
            ' The structure is saved before the dialog opens, so GetResults finds a file even if
            ' later loading or the dialog fails.
            SaveStructureF(myt.gkdInfo, xmlfile)
            myt.Text = kdInfo.dm.dmPublic.dmDeviceName & " - " & GetString2("str300", CurLang)

            ' A failure in paper sizes is logged as loc=1 and loading carries on with the other
            ' controls.
            Try
                LoadCombo(myt.cboPaperSize, kdInfo.dmi.dorrelorForms)
                ' dmPaperSize is treated as an index into the paper list; an out-of-range value
                ' leaves nothing selected.
                SelectDropDown(myt.cboPaperSize, kdInfo.dm.dmPublic.dmPaperSize)
                ReDim myt.DorrelorFormSize(kdInfo.dmi.dorrelorFormsSizes.GetUpperBound(0))
                For I As Integer = 0 To kdInfo.dmi.dorrelorFormsSizes.GetUpperBound(0)
                    myt.DorrelorFormSize(I).xval = kdInfo.dmi.dorrelorFormsSizes(I).xval
                    myt.DorrelorFormSize(I).yval = kdInfo.dmi.dorrelorFormsSizes(I).yval
                Next
            Catch ex As Exception
                TraceWriteError("Error in ShowForm - loc=1", ex)
            End Try

            LoadCombo(myt.cboMediaType, kdInfo.ps.customMedia)
            ' The media type is matched by its text, not by index.
            myt.cboMediaType.Text = kdInfo.dm.dmDorrelor.dorrelorMediaType

            ' Assigning a NumericUpDown value outside its Minimum..Maximum throws, which jumps to
            ' the outer Catch and skips the rest of the loading, though the dialog is still shown.
            myt.nudScaling.Value = kdInfo.dm.dmPublic.dmScale
            myt.nudPaperScaling.Value = kdInfo.dm.dmDorrelor.dorrelorScale

            ' Only 0 to 9999 is shown as a PIN; -1, for example, leaves the box empty.
            If kdInfo.dm.dmDorrelor.PIN >= 0 And kdInfo.dm.dmDorrelor.PIN <= 9999 Then
                myt.txtPIN.Text = kdInfo.dm.dmDorrelor.PIN.ToString
            Else
                myt.txtPIN.Text = ""
            End If

            ' Codes 1 to 4 map to portrait, landscape, reverse portrait and reverse landscape; any
            ' other value falls back to portrait.
            Select Case kdInfo.dm.dmPublic.dmOrientation
                Case 1
                    myt.rbOrientationPortrait.Checked = True
                Case 2
                    myt.rbOrientationLandScape.Checked = True
                Case 3
                    myt.rbOrientationReversePortrait.Checked = True
                Case 4
                    myt.rbOrientationReverseLandscape.Checked = True
                Case Else
                    myt.rbOrientationPortrait.Checked = True
            End Select

            ' The tray option is visible only when DORRELORTrayInstalled is exactly 1.
            If kdInfo.ps.DORRELORTrayInstalled = 1 Then
                myt.rbMediaSourceTrayFeed.Visible = True
            Else
                myt.rbMediaSourceTrayFeed.Visible = False
            End If
            ' Media source 0 is roll and 1 is sheet; any other value checks tray feed, even when
            ' the tray button is hidden.
            If kdInfo.dm.dmDorrelor.dorrelorMediaSource = 0 Then
                myt.rbMediaSourceSourceRoll.Checked = True
            Else
                If kdInfo.dm.dmDorrelor.dorrelorMediaSource = 1 Then
                    myt.rbMediaSourceSheetFeed.Checked = True
                Else
                    myt.rbMediaSourceTrayFeed.Checked = True
                End If
            End If

            ' Exactly three fixed entries, so dorrelorAlignment must be 0, 1 or 2 to select one.
            myt.cboAlignment.Items.Clear()
            myt.cboAlignment.Items.Add(GetString("str340"))
            myt.cboAlignment.Items.Add(GetString("str341"))
            myt.cboAlignment.Items.Add(GetString("str342"))
            SelectDropDown(myt.cboAlignment, kdInfo.dm.dmDorrelor.dorrelorAlignment)

            myt.nudCopies.Value = kdInfo.dm.dmPublic.dmCopies

            ' In these two-state settings 0 selects off, forward or lead, and any non-zero value
            ' selects the other button.
            If kdInfo.dm.dmPublic.dmCollate = 0 Then
                myt.rbCollationOff.Checked = True
            Else
                myt.rbCollationOn.Checked = True
            End If

            If kdInfo.dm.dmDorrelor.dorrelorReverseCollate = 0 Then
                myt.rbPageOrderForward.Checked = True
            Else
                myt.rbPageOrderReverse.Checked = True
            End If

            If kdInfo.dm.dmDorrelor.dorrelorMirror = 0 Then
                myt.rbMirroringOff.Checked = True
            Else
                myt.rbMirroringOn.Checked = True
            End If

            If kdInfo.dm.dmDorrelor.dorrelorRemoveWhiteBorders = 0 Then
                myt.rbRemoveWhiteBordersOff.Checked = True
            Else
                myt.rbRemoveWhiteBordersOn.Checked = True
            End If

            If kdInfo.dm.dmDorrelor.dorrelorInvertColor = 0 Then
                myt.rbInvertOff.Checked = True
            Else
                myt.rbInvertOn.Checked = True
            End If

            ' 2 is the Windows DEVMODE colour value (DMCOLOR_COLOR); any other dmColor is treated
            ' as monochrome.
            bColor = (kdInfo.dm.dmPublic.dmColor = 2)
            ' SetPars is given the colour flag before tabs and panels are changed below.
            myt.SetPars(bColor)


            If bColor = False Then
                ' This removes the tab at position 2 of the current tab order.
                myt.tabMain.TabPages.RemoveAt(2)
                myt.pnlTonerC.Visible = False
                myt.pnlTonerM.Visible = False
                myt.pnlTonerY.Visible = False
                ' Moves the black toner panel to the cyan panel's position plus half its own size.
                ' With cyan at (10,20) and BK at 100x40, BK lands at (60,40).
                myt.pnlTonerBK.Location = New System.Drawing.Point(myt.pnlTonerC.Location.X + Int(myt.pnlTonerBK.Size.Width / 2), myt.pnlTonerC.Location.Y + Int(myt.pnlTonerBK.Size.Height / 2))
            Else
                myt.tabColorOptions.Visible = True

                ' Colour type 0 selects simple, and any other value selects advanced.
                If kdInfo.dm.dmDorrelor.dorrelorColorType = 0 Then
                    myt.rbSimple.Checked = True
                Else
                    myt.rbAdvanced.Checked = True
                End If

                ' Each colour combo is filled and then selected by its stored index, using
                ' SelectDropDown's range check.
                LoadCombo(myt.cboPrintQuality, kdInfo.ai.qualityLabels)
                SelectDropDown(myt.cboPrintQuality, kdInfo.dm.dmDorrelor.dorrelorPrintQuality)

                LoadCombo(myt.cboColorFilter, kdInfo.ai.filterLabels)
                SelectDropDown(myt.cboColorFilter, kdInfo.ai.filterSelection)

                LoadCombo(myt.cboPreset, kdInfo.ai.colorPresets)
                SelectDropDown(myt.cboPreset, kdInfo.dm.dmDorrelor.dorrelorColorPreset)

                ' A trapping box is checked only when its flag is exactly 1.
                myt.chkBlackTrapping.Checked = (kdInfo.dm.dmDorrelor.dorrelorBlackTrapping = 1)
                myt.chkColorTrapping.Checked = (kdInfo.dm.dmDorrelor.dorrelorColorTrapping = 1)

                ' Values are clamped to -20..20 before assignment, so the up-downs don't receive
                ' an out-of-range value.
                myt.nudBrightness.Value = MinMax(kdInfo.dm.dmDorrelor.dorrelorBrightness, -20, 20)

                myt.nudColorAdjustmentGR.Value = MinMax(kdInfo.dm.dmDorrelor.dorrelorColorAdjust1, -20, 20)
                myt.nudColorAdjustmentBY.Value = MinMax(kdInfo.dm.dmDorrelor.dorrelorColorAdjust2, -20, 20)

            End If
            LoadCombo(myt.cboStamp, kdInfo.ai.stamps)
            ' Entry 0 of stamps is the no-stamp value. It is removed from the combo but still
            ' compared against the array on the next line.
            If myt.cboStamp.Items.Count > 0 Then myt.cboStamp.Items.RemoveAt(0)
            If kdInfo.dm.dmDorrelor.dorrelorStampName = kdInfo.ai.stamps(0) Then
                myt.chkStampEnable.Checked = False
                myt.cboStamp.Enabled = False
                myt.cboStamp.Text = ""
            Else
                myt.chkStampEnable.Checked = True
                myt.cboStamp.Enabled = True
                myt.cboStamp.Text = kdInfo.dm.dmDorrelor.dorrelorStampName
            End If
            ' When the stored stamp text matched no item, the first remaining item is selected,
            ' which is stamps(1) if no blank entries were skipped.
            If myt.cboStamp.SelectedIndex < 0 Then
                SelectDropDown(myt.cboStamp, 0)
            End If

            ' Each separator box is checked only when its flag is exactly 1.
            myt.chkSeparatorJob.Checked = (kdInfo.dm.dmDorrelor.dorrelorJobSeparator = 1)
            myt.chkSeparatorSet.Checked = (kdInfo.dm.dmDorrelor.dorrelorSetSeparator = 1)

            If kdInfo.dm.dmDorrelor.dorrelorBannerPos = 0 Then
                myt.rbHeaderLead.Checked = True
            Else
                myt.rbHeaderTrail.Checked = True
            End If

            ' The banner group shows only for monochrome printers that report banner sizes. And
            ' does not short-circuit, so dorrelorBannerSizes must not be Nothing even on colour
            ' printers.
            If kdInfo.dmi.dorrelorBannerSizes.Length > 0 And bColor = False Then
                myt.grpHeader.Visible = True
                LoadCombo(myt.cboHeaderSize, kdInfo.dmi.dorrelorBannerSizes)
                ' Item 0 is the "no banner" entry. Its text is kept before the item is removed
                ' below, because dorrelorBannerSize is compared against it.
                myt.HeaderDisabledText = myt.cboHeaderSize.Items(0)

                If kdInfo.dm.dmDorrelor.dorrelorBannerSize = myt.HeaderDisabledText Then
                    myt.chkHeaderEnable.Checked = False
                    myt.cboHeaderSize.Text = ""
                Else
                    myt.chkHeaderEnable.Checked = True
                    myt.cboHeaderSize.Text = kdInfo.dm.dmDorrelor.dorrelorBannerSize
                End If

                If myt.cboHeaderSize.SelectedIndex < 0 Then
                    SelectDropDown(myt.cboHeaderSize, 0)
                End If
                If myt.cboHeaderSize.Items.Count > 0 Then myt.cboHeaderSize.Items.RemoveAt(0)
                ' The lead/trail buttons and the size combo are usable only while the header
                ' checkbox is checked.
                myt.rbHeaderLead.Enabled = myt.chkHeaderEnable.Checked
                myt.rbHeaderTrail.Enabled = myt.chkHeaderEnable.Checked
                myt.cboHeaderSize.Enabled = myt.chkHeaderEnable.Checked
            Else
                myt.grpHeader.Visible = False
            End If
            ' The output format group is always shown. A format value of 0 selects KIPGL and any
            ' other value selects the script format.
            myt.grpOutputFormat.Visible = True

            If kdInfo.dm.dmDorrelor.dorrelorOutputFormat = 0 Then
                myt.rbOutputFormatKIPGL.Checked = True
            Else
                myt.rbOutputFormatDORRELORScript.Checked = True
            End If

            ' chkRevit mirrors setDefaultDevmode being exactly 1.
            If kdInfo.dm.dmDorrelor.setDefaultDevmode = 1 Then
                myt.chkRevit.Checked = True
            Else
                myt.chkRevit.Checked = False
            End If
            ' The logic is inverted: the disable box is checked whenever postscriptAware is
            ' anything other than 1.
            If kdInfo.dm.dmDorrelor.postscriptAware = 1 Then
                myt.chkDisablePostscriptAware.Checked = False
            Else
                myt.chkDisablePostscriptAware.Checked = True
            End If

            ' Feeder 0 hides the group. Feeder 1 selects rear, and any higher value selects front.
            If kdInfo.dm.dmDorrelor.dorrelorOutputFeeder > 0 Then
                myt.grpOutputFeeder.Visible = True
                If kdInfo.dm.dmDorrelor.dorrelorOutputFeeder = 1 Then
                    myt.rbOutputRear.Checked = True
                Else
                    myt.rbOutputFront.Checked = True
                End If
            Else
                myt.grpOutputFeeder.Visible = False
            End If

            ' Same pattern as stamps, with folderPresets(0) as the no-fold value. Here the
            ' fallback selection runs before entry 0 is removed, so index 0 at that point is the
            ' no-fold entry.
            LoadCombo(myt.cboFolding, kdInfo.ai.folderPresets)
            If kdInfo.dm.dmDorrelor.dorrelorFolderName = kdInfo.ai.folderPresets(0) Then
                myt.chkFolderEnabled.Checked = False
                myt.cboFolding.Enabled = False
            Else
                myt.chkFolderEnabled.Checked = True
                myt.cboFolding.Text = kdInfo.dm.dmDorrelor.dorrelorFolderName
                myt.cboFolding.Enabled = True
            End If
            If myt.cboFolding.SelectedIndex < 0 Then
                SelectDropDown(myt.cboFolding, 0)
            End If
            If myt.cboFolding.Items.Count > 0 Then myt.cboFolding.Items.RemoveAt(0)

            ' The accounting fields are filled from the same kdInfo; errors inside it are skipped,
            ' not thrown.
            InitAccountingTab(myt, kdInfo)

            myt.DisplayStatus(kdInfo.ps, kdInfo.dm.dmDorrelor.dorrelorIPAddress)
            ' Status values are copied one by one from kdInfo.ps into myPS.
            myPS.ErrorName = kdInfo.ps.ErrorName
            myPS.Roll1Media = kdInfo.ps.Roll1Media
            myPS.Roll2Media = kdInfo.ps.Roll2Media
            myPS.Roll3Media = kdInfo.ps.Roll3Media
            myPS.Roll4Media = kdInfo.ps.Roll4Media
            myPS.Roll5Media = kdInfo.ps.Roll5Media
            myPS.Roll1 = kdInfo.ps.Roll1
            myPS.Roll2 = kdInfo.ps.Roll2
            myPS.Roll3 = kdInfo.ps.Roll3
            myPS.Roll4 = kdInfo.ps.Roll4
            myPS.Roll5 = kdInfo.ps.Roll5
            myPS.ErrorNumber = kdInfo.ps.ErrorNumber
            myPS.customEntries = kdInfo.ps.customEntries
            myPS.Pscript = kdInfo.ps.Pscript
            myPS.PrintDriverUnifiedAccounting = kdInfo.ps.PrintDriverUnifiedAccounting
            myPS.Roll1Remain = kdInfo.ps.Roll1Remain
            myPS.Roll2Remain = kdInfo.ps.Roll2Remain
            myPS.Roll3Remain = kdInfo.ps.Roll3Remain
            myPS.Roll4Remain = kdInfo.ps.Roll4Remain
            myPS.YellowTonerAmountRemaining = kdInfo.ps.YellowTonerAmountRemaining
            myPS.MagentaTonerAmountRemaining = kdInfo.ps.MagentaTonerAmountRemaining
            myPS.CyanTonerAmountRemaining = kdInfo.ps.CyanTonerAmountRemaining
            myPS.TonerAmountRemaining = kdInfo.ps.TonerAmountRemaining
            myPS.PrinterMeter = kdInfo.ps.PrinterMeter
            myPS.RollInfo = kdInfo.ps.RollInfo
            myPS.Version = kdInfo.ps.Version
            ' Roll info is shown here but hidden in the accounting-only dialog.
            myt.tbRollInfo.Visible = True
        Catch ex As Exception
            ' Any loading error ends the loading here, but the dialog below is still shown with
            ' whatever was filled.
            TraceWriteError("Error in ShowForm1", ex)
        End Try

        Try
            myt.TopMost = True
            ' With a zero owner handle the dialog has no owner; otherwise the raw handle is
            ' wrapped so ShowDialog can use it as the owner.
            If gkipPO = IntPtr.Zero Then
                myt.ShowDialog()
            Else
                myt.ShowDialog(New NativeWindowWrapper(gkipPO))
            End If
            ' Ret and gkdInfo are read after the modal call returns; gkdInfo holds the user's
            ' edits.
            ret = myt.Ret
            cResult = ret
            kdInfo = myt.gkdInfo
            ' The file is rewritten with the edited structure so GetResults returns the changes.
            SaveStructureF(kdInfo, xmlfile)

            ' After this the form is gone, and the instance cannot show another dialog.
            myt.Dispose()
            myt = Nothing
            ' Message 1024 is WM_USER. wParam is 8 (IDCLOSE) for ret 0, 1 (IDOK) for ret 1 and 2
            ' (IDCANCEL) for ret 2; any other ret posts nothing.
            If ret = 0 Then
                TraceWriteLine("Posting IDCLOSE")
                PostMessage(gkipHandle, 1024, 8, "")
            ElseIf ret = 1 Then
                TraceWriteLine("Posting IDOK")
                PostMessage(gkipHandle, 1024, 1, "")
            ElseIf ret = 2 Then
                TraceWriteLine("Posting IDCANCEL")
                PostMessage(gkipHandle, 1024, 2, "")
            End If
        Catch ex As Exception
            TraceWriteError("Error in ShowForm2", ex)
        End Try

        TraceWriteLine("Leave ShowForm")

        Return ret
    End Function

    ''' <summary>
    ''' An index inside 0..Count-1 is selected, and anything else clears the selection: with 3
    ''' items, ndx 3 gives -1.
    ''' </summary>
    Private Sub SelectDropDown(ByVal mycbo As ComboBox, ByVal ndx As Integer)
        TraceWriteLine("Enter SelectDropDown")

        If ndx >= 0 And ndx < mycbo.Items.Count Then
            mycbo.SelectedIndex = ndx
        Else
            mycbo.SelectedIndex = -1
        End If
        TraceWriteLine("Leave SelectDropDown")
    End Sub

    Public Function Result() As Integer
        TraceWriteLine("Enter Result")

        ' Pending window messages are processed before the stored code is returned.
        System.Windows.Forms.Application.DoEvents()
        TraceWriteLine("Leave Result")
        Return cResult
    End Function

    ''' <summary>
    ''' Rebuilds ShowForm's file name from the given IP. If the file exists, lkdInfo is replaced by
    ''' its contents; if not, lkdInfo is left as passed. The return value is this instance's last
    ''' result code.
    ''' </summary>
    Public Function GetResults(ByRef dorrelorIPAddress As String, ByRef lkdInfo As dorrelorDriverInfo) As Integer
        TraceWriteLine("Enter GetResults")
        Dim xmlfile As String = Environment.ExpandEnvironmentVariables("%TEMP%\gds_ip_" & dorrelorIPAddress.Replace(".", "_") & ".txt")
        If My.Computer.FileSystem.FileExists(xmlfile) Then
            ReadStructureF(lkdInfo, xmlfile)
        End If

        TraceWriteLine("Leave GetResults")
        Return cResult
    End Function

    ''' <summary>
    ''' Fills the form from the kdInfo field. Unlike ShowForm, it saves no file, posts no message
    ''' and uses no owner window; the edits only reach the kdInfo field.
    ''' </summary>
    Public Function ShowAcctForm(ByRef lkdInfo As dorrelorDriverInfo) As Integer
        TraceWriteLine("Enter ShowAcctForm")
        cResult = 0
        Dim ret As Integer = 0
        Try
            CurLang = FindLanguageID()
            ClearForm(myt)

            myt.gkdInfo = kdInfo
            ' Tabs are removed from the highest index down, so each index still refers to the
            ' original position. Removing 0 first would shift every later tab down by one. The
            ' original tab 5, and any tab after 6, remains.
            myt.tabMain.TabPages.RemoveAt(6)
            myt.tabMain.TabPages.RemoveAt(4)
            myt.tabMain.TabPages.RemoveAt(3)
            myt.tabMain.TabPages.RemoveAt(2)
            myt.tabMain.TabPages.RemoveAt(1)
            myt.tabMain.TabPages.RemoveAt(0)

            myt.Text = kdInfo.dm.dmPublic.dmDeviceName & " - " & GetString("str300")
            InitAccountingTab(myt, kdInfo)

            myt.tbRollInfo.Visible = False
            bColor = (kdInfo.dm.dmPublic.dmColor = 2)
            ' SetPars runs after the tabs are removed, on the trimmed form.
            myt.SetPars(bColor)

        Catch ex As Exception
            TraceWriteError("Error in ShowAcctForm1", ex)
        End Try

        Try
            myt.TopMost = True
            myt.ShowDialog()
            ret = myt.Ret
            cResult = ret
            kdInfo = myt.gkdInfo

            myt.Dispose()
            myt = Nothing
        Catch ex As Exception
            TraceWriteError("Error in ShowAcctForm2", ex)
        End Try
        TraceWriteLine("Leave ShowAcctForm")
        Return ret
    End Function

    ''' <summary>
    ''' Sets every control to a default, such as landscape, roll feed, 1 copy and collation on, and
    ''' empties every list before ShowForm or ShowAcctForm loads values.
    ''' </summary>
    Private Sub ClearForm(ByVal myt As frmDorrelorPrintDrvUI)
        TraceWriteLine("Enter ClearForm")
        With myt
            .cboPaperSize.Items.Clear()
            .cboMediaType.Items.Clear()
            .nudScaling.Value = 100
            .nudPaperScaling.Value = 100
            .txtPIN.Text = ""
            .rbOrientationLandScape.Checked = True
            .rbMediaSourceSourceRoll.Checked = True
            .cboAlignment.Items.Clear()
            .nudCopies.Value = 1
            .rbCollationOn.Checked = True
            .rbPageOrderForward.Checked = True
            .rbMirroringOff.Checked = True
            .rbInvertOff.Checked = True
            .rbRemoveWhiteBordersOff.Checked = True
            .rbSimple.Checked = True
            .cboPrintQuality.Items.Clear()
            .cboColorFilter.Items.Clear()
            .cboPreset.Items.Clear()
            ' Both the trackbars and their matching up-downs are reset to 0.
            .tbrBrightness.Value = 0
            .tbrColorAdjustmentGR.Value = 0
            .tbrColorAdjustmentBY.Value = 0

            .nudBrightness.Value = 0
            .nudColorAdjustmentGR.Value = 0
            .nudColorAdjustmentBY.Value = 0
            .chkBlackTrapping.Checked = False
            .chkColorTrapping.Checked = False
            .chkStampEnable.Checked = False
            .cboStamp.Items.Clear()
            .chkSeparatorJob.Checked = False
            .chkSeparatorSet.Checked = False
            .chkHeaderEnable.Checked = False
            .rbHeaderLead.Checked = True
            .cboHeaderSize.Items.Clear()
            .chkFolderEnabled.Checked = False
            .cboFolding.Items.Clear()
            .rbOutputFront.Checked = True
            .rbOutputFormatKIPGL.Checked = True

            .lblJobOwnerUser.Text = ""
            .lblJobOwnerDist.Text = ""
            .lblJobOwnerDesc.Text = ""

            .cboJobOwnerUser.Items.Clear()
            .cboJobOwnerDist.Items.Clear()
            .cboJobOwnerDesc.Items.Clear()

            .lblIPAddress.Text = ""
            .lblDriverVersion.Text = ""

            .lblLoadedConsumeablesRoll1.Text = ""
            .lblLoadedConsumeablesRoll2.Text = ""
            .lblLoadedConsumeablesRoll3.Text = ""
            .lblLoadedConsumeablesRoll4.Text = ""
            .lblLoadedConsumeablesRoll5.Text = ""
            ' Hides the indicator controls for rolls 1 to 4.
            .R1.Visible = False
            .R1a.Visible = False
            .R1b.Visible = False
            .R1c.Visible = False
            .R1d.Visible = False

            .R2.Visible = False
            .R2a.Visible = False
            .R2b.Visible = False
            .R2c.Visible = False
            .R2d.Visible = False

            .R3.Visible = False
            .R3a.Visible = False
            .R3b.Visible = False
            .R3c.Visible = False
            .R3d.Visible = False

            .R4.Visible = False
            .R4a.Visible = False
            .R4b.Visible = False
            .R4c.Visible = False
            .R4d.Visible = False

            .lblLoadedConsumeablesTonerC.Text = ""
            .lblLoadedConsumeablesTonerY.Text = ""
            .lblLoadedConsumeablesTonerM.Text = ""
            .lblLoadedConsumeablesTonerBK.Text = ""

            .lblPrinterMeters1.Text = ""

            .tbRollInfo.Text = ""

        End With
        TraceWriteLine("Leave ClearForm")
    End Sub

    ''' <summary>
    ''' On Error Resume Next skips any failing statement and carries on, so one bad accounting field
    ''' does not stop the others. Requester, distribution and description follow the same pattern.
    ''' </summary>
    Private Sub InitAccountingTab(ByRef myt As frmDorrelorPrintDrvUI, ByRef kdInfo As dorrelorDriverInfo)
        On Error Resume Next

        TraceWriteLine("Enter InitAccountingTab")

        myt.lblRequired.Visible = False
        myt.pbRequired.Visible = False

        myt.pbRequiredUser.Visible = False
        myt.pbRequiredDesc.Visible = False
        myt.pbRequiredDist.Visible = False

        myt.lblJobOwnerUser.Text = kdInfo.ai.requester.EntryPrompt
        myt.lblJobOwnerDist.Text = kdInfo.ai.distribution.EntryPrompt
        myt.lblJobOwnerDesc.Text = kdInfo.ai.description.EntryPrompt

        ' A pulldown value of 1 uses a fixed drop-down list with a find button. Otherwise a
        ' free-text box is moved to the combo's position and shown in its place.
        If kdInfo.ai.requester.pulldown = 1 Then
            myt.cboJobOwnerUser.DropDownStyle = ComboBoxStyle.DropDownList
            LoadCombo(myt.cboJobOwnerUser, kdInfo.ai.requester.Pulldowns)
            myt.cboJobOwnerUser.Visible = True
            myt.txtJobOwnerUser.Visible = False
            myt.btnJobOwnerUserFind.Visible = True
        Else
            myt.txtJobOwnerUser.Top = myt.cboJobOwnerUser.Top
            myt.cboJobOwnerUser.Visible = False
            myt.txtJobOwnerUser.Visible = True
            myt.btnJobOwnerUserFind.Visible = False
        End If

        ' A required field gets "* " in front of its prompt and shows the shared required label.
        If kdInfo.ai.requester.required = 1 Then
            myt.lblRequired.Visible = True
            myt.lblJobOwnerUser.Text = "* " & myt.lblJobOwnerUser.Text
        End If

        ' The value is written to both the combo and the text box, so it appears in whichever one
        ' is visible.
        myt.cboJobOwnerUser.Text = kdInfo.dm.dmDorrelor.dorrelorRequester
        myt.txtJobOwnerUser.Text = kdInfo.dm.dmDorrelor.dorrelorRequester

        If kdInfo.ai.distribution.pulldown = 1 Then
            myt.cboJobOwnerDist.DropDownStyle = ComboBoxStyle.DropDownList
            LoadCombo(myt.cboJobOwnerDist, kdInfo.ai.distribution.Pulldowns)
            myt.cboJobOwnerDist.Visible = True
            myt.txtJobOwnerDist.Visible = False
            myt.btnJobOwnerDistFind.Visible = True
        Else
            myt.txtJobOwnerDist.Top = myt.cboJobOwnerDist.Top
            myt.cboJobOwnerDist.Visible = False
            myt.txtJobOwnerDist.Visible = True
            myt.btnJobOwnerDistFind.Visible = False
        End If

        If kdInfo.ai.distribution.required = 1 Then
            myt.lblRequired.Visible = True
            myt.lblJobOwnerDist.Text = "* " & myt.lblJobOwnerDist.Text
        End If

        myt.cboJobOwnerDist.Text = kdInfo.dm.dmDorrelor.dorrelorDistribution
        myt.txtJobOwnerDist.Text = kdInfo.dm.dmDorrelor.dorrelorDistribution

        If kdInfo.ai.description.pulldown = 1 Then
            myt.cboJobOwnerDesc.DropDownStyle = ComboBoxStyle.DropDownList
            LoadCombo(myt.cboJobOwnerDesc, kdInfo.ai.description.Pulldowns)
            myt.cboJobOwnerDesc.Visible = True
            myt.txtJobOwnerDesc.Visible = False
            myt.btnJobOwnerDescFind.Visible = True
        Else
            myt.txtJobOwnerDesc.Top = myt.cboJobOwnerDesc.Top
            myt.cboJobOwnerDesc.Visible = False
            myt.txtJobOwnerDesc.Visible = True
            myt.btnJobOwnerDescFind.Visible = False
        End If

        If kdInfo.ai.description.required = 1 Then
            myt.lblRequired.Visible = True
            myt.lblJobOwnerDesc.Text = "* " & myt.lblJobOwnerDesc.Text
        End If

        myt.cboJobOwnerDesc.Text = kdInfo.dm.dmDorrelor.dorrelorDescription
        myt.txtJobOwnerDesc.Text = kdInfo.dm.dmDorrelor.dorrelorDescription

        TraceWriteLine("Leave InitAccountingTab")
    End Sub

    Public Function ReadStructure(ByRef kdInfo As dorrelorDriverInfo) As Boolean
        ' Uses a fixed file name in the Temp folder, not ShowForm's per-IP file.
        Dim xmlfile As String = Environment.GetEnvironmentVariable("Temp") & "\MyKIPdriverUI.dat"
        Return ReadStructureF(kdInfo, xmlfile)
    End Function

    ''' <summary>
    ''' Reads the structure from the XML file that SaveStructureF wrote; False when it can't.
    ''' </summary>
    Public Function ReadStructureF(ByRef kdInfo As dorrelorDriverInfo, ByRef myXMLFile As String) As Boolean
        Try
            Using reader As New System.IO.StreamReader(myXMLFile)
                ' kdInfo is assigned only after Deserialize succeeds, so a missing or unreadable
                ' file leaves the caller's structure unchanged.
                kdInfo = CType(New System.Xml.Serialization.XmlSerializer(GetType(dorrelorDriverInfo)).Deserialize(reader), dorrelorDriverInfo)
            End Using
            Return True
        Catch ex As Exception
            TraceWriteError("Error in ReadStructureF", ex)
            Return False
        End Try
    End Function

    Public Sub SaveStructure(ByRef kdInfo As dorrelorDriverInfo)
        ' Writes to the same fixed Temp file that ReadStructure reads.
        Dim xmlfile As String = Environment.GetEnvironmentVariable("Temp") & "\MyKIPdriverUI.dat"
        SaveStructureF(kdInfo, xmlfile)
    End Sub

    ''' <summary>
    ''' A failure is logged only, and the caller gets no sign of it.
    ''' </summary>
    Public Sub SaveStructureF(ByRef kdInfo As dorrelorDriverInfo, ByRef myXMLFile As String)
        Try
            ' StreamWriter created from a path overwrites an existing file rather than appending
            ' to it.
            Using writer As New System.IO.StreamWriter(myXMLFile)
                Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(dorrelorDriverInfo))
                serializer.Serialize(writer, kdInfo)
            End Using
        Catch ex As Exception
            TraceWriteError("Error in SaveStructureF", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Turns a raw native window handle into an IWin32Window so it can be passed to ShowDialog as
    ''' the owner.
    ''' </summary>
    Public Class NativeWindowWrapper

        Implements System.Windows.Forms.IWin32Window

        Private _Handle As IntPtr
        Public ReadOnly Property Handle() As IntPtr Implements IWin32Window.Handle
            Get
                Return Me._Handle
            End Get
        End Property

        Public Sub New(ByVal Handle As IntPtr)
            Me._Handle = Handle
        End Sub

    End Class

    Public Sub New()
        ' The form itself is already created by the field initialiser.
        MyBase.New()
        TraceWriteLine("New instance of class clsDorrelorPrintDrvUI.vb")
    End Sub
End Class
End Namespace
