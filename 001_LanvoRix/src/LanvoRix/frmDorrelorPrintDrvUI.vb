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
    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls. Assigning a new control to one of
    ''' these fields moves its event handlers to the new instance and detaches them from the old
    ''' one.
    ''' </summary>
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
    ''' <summary>
    ''' SelectedIndex is -1 while nothing is selected or the list is empty. Setting it outside the
    ''' item range throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents cboPaperSize As System.Windows.Forms.ComboBox
    Friend WithEvents grpAlignment As System.Windows.Forms.GroupBox
    Friend WithEvents cboAlignment As System.Windows.Forms.ComboBox
    Friend WithEvents grpOrientation As System.Windows.Forms.GroupBox
    Friend WithEvents pbOrientation As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Radio buttons are mutually exclusive only among siblings in one container. Moving one of the
    ''' four orientation buttons to another parent lets two of them be checked at once.
    ''' </summary>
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
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, so reading it into an Integer rounds it. Setting a value
    ''' outside Minimum..Maximum throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents nudScaling As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudPaperScaling As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' The copy count is read from Value as a Decimal, so fractional input depends on
    ''' DecimalPlaces. With DecimalPlaces at zero the control shows whole numbers only.
    ''' </summary>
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
    Friend WithEvents nudColorAdjustmentBY As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudColorAdjustmentGR As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudBrightness As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblColorAdjustment As System.Windows.Forms.Label
    Friend WithEvents lblBrightness As System.Windows.Forms.Label
    Friend WithEvents pbColorAdjustmentGR As System.Windows.Forms.PictureBox
    Friend WithEvents bpBightness As System.Windows.Forms.PictureBox
    Friend WithEvents pbColorAdjustmentBY As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' TrackBar.Value is an Integer, and assigning a value outside Minimum..Maximum throws
    ''' ArgumentException. A paired NumericUpDown value therefore has to be clamped and converted
    ''' before it is copied across.
    ''' </summary>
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
    ''' <summary>
    ''' A Boolean starts as False, so the colour option counts as not permitted until something sets
    ''' this.
    ''' </summary>
    Public bColor As Boolean ' to store color priv, used to make button functional or not
    ''' <summary>
    ''' This starts as Nothing rather than an empty string until it is assigned.
    ''' </summary>
    Public HeaderDisabledText As String
    Public gkdInfo As dorrelorDriverInfo
    ''' <summary>
    ''' This defaults to 0 when nothing assigns it.
    ''' </summary>
    Public Ret As Integer
    ''' <summary>
    ''' This array has no size until something assigns or ReDims it. Indexing it before then throws
    ''' NullReferenceException.
    ''' </summary>
    Public DorrelorFormSize() As Point
    ''' <summary>
    ''' This is Private, so only code in this class can set or clear it. It starts False.
    ''' </summary>
    Private bFormLoading As Boolean
    ''' <summary>
    ''' This defaults to False.
    ''' </summary>
    Public bNoBrand As Boolean

    ''' <summary>
    ''' This is the Win32 hit-test code for the client area, as used with WM_NCHITTEST. The value 1
    ''' is fixed by Windows and must not be renumbered.
    ''' </summary>
    Const HTCLIENT As Integer = 1

    ''' <summary>
    ''' Designer-generated disposal. Calling Dispose on the form a second time passes through here
    ''' again, and the components container is disposed each time.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' The Try/Finally makes sure the base form still releases its window handle and child
        ' controls even if disposing the components container throws.
        Try
            ' When Disposing is False the call comes from the finalizer. Other managed objects may
            ' already be finalized then, so only the base class cleanup runs.
            If Disposing Then
                ' The components container stays Nothing unless the designer created it, so it is
                ' checked before being disposed.
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            ' This must stay last and inside Finally. Controls held by the fields above are
            ' released by the base form, not by this class.
            MyBase.Dispose(Disposing)
        End Try
    End Sub
End Class
End Namespace
