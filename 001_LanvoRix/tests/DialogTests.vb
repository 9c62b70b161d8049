Imports LanvoRix
Imports System.Collections.Generic
Imports user32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the dialog as the driver does: clsDorrelorPrintDrvUI.ShowForm or ShowAcctForm, with the
''' steps queued on the dialog's window and the dialog ended by posting WM_USER to its Handle.
''' </summary>
Public Class DialogTests

    ''' <summary>
    ''' Every test starts from driverinfo.xml in the working directory. Asserting the read makes a
    ''' missing or unreadable file fail here, not later as a wrong value.
    ''' </summary>
    Public Shared Function Sample() As dorrelorDriverInfo
        Dim info As New dorrelorDriverInfo()
        Assert.True(New clsDorrelorPrintDrvUI().ReadStructureF(info, "driverinfo.xml"))
        Return info
    End Function

    Public Shared Function ColourSample() As dorrelorDriverInfo
        Dim info As dorrelorDriverInfo = Sample()
        ' 2 is the DEVMODE value DMCOLOR_COLOR. ColourTabOnlyForColourPrinters expects it to add
        ' the colour tab that the plain sample lacks.
        info.dm.dmPublic.dmColor = 2
        ' Three quality labels make SelectedIndex 2 valid in the colour test, where it is saved as
        ' dorrelorPrintQuality 2.
        info.ai.qualityLabels = {"Draft", "Normal", "Best"}
        info.ai.filterLabels = {"None", "Photo"}
        info.ai.colorPresets = {"Default", "Vivid"}
        info.dmi.dorrelorBannerSizes = {}
        Return info
    End Function

    ''' <summary>Posts WM_USER with wParam 1 (OK) or 2 (Cancel) to the dialog.</summary>
    Public Shared Function Post(ByVal wParam As Integer) As Action(Of frmDorrelorPrintDrvUI)
        ' The stub's PostMessage queues WndProc with BeginInvoke, so OK or Cancel runs after the
        ' current step returns; the empty lParam is not passed on.
        Return Sub(f) PostMessage(f.Handle, 1024, wParam, "")
    End Function

    ''' <summary>
    ''' Shows the dialog for info and runs each step in turn inside its message loop. The last
    ''' step must end the dialog.
    ''' </summary>
    Public Shared Function Run(ByVal ui As clsDorrelorPrintDrvUI, ByVal info As dorrelorDriverInfo, ByVal acct As Boolean, ByVal ParamArray steps() As Action(Of frmDorrelorPrintDrvUI)) As Integer
        ui.kdInfo = info
        ' The form is taken from ui.Handle before ShowForm is called, so steps can be queued on it
        ' ahead of the modal loop that will run them.
        Dim form As frmDorrelorPrintDrvUI = CType(Control.FromHandle(ui.Handle), frmDorrelorPrintDrvUI)
        ' Each step is queued once the one before has run, so it comes after what that step posted.
        Dim pending As New Queue(Of Action(Of frmDorrelorPrintDrvUI))(steps)
        ' It is declared as Nothing first so that the lambda can name itself to requeue. With no
        ' steps, the first Dequeue throws.
        Dim runNext As Action = Nothing
        runNext = Sub()
                      pending.Dequeue()(form)
                      If pending.Count > 0 Then form.BeginInvoke(runNext)
                  End Sub
        ' This only queues. The first step runs once the dialog pumps messages, and the call below
        ' returns only after a step ends the dialog. Example: clear-field, Post(1), check,
        ' Post(2). Post(1) queues WndProc, and the check is queued behind it, so the check sees
        ' the state after OK was handled.
        form.BeginInvoke(runNext)
        If acct Then Return ui.ShowAcctForm(info)
        Return ui.ShowForm(info, IntPtr.Zero, IntPtr.Zero)
    End Function

    <Fact>
    Public Sub OkSavesChangedSettings()
        Dim ui As New clsDorrelorPrintDrvUI()
        Dim ret As Integer = Run(ui, Sample(), False,
            Sub(f)
                ' All edits are made in one step, so they are in the controls before the queued OK
                ' reaches WndProc.
                f.nudCopies.Value = 3
                f.rbOrientationLandScape.Checked = True
                f.rbCollationOff.Checked = True
                f.txtPIN.Text = "4321"
                f.txtJobOwnerDesc.Text = "Bridge"
            End Sub, Post(1))
        Assert.Equal(1, ret)
        Assert.Equal(1, ui.Result())
        Assert.Equal(CShort(3), ui.kdInfo.dm.dmPublic.dmCopies)
        ' 2 and 0 are the DEVMODE values DMORIENT_LANDSCAPE and DMCOLLATE_FALSE that landscape and
        ' collation-off must map to.
        Assert.Equal(CShort(2), ui.kdInfo.dm.dmPublic.dmOrientation)
        Assert.Equal(CShort(0), ui.kdInfo.dm.dmPublic.dmCollate)
        Assert.Equal(4321, ui.kdInfo.dm.dmDorrelor.PIN)
        Assert.Equal("Bridge", ui.kdInfo.dm.dmDorrelor.dorrelorDescription)
        ' The requester was never touched, so OK must keep the jsmith read from driverinfo.xml.
        Assert.Equal("jsmith", ui.kdInfo.dm.dmDorrelor.dorrelorRequester)
        Dim results As New dorrelorDriverInfo()
        ' GetResults is expected to return 1, the same OK value as ret, and to hand the saved
        ' copies count out through results.
        Assert.Equal(1, ui.GetResults("127.0.0.1", results))
        Assert.Equal(CShort(3), results.dm.dmPublic.dmCopies)
    End Sub

    <Fact>
    Public Sub CancelKeepsSettings()
        Dim ui As New clsDorrelorPrintDrvUI()
        Dim ret As Integer = Run(ui, Sample(), False, Sub(f) f.nudCopies.Value = 5, Post(2))
        Assert.Equal(2, ret)
        Assert.Equal(2, ui.Result())
        ' The 5 typed before Cancel must not reach kdInfo, which still holds the sample's 1.
        Assert.Equal(CShort(1), ui.kdInfo.dm.dmPublic.dmCopies)
    End Sub

    <Fact>
    Public Sub EmptyRequiredFieldBlocksOk()
        Dim ui As New clsDorrelorPrintDrvUI()
        Dim stillOpen As Boolean
        Dim shownTab As TabPage = Nothing
        Dim ret As Integer = Run(ui, Sample(), False,
            Sub(f) f.txtJobOwnerUser.Text = "", Post(1),
            Sub(f)
                stillOpen = f.Visible
                shownTab = f.tabMain.SelectedTab
            End Sub, Post(2))
        ' Clearing txtJobOwnerUser leaves a required field empty, so OK must keep the form open on
        ' the accounting tab. Only the later Post(2) ends it, hence ret 2.
        Assert.True(stillOpen)
        Assert.Equal("tabAccounting", shownTab.Name)
        Assert.Equal(2, ret)
    End Sub

    <Fact>
    Public Sub AccountingDialogSavesJobOwner()
        Dim ui As New clsDorrelorPrintDrvUI()
        Dim tabs As Integer
        Dim ret As Integer = Run(ui, Sample(), True,
            Sub(f)
                ' The accounting-only dialog is expected to show a single tab.
                tabs = f.tabMain.TabCount
                f.txtJobOwnerUser.Text = "mlee"
                ' Index 2 of the sample's distribution pulldown list is expected to be Sales,
                ' which OK stores as text.
                f.cboJobOwnerDist.SelectedIndex = 2
                f.nudCopies.Value = 9
            End Sub, Post(1))
        Assert.Equal(1, ret)
        Assert.Equal(1, tabs)
        Assert.Equal("mlee", ui.kdInfo.dm.dmDorrelor.dorrelorRequester)
        Assert.Equal("Sales", ui.kdInfo.dm.dmDorrelor.dorrelorDistribution)
        ' The copies edit is expected to be ignored by the accounting dialog, so dmCopies stays at
        ' the sample's 1.
        Assert.Equal(CShort(1), ui.kdInfo.dm.dmPublic.dmCopies)
    End Sub

    <Fact>
    Public Sub StructureFileRoundTrip()
        Dim ui As New clsDorrelorPrintDrvUI()
        Dim info As dorrelorDriverInfo = ColourSample()
        info.dm.dmDorrelor.dorrelorBrightness = -7
        ' SaveStructure and ReadStructure take no file name and are used as a pair. ReadStructureF
        ' on a missing file must return False instead of throwing.
        ui.SaveStructure(info)
        Dim read As New dorrelorDriverInfo()
        Assert.True(ui.ReadStructure(read))
        Assert.Equal(CSByte(-7), read.dm.dmDorrelor.dorrelorBrightness)
        Assert.Equal(info.ai.colorPresets, read.ai.colorPresets)
        ' The test never sets 12192; it is the height the sample file gives its fourth form, read
        ' back unchanged.
        Assert.Equal(12192, read.dmi.dorrelorFormsSizes(3).yval)
        Assert.False(ui.ReadStructureF(read, "no-such-file.xml"))
    End Sub

    <Fact>
    Public Sub ColourTabOnlyForColourPrinters()
        Dim mono As New clsDorrelorPrintDrvUI()
        ' It starts as True so the assertion fails if the step never runs.
        Dim monoHasColour As Boolean = True
        Run(mono, Sample(), False, Sub(f) monoHasColour = f.tabMain.TabPages.Contains(f.tabColorOptions), Post(2))
        Assert.False(monoHasColour)

        Dim colour As New clsDorrelorPrintDrvUI()
        Dim colourHasTab As Boolean
        Dim ret As Integer = Run(colour, ColourSample(), False,
            Sub(f)
                colourHasTab = f.tabMain.TabPages.Contains(f.tabColorOptions)
                f.rbAdvanced.Checked = True
                f.cboPrintQuality.SelectedIndex = 2
                f.chkBlackTrapping.Checked = True
                f.nudBrightness.Value = -12
            End Sub, Post(1))
        Assert.True(colourHasTab)
        Assert.Equal(1, ret)
        ' The advanced mode is expected to be stored as ColorType 1, and the checked trapping box
        ' as 1.
        Assert.Equal(CByte(1), colour.kdInfo.dm.dmDorrelor.dorrelorColorType)
        Assert.Equal(2, colour.kdInfo.dm.dmDorrelor.dorrelorPrintQuality)
        Assert.Equal(CByte(1), colour.kdInfo.dm.dmDorrelor.dorrelorBlackTrapping)
        Assert.Equal(CSByte(-12), colour.kdInfo.dm.dmDorrelor.dorrelorBrightness)
    End Sub

    <Fact>
    Public Sub EnableBoxesEnableTheirControls()
        Dim ui As New clsDorrelorPrintDrvUI()
        Dim before, stamp, header, folding As Boolean
        Dim ret As Integer = Run(ui, Sample(), False,
            Sub(f)
                ' This is read before any box is ticked: the stamp list starts disabled while its
                ' enable box is clear.
                before = f.cboStamp.Enabled
                f.chkStampEnable.Checked = True
                f.chkHeaderEnable.Checked = True
                f.chkFolderEnabled.Checked = True
                stamp = f.cboStamp.Enabled
                header = f.cboHeaderSize.Enabled And f.rbHeaderLead.Enabled And f.rbHeaderTrail.Enabled
                folding = f.cboFolding.Enabled
                ' Entry 0 of the stamps list is the no-stamp entry, so index 1 is the first real
                ' stamp, CONFIDENTIAL in the sample.
                f.cboStamp.SelectedIndex = 1
            End Sub, Post(1))
        Assert.False(before)
        Assert.True(stamp And header And folding)
        Assert.Equal("CONFIDENTIAL", ui.kdInfo.dm.dmDorrelor.dorrelorStampName)
    End Sub

    <Fact>
    Public Sub SliderAndNumberBoxStayPaired()
        Dim ui As New clsDorrelorPrintDrvUI()
        Dim numberShown, sliderShown As Integer
        Dim ret As Integer = Run(ui, ColourSample(), False,
            Sub(f)
                ' Setting one side of each pair must move the other at once, and OK saves the
                ' paired value; the GR pair lands in dorrelorColorAdjust1.
                f.tbrBrightness.Value = 5
                numberShown = f.nudBrightness.Value
                f.nudColorAdjustmentGR.Value = -8
                sliderShown = f.tbrColorAdjustmentGR.Value
            End Sub, Post(1))
        Assert.Equal(5, numberShown)
        Assert.Equal(-8, sliderShown)
        Assert.Equal(CSByte(5), ui.kdInfo.dm.dmDorrelor.dorrelorBrightness)
        Assert.Equal(CSByte(-8), ui.kdInfo.dm.dmDorrelor.dorrelorColorAdjust1)
    End Sub

    <Fact>
    Public Sub ColourModeShowsItsPanel()
        Dim simpleFirst, advancedFirst, simpleAfter, advancedAfter As Boolean
        Run(New clsDorrelorPrintDrvUI(), ColourSample(), False,
            Sub(f)
                ' Visible reports False for controls on a tab page that is not shown, so the
                ' colour tab is selected before the panels are read.
                f.tabMain.SelectedTab = f.tabColorOptions
                simpleFirst = f.pnlSimple.Visible
                advancedFirst = f.pnlAdvanced.Visible
                f.rbAdvanced.Checked = True
                simpleAfter = f.pnlSimple.Visible
                advancedAfter = f.pnlAdvanced.Visible
            End Sub, Post(2))
        Assert.True(simpleFirst And Not advancedFirst)
        Assert.True(advancedAfter And Not simpleAfter)
    End Sub

End Class
