/*
 * Fills the printer settings dialog with localized captions, writes the user's choices back into
 * the shared Module1.gkdInfo settings when OK is pressed, and shows printer status fetched through
 * IpsGlu. Load sets control ranges and fetches every caption through modReadDll.GetString, and
 * shows, hides or moves some controls depending on Module1.bColor and the tray feed option. FormOK
 * checks the required job owner fields, copies each control's value into Module1.gkdInfo, and sets
 * Ret to 1 before closing; FormCancel sets Ret to 2 and changes no settings. goRefreshStatus
 * splits a semicolon-separated status string into a printerStatus and hands it to DisplayStatus.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Drawing;
using System.Windows.Forms;
namespace DorrelorPrintDrvUI
{
	public partial class frmDorrelorPrintDrvUI : System.Windows.Forms.Form
	{
		#region Methods
		/// <summary>
		/// Runs once when the form loads. It sets control ranges and captions only; it does not
		/// read saved values into the controls.
		/// </summary>
		private void frmDorrelorPrintDrvUI_Load(object sender, System.EventArgs e)
		{
			Module1.TraceWriteLine("Enter frmDorrelorPrintDrvUI_Load");
            // When bNoBrand is set, the flag is copied to modReadDll.bNoBranding and the image in
            // PictureBox8 is removed.
            if (bNoBrand)
            {
                modReadDll.bNoBranding = true;
                PictureBox8.Image = null;
            }

			// The trackbars and numeric boxes for brightness and both color adjustments share the
			// range -20 to 20. This range keeps the Convert.ToSByte calls in FormOK within sbyte
			// limits.
			tbrBrightness.Minimum = -20;
			tbrColorAdjustmentGR.Minimum = -20;
			tbrColorAdjustmentBY.Minimum = -20;
			nudBrightness.Minimum = new decimal(-20);
			nudColorAdjustmentGR.Minimum = new decimal(-20);
			nudColorAdjustmentBY.Minimum = new decimal(-20);
			tbrBrightness.Maximum = 20;
			tbrColorAdjustmentGR.Maximum = 20;
			tbrColorAdjustmentBY.Maximum = 20;
			nudBrightness.Maximum = new decimal(20);
			nudColorAdjustmentGR.Maximum = new decimal(20);
			nudColorAdjustmentBY.Maximum = new decimal(20);
			// The trackbars take the form's background color so they blend in with it.
			tbrBrightness.BackColor = this.BackColor;
			tbrColorAdjustmentGR.BackColor = this.BackColor;
			tbrColorAdjustmentBY.BackColor = this.BackColor;
			// bFormLoading is true while the captions are loaded and is cleared before Load
			// returns.
			bFormLoading = true;
			string key;
			// GetString takes its key by ref, so the key has to sit in a local variable; a string
			// literal can't be passed there. The same variable is reused for every caption.
			key = "str301";
			tabMedia.Text = modReadDll.GetString(ref key);
			key = "str302";
			grpPaperSize.Text = modReadDll.GetString(ref key);
			key = "str111";
			grpMediaType.Text = modReadDll.GetString(ref key);
			key = "str303";
			grpScaling.Text = modReadDll.GetString(ref key);
			key = "str184";
			grpPaperScaling.Text = modReadDll.GetString(ref key);
			key = "str304";
			grpOrientation.Text = modReadDll.GetString(ref key);
			key = "str305";
			rbOrientationLandScape.Text = modReadDll.GetString(ref key);
			key = "str306";
			rbOrientationPortrait.Text = modReadDll.GetString(ref key);
			key = "str307";
			rbOrientationReverseLandscape.Text = modReadDll.GetString(ref key);
			key = "str308";
			rbOrientationReversePortrait.Text = modReadDll.GetString(ref key);
			key = "str202";
			grpMediaSource.Text = modReadDll.GetString(ref key);
			key = "str309";
			rbMediaSourceSourceRoll.Text = modReadDll.GetString(ref key);
			key = "str350";
			rbMediaSourceSheetFeed.Text = modReadDll.GetString(ref key);
			key = "str351";
			rbMediaSourceTrayFeed.Text = modReadDll.GetString(ref key);
			key = "str311";
			grpAlignment.Text = modReadDll.GetString(ref key);
			key = "str183";
			btnShowScale.Text = modReadDll.GetString(ref key);
			// When the tray feed option is visible, it swaps places with the sheet feed option.
			// Only the two Location values are exchanged; the checked state and the values FormOK
			// maps them to stay the same.
			if (rbMediaSourceTrayFeed.Visible)
			{
				var trayLocation = rbMediaSourceTrayFeed.Location;
				rbMediaSourceTrayFeed.Location = rbMediaSourceSheetFeed.Location;
				rbMediaSourceSheetFeed.Location = trayLocation;
			}
			key = "str312";
			tabCopies.Text = modReadDll.GetString(ref key);
			key = "str313";
			grpCopies.Text = modReadDll.GetString(ref key);
			key = "str314";
			grpCollation.Text = modReadDll.GetString(ref key);
			// The same two keys also label the invert On and Off options below.
			key = "str168";
			rbCollationOn.Text = modReadDll.GetString(ref key);
			key = "str167";
			rbCollationOff.Text = modReadDll.GetString(ref key);
			key = "str315";
			grpPageOrder.Text = modReadDll.GetString(ref key);
			key = "str316";
			rbPageOrderForward.Text = modReadDll.GetString(ref key);
			key = "str317";
			rbPageOrderReverse.Text = modReadDll.GetString(ref key);
			key = "str318";
			grpMirroring.Text = modReadDll.GetString(ref key);
			key = "str319";
			rbMirroringOn.Text = modReadDll.GetString(ref key);
			key = "str320";
			rbMirroringOff.Text = modReadDll.GetString(ref key);
			// Only the monochrome dialog shows the invert group. FormOK still saves rbInvertOff's
			// state in color mode, even though the group is hidden.
			if (Module1.bColor)
			{
				grpInvert.Visible = false;
			}
			else
			{
				grpInvert.Visible = true;
				key = "str321";
				grpInvert.Text = modReadDll.GetString(ref key);
				key = "str168";
				rbInvertOn.Text = modReadDll.GetString(ref key);
				key = "str167";
				rbInvertOff.Text = modReadDll.GetString(ref key);
			}
			// The color option captions are loaded only when Module1.bColor is set. pnlAdvanced is
			// given pnlSimple's location, so both panels fill the same area at (5, 73).
			if (Module1.bColor)
			{
				key = "str343";
				tabColorOptions.Text = modReadDll.GetString(ref key);
				key = "str343";
				grpColorOptions.Text = modReadDll.GetString(ref key);
				key = "str215";
				rbSimple.Text = modReadDll.GetString(ref key);
				key = "str216";
				rbAdvanced.Text = modReadDll.GetString(ref key);
				key = "str190";
				lblPrintQuality.Text = modReadDll.GetString(ref key);
				key = "str344";
				lblColorFilter.Text = modReadDll.GetString(ref key);
				key = "str195";
				chkBlackTrapping.Text = modReadDll.GetString(ref key);
				key = "str196";
				chkColorTrapping.Text = modReadDll.GetString(ref key);
				key = "str345";
				lblPreset.Text = modReadDll.GetString(ref key);
				key = "str213";
				lblBrightness.Text = modReadDll.GetString(ref key);
				key = "str214";
				lblColorAdjustment.Text = modReadDll.GetString(ref key);
				pnlSimple.Location = new System.Drawing.Point(5, 73);
				pnlAdvanced.Location = pnlSimple.Location;
			}
			key = "str322";
			tabStamping.Text = modReadDll.GetString(ref key);
			// The same enable caption key is used for the stamp, header and folder check boxes.
			key = "str326";
			chkStampEnable.Text = modReadDll.GetString(ref key);
			key = "str172";
			grpStamp.Text = modReadDll.GetString(ref key);
			key = "str323";
			grpSeparator.Text = modReadDll.GetString(ref key);
			key = "str324";
			chkSeparatorJob.Text = modReadDll.GetString(ref key);
			key = "str325";
			chkSeparatorSet.Text = modReadDll.GetString(ref key);
			key = "str133";
			grpHeader.Text = modReadDll.GetString(ref key);
			key = "str326";
			chkHeaderEnable.Text = modReadDll.GetString(ref key);
			key = "str138";
			rbHeaderLead.Text = modReadDll.GetString(ref key);
			key = "str139";
			rbHeaderTrail.Text = modReadDll.GetString(ref key);
			key = "str135";
			lblHeaderSize.Text = modReadDll.GetString(ref key);
			key = "str327";
			tabPrinterOptions.Text = modReadDll.GetString(ref key);
			key = "str110";
			grpOutputFormat.Text = modReadDll.GetString(ref key);
			key = "str328";
			rbOutputFormatKIPGL.Text = modReadDll.GetString(ref key);
			key = "str329";
			rbOutputFormatDORRELORScript.Text = modReadDll.GetString(ref key);
			key = "str354";
			chkRevit.Text = modReadDll.GetString(ref key);
			key = "str355";
			gbSpecialOptions.Text = modReadDll.GetString(ref key);
			key = "str356";
			chkDisablePostscriptAware.Text = modReadDll.GetString(ref key);
			key = "str326";
			chkFolderEnabled.Text = modReadDll.GetString(ref key);
			key = "str330";
			grpFolding.Text = modReadDll.GetString(ref key);
			key = "str346";
			grpOutputFeeder.Text = modReadDll.GetString(ref key);
			key = "str347";
			rbOutputFront.Text = modReadDll.GetString(ref key);
			key = "str348";
			rbOutputRear.Text = modReadDll.GetString(ref key);
			key = "str331";
			tabAccounting.Text = modReadDll.GetString(ref key);
			key = "str332";
			grpJobOwner.Text = modReadDll.GetString(ref key);
			// All three job owner find buttons share one caption key.
			key = "str170";
			btnJobOwnerUserFind.Text = modReadDll.GetString(ref key);
			key = "str170";
			btnJobOwnerDistFind.Text = modReadDll.GetString(ref key);
			key = "str170";
			btnJobOwnerDescFind.Text = modReadDll.GetString(ref key);
			key = "str157";
			// The asterisk marks which entries count as required. FormOK enforces this when
			// required equals 1.
			lblRequired.Text = "* " + modReadDll.GetString(ref key);
			key = "str335";
			tabPrinterStatus.Text = modReadDll.GetString(ref key);
			key = "str336";
			grpIPAddress.Text = modReadDll.GetString(ref key);
			key = "str337";
			grpDriverVersion.Text = modReadDll.GetString(ref key);
			key = "str338";
			grpLoadedConsumables.Text = modReadDll.GetString(ref key);
			key = "str125";
			btnInstallRequest.Text = modReadDll.GetString(ref key);
			key = "str180";
			btnRefresh.Text = modReadDll.GetString(ref key);
			key = "str105";
			btnCancel.Text = modReadDll.GetString(ref key);
			key = "str165";
			btnOK.Text = modReadDll.GetString(ref key);
			bFormLoading = false;
			Module1.TraceWriteLine("Leave frmDorrelorPrintDrvUI_Load");
		}

		/// <summary>
		/// These CheckedChanged handlers do not test Checked. A handler also runs when its button
		/// is unchecked, so the picture shows the image set by whichever handler ran last.
		/// </summary>
		private void rbCollationOn_CheckedChanged(object sender, System.EventArgs e)
		{
			Module1.TraceWriteLine("Enter rbCollationOn_CheckedChanged");
			pbCollation.Image = DorrelorPrintDrvUI.My.Resources.Resources.imgCollateOn;
			Module1.TraceWriteLine("Leave rbCollationOn_CheckedChanged");
		}

		private void rbCollationOff_CheckedChanged(object sender, System.EventArgs e)
		{
			Module1.TraceWriteLine("Enter rbCollationOff_CheckedChanged");
			pbCollation.Image = DorrelorPrintDrvUI.My.Resources.Resources.imgCollateOff;
			Module1.TraceWriteLine("Leave rbCollationOff_CheckedChanged");
		}

		private void rbOrientationLandScape_CheckedChanged(object sender, System.EventArgs e)
		{
			Module1.TraceWriteLine("Enter rbOrientationLandScape_CheckedChanged");
			pbOrientation.Image = DorrelorPrintDrvUI.My.Resources.Resources.imgOrientationLandscape;
			Module1.TraceWriteLine("Leave rbOrientationLandScape_CheckedChanged");
		}

		private void rbOrientationPortrait_CheckedChanged(object sender, System.EventArgs e)
		{
			Module1.TraceWriteLine("Enter rbOrientationPortrait_CheckedChanged");
			pbOrientation.Image = DorrelorPrintDrvUI.My.Resources.Resources.imgOrientationPortrait;
			Module1.TraceWriteLine("Leave rbOrientationPortrait_CheckedChanged");
		}

		private void rbOrientationReverseLandscape_CheckedChanged(object sender, System.EventArgs e)
		{
			Module1.TraceWriteLine("Enter rbOrientationReverseLandscape_CheckedChanged");
			pbOrientation.Image = DorrelorPrintDrvUI.My.Resources.Resources.imgOrientationReverseLandscape;
			Module1.TraceWriteLine("Leave rbOrientationReverseLandscape_CheckedChanged");
		}

		private void rbOrientationReversePortrait_CheckedChanged(object sender, System.EventArgs e)
		{
			Module1.TraceWriteLine("Enter rbOrientationReversePortrait_CheckedChanged");
			pbOrientation.Image = DorrelorPrintDrvUI.My.Resources.Resources.imgOrientationReversePortrait;
			Module1.TraceWriteLine("Leave rbOrientationReversePortrait_CheckedChanged");
		}

		private void rbPageOrderForward_CheckedChanged(object sender, System.EventArgs e)
		{
			Module1.TraceWriteLine("Enter rbPageOrderForward_CheckedChanged");
			pbPageOrder.Image = DorrelorPrintDrvUI.My.Resources.Resources.imgPageOrderForward;
			Module1.TraceWriteLine("Leave rbPageOrderForward_CheckedChanged");
		}

		private void rbPageOrderReverse_CheckedChanged(object sender, System.EventArgs e)
		{
			Module1.TraceWriteLine("Enter rbPageOrderReverse_CheckedChanged");
			pbPageOrder.Image = DorrelorPrintDrvUI.My.Resources.Resources.imgPageOrderReverse;
			Module1.TraceWriteLine("Leave rbPageOrderReverse_CheckedChanged");
		}

		/// <summary>
		/// The OK button goes straight to FormOK. Whether the form closes depends on validation and
		/// on whether saving succeeds.
		/// </summary>
		private void btnOK_Click(object sender, System.EventArgs e)
		{
			Module1.TraceWriteLine("Enter btnOK_Click");
			FormOK();
			Module1.TraceWriteLine("Leave btnOK_Click");
		}

		/// <summary>
		/// Checks the job owner entries, then saves the control values into Module1.gkdInfo and
		/// closes with Ret = 1. If a check fails, the dialog stays open and no settings are saved.
		/// </summary>
		private void FormOK()
		{
			Module1.TraceWriteLine("Enter FormOK");
			// For each of requester, distribution and description, the check fails when required
			// is 1 and the active input is empty. The active input is the combo box when pulldown
			// is 1, otherwise the text box. For example, required 1, pulldown 0 and an empty
			// txtJobOwnerDist fails even if cboJobOwnerDist has text. The & and | operators here
			// do not short-circuit, so every part is evaluated.
			if (Module1.gkdInfo.ai.requester.required == 1 & (StringType.StrCmp(cboJobOwnerUser.Text, "", false) == 0 & Module1.gkdInfo.ai.requester.pulldown == 1 | (Module1.gkdInfo.ai.requester.required == 1 & (StringType.StrCmp(txtJobOwnerUser.Text, "", false) == 0 & Module1.gkdInfo.ai.requester.pulldown != 1))) | (Module1.gkdInfo.ai.distribution.required == 1 & (StringType.StrCmp(cboJobOwnerDist.Text, "", false) == 0 & Module1.gkdInfo.ai.distribution.pulldown == 1) | (Module1.gkdInfo.ai.distribution.required == 1 & (StringType.StrCmp(txtJobOwnerDist.Text, "", false) == 0 & Module1.gkdInfo.ai.distribution.pulldown != 1))) | (Module1.gkdInfo.ai.description.required == 1 & (StringType.StrCmp(cboJobOwnerDesc.Text, "", false) == 0 & Module1.gkdInfo.ai.description.pulldown == 1) | (Module1.gkdInfo.ai.description.required == 1 & (StringType.StrCmp(txtJobOwnerDesc.Text, "", false) == 0 & Module1.gkdInfo.ai.description.pulldown != 1))))
			{
				Interaction.Beep();
				// IIf gives 0 in color mode and 1 otherwise. The tab index is therefore 5 - 0 = 5
				// for a color printer and 5 - 1 = 4 for monochrome.
				tabMain.SelectedIndex = Conversions.ToInteger(Operators.SubtractObject(5, Interaction.IIf(Module1.bColor, 0, 1)));
			}
			else
			{
				// Ret = 1 marks the dialog as accepted, and FormCancel sets 2. It is assigned
				// once the settings are saved; an exception while saving is shown, and the catch
				// skips Hide and Close so the form stays open.
				try
				{
					// When tabMain has one tab or fewer, this whole block is skipped. Only the
					// requester, distribution and description values below are written.
					if (tabMain.TabCount > 1)
					{
						// The combo's position is stored directly as dmPaperSize, so the list
						// order must match the paper size numbering. Position -1, meaning nothing
						// is selected, keeps the previous value.
						if (cboPaperSize.SelectedIndex >= 0)
						{
							checked
							{
								Module1.gkdInfo.dm.dmPublic.dmPaperSize = (short)cboPaperSize.SelectedIndex;
							}
						}
						checked
						{
							// Copies only the last dorrelorFormsSizes entry from DorrelorFormSize.
							// DorrelorFormSize must have at least as many entries as dorrelorFormsSizes, or
							// indexing throws and the catch below leaves the form open.
							int lastIndex = Module1.gkdInfo.dmi.dorrelorFormsSizes.GetUpperBound(0);
							Module1.gkdInfo.dmi.dorrelorFormsSizes[lastIndex].xval = DorrelorFormSize[Module1.gkdInfo.dmi.dorrelorFormsSizes.GetUpperBound(0)].xval;
							Module1.gkdInfo.dmi.dorrelorFormsSizes[lastIndex].yval = DorrelorFormSize[Module1.gkdInfo.dmi.dorrelorFormsSizes.GetUpperBound(0)].yval;
						}
						// The numeric boxes are converted with Convert, which rounds a decimal to
						// the nearest integer and throws OverflowException when the value is out
						// of range. For example, a negative paper scaling value throws in
						// ToUInt32, and the catch below keeps the form open.
						Module1.gkdInfo.dm.dmDorrelor.dorrelorMediaType = cboMediaType.Text;
						Module1.gkdInfo.dm.dmPublic.dmScale = Convert.ToInt16(nudScaling.Value);
						Module1.gkdInfo.dm.dmDorrelor.dorrelorScale = Convert.ToUInt32(nudPaperScaling.Value);
						// The orientation codes are: portrait 1, landscape 2, reverse portrait 3,
						// reverse landscape 4. If no orientation button is checked, the value
						// falls back to 1.
						if (rbOrientationReversePortrait.Checked)
						{
							Module1.gkdInfo.dm.dmPublic.dmOrientation = 3;
						}
						else if (rbOrientationPortrait.Checked)
						{
							Module1.gkdInfo.dm.dmPublic.dmOrientation = 1;
						}
						else if (rbOrientationReverseLandscape.Checked)
						{
							Module1.gkdInfo.dm.dmPublic.dmOrientation = 4;
						}
						else if (rbOrientationLandScape.Checked)
						{
							Module1.gkdInfo.dm.dmPublic.dmOrientation = 2;
						}
						else
						{
							Module1.gkdInfo.dm.dmPublic.dmOrientation = 1;
						}
						// Roll is stored as 0 and sheet feed as 1. Any other case, including tray
						// feed or no button checked, is stored as 2.
						if (rbMediaSourceSourceRoll.Checked)
						{
							Module1.gkdInfo.dm.dmDorrelor.dorrelorMediaSource = 0;
						}
						else if (rbMediaSourceSheetFeed.Checked)
						{
							Module1.gkdInfo.dm.dmDorrelor.dorrelorMediaSource = 1;
						}
						else
						{
							Module1.gkdInfo.dm.dmDorrelor.dorrelorMediaSource = 2;
						}
						if (cboAlignment.SelectedIndex >= 0)
						{
							Module1.gkdInfo.dm.dmDorrelor.dorrelorAlignment = cboAlignment.SelectedIndex;
						}
						// In the IIf expressions, 0 means the first choice named in the test, such
						// as off or forward. Any other state gives 1. IIf returns an object, so
						// Conversions turns the result back into a number before the cast.
						Module1.gkdInfo.dm.dmPublic.dmCopies = Convert.ToInt16(nudCopies.Value);
						Module1.gkdInfo.dm.dmPublic.dmCollate = Conversions.ToShort(Interaction.IIf(rbCollationOff.Checked, 0, 1));
						Module1.gkdInfo.dm.dmDorrelor.dorrelorReverseCollate = Conversions.ToInteger(Interaction.IIf(rbPageOrderForward.Checked, 0, 1));
						Module1.gkdInfo.dm.dmDorrelor.dorrelorMirror = Conversions.ToInteger(Interaction.IIf(rbMirroringOff.Checked, 0, 1));
						Module1.gkdInfo.dm.dmDorrelor.dorrelorInvertColor = (byte)Conversions.ToInteger(Interaction.IIf(rbInvertOff.Checked, 0, 1));
						// The color settings are written only for color printers. On monochrome
						// printers, the stored color values are left as they were.
						if (Module1.bColor)
						{
							Module1.gkdInfo.dm.dmDorrelor.dorrelorColorType = (byte)Conversions.ToInteger(Interaction.IIf(rbSimple.Checked, 0, 1));
							if (cboPrintQuality.SelectedIndex >= 0)
							{
								Module1.gkdInfo.dm.dmDorrelor.dorrelorPrintQuality = cboPrintQuality.SelectedIndex;
							}
							if (cboColorFilter.SelectedIndex >= 0)
							{
								Module1.gkdInfo.ai.filterSelection = cboColorFilter.SelectedIndex;
							}
							if (cboPreset.SelectedIndex >= 0)
							{
								checked
								{
									Module1.gkdInfo.dm.dmDorrelor.dorrelorColorPreset = (byte)cboPreset.SelectedIndex;
								}
							}
							Module1.gkdInfo.dm.dmDorrelor.dorrelorBlackTrapping = (byte)Conversions.ToInteger(Interaction.IIf(chkBlackTrapping.Checked, 1, 0));
							Module1.gkdInfo.dm.dmDorrelor.dorrelorColorTrapping = (byte)Conversions.ToInteger(Interaction.IIf(chkColorTrapping.Checked, 1, 0));
							// The -20 to 20 range set in Load keeps these values within sbyte.
							Module1.gkdInfo.dm.dmDorrelor.dorrelorBrightness = Convert.ToSByte(nudBrightness.Value);
							Module1.gkdInfo.dm.dmDorrelor.dorrelorColorAdjust1 = Convert.ToSByte(nudColorAdjustmentGR.Value);
							Module1.gkdInfo.dm.dmDorrelor.dorrelorColorAdjust2 = Convert.ToSByte(nudColorAdjustmentBY.Value);
						}
						// When stamping is disabled, the first entry of Module1.gkdInfo.ai.stamps
						// is stored instead of the combo text. That entry must exist, or indexing
						// throws and the catch keeps the form open.
						if (chkStampEnable.Checked)
						{
							Module1.gkdInfo.dm.dmDorrelor.dorrelorStampName = cboStamp.Text;
						}
						else
						{
							Module1.gkdInfo.dm.dmDorrelor.dorrelorStampName = Module1.gkdInfo.ai.stamps[0];
						}
						Module1.gkdInfo.dm.dmDorrelor.dorrelorJobSeparator = (byte)Conversions.ToInteger(Interaction.IIf(chkSeparatorJob.Checked, 1, 0));
						Module1.gkdInfo.dm.dmDorrelor.dorrelorSetSeparator = (byte)Conversions.ToInteger(Interaction.IIf(chkSeparatorSet.Checked, 1, 0));
						Module1.gkdInfo.dm.dmDorrelor.dorrelorBannerPos = Conversions.ToInteger(Interaction.IIf(rbHeaderLead.Checked, 0, 1));
						// A header size is stored only when the header is enabled and a size has
						// been typed or picked. Otherwise Module1.HeaderDisabledText is stored.
						if (chkHeaderEnable.Checked & !(StringType.StrCmp(cboHeaderSize.Text, "", false) == 0))
						{
							Module1.gkdInfo.dm.dmDorrelor.dorrelorBannerSize = cboHeaderSize.Text;
						}
						else
						{
							Module1.gkdInfo.dm.dmDorrelor.dorrelorBannerSize = Module1.HeaderDisabledText;
						}
						if (rbOutputFormatKIPGL.Checked)
						{
							Module1.gkdInfo.dm.dmDorrelor.dorrelorOutputFormat = 0;
						}
						else
						{
							Module1.gkdInfo.dm.dmDorrelor.dorrelorOutputFormat = 1;
						}
						// When folding is disabled, the first folderPresets entry is stored, in
						// the same way as the stamp name above.
						if (chkFolderEnabled.Checked)
						{
							Module1.gkdInfo.dm.dmDorrelor.dorrelorFolderName = cboFolding.Text;
						}
						else
						{
							Module1.gkdInfo.dm.dmDorrelor.dorrelorFolderName = Module1.gkdInfo.ai.folderPresets[0];
						}
						// The output feeder is changed only when its stored value is already above
						// 0. A stored 0 stays 0 whatever the radio buttons show; otherwise rear
						// gives 1 and front gives 2.
						if (Module1.gkdInfo.dm.dmDorrelor.dorrelorOutputFeeder > 0)
						{
							if (rbOutputRear.Checked)
							{
								Module1.gkdInfo.dm.dmDorrelor.dorrelorOutputFeeder = 1;
							}
							else
							{
								Module1.gkdInfo.dm.dmDorrelor.dorrelorOutputFeeder = 2;
							}
						}
						if (chkRevit.Checked)
						{
							Module1.gkdInfo.dm.dmDorrelor.setDefaultDevmode = 1;
						}
						else
						{
							Module1.gkdInfo.dm.dmDorrelor.setDefaultDevmode = 0;
						}
						// The check box has the reverse meaning: unchecked stores postscriptAware
						// = 1, checked stores 0.
						if (!chkDisablePostscriptAware.Checked)
						{
							Module1.gkdInfo.dm.dmDorrelor.postscriptAware = 1;
						}
						else
						{
							Module1.gkdInfo.dm.dmDorrelor.postscriptAware = 0;
						}
					}
					// The job owner values are saved whatever the tab count, from the same
					// control, combo or text box, that the pulldown flag chose in the check above.
					if (Module1.gkdInfo.ai.requester.pulldown == 1)
					{
						Module1.gkdInfo.dm.dmDorrelor.dorrelorRequester = cboJobOwnerUser.Text;
					}
					else
					{
						Module1.gkdInfo.dm.dmDorrelor.dorrelorRequester = txtJobOwnerUser.Text;
					}
					if (Module1.gkdInfo.ai.distribution.pulldown == 1)
					{
						Module1.gkdInfo.dm.dmDorrelor.dorrelorDistribution = cboJobOwnerDist.Text;
					}
					else
					{
						Module1.gkdInfo.dm.dmDorrelor.dorrelorDistribution = txtJobOwnerDist.Text;
					}
					if (Module1.gkdInfo.ai.description.pulldown == 1)
					{
						Module1.gkdInfo.dm.dmDorrelor.dorrelorDescription = cboJobOwnerDesc.Text;
					}
					else
					{
						Module1.gkdInfo.dm.dmDorrelor.dorrelorDescription = txtJobOwnerDesc.Text;
					}
					// Ret is set before Hide and Close, so it already holds 1 by the time the form
					// closes. DoEvents lets queued window messages run after Hide and before
					// Close.
					Ret = 1;
					this.Hide();
					Application.DoEvents();
					Close();
				}
				catch (Exception ex)
				{
					// The ProjectData calls record and then clear the Visual Basic error state
					// around the trace and the message box, which uses the form's title as its
					// caption.
					ProjectData.SetProjectError(ex);
					Exception e = ex;
					Module1.TraceWriteError("Error in FormOK", e);
					MessageBox.Show(this, e.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					ProjectData.ClearProjectError();
				}
			}
			Module1.TraceWriteLine("Leave FormOK");
		}

		/// <summary>
		/// Sets Ret to 2 and closes the form the same way FormOK does. It writes nothing to
		/// Module1.gkdInfo, so the stored settings keep their earlier values.
		/// </summary>
		private void FormCancel()
		{
			Module1.TraceWriteLine("Enter FormCancel");
			Ret = 2;
			this.Hide();
			Application.DoEvents();
			Close();
			Module1.TraceWriteLine("Leave FormCancel");
		}

		private void btnCancel_Click(object sender, System.EventArgs e)
		{
			Module1.TraceWriteLine("Enter btnCancel_Click");
			FormCancel();
			Module1.TraceWriteLine("Leave btnCancel_Click");
		}

		/// <summary>
		/// Refresh and install request are disabled while goRefreshStatus runs, so neither can be
		/// clicked again during the request. Both are re-enabled once it returns.
		/// </summary>
		private void btnRefresh_Click(object sender, System.EventArgs e)
		{
			Module1.TraceWriteLine("Enter btnRefresh");
			btnRefresh.Enabled = false;
			btnInstallRequest.Enabled = false;
			goRefreshStatus();
			btnInstallRequest.Enabled = true;
			btnRefresh.Enabled = true;
			Module1.TraceWriteLine("Leave btnRefresh");
		}

		/// <summary>
		/// Asks IpsGlu.RefreshStatus for a status string using the device name, IP address, port
		/// and related settings from Module1.gkdInfo. It then splits the reply on semicolons and
		/// fills the status fields by position.
		/// </summary>
		public void goRefreshStatus()
		{
			Module1.TraceWriteLine("Enter goRefreshStatus");
			string meterA;
			string meterB;
			printerStatus status = new printerStatus();
			string statusStr = "";
			string[] splits = null;
			// The meter values are copied into locals before the call; the method never writes
			// them back to the settings.
			meterA = Module1.gkdInfo.dm.dmDorrelor.MeterA;
			meterB = Module1.gkdInfo.dm.dmDorrelor.MeterB;
			statusStr = IpsGlu.RefreshStatus(Module1.gkdInfo.dm.dmPublic.dmDeviceName, Module1.gkdInfo.dm.dmDorrelor.dorrelorIPAddress, Module1.gkdInfo.dm.dmDorrelor.dorrelorIPPort, Module1.gkdInfo.dm.dmDorrelor.dorrelorUnique, Module1.gkdInfo.dm.dmDorrelor.isDorrelorPortMonitor, Module1.gkdInfo.dm.dmDorrelor.IPTime, meterA, meterB);
			splits = Strings.Split(statusStr, ";", -1, CompareMethod.Binary);
			// UBound of 22 or more means at least 23 fields. A shorter reply, including an empty
			// string, which Split returns as one empty field, shows INVALID and hides the status
			// groups. Fields after index 22 are ignored.
			if (Information.UBound(splits, 1) >= 22)
			{
				status.Roll1Media = splits[0];
				status.Roll2Media = splits[1];
				status.Roll3Media = splits[2];
				status.Roll4Media = splits[3];
				status.Roll5Media = splits[4];
				status.Roll1 = splits[5];
				status.Roll2 = splits[6];
				status.Roll3 = splits[7];
				status.Roll4 = splits[8];
				status.Roll5 = splits[9];
				// Conversions.ToByte throws on a remaining-roll field that is not numeric or lies
				// outside 0 to 255. No exception handler covers this method.
				status.Roll1Remain = Conversions.ToByte(splits[10]);
				status.Roll2Remain = Conversions.ToByte(splits[11]);
				status.Roll3Remain = Conversions.ToByte(splits[12]);
				status.Roll4Remain = Conversions.ToByte(splits[13]);
				// Val reads the leading number and returns 0 when none is found, so "87%" gives
				// 87. Math.Round rounds halves to even, so 86.5 gives 86. The checked cast throws
				// for values below 0 or above 255.
				status.TonerAmountRemaining = checked((byte)Math.Round(Conversion.Val(splits[14])));
				status.CyanTonerAmountRemaining = checked((byte)Math.Round(Conversion.Val(splits[15])));
				status.MagentaTonerAmountRemaining = checked((byte)Math.Round(Conversion.Val(splits[16])));
				status.YellowTonerAmountRemaining = checked((byte)Math.Round(Conversion.Val(splits[17])));
				status.PrinterMeter = splits[18];
				status.RollInfo = splits[19];
				status.Version = splits[20];
				status.ErrorName = splits[21];
				// The error number is parsed the same way, but into an int, so its range is much
				// wider.
				status.ErrorNumber = checked((int)Math.Round(Conversion.Val(splits[22])));
				DisplayStatus(status, Module1.gkdInfo.dm.dmDorrelor.dorrelorIPAddress);
			}
			else
			{
				tbRollInfo.Text = "INVALID";
				grpIPAddress.Visible = false;
				grpDriverVersion.Visible = false;
				grpLoadedConsumables.Visible = false;
				grpPrinterMeters.Visible = false;
			}
			Module1.TraceWriteLine("Leave goRefreshStatus");
		}
		#endregion
	}
}
