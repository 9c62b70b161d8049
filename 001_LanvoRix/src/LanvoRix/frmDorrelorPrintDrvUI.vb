' A Windows Forms dialog for editing a printer driver's settings and showing printer status. Load
' translates every control text through GetString in the language found at load, and lays out
' either the colour tab or the invert group depending on bColor. The caller sets bColor through
' SetPars and fills gkdInfo and DorrelorFormSize before OK is pressed. FormOK then copies control
' values into gkdInfo and sets Ret to 1, while Cancel sets Ret to 2; both hide and close the form.
' DisplayStatus fills the status tab, and the handlers keep pictures, enabled states and paired
' slider/number boxes in step, staying idle while bFormLoading is set.
Imports IpsPrintDriverExtensionLib
Imports System.Runtime.InteropServices
Imports System.Math

Namespace LanvoRix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDorrelorPrintDrvUI
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents tabMedia As System.Windows.Forms.TabPage
    Friend WithEvents grpPaperScaling As System.Windows.Forms.GroupBox
    Friend WithEvents grpScaling As System.Windows.Forms.GroupBox
    Friend WithEvents grpMediaType As System.Windows.Forms.GroupBox
    Friend WithEvents cboMediaType As System.Windows.Forms.ComboBox
    Friend WithEvents grpMediaSource As System.Windows.Forms.GroupBox
    Friend WithEvents rbMediaSourceSheetFeed As System.Windows.Forms.RadioButton
    Friend WithEvents rbMediaSourceSourceRoll As System.Windows.Forms.RadioButton
    Friend WithEvents grpPaperSize As System.Windows.Forms.GroupBox
    Friend WithEvents cboPaperSize As System.Windows.Forms.ComboBox
    Friend WithEvents grpAlignment As System.Windows.Forms.GroupBox
    Friend WithEvents cboAlignment As System.Windows.Forms.ComboBox
    Friend WithEvents grpOrientation As System.Windows.Forms.GroupBox
    Friend WithEvents pbOrientation As System.Windows.Forms.PictureBox
    Friend WithEvents rbOrientationReversePortrait As System.Windows.Forms.RadioButton
    Friend WithEvents rbOrientationReverseLandscape As System.Windows.Forms.RadioButton
    Friend WithEvents rbOrientationPortrait As System.Windows.Forms.RadioButton
    Friend WithEvents rbOrientationLandScape As System.Windows.Forms.RadioButton
    Friend WithEvents tabCopies As System.Windows.Forms.TabPage
    Friend WithEvents grpInvert As System.Windows.Forms.GroupBox
    Friend WithEvents pbInvert As System.Windows.Forms.PictureBox
    Friend WithEvents rbInvertOff As System.Windows.Forms.RadioButton
    Friend WithEvents rbInvertOn As System.Windows.Forms.RadioButton
    Friend WithEvents grpMirroring As System.Windows.Forms.GroupBox
    Friend WithEvents pbMirroring As System.Windows.Forms.PictureBox
    Friend WithEvents rbMirroringOff As System.Windows.Forms.RadioButton
    Friend WithEvents rbMirroringOn As System.Windows.Forms.RadioButton
    Friend WithEvents grpPageOrder As System.Windows.Forms.GroupBox
    Friend WithEvents pbPageOrder As System.Windows.Forms.PictureBox
    Friend WithEvents rbPageOrderReverse As System.Windows.Forms.RadioButton
    Friend WithEvents rbPageOrderForward As System.Windows.Forms.RadioButton
    Friend WithEvents grpCollation As System.Windows.Forms.GroupBox
    Friend WithEvents pbCollation As System.Windows.Forms.PictureBox
    Friend WithEvents rbCollationOff As System.Windows.Forms.RadioButton
    Friend WithEvents rbCollationOn As System.Windows.Forms.RadioButton
    Friend WithEvents grpCopies As System.Windows.Forms.GroupBox
    Friend WithEvents tabStamping As System.Windows.Forms.TabPage
    Friend WithEvents grpSeparator As System.Windows.Forms.GroupBox
    Friend WithEvents chkSeparatorSet As System.Windows.Forms.CheckBox
    Friend WithEvents chkSeparatorJob As System.Windows.Forms.CheckBox
    Friend WithEvents grpHeader As System.Windows.Forms.GroupBox
    Friend WithEvents chkHeaderEnable As System.Windows.Forms.CheckBox
    Friend WithEvents rbHeaderTrail As System.Windows.Forms.RadioButton
    Friend WithEvents rbHeaderLead As System.Windows.Forms.RadioButton
    Friend WithEvents grpStamp As System.Windows.Forms.GroupBox
    Friend WithEvents cboStamp As System.Windows.Forms.ComboBox
    Friend WithEvents tabPrinterOptions As System.Windows.Forms.TabPage
    Friend WithEvents grpFolding As System.Windows.Forms.GroupBox
    Friend WithEvents cboFolding As System.Windows.Forms.ComboBox
    Friend WithEvents grpOutputFormat As System.Windows.Forms.GroupBox
    Friend WithEvents rbOutputFormatDORRELORScript As System.Windows.Forms.RadioButton
    Friend WithEvents rbOutputFormatKIPGL As System.Windows.Forms.RadioButton
    Friend WithEvents tabAccounting As System.Windows.Forms.TabPage
    Friend WithEvents grpJobOwner As System.Windows.Forms.GroupBox
    Friend WithEvents btnJobOwnerDescFind As System.Windows.Forms.Button
    Friend WithEvents btnJobOwnerDistFind As System.Windows.Forms.Button
    Friend WithEvents btnJobOwnerUserFind As System.Windows.Forms.Button
    Friend WithEvents lblJobOwnerDesc As System.Windows.Forms.Label
    Friend WithEvents lblJobOwnerDist As System.Windows.Forms.Label
    Friend WithEvents lblJobOwnerUser As System.Windows.Forms.Label
    Friend WithEvents cboJobOwnerDesc As System.Windows.Forms.ComboBox
    Friend WithEvents cboJobOwnerDist As System.Windows.Forms.ComboBox
    Friend WithEvents cboJobOwnerUser As System.Windows.Forms.ComboBox
    Friend WithEvents tabPrinterStatus As System.Windows.Forms.TabPage
    Friend WithEvents grpPrinterMeters As System.Windows.Forms.GroupBox
    Friend WithEvents lblPrinterMeters1 As System.Windows.Forms.Label
    Friend WithEvents grpLoadedConsumables As System.Windows.Forms.GroupBox
    Friend WithEvents lblLoadedConsumeablesTonerBK As System.Windows.Forms.Label
    Friend WithEvents pbLoadedConsumeablesTonerBK As System.Windows.Forms.PictureBox
    Friend WithEvents lblLoadedConsumeablesRoll4 As System.Windows.Forms.Label
    Friend WithEvents lblLoadedConsumeablesRoll3 As System.Windows.Forms.Label
    Friend WithEvents lblLoadedConsumeablesRoll2 As System.Windows.Forms.Label
    Friend WithEvents lblLoadedConsumeablesRoll1 As System.Windows.Forms.Label
    Friend WithEvents grpDriverVersion As System.Windows.Forms.GroupBox
    Friend WithEvents lblDriverVersion As System.Windows.Forms.Label
    Friend WithEvents grpIPAddress As System.Windows.Forms.GroupBox
    Friend WithEvents lblIPAddress As System.Windows.Forms.Label
    Friend WithEvents tbRollInfo As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Load clears this picture's image when bNoBrand is set.
    ''' </summary>
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents lblDebug As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents cboHeaderSize As System.Windows.Forms.ComboBox
    Friend WithEvents lblHeaderSize As System.Windows.Forms.Label
    Friend WithEvents lblLoadedConsumeablesRoll5 As System.Windows.Forms.Label
    Friend WithEvents pbLoadedConsumeablesTonerY As System.Windows.Forms.PictureBox
    Friend WithEvents pbLoadedConsumeablesTonerM As System.Windows.Forms.PictureBox
    Friend WithEvents pbLoadedConsumeablesTonerC As System.Windows.Forms.PictureBox
    Friend WithEvents nudScaling As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudPaperScaling As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudCopies As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnInstallRequest As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents tabColorOptions As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents lblLoadedConsumeablesTonerY As System.Windows.Forms.Label
    Friend WithEvents lblLoadedConsumeablesTonerM As System.Windows.Forms.Label
    Friend WithEvents lblLoadedConsumeablesTonerC As System.Windows.Forms.Label
    Friend WithEvents grpColorOptions As System.Windows.Forms.GroupBox
    Friend WithEvents rbAdvanced As System.Windows.Forms.RadioButton
    Friend WithEvents rbSimple As System.Windows.Forms.RadioButton
    Friend WithEvents pnlAdvanced As System.Windows.Forms.Panel
    Friend WithEvents chkColorTrapping As System.Windows.Forms.CheckBox
    Friend WithEvents chkBlackTrapping As System.Windows.Forms.CheckBox
    Friend WithEvents cboColorFilter As System.Windows.Forms.ComboBox
    Friend WithEvents cboPrintQuality As System.Windows.Forms.ComboBox
    Friend WithEvents lblColorFilter As System.Windows.Forms.Label
    Friend WithEvents lblPrintQuality As System.Windows.Forms.Label
    Friend WithEvents pnlSimple As System.Windows.Forms.Panel
    Friend WithEvents pbPreset As System.Windows.Forms.PictureBox
    Friend WithEvents pnlAdjustments As System.Windows.Forms.Panel
    ''' <summary>
    ''' These number boxes sit in pnlAdjustments next to sliders whose names differ only in the
    ''' prefix (nud/tbr); the value-changed handlers find each partner by that name.
    ''' </summary>
    Friend WithEvents nudColorAdjustmentBY As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudColorAdjustmentGR As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudBrightness As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblColorAdjustment As System.Windows.Forms.Label
    Friend WithEvents lblBrightness As System.Windows.Forms.Label
    Friend WithEvents pbColorAdjustmentGR As System.Windows.Forms.PictureBox
    Friend WithEvents bpBightness As System.Windows.Forms.PictureBox
    Friend WithEvents pbColorAdjustmentBY As System.Windows.Forms.PictureBox
    Friend WithEvents tbrBrightness As System.Windows.Forms.TrackBar
    Friend WithEvents tbrColorAdjustmentGR As System.Windows.Forms.TrackBar
    Friend WithEvents tbrColorAdjustmentBY As System.Windows.Forms.TrackBar
    Friend WithEvents cboPreset As System.Windows.Forms.ComboBox
    Friend WithEvents lblPreset As System.Windows.Forms.Label
    Friend WithEvents pnlTonerC As System.Windows.Forms.Panel
    Friend WithEvents pnlTonerY As System.Windows.Forms.Panel
    Friend WithEvents pnlTonerM As System.Windows.Forms.Panel
    Friend WithEvents pnlTonerBK As System.Windows.Forms.Panel
    Friend WithEvents lblRequired As System.Windows.Forms.Label
    Friend WithEvents pbRequiredDesc As System.Windows.Forms.PictureBox
    Friend WithEvents pbRequiredDist As System.Windows.Forms.PictureBox
    Friend WithEvents pbRequiredUser As System.Windows.Forms.PictureBox
    Friend WithEvents pbRequired As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents grpOutputFeeder As System.Windows.Forms.GroupBox
    Friend WithEvents rbOutputRear As System.Windows.Forms.RadioButton
    Friend WithEvents rbOutputFront As System.Windows.Forms.RadioButton
    Friend WithEvents chkStampEnable As System.Windows.Forms.CheckBox
    Friend WithEvents btnShowSize As System.Windows.Forms.Button
    Friend WithEvents btnShowScale As System.Windows.Forms.Button
    Friend WithEvents chkFolderEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents rbMediaSourceTrayFeed As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The roll bars R1 to R4 each hold segment panels whose names end in a, b, c or d; ShowRemain
    ''' reads the third character of each segment's name to pick its threshold.
    ''' </summary>
    Friend WithEvents R1 As System.Windows.Forms.Panel
    Friend WithEvents R1a As System.Windows.Forms.Panel
    Friend WithEvents R1d As System.Windows.Forms.Panel
    Friend WithEvents R1c As System.Windows.Forms.Panel
    Friend WithEvents R1b As System.Windows.Forms.Panel
    Friend WithEvents R2 As System.Windows.Forms.Panel
    Friend WithEvents R2d As System.Windows.Forms.Panel
    Friend WithEvents R2c As System.Windows.Forms.Panel
    Friend WithEvents R2b As System.Windows.Forms.Panel
    Friend WithEvents R2a As System.Windows.Forms.Panel
    Friend WithEvents R4 As System.Windows.Forms.Panel
    Friend WithEvents R4d As System.Windows.Forms.Panel
    Friend WithEvents R4c As System.Windows.Forms.Panel
    Friend WithEvents R4b As System.Windows.Forms.Panel
    Friend WithEvents R4a As System.Windows.Forms.Panel
    Friend WithEvents R3 As System.Windows.Forms.Panel
    Friend WithEvents R3d As System.Windows.Forms.Panel
    Friend WithEvents R3c As System.Windows.Forms.Panel
    Friend WithEvents R3b As System.Windows.Forms.Panel
    Friend WithEvents R3a As System.Windows.Forms.Panel
    Friend WithEvents txtJobOwnerDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtJobOwnerDist As System.Windows.Forms.TextBox
    Friend WithEvents txtJobOwnerUser As System.Windows.Forms.TextBox
    Friend WithEvents chkRevit As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisablePostscriptAware As System.Windows.Forms.CheckBox
    Friend WithEvents gbSpecialOptions As System.Windows.Forms.GroupBox
    Friend WithEvents lblPrinterMeters3 As System.Windows.Forms.Label
    Friend WithEvents lblPrinterMeters2 As System.Windows.Forms.Label
    Friend WithEvents gbPIN As System.Windows.Forms.GroupBox
    Friend WithEvents txtPIN As System.Windows.Forms.TextBox
    Friend WithEvents grpRemoveWhiteBorders As System.Windows.Forms.GroupBox
    Friend WithEvents rbRemoveWhiteBordersOff As System.Windows.Forms.RadioButton
    Friend WithEvents rbRemoveWhiteBordersOn As System.Windows.Forms.RadioButton
#End Region

    ' VARIABLES
    Public CurLang As String ' used to store what language we are using
    Public bColor As Boolean ' to store color priv, used to make button functional or not
    ''' <summary>
    ''' FormOK saves this as the banner size when the header is disabled or no size is chosen.
    ''' </summary>
    Public HeaderDisabledText As String
    ''' <summary>
    ''' Must be filled before OK is pressed. FormOK reads its accounting flags, stamps(0),
    ''' folderPresets(0) and the current output feeder, and writes the chosen settings back into it.
    ''' </summary>
    Public gkdInfo As dorrelorDriverInfo
    ''' <summary>
    ''' Stays at its initial value until OK succeeds (1) or Cancel runs (2). Closing the window any
    ''' other way leaves it unchanged.
    ''' </summary>
    Public Ret As Integer
    ''' <summary>
    ''' FormOK reads only the element at the upper bound of gkdInfo.dmi.dorrelorFormsSizes, so this
    ''' array needs at least that many elements.
    ''' </summary>
    Public DorrelorFormSize() As Point
    ''' <summary>
    ''' True only while Load sets control texts. The checkbox, colour-mode and slider handlers do
    ''' nothing while it is set.
    ''' </summary>
    Private bFormLoading As Boolean
    ''' <summary>
    ''' Read in Load, so it must be set before the form is first shown.
    ''' </summary>
    Public bNoBrand As Boolean

    Const HTCLIENT As Integer = 1

    ''' <summary>
    ''' Looks a key up through GetString2 in CurLang. Called before Load, it passes the CurLang
    ''' value that is still Nothing.
    ''' </summary>
    Public Function GetString(ByVal str As String) As String
        Return GetString2(str, CurLang)
    End Function

    ''' <summary>
    ''' Stores the colour flag that Load and FormOK read.
    ''' </summary>
    Public Sub SetPars(ByVal bColor As Boolean)
        ' Me. is needed because the parameter has the same name as the field and hides it.
        Me.bColor = bColor
    End Sub

    ''' <summary>
    ''' Sets the slider and number-box ranges, then fills every caption with translated text.
    ''' Caption changes don't change checked states or values, so the handlers that bFormLoading
    ''' blocks have nothing to catch here.
    ''' </summary>
    Private Sub frmDorrelorPrintDrvUI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TraceWriteLine("Enter frmDorrelorPrintDrvUI_Load")
        ' Must run before the first GetString call, since every lookup uses CurLang.
        CurLang = FindLanguageID()
        If bNoBrand Then
            PictureBox8.Image = Nothing
        End If

        ' The brightness and color adjustment sliders and up-down boxes share the range
        ' -20..20. FormOK relies on this range when it converts the values to SByte.
        tbrBrightness.Minimum = -20
        tbrColorAdjustmentGR.Minimum = -20
        tbrColorAdjustmentBY.Minimum = -20
        nudBrightness.Minimum = -20
        nudColorAdjustmentGR.Minimum = -20
        nudColorAdjustmentBY.Minimum = -20
        tbrBrightness.Maximum = 20
        tbrColorAdjustmentGR.Maximum = 20
        tbrColorAdjustmentBY.Maximum = 20
        nudBrightness.Maximum = 20
        nudColorAdjustmentGR.Maximum = 20
        nudColorAdjustmentBY.Maximum = 20
        ' Gives the sliders the form's background colour so they blend into it.
        tbrBrightness.BackColor = Me.BackColor
        tbrColorAdjustmentGR.BackColor = Me.BackColor
        tbrColorAdjustmentBY.BackColor = Me.BackColor

        ' bFormLoading is set while control texts are set, so handlers that check it can ignore
        ' changes made during load.
        bFormLoading = True
        tabMedia.Text = GetString("str301")
        grpPaperSize.Text = GetString("str302")
        grpMediaType.Text = GetString("str111")
        grpScaling.Text = GetString("str303")
        grpPaperScaling.Text = GetString("str184")
        grpOrientation.Text = GetString("str304")
        rbOrientationLandScape.Text = GetString("str305")
        rbOrientationPortrait.Text = GetString("str306")
        rbOrientationReverseLandscape.Text = GetString("str307")
        rbOrientationReversePortrait.Text = GetString("str308")
        grpMediaSource.Text = GetString("str202")
        rbMediaSourceSourceRoll.Text = GetString("str309")
        rbMediaSourceSheetFeed.Text = GetString("str350")
        rbMediaSourceTrayFeed.Text = GetString("str351")
        grpAlignment.Text = GetString("str311")
        btnShowScale.Text = GetString("str183")
        ' When the tray option is visible, it swaps places with the sheet option. Only the two
        ' Location values are exchanged.
        If rbMediaSourceTrayFeed.Visible Then
            Dim trayLocation As System.Drawing.Point = rbMediaSourceTrayFeed.Location
            rbMediaSourceTrayFeed.Location = rbMediaSourceSheetFeed.Location
            rbMediaSourceSheetFeed.Location = trayLocation
        End If
        tabCopies.Text = GetString("str312")
        grpCopies.Text = GetString("str313")
        grpCollation.Text = GetString("str314")
        rbCollationOn.Text = GetString("str168")
        rbCollationOff.Text = GetString("str167")
        grpPageOrder.Text = GetString("str315")
        rbPageOrderForward.Text = GetString("str316")
        rbPageOrderReverse.Text = GetString("str317")
        grpMirroring.Text = GetString("str318")
        rbMirroringOn.Text = GetString("str319")
        rbMirroringOff.Text = GetString("str320")
        ' On colour printers the invert group is hidden and the colour tab gets its texts. On
        ' other printers only the invert group is labelled, and the colour controls are left
        ' untouched.
        If bColor Then
            grpInvert.Visible = False
            tabColorOptions.Text = GetString("str343")
            grpColorOptions.Text = GetString("str343")
            rbSimple.Text = GetString("str215")
            rbAdvanced.Text = GetString("str216")
            lblPrintQuality.Text = GetString("str190")
            lblColorFilter.Text = GetString("str344")
            chkBlackTrapping.Text = GetString("str195")
            chkColorTrapping.Text = GetString("str196")
            lblPreset.Text = GetString("str345")
            lblBrightness.Text = GetString("str213")
            lblColorAdjustment.Text = GetString("str214")
            ' Both panels are put at the same point so that whichever one is shown fills the same
            ' spot.
            pnlSimple.Location = New System.Drawing.Point(5, 73)
            pnlAdvanced.Location = pnlSimple.Location
            ' rbColorMode_CheckedChanged is blocked by bFormLoading here, so Load sets the panels'
            ' visibility itself from the current radio state.
            pnlSimple.Visible = rbSimple.Checked
            pnlAdvanced.Visible = rbAdvanced.Checked
        Else
            grpInvert.Visible = True
            grpInvert.Text = GetString("str321")
            rbInvertOn.Text = GetString("str168")
            rbInvertOff.Text = GetString("str167")
        End If
        tabStamping.Text = GetString("str322")
        chkStampEnable.Text = GetString("str326")
        grpStamp.Text = GetString("str172")
        grpSeparator.Text = GetString("str323")
        chkSeparatorJob.Text = GetString("str324")
        chkSeparatorSet.Text = GetString("str325")
        grpHeader.Text = GetString("str133")
        chkHeaderEnable.Text = GetString("str326")
        rbHeaderLead.Text = GetString("str138")
        rbHeaderTrail.Text = GetString("str139")
        lblHeaderSize.Text = GetString("str135")
        tabPrinterOptions.Text = GetString("str327")
        grpOutputFormat.Text = GetString("str110")
        rbOutputFormatKIPGL.Text = GetString("str328")
        rbOutputFormatDORRELORScript.Text = GetString("str329")
        chkRevit.Text = GetString("str354")
        gbSpecialOptions.Text = GetString("str355")
        chkDisablePostscriptAware.Text = GetString("str356")
        chkFolderEnabled.Text = GetString("str326")
        grpFolding.Text = GetString("str330")
        grpOutputFeeder.Text = GetString("str346")
        rbOutputFront.Text = GetString("str347")
        rbOutputRear.Text = GetString("str348")
        tabAccounting.Text = GetString("str331")
        grpJobOwner.Text = GetString("str332")
        btnJobOwnerUserFind.Text = GetString("str170")
        btnJobOwnerDistFind.Text = GetString("str170")
        btnJobOwnerDescFind.Text = GetString("str170")
        ' The asterisk matches the marker shown beside the required job owner fields.
        lblRequired.Text = "* " & GetString("str157")
        tabPrinterStatus.Text = GetString("str335")
        grpIPAddress.Text = GetString("str336")
        grpDriverVersion.Text = GetString("str337")
        grpLoadedConsumables.Text = GetString("str338")
        btnInstallRequest.Text = GetString("str125")
        btnRefresh.Text = GetString("str180")
        btnCancel.Text = GetString("str105")
        btnOK.Text = GetString("str165")
        ' From here on the checkbox, colour-mode and slider handlers react to changes again.
        bFormLoading = False
        TraceWriteLine("Leave frmDorrelorPrintDrvUI_Load")
    End Sub

    Private Sub rbCollationOn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbCollationOn.CheckedChanged
        TraceWriteLine("Enter rbCollationOn_CheckedChanged")
        ' Runs whenever this button's checked state changes, whether it becomes checked or
        ' cleared. It sets the picture without reading Checked, as do the other picture handlers
        ' below.
        pbCollation.Image = My.Resources.Resources.imgCollateOn
        TraceWriteLine("Leave rbCollationOn_CheckedChanged")
    End Sub

    Private Sub rbCollationOff_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbCollationOff.CheckedChanged
        TraceWriteLine("Enter rbCollationOff_CheckedChanged")
        pbCollation.Image = My.Resources.Resources.imgCollateOff
        TraceWriteLine("Leave rbCollationOff_CheckedChanged")
    End Sub

    Private Sub rbOrientationLandScape_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbOrientationLandScape.CheckedChanged
        TraceWriteLine("Enter rbOrientationLandScape_CheckedChanged")
        pbOrientation.Image = My.Resources.Resources.imgOrientationLandscape
        TraceWriteLine("Leave rbOrientationLandScape_CheckedChanged")
    End Sub

    Private Sub rbOrientationPortrait_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbOrientationPortrait.CheckedChanged
        TraceWriteLine("Enter rbOrientationPortrait_CheckedChanged")
        pbOrientation.Image = My.Resources.Resources.imgOrientationPortrait
        TraceWriteLine("Leave rbOrientationPortrait_CheckedChanged")
    End Sub

    Private Sub rbOrientationReverseLandscape_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbOrientationReverseLandscape.CheckedChanged
        TraceWriteLine("Enter rbOrientationReverseLandscape_CheckedChanged")
        pbOrientation.Image = My.Resources.Resources.imgOrientationReverseLandscape
        TraceWriteLine("Leave rbOrientationReverseLandscape_CheckedChanged")
    End Sub

    Private Sub rbOrientationReversePortrait_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbOrientationReversePortrait.CheckedChanged
        TraceWriteLine("Enter rbOrientationReversePortrait_CheckedChanged")
        pbOrientation.Image = My.Resources.Resources.imgOrientationReversePortrait
        TraceWriteLine("Leave rbOrientationReversePortrait_CheckedChanged")
    End Sub

    Private Sub rbPageOrderForward_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPageOrderForward.CheckedChanged
        TraceWriteLine("Enter rbPageOrderForward_CheckedChanged")
        pbPageOrder.Image = My.Resources.Resources.imgPageOrderForward
        TraceWriteLine("Leave rbPageOrderForward_CheckedChanged")
    End Sub

    Private Sub rbPageOrderReverse_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPageOrderReverse.CheckedChanged
        TraceWriteLine("Enter rbPageOrderReverse_CheckedChanged")
        pbPageOrder.Image = My.Resources.Resources.imgPageOrderReverse
        TraceWriteLine("Leave rbPageOrderReverse_CheckedChanged")
    End Sub

    ''' <summary>
    ''' All saving and validation happens in FormOK.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        TraceWriteLine("Enter btnOK_Click")
        FormOK()
        TraceWriteLine("Leave btnOK_Click")
    End Sub

    ''' <summary>
    ''' The text of a job owner field: the combo box when it is a pulldown, else the text box.
    ''' </summary>
    Private Function AccountingText(ByVal field As accountingField, ByVal cbo As ComboBox, ByVal txt As TextBox) As String
        ' A pulldown value of 1 selects the combo box; any other value reads the text box.
        If field.pulldown = 1 Then Return cbo.Text
        Return txt.Text
    End Function

    Private Sub FormOK()
        TraceWriteLine("Enter FormOK")
        ' Blocks OK when any field marked required is left empty.
        If (gkdInfo.ai.requester.required = 1 And AccountingText(gkdInfo.ai.requester, cboJobOwnerUser, txtJobOwnerUser) = "") Or
           (gkdInfo.ai.distribution.required = 1 And AccountingText(gkdInfo.ai.distribution, cboJobOwnerDist, txtJobOwnerDist) = "") Or
           (gkdInfo.ai.description.required = 1 And AccountingText(gkdInfo.ai.description, cboJobOwnerDesc, txtJobOwnerDesc) = "") Then
            ' Nothing is saved, Ret is left as it was, and the form stays open. The tests use
            ' And/Or, so all three AccountingText calls run even when an earlier field already
            ' fails.
            Beep()
            ' The accounting tab's index is 5 when the color tab exists and 4 when it doesn't.
            tabMain.SelectedIndex = 5 - IIf(bColor, 0, 1)
        Else
            ' Ret = 1 marks the dialog as accepted, and FormCancel sets 2. It is assigned once the
            ' settings are saved; an exception while saving is shown, and the Catch skips Hide and
            ' Close so the form stays open.
            Try
                ' All settings except the job owner fields are written only when there is more
                ' than one tab. With a single tab only the job owner fields are saved.
                If tabMain.TabCount > 1 Then
                    ' dmPaperSize is stored as the combo's list position, so the order of the
                    ' combo's items decides the saved value.
                    With gkdInfo.dm.dmPublic
                        ' SelectedIndex is -1 when nothing is selected, so the stored paper size
                        ' is kept.
                        If cboPaperSize.SelectedIndex >= 0 Then .dmPaperSize = cboPaperSize.SelectedIndex
                        .dmScale = nudScaling.Value
                        ' 1 = portrait, 2 = landscape, 3 = reverse portrait, 4 = reverse landscape.
                        If rbOrientationReversePortrait.Checked Then
                            .dmOrientation = 3
                        ElseIf rbOrientationPortrait.Checked Then
                            .dmOrientation = 1
                        ElseIf rbOrientationReverseLandscape.Checked Then
                            .dmOrientation = 4
                        ElseIf rbOrientationLandScape.Checked Then
                            .dmOrientation = 2
                        Else
                            ' Reached only when no orientation button is checked, which then falls
                            ' back to portrait.
                            .dmOrientation = 1
                        End If
                        ' dmCollate is 0 only when Off is checked. If neither collation button is
                        ' checked, it is saved as 1.
                        .dmCopies = nudCopies.Value
                        .dmCollate = IIf(rbCollationOff.Checked, 0, 1)
                    End With
                    ' Copies only the last dorrelorFormsSizes entry from DorrelorFormSize.
                    Dim lastIndex As Integer = gkdInfo.dmi.dorrelorFormsSizes.GetUpperBound(0)
                    ' Example: if dorrelorFormsSizes has 5 entries, its upper bound is 4, so only
                    ' entry 4 is copied. A shorter DorrelorFormSize throws, and the Catch shows
                    ' the error.
                    gkdInfo.dmi.dorrelorFormsSizes(lastIndex).xval = DorrelorFormSize(lastIndex).xval
                    gkdInfo.dmi.dorrelorFormsSizes(lastIndex).yval = DorrelorFormSize(lastIndex).yval
                    With gkdInfo.dm.dmDorrelor
                        ' The media type is saved as the combo's text, not as its index.
                        .dorrelorMediaType = cboMediaType.Text
                        ' A negative paper scaling can't become a UInteger and throws.
                        .dorrelorScale = nudPaperScaling.Value
                        ' 0 = roll, 1 = sheet, 2 = tray.
                        If rbMediaSourceSourceRoll.Checked Then
                            .dorrelorMediaSource = 0
                        ElseIf rbMediaSourceSheetFeed.Checked Then
                            .dorrelorMediaSource = 1
                        Else
                            ' Tray gives 2, and so does the case where no source button is
                            ' checked.
                            .dorrelorMediaSource = 2
                        End If
                        If cboAlignment.SelectedIndex >= 0 Then .dorrelorAlignment = cboAlignment.SelectedIndex
                        ' Saved as 0 only when Forward is checked; Reverse or no selection gives
                        ' 1.
                        .dorrelorReverseCollate = IIf(rbPageOrderForward.Checked, 0, 1)
                        .dorrelorMirror = IIf(rbMirroringOff.Checked, 0, 1)
                        ' Saved as 0 only when Off is checked, so leaving both buttons clear
                        ' enables the option.
                        .dorrelorRemoveWhiteBorders = IIf(rbRemoveWhiteBordersOff.Checked, 0, 1)
                        ' An empty PIN box keeps the stored PIN.
                        If txtPIN.Text <> "" Then .PIN = CInt(txtPIN.Text)
                        ' The invert setting is written even on color printers, where its group
                        ' is hidden in Load.
                        .dorrelorInvertColor = IIf(rbInvertOff.Checked, 0, 1)
                        ' Skipped on printers without colour, whose stored colour settings stay as
                        ' they were.
                        If bColor Then
                            .dorrelorColorType = IIf(rbSimple.Checked, 0, 1)
                            If cboPrintQuality.SelectedIndex >= 0 Then .dorrelorPrintQuality = cboPrintQuality.SelectedIndex
                            ' The filter choice is stored in gkdInfo.ai, not in the device mode
                            ' like the other colour settings.
                            If cboColorFilter.SelectedIndex >= 0 Then gkdInfo.ai.filterSelection = cboColorFilter.SelectedIndex
                            If cboPreset.SelectedIndex >= 0 Then .dorrelorColorPreset = cboPreset.SelectedIndex
                            .dorrelorBlackTrapping = IIf(chkBlackTrapping.Checked, 1, 0)
                            .dorrelorColorTrapping = IIf(chkColorTrapping.Checked, 1, 0)
                            ' These fit an SByte because Load limits the up-down boxes to -20..20.
                            .dorrelorBrightness = nudBrightness.Value
                            ' GR is saved as adjustment 1 and BY as adjustment 2.
                            .dorrelorColorAdjust1 = nudColorAdjustmentGR.Value
                            .dorrelorColorAdjust2 = nudColorAdjustmentBY.Value
                        End If
                        ' With stamping off, the first entry of the stamps list is saved; folding
                        ' uses folderPresets(0) the same way.
                        If chkStampEnable.Checked Then
                            ' The stamp is saved by its displayed text.
                            .dorrelorStampName = cboStamp.Text
                        Else
                            ' Needs at least one entry in gkdInfo.ai.stamps; an empty list throws,
                            ' and the Catch shows the error.
                            .dorrelorStampName = gkdInfo.ai.stamps(0)
                        End If
                        .dorrelorJobSeparator = IIf(chkSeparatorJob.Checked, 1, 0)
                        .dorrelorSetSeparator = IIf(chkSeparatorSet.Checked, 1, 0)
                        ' Lead gives 0; Trail or no selection gives 1.
                        .dorrelorBannerPos = IIf(rbHeaderLead.Checked, 0, 1)
                        ' A header is saved only when it is enabled and a size is chosen.
                        If chkHeaderEnable.Checked And cboHeaderSize.Text <> "" Then
                            ' Example: with the header enabled and an empty size box,
                            ' HeaderDisabledText is saved instead of an empty size.
                            .dorrelorBannerSize = cboHeaderSize.Text
                        Else
                            .dorrelorBannerSize = HeaderDisabledText
                        End If
                        ' KIPGL gives 0; the script format or no selection gives 1.
                        .dorrelorOutputFormat = IIf(rbOutputFormatKIPGL.Checked, 0, 1)
                        If chkFolderEnabled.Checked Then
                            .dorrelorFolderName = cboFolding.Text
                        Else
                            ' Needs at least one folder preset, for the same reason as stamps(0).
                            .dorrelorFolderName = gkdInfo.ai.folderPresets(0)
                        End If
                        ' The output feeder is touched only when it is above 0: 1 = rear, 2 = front.
                        If .dorrelorOutputFeeder > 0 Then .dorrelorOutputFeeder = IIf(rbOutputRear.Checked, 1, 2)
                        ' Maps the checkbox straight to 1 or 0.
                        .setDefaultDevmode = IIf(chkRevit.Checked, 1, 0)
                        ' The checkbox is inverted: when it is checked, postscriptAware is 0.
                        .postscriptAware = IIf(chkDisablePostscriptAware.Checked, 0, 1)
                    End With
                End If
                ' Runs whatever the tab count is, so job owner fields are saved even in the
                ' single-tab layout.
                gkdInfo.dm.dmDorrelor.dorrelorRequester = AccountingText(gkdInfo.ai.requester, cboJobOwnerUser, txtJobOwnerUser)
                gkdInfo.dm.dmDorrelor.dorrelorDistribution = AccountingText(gkdInfo.ai.distribution, cboJobOwnerDist, txtJobOwnerDist)
                gkdInfo.dm.dmDorrelor.dorrelorDescription = AccountingText(gkdInfo.ai.description, cboJobOwnerDesc, txtJobOwnerDesc)
                ' Set only after every write succeeds, so an exception leaves Ret unchanged.
                Ret = 1
                ' Hidden and pending messages processed before Close, so the window disappears
                ' at once. Cancel uses the same sequence.
                Me.Hide()
                Application.DoEvents()
                Close()
            Catch ex As Exception
                ' Reached, for example, when the PIN box holds text that CInt can't convert, or
                ' when a conversion into a device mode field overflows. The message is shown with
                ' the form as its owner.
                TraceWriteError("Error in FormOK", ex)
                MessageBox.Show(Me, ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
        ' Logged on every path, including the blocked and failed ones.
        TraceWriteLine("Leave FormOK")
    End Sub

    ''' <summary>
    ''' Writes nothing to gkdInfo; only Ret changes, to 2.
    ''' </summary>
    Private Sub FormCancel()
        TraceWriteLine("Enter FormCancel")
        Ret = 2
        Me.Hide()
        Application.DoEvents()
        Close()
        TraceWriteLine("Leave FormCancel")
    End Sub

    ''' <summary>
    ''' Delegates to FormCancel, which does the closing.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        TraceWriteLine("Enter btnCancel_Click")
        FormCancel()
        TraceWriteLine("Leave btnCancel_Click")
    End Sub

    ''' <summary>
    ''' The label of one loaded roll, e.g. "Roll #1 - 24 Inch - Bond"; empty when the printer
    ''' reports neither roll nor media.
    ''' </summary>
    Private Function RollText(ByVal number As Integer, ByVal roll As String, ByVal media As String) As String
        ' Concatenating roll and media tests both at once: the result is empty only when both are
        ' empty or Nothing. Example: RollText(2, "36 Inch", "") gives "Roll #2 - 36 Inch - ".
        If roll & media = "" Then Return ""
        Return "Roll #" & number & " - " & roll & " - " & media
    End Function

    ''' <summary>
    ''' Shows a roll's remaining amount (0 to 100) on its bar: segment a for any amount left, and
    ''' b, c and d above 25, 50 and 75.
    ''' </summary>
    Private Sub ShowRemain(ByVal bar As Panel, ByVal remain As Byte)
        ' The threshold is 25 times the letter's position after "a". Example: for segment R1c the
        ' letter c gives 2 and a threshold of 50. A remain of 60 shows it, while 50 hides it,
        ' since the test is strictly greater. Segment a shows for any remain above 0.
        bar.Visible = True
        For Each segment As Control In bar.Controls
            segment.Visible = remain > 25 * (Asc(segment.Name.Chars(2)) - Asc("a"c))
        Next
    End Sub

    ''' <summary>
    ''' Fills the Printer Status tab from ps and shows its groups.
    ''' </summary>
    Public Sub DisplayStatus(ByVal ps As printerStatus, ByVal ipAddress As String)
        TraceWriteLine("Enter DisplayStatus")
        lblIPAddress.Text = ipAddress
        lblDriverVersion.Text = ps.Version
        lblLoadedConsumeablesRoll1.Text = RollText(1, ps.Roll1, ps.Roll1Media)
        lblLoadedConsumeablesRoll2.Text = RollText(2, ps.Roll2, ps.Roll2Media)
        lblLoadedConsumeablesRoll3.Text = RollText(3, ps.Roll3, ps.Roll3Media)
        lblLoadedConsumeablesRoll4.Text = RollText(4, ps.Roll4, ps.Roll4Media)
        lblLoadedConsumeablesRoll5.Text = RollText(5, ps.Roll5, ps.Roll5Media)
        ' Only rolls 1 to 4 have bars; roll 5 gets a label only.
        ShowRemain(R1, ps.Roll1Remain)
        ShowRemain(R2, ps.Roll2Remain)
        ShowRemain(R3, ps.Roll3Remain)
        ShowRemain(R4, ps.Roll4Remain)
        ' These labels are built from fixed English text rather than through GetString.
        lblLoadedConsumeablesTonerBK.Text = "Toner Remaining - " & ps.TonerAmountRemaining & "%"
        lblLoadedConsumeablesTonerC.Text = "Toner Remaining - " & ps.CyanTonerAmountRemaining & "%"
        lblLoadedConsumeablesTonerM.Text = "Toner Remaining - " & ps.MagentaTonerAmountRemaining & "%"
        lblLoadedConsumeablesTonerY.Text = "Toner Remaining - " & ps.YellowTonerAmountRemaining & "%"
        ' Only the first meter label is filled here; the other two are not set.
        lblPrinterMeters1.Text = ps.PrinterMeter
        tbRollInfo.Text = ps.RollInfo
        ' The groups are made visible only after all their labels are filled.
        grpIPAddress.Visible = True
        grpDriverVersion.Visible = True
        grpLoadedConsumables.Visible = True
        grpPrinterMeters.Visible = True
        TraceWriteLine("Leave DisplayStatus")
    End Sub

    Private Sub chkStampEnable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkStampEnable.CheckedChanged
        TraceWriteLine("Enter chkStampEnable_CheckedChanged")
        ' Stamping's combo is enabled only while the checkbox is ticked, except during load.
        If Not bFormLoading Then cboStamp.Enabled = chkStampEnable.Checked
        TraceWriteLine("Leave chkStampEnable_CheckedChanged")
    End Sub

    ''' <summary>
    ''' Enables or disables the size box and both position buttons together.
    ''' </summary>
    Private Sub chkHeaderEnable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkHeaderEnable.CheckedChanged
        TraceWriteLine("Enter chkHeaderEnable_CheckedChanged")
        If Not bFormLoading Then
            cboHeaderSize.Enabled = chkHeaderEnable.Checked
            rbHeaderLead.Enabled = chkHeaderEnable.Checked
            rbHeaderTrail.Enabled = chkHeaderEnable.Checked
        End If
        TraceWriteLine("Leave chkHeaderEnable_CheckedChanged")
    End Sub

    ''' <summary>
    ''' Enables the folding combo only while the checkbox is ticked, except during load.
    ''' </summary>
    Private Sub chkFolderEnabled_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFolderEnabled.CheckedChanged
        TraceWriteLine("Enter chkFolderEnabled_CheckedChanged")
        If Not bFormLoading Then cboFolding.Enabled = chkFolderEnabled.Checked
        TraceWriteLine("Leave chkFolderEnabled_CheckedChanged")
    End Sub

    ''' <summary>
    ''' Shows the panel of the checked colour mode, pnlSimple or pnlAdvanced, and hides the other.
    ''' </summary>
    Private Sub rbColorMode_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSimple.CheckedChanged, rbAdvanced.CheckedChanged
        TraceWriteLine("Enter rbColorMode_CheckedChanged")
        If Not bFormLoading Then
            pnlSimple.Visible = rbSimple.Checked
            pnlAdvanced.Visible = rbAdvanced.Checked
        End If
        TraceWriteLine("Leave rbColorMode_CheckedChanged")
    End Sub

    ''' <summary>
    ''' Copies a slider's value to the number box of the same name (tbrX to nudX), clamped to the
    ''' box's range.
    ''' </summary>
    Private Sub tbrColor_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbrBrightness.ValueChanged, tbrColorAdjustmentGR.ValueChanged, tbrColorAdjustmentBY.ValueChanged
        TraceWriteLine("Enter tbrColor_ValueChanged")
        If Not bFormLoading Then
            Dim tbr As TrackBar = sender
            ' Example: tbrBrightness minus its first three letters gives Brightness, so the box
            ' looked up is nudBrightness. The lookup is by name inside pnlAdjustments only.
            Dim nud As NumericUpDown = pnlAdjustments.Controls("nud" & tbr.Name.Substring(3))
            nud.Value = Math.Max(nud.Minimum, Math.Min(nud.Maximum, tbr.Value))
        End If
        TraceWriteLine("Leave tbrColor_ValueChanged")
    End Sub

    ''' <summary>
    ''' Copies a number box's value to the slider of the same name (nudX to tbrX), clamped to the
    ''' slider's range and rounded to a whole number.
    ''' </summary>
    Private Sub nudColor_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudBrightness.ValueChanged, nudColorAdjustmentGR.ValueChanged, nudColorAdjustmentBY.ValueChanged
        ' Copies a number box's value to its slider, so typing in the box moves the slider.
        TraceWriteLine("Enter nudColor_ValueChanged")
        If Not bFormLoading Then
            Dim nud As NumericUpDown = sender
            Dim tbr As TrackBar = pnlAdjustments.Controls("tbr" & nud.Name.Substring(3))
            ' CInt rounds halves to even: 2.5 gives 2 and 3.5 gives 4, before the value is clamped
            ' to the slider's range.
            tbr.Value = Math.Max(tbr.Minimum, Math.Min(tbr.Maximum, CInt(nud.Value)))
        End If
        TraceWriteLine("Leave nudColor_ValueChanged")
    End Sub

    ''' <summary>
    ''' Opens frmFind on a job owner field's entries and selects the entry it returns; when it
    ''' returns "" the field stays as it was.
    ''' </summary>
    Private Sub FindEntry(ByVal cbo As ComboBox)
        ' frmFind is given the combo itself. Its txtFind text is read before Using disposes the
        ' dialog.
        Using find As New frmFind(cbo)
            find.ShowDialog(Me)
            ' FindStringExact ignores case and returns -1 when no item matches, so typed text that
            ' isn't in the list changes nothing.
            Dim index As Integer = cbo.FindStringExact(find.txtFind.Text)
            If find.txtFind.Text <> "" And index >= 0 Then cbo.SelectedIndex = index
        End Using
    End Sub

    ''' <summary>
    ''' Searches the requester entries.
    ''' </summary>
    Private Sub btnJobOwnerUserFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnJobOwnerUserFind.Click
        TraceWriteLine("Enter btnJobOwnerUserFind_Click")
        FindEntry(cboJobOwnerUser)
        TraceWriteLine("Leave btnJobOwnerUserFind_Click")
    End Sub

    ''' <summary>
    ''' Searches the distribution entries.
    ''' </summary>
    Private Sub btnJobOwnerDistFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnJobOwnerDistFind.Click
        TraceWriteLine("Enter btnJobOwnerDistFind_Click")
        FindEntry(cboJobOwnerDist)
        TraceWriteLine("Leave btnJobOwnerDistFind_Click")
    End Sub

    ''' <summary>
    ''' Searches the description entries.
    ''' </summary>
    Private Sub btnJobOwnerDescFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnJobOwnerDescFind.Click
        TraceWriteLine("Enter btnJobOwnerDescFind_Click")
        FindEntry(cboJobOwnerDesc)
        TraceWriteLine("Leave btnJobOwnerDescFind_Click")
    End Sub

    ''' <summary>
    ''' Disposes the components container only when called with Disposing set; the base form is
    ''' always disposed, through Finally.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        Try
            If Disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(Disposing)
        End Try
    End Sub
End Class
End Namespace
