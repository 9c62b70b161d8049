Namespace LanvoRix

''' <summary>
''' The driver's settings and lists that it hands to clsDorrelorPrintDrvUI: the public and the
''' printer's own DEVMODE fields (dm), the lists the driver reads from the printer (dmi), the
''' last printer status (ps) and the accounting and colour options (ai).
''' </summary>
Public Structure dorrelorDriverInfo
    Public dm As dorrelorDevmode
    Public dmi As dorrelorDevmodeInfo
    Public ps As printerStatus
    Public ai As accountingInfo
End Structure

Public Structure dorrelorDevmode
    Public dmPublic As publicDevmode
    Public dmDorrelor As dorrelorPrivateDevmode
End Structure

Public Structure publicDevmode
    Public dmDeviceName As String
    Public dmPaperSize As Short
    Public dmScale As Short
    Public dmOrientation As Short
    Public dmCopies As Short
    Public dmCollate As Short
    Public dmColor As Short
End Structure

Public Structure dorrelorPrivateDevmode
    Public dorrelorIPAddress As String
    Public dorrelorIPPort As Integer
    Public dorrelorUnique As Integer
    Public isDorrelorPortMonitor As Integer
    Public IPTime As Integer
    Public MeterA As String
    Public MeterB As String
    Public brandType As Integer
    Public PINsupported As Integer
    Public PIN As Integer
    Public dorrelorMediaType As String
    Public dorrelorScale As UInteger
    Public dorrelorMediaSource As Integer
    Public dorrelorAlignment As Integer
    Public dorrelorReverseCollate As Integer
    Public dorrelorMirror As Integer
    Public dorrelorRemoveWhiteBorders As Integer
    Public dorrelorInvertColor As Byte
    Public dorrelorColorType As Byte
    Public dorrelorPrintQuality As Integer
    Public dorrelorColorPreset As Byte
    Public dorrelorBlackTrapping As Byte
    Public dorrelorColorTrapping As Byte
    Public dorrelorBrightness As SByte
    Public dorrelorColorAdjust1 As SByte
    Public dorrelorColorAdjust2 As SByte
    Public dorrelorStampName As String
    Public dorrelorJobSeparator As Byte
    Public dorrelorSetSeparator As Byte
    Public dorrelorBannerPos As Integer
    Public dorrelorBannerSize As String
    Public dorrelorOutputFormat As Integer
    Public dorrelorFolderName As String
    Public dorrelorOutputFeeder As Integer
    Public setDefaultDevmode As Integer
    Public postscriptAware As Integer
    Public dorrelorRequester As String
    Public dorrelorDistribution As String
    Public dorrelorDescription As String
End Structure

Public Structure dorrelorDevmodeInfo
    Public dorrelorForms() As String
    Public dorrelorFormsSizes() As Point
    Public dorrelorBannerSizes() As String
End Structure

''' <summary>
''' One job owner field of the accounting tab: its prompt, whether it must be filled, and whether
''' it is picked from the Pulldowns list (pulldown = 1) or typed.
''' </summary>
Public Structure accountingField
    Public EntryPrompt As String
    Public pulldown As Integer
    Public required As Integer
    Public Pulldowns() As String
End Structure

Public Structure accountingInfo
    Public requester As accountingField
    Public distribution As accountingField
    Public description As accountingField
    Public qualityLabels() As String
    Public filterLabels() As String
    Public filterSelection As Integer
    Public colorPresets() As String
    ''' <summary>Entry 0 is the "no stamp" entry.</summary>
    Public stamps() As String
    ''' <summary>Entry 0 is the "no folding" entry.</summary>
    Public folderPresets() As String
End Structure

''' <summary>
''' The printer's status as its reply lists it: rolls with their media and remaining amount,
''' toner left in percent, meters, roll info, version and error.
''' </summary>
Public Structure printerStatus
    Public Roll1Media As String
    Public Roll2Media As String
    Public Roll3Media As String
    Public Roll4Media As String
    Public Roll5Media As String
    Public Roll1 As String
    Public Roll2 As String
    Public Roll3 As String
    Public Roll4 As String
    Public Roll5 As String
    Public Roll1Remain As Byte
    Public Roll2Remain As Byte
    Public Roll3Remain As Byte
    Public Roll4Remain As Byte
    Public TonerAmountRemaining As Byte
    Public CyanTonerAmountRemaining As Byte
    Public MagentaTonerAmountRemaining As Byte
    Public YellowTonerAmountRemaining As Byte
    Public PrinterMeter As String
    Public RollInfo As String
    Public Version As String
    Public ErrorName As String
    Public ErrorNumber As Integer
    Public customMedia() As String
    Public customEntries As Integer
    Public Pscript As Integer
    Public PrintDriverUnifiedAccounting As Integer
    Public DORRELORTrayInstalled As Integer
End Structure

''' <summary>The copy of printerStatus that clsDorrelorPrintDrvUI keeps in myPS.</summary>
Public Structure printerStatus2
    Public Roll1Media As String
    Public Roll2Media As String
    Public Roll3Media As String
    Public Roll4Media As String
    Public Roll5Media As String
    Public Roll1 As String
    Public Roll2 As String
    Public Roll3 As String
    Public Roll4 As String
    Public Roll5 As String
    Public Roll1Remain As Byte
    Public Roll2Remain As Byte
    Public Roll3Remain As Byte
    Public Roll4Remain As Byte
    Public TonerAmountRemaining As Byte
    Public CyanTonerAmountRemaining As Byte
    Public MagentaTonerAmountRemaining As Byte
    Public YellowTonerAmountRemaining As Byte
    Public PrinterMeter As String
    Public RollInfo As String
    Public Version As String
    Public ErrorName As String
    Public ErrorNumber As Integer
    Public customEntries As Integer
    Public Pscript As Integer
    Public PrintDriverUnifiedAccounting As Integer
End Structure

''' <summary>A paper size, width (xval) and height (yval).</summary>
Public Structure Point
    Public xval As Integer
    Public yval As Integer
End Structure

End Namespace
