/*
 * Helper routines for the PowerButton control: they derive lighter, darker or screen-compatible
 * copies of GDI bitmaps, and pick the sound, border, back color and gradient that match the
 * button's current state. Most state checks follow one priority order: disabled first, then a
 * pressed bush-down menu, then mouse-pressed or toggled, then mouse-in, then normal. The Office
 * 2003 look needs SaveOldValuesBeforeOffice2003Look to run before SetOffice2003LookDefaults, so
 * that LoadOldValuesBeforeOffice2003Look can later put back the user's own settings. Menu helpers
 * walk PowerButtonMenuItem collections, and the ShouldSerialize methods tell the Windows Forms
 * designer which color properties differ from their defaults.
 */
using System;
using System.Collections;
using System.Drawing;
using System.Windows.Forms;

namespace Pelvatra.PowerTouch
{
    public partial class PowerButton
    {
        /// <summary>
        /// Builds a new screen-compatible bitmap of the given size in which every pixel of hBitmap
        /// except those equal to crTrans is darkened or lightened by 25%. Transparent-key pixels
        /// are copied unchanged so masking still works on the result. Returns null if a DC or the
        /// new bitmap cannot be created. The new bitmap is not freed here, so the caller owns it.
        /// hBitmap must not be selected into another DC during the call, since GDI lets a bitmap
        /// sit in only one DC at a time.
        /// </summary>
        private unsafe HBITMAP__* CreateDarkerOrLighterBitmap(HBITMAP__* hBitmap, uint dwWidth, uint dwHeight, uint crTrans, bool bDarker)
        {
            uint crPix;
            uint nXCount;
            uint nYCount;
            HBITMAP__* hPreviousBitmap;
            HBITMAP__* hBackupPreviousBitmap;
            HBITMAP__* hNewBitMap;
            uint crNewPix;
            // The screen DC only serves as the format template for the two memory DCs and the new
            // bitmap; every early return releases whatever was acquired before it.
            HDC__* hWindowDC = Module.GetDC(null);
            if (null == hWindowDC)
            {
                return null;
            }
            HDC__* hDC1 = Module.CreateCompatibleDC(hWindowDC);
            if (null == hDC1)
            {
                Module.ReleaseDC(null, hWindowDC);
                return null;
            }
            HDC__* hDC2 = Module.CreateCompatibleDC(hWindowDC);
            if (null == hDC2)
            {
                Module.DeleteDC(hDC1);
                Module.ReleaseDC(null, hWindowDC);
                return null;
            }
            hNewBitMap = Module.CreateCompatibleBitmap(hWindowDC, (int)dwWidth, (int)dwHeight);
            if (null != hNewBitMap)
            {
                // hDC1 writes into the new bitmap and hDC2 reads the source; the previous
                // selections are kept so they can be put back before DeleteDC.
                hPreviousBitmap = (HBITMAP__*)Module.SelectObject(hDC1, (void*)hNewBitMap);
                hBackupPreviousBitmap = (HBITMAP__*)Module.SelectObject(hDC2, (void*)hBitmap);
                // One GetPixel and one SetPixel per pixel, so a 32x32 image costs 1024 of each
                // call.
                for (nYCount = 0; nYCount < dwHeight; nYCount++)
                {
                    for (nXCount = 0; nXCount < dwWidth; nXCount++)
                    {
                        crPix = Module.GetPixel(hDC2, (int)nXCount, (int)nYCount);
                        if (crPix != crTrans)
                        {
                            if (bDarker)
                            {
                                crNewPix = DarkenColor(crPix);
                            }
                            else
                            {
                                crNewPix = LighterColor(crPix);
                            }
                            Module.SetPixel(hDC1, (int)nXCount, (int)nYCount, crNewPix);
                        }
                        else
                        {
                            Module.SetPixel(hDC1, (int)nXCount, (int)nYCount, crPix);
                        }
                    }
                }
                // Restoring the original objects detaches both bitmaps from the memory DCs before
                // the DCs are deleted, leaving the new bitmap usable by the caller.
                Module.SelectObject(hDC1, (void*)hPreviousBitmap);
                Module.SelectObject(hDC2, (void*)hBackupPreviousBitmap);
            }
            Module.DeleteDC(hDC1);
            Module.DeleteDC(hDC2);
            Module.ReleaseDC(null, hWindowDC);
            return hNewBitMap;
        }

        /// <summary>
        /// Raises each channel of a COLORREF-packed color (red in the low byte, then green, then
        /// blue) by 25% and clamps at 255. For example, red 200 becomes 250, and red 220 gives 275,
        /// which is clamped to 255. Any high byte of the input is dropped from the result.
        /// </summary>
        private uint LighterColor(uint crColor)
        {
            uint nRed;
            uint nLightRed;
            double dblLightRed;
            uint nGreen;
            uint nLightGreen;
            double dblLightGreen;
            uint nBlue;
            uint nLightBlue;
            double dblLightBlue;
            // Unpacks the channels in COLORREF order, the same layout GetPixel returns.
            nRed = crColor & 0x000000FF;
            nGreen = (crColor >> 8) & 0x000000FF;
            nBlue = (crColor >> 16) & 0x000000FF;

            dblLightRed = nRed * 0.25 + nRed;

            // Clamping before the cast keeps the channel from wrapping; the & 255 on the next
            // branch cannot change a value already at or below 255.
            if (dblLightRed > 255)
            {
                nLightRed = 255;
            }
            else
            {
                nLightRed = (uint)dblLightRed & 255;
            }

            dblLightGreen = nGreen * 0.25 + nGreen;

            if (dblLightGreen > 255)
            {
                nLightGreen = 255;
            }
            else
            {
                nLightGreen = (uint)dblLightGreen & 255;
            }

            dblLightBlue = nBlue * 0.25 + nBlue;

            if (dblLightBlue > 255)
            {
                nLightBlue = 255;
            }
            else
            {
                nLightBlue = (uint)dblLightBlue & 255;
            }

            return nLightRed | (nLightGreen << 8) | (nLightBlue << 16);
        }

        /// <summary>
        /// Lowers each COLORREF channel by 25%, truncating toward zero: 200 becomes 150 and 3
        /// becomes 2 (2.25 truncated). No clamp is needed because the result never exceeds the
        /// input.
        /// </summary>
        private uint DarkenColor(uint crColor)
        {
            uint nRed;
            uint nGreen;
            uint nBlue;
            nRed = crColor & 0x000000FF;
            nGreen = (crColor >> 8) & 0x000000FF;
            nBlue = (crColor >> 16) & 0x000000FF;

            nRed = (uint)(nRed - nRed * 0.25) & 255;
            nGreen = (uint)(nGreen - nGreen * 0.25) & 255;
            nBlue = (uint)(nBlue - nBlue * 0.25) & 255;

            return nRed | (nGreen << 8) | (nBlue << 16);
        }

        /// <summary>
        /// Plays the mouse-in sound asynchronously. The value 0 means no sound. Custom plays a
        /// sound held in global memory, and every other value selects a sound resource in the
        /// module instance.
        /// </summary>
        private unsafe void PlayMouseInSound()
        {
            const uint SND_ASYNC = 0x0001;
            const uint SND_MEMORY = 0x0004;
            const uint SND_RESOURCE = 0x00040004;
            if (0 != (int)m_nMouseInSound)
            {
                if (PowerButtonEnum.asdClickSound.Custom == m_nMouseInSound)
                {
                    if (m_hgMouseInSoundMemory != null)
                    {
                        // The memory is locked to get a pointer, and playback starts 4 bytes past
                        // its start.
                        Module.PlaySoundW((ushort*)((byte*)Module.GlobalLock(m_hgMouseInSoundMemory) + 4), null, SND_MEMORY | SND_ASYNC);
                        Module.GlobalUnlock(m_hgMouseInSoundMemory);
                    }
                }
                else
                {
                    // The resource ID is passed as a small integer cast to a pointer, resource-ID
                    // style; for example, an enum value of 3 plays resource 103.
                    Module.PlaySoundW((ushort*)(ushort)(100 + (int)m_nMouseInSound), Module.g_hInstance, SND_RESOURCE | SND_ASYNC);
                }
            }
        }

        /// <summary>
        /// True only when the translucent style is All and either the translucent level is 0 or
        /// m_bWin2k is zero; every other combination returns false.
        /// </summary>
        private bool IsButtonTransparent()
        {
            if (PowerButtonEnum.asdTranslucentStyle.All == m_nTranslucentStyle)
            {
                if ((0 == m_nTranslucentLevel) || (0 == m_bWin2k))
                {
                    return true;
                }
            }
            return false;
        }

        /// <summary>
        /// Checks the four corner entries of m_strCornerStyle (indexes 0 to 3) and reports true as
        /// soon as any corner has a nonzero style.
        /// </summary>
        private unsafe bool IsRoundedStyleApplied()
        {
            int nCornerStyle;

            for (short sCount = 0; sCount < 4; sCount++)
            {
                nCornerStyle = ParseIndexData(m_strCornerStyle, sCount);
                if (0 != nCornerStyle)
                {
                    return true;
                }
            }
            return false;
        }

        /// <summary>
        /// True only if some corner has both a nonzero style and a nonzero rounding level at the
        /// same index; a level on a corner whose style is 0 is ignored.
        /// </summary>
        private unsafe bool IsRoundedAndLevel2()
        {
            int nCornerStyle;
            int nLevel;

            for (short sCount = 0; sCount < 4; sCount++)
            {
                nCornerStyle = ParseIndexData(m_strCornerStyle, sCount);
                if (0 != nCornerStyle)
                {
                    nLevel = ParseIndexData(m_strCornerRoundingLevel, sCount);
                    if (0 != nLevel)
                    {
                        return true;
                    }
                }
            }
            return false;
        }

        /// <summary>
        /// Despite returning a level, this only tells whether the rounding level at the given
        /// corner index is nonzero.
        /// </summary>
        private unsafe bool GetCornerRoundingLevel(short sCornerIndex)
        {
            int nLevel = ParseIndexData(m_strCornerRoundingLevel, sCornerIndex);
            return (0 != nLevel);
        }

        /// <summary>
        /// Switches the button to the Office 2003 look: it turns on the mouse-in and down property
        /// sets, takes the border color and normal gradient from the XP color scheme, fixes the
        /// mouse-in and down gradients, and redraws. It overwrites the user's settings, so
        /// SaveOldValuesBeforeOffice2003Look has to run first.
        /// </summary>
        private void SetOffice2003LookDefaults()
        {
            uint crBackColor = 0;
            uint crGradientColor1 = 0;
            uint crGradientColor2 = 0;

            m_bEnableDownProperties = true;
            m_bEnableMouseInProperties = true;

            // With a flat style of System or an AutoDetect scheme, the scheme comes from the
            // system.
            PowerButtonEnum.asdXPColorScheme nXPColorScheme = GetXPColorScheme();
            switch (nXPColorScheme)
            {
                // A scheme not matched by any case leaves the back and gradient colors at 0.
                case PowerButtonEnum.asdXPColorScheme.Blue:
                    {
                        // Back color for the XP blue theme.
                        crBackColor = 0x00800000;
                        // Gradient fill for the blue theme.
                        crGradientColor1 = 0x00FCE1CB;
                        crGradientColor2 = 0x00E0A57D;
                    }
                    break;

                case PowerButtonEnum.asdXPColorScheme.OliveGreen:
                    {
                        // Back color for the XP green theme
                        crBackColor = 0x00385D3F;
                        // Gradient fill for the green theme
                        crGradientColor1 = 0x00CFF0EA;
                        crGradientColor2 = 0x008CC0B1;
                    }
                    break;

                case PowerButtonEnum.asdXPColorScheme.Silver:
                    {
                        // Back color for the XP silver theme
                        crBackColor = 0x000B4B4B;
                        // Gradient fill for the silver theme
                        crGradientColor1 = 0x00ECE2E1;
                        crGradientColor2 = 0x00B19395;
                    }
                    break;
            }

            /*  General */
            m_bGradient = true;
            m_nGradientStyle = PowerButtonEnum.asdGradientFillStyle.GradientStyleHorizontal;
            m_nGradientStyleVariant = PowerButtonEnum.asdGradientStyleVariant.GradientStyleVariant1;
            m_crGradientColor1 = crGradientColor1;
            m_crGradientColor2 = crGradientColor2;

            /*  MouseIn */
            m_bMouseInGradient = true;
            m_nMouseInGradientStyle = PowerButtonEnum.asdGradientFillStyle.GradientStyleHorizontal;
            m_nMouseInGradientStyleVariant = PowerButtonEnum.asdGradientStyleVariant.GradientStyleVariant1;
            m_crMouseInGradientColor1 = 0x00DCFFFF;
            m_crMouseInGradientColor2 = 0x005BC0F7;

            /*  Down mouse */
            m_bDownGradient = true;
            m_nDownGradientStyle = PowerButtonEnum.asdGradientFillStyle.GradientStyleHorizontal;
            m_nDownGradientStyleVariant = PowerButtonEnum.asdGradientStyleVariant.GradientStyleVariant2;
            m_crDownGradientColor1 = 0x007CDAF7;
            m_crDownGradientColor2 = 0x00087FE8;

            /*	General */
            m_nBorderStyle = PowerButtonEnum.asdBorderStyle.None;
            /*	MouseIn */
            m_nMouseInBorderStyle = PowerButtonEnum.asdBorderStyle.Solid;
            // The scheme's back color serves as the border color for the mouse-in and down states
            // only; the normal state has no border.
            m_crMouseInBorderColor = crBackColor;
            /*	DownMouse */
            m_nDownBorderStyle = PowerButtonEnum.asdBorderStyle.Solid;
            m_crDownBorderColor = crBackColor;

            /*  Disabled    */
            m_bEnableDisabledProperties = true;
            m_bDisabledGradient = true;

            // Redrawing here makes the new defaults visible at once.
            DrawTheButton();
        }

        private bool IsXPPopupApplicable()
        {
            // True only for the XPPopup flat style while the mouse is over the button, at run
            // time, and while the control is enabled.
            if ((PowerButtonEnum.asdFlatStyle.XPPopup == m_nFlatStyle) && (true == m_bMouseIn) && (!(DesignMode) && Enabled))
            {
                return true;
            }
            else
            {
                return false;
            }
        }

        /// <summary>
        /// Paints the pressed-state gradient and returns true if anything was painted. With down
        /// properties enabled, only the down gradient is used, and a disabled down gradient returns
        /// false with no fallback. With down properties disabled, it falls back to the mouse-in
        /// gradient, which can fall back to the normal gradient, unless the style is XPStyle or a
        /// non-standard System style, whose look is left to other drawing code.
        /// </summary>
        private unsafe bool DrawDownGradient(CDC* pcdc, CRect Bounds)
        {
            short sFlatStyle;
            if (m_bEnableDownProperties)
            {
                if (m_bDownGradient)
                {
                    // A System flat style is resolved to Gradient or Standard before it reaches
                    // FillGradient, according to the system style; DrawMouseInGradient and
                    // DrawGradient resolve it the same way.
                    if (PowerButtonEnum.asdFlatStyle.System == m_nFlatStyle)
                    {
                        if (false == SystemIsStandard())
                        {
                            sFlatStyle = (short)PowerButtonEnum.asdFlatStyle.Gradient;
                        }
                        else
                        {
                            sFlatStyle = (short)PowerButtonEnum.asdFlatStyle.Standard;
                        }
                    }
                    else
                    {
                        sFlatStyle = (short)m_nFlatStyle;
                    }
                    Module.FillGradient(pcdc, Bounds, (short)m_nDownGradientStyle, (short)m_nDownGradientStyleVariant, m_crDownGradientColor1, m_crDownGradientColor2, m_hDll, m_bWin2k, (short)asdGradientTypes.DownGradient, sFlatStyle, false);
                    return true;
                }
                return false;
            }
            if (PowerButtonEnum.asdFlatStyle.XPStyle == m_nFlatStyle ||
            (PowerButtonEnum.asdFlatStyle.System == m_nFlatStyle && false == SystemIsStandard()))
            {
                return false;
            }
            return DrawMouseInGradient(pcdc, Bounds);
        }

        /// <summary>
        /// Same scheme as DrawDownGradient, one level lower: it paints the mouse-in gradient only
        /// while the mouse is over the button, and otherwise falls back to DrawGradient under the
        /// same XPStyle and System exceptions.
        /// </summary>
        private unsafe bool DrawMouseInGradient(CDC* pcdc, CRect Bounds)
        {
            short sFlatStyle;
            if (m_bEnableMouseInProperties)
            {
                if (m_bMouseInGradient && m_bMouseIn)
                {
                    if (PowerButtonEnum.asdFlatStyle.System == m_nFlatStyle)
                    {
                        if (false == SystemIsStandard())
                        {
                            sFlatStyle = (short)PowerButtonEnum.asdFlatStyle.Gradient;
                        }
                        else
                        {
                            sFlatStyle = (short)PowerButtonEnum.asdFlatStyle.Standard;
                        }
                    }
                    else
                    {
                        sFlatStyle = (short)m_nFlatStyle;
                    }
                    Module.FillGradient(pcdc, Bounds, (short)m_nMouseInGradientStyle, (short)m_nMouseInGradientStyleVariant, m_crMouseInGradientColor1, m_crMouseInGradientColor2, m_hDll, m_bWin2k, (short)asdGradientTypes.MouseInGradient, sFlatStyle, false);
                    return true;
                }
                return false;
            }
            if (PowerButtonEnum.asdFlatStyle.XPStyle == m_nFlatStyle ||
            (PowerButtonEnum.asdFlatStyle.System == m_nFlatStyle && false == SystemIsStandard()))
            {
                return false;
            }
            return DrawGradient(pcdc, Bounds);
        }

        /// <summary>
        /// Last level of the gradient chain: it paints the normal gradient when IsGradientEnabled
        /// allows it and returns false otherwise, so the caller can paint a flat back color.
        /// </summary>
        private unsafe bool DrawGradient(CDC* pcdc, CRect Bounds)
        {
            short sFlatStyle;
            if (IsGradientEnabled())
            {
                if (PowerButtonEnum.asdFlatStyle.System == m_nFlatStyle)
                {
                    if (false == SystemIsStandard())
                    {
                        sFlatStyle = (short)PowerButtonEnum.asdFlatStyle.Gradient;
                    }
                    else
                    {
                        sFlatStyle = (short)PowerButtonEnum.asdFlatStyle.Standard;
                    }
                }
                else
                {
                    sFlatStyle = (short)m_nFlatStyle;
                }
                Module.FillGradient(pcdc, Bounds, (short)m_nGradientStyle, (short)m_nGradientStyleVariant, m_crGradientColor1, m_crGradientColor2, m_hDll, m_bWin2k, (short)asdGradientTypes.Gradient, sFlatStyle, false);
                return true;
            }
            return false;
        }

        /// <summary>
        /// Picks the "custom border color" flag that fits the current state. A disabled button
        /// always counts as custom. A pressed bush-down menu uses the normal flag. A button neither
        /// pressed nor toggled uses the mouse-in or normal flag, and a pressed or toggled button
        /// uses the down flag.
        /// </summary>
        private bool IsXPBorderColorCustom()
        {
            bool rslt;
            if (!Enabled)
            {
                rslt = true;
            }
            else if (m_bMenuPressed && IsMenuStyleBushDropEnabled())
            {
                rslt = m_bBorderColorCustom;
            }
            else if (!m_bMousePressed && !m_bTogglePressed)
            {
                if (m_bMouseIn)
                {
                    rslt = m_bMouseInBorderColorCustom;
                }
                else
                {
                    rslt = m_bBorderColorCustom;
                }
            }
            else
            {   // MousePressed or TogglePressed
                rslt = m_bDownBorderColorCustom;
            }
            return rslt;
        }

        /// <summary>
        /// Picks the border style for the current state in the same priority order as the back
        /// color. A pressed bush-down menu shows the normal style. A pressed or toggled button uses
        /// the down style if down properties are enabled, and otherwise falls back to the mouse-in
        /// style, then the normal style. A state's style applies only when that state's property
        /// set is enabled.
        /// </summary>
        private PowerButtonEnum.asdBorderStyle GetBorderStyle()
        {
            PowerButtonEnum.asdBorderStyle rslt;
            if (IsMenuStyleBushDropEnabled() && m_bMenuPressed && m_bEnableDownProperties)
            {
                rslt = m_nBorderStyle;
            }
            else if (!m_bMousePressed && !m_bTogglePressed)
            {
                if (m_bMouseIn && m_bEnableMouseInProperties)
                {
                    rslt = m_nMouseInBorderStyle;
                }
                else
                {
                    rslt = m_nBorderStyle;
                }
            }
            else
            {   // MousePressed or TogglePressed
                if (m_bEnableDownProperties)
                {
                    rslt = m_nDownBorderStyle;
                }
                else if (m_bMouseIn && m_bEnableMouseInProperties)
                {
                    rslt = m_nMouseInBorderStyle;
                }
                else
                {
                    rslt = m_nBorderStyle;
                }
            }
            return rslt;
        }

        /// <summary>
        /// True only for the Popup flat style while the mouse is over the button, at run time, and
        /// while the control is enabled.
        /// </summary>
        private bool IsPopupApplicable()
        {
            if ((PowerButtonEnum.asdFlatStyle.Popup == m_nFlatStyle) && (true == m_bMouseIn) && (!(DesignMode) && Enabled))
            {
                return true;
            }
            else
            {
                return false;
            }
        }

        /// <summary>
        /// Copies every setting that SetOffice2003LookDefaults may overwrite into the m_*Old*
        /// fields, so LoadOldValuesBeforeOffice2003Look can put them back. Calling it after the
        /// Office look is applied would save the Office values instead.
        /// </summary>
        private void SaveOldValuesBeforeOffice2003Look()
        {
            // When the Office 2003 look is disabled, the old values are re-fetched.
            m_bOldEnableDownProperties = m_bEnableDownProperties;
            m_bOldEnableMouseInProperties = m_bEnableMouseInProperties;
            /*  General */
            m_bOldGradient = m_bGradient;
            m_nOldGradientStyle = m_nGradientStyle;
            m_nOldGradientStyleVariant = m_nGradientStyleVariant;
            m_crOldGradientColor1 = m_crGradientColor1;
            m_crOldGradientColor2 = m_crGradientColor2;
            /*  MouseIn */
            m_bOldMouseInGradient = m_bMouseInGradient;
            m_nOldMouseInGradientStyle = m_nMouseInGradientStyle;
            m_nOldMouseInGradientStyleVariant = m_nMouseInGradientStyleVariant;
            m_crOldMouseInGradientColor1 = m_crMouseInGradientColor1;
            m_crOldMouseInGradientColor2 = m_crMouseInGradientColor2;
            /*  Down mouse */
            m_bOldDownGradient = m_bDownGradient;
            m_nOldDownGradientStyle = m_nDownGradientStyle;
            m_nOldDownGradientStyleVariant = m_nDownGradientStyleVariant;
            m_crOldDownGradientColor1 = m_crDownGradientColor1;
            m_crOldDownGradientColor2 = m_crDownGradientColor2;
            /*  Disabled    */
            m_bOldDisabledGradient = m_bDisabledGradient;
            m_nOldDisabledGradientStyle = m_nDisabledGradientStyle;
            m_nOldDisabledGradientStyleVariant = m_nDisabledGradientStyleVariant;
            m_crOldDisabledGradientColor1 = m_crDisabledGradientColor1;
            m_crOldDisabledGradientColor2 = m_crDisabledGradientColor2;

            /*	General */
            m_nOldBorderStyle = m_nBorderStyle;
            /*	MouseIn */
            m_nOldMouseInBorderStyle = m_nMouseInBorderStyle;
            m_crOldMouseInBorderColor = m_crMouseInBorderColor;
            /*	DownMouse */
            m_nOldDownBorderStyle = m_nDownBorderStyle;
            m_crOldDownBorderColor = m_crDownBorderColor;

            /*  Disabled    */
            m_bOldEnableDisabledProperties = m_bEnableDisabledProperties;
            m_bOldDisabledGradient = m_bDisabledGradient;
            m_crOldDisabledForeColor = m_crDisabledForeColor;
        }

        /// <summary>
        /// Copies hBitmap pixel by pixel into a new bitmap compatible with the screen DC, with no
        /// color change. It uses the same DC setup, cleanup and null-on-failure rules as
        /// CreateDarkerOrLighterBitmap, and the caller owns the returned bitmap.
        /// </summary>
        private unsafe HBITMAP__* CreateCompatibleBitmapForNET(HBITMAP__* hBitmap, uint dwWidth, uint dwHeight)
        {
            uint crPix;
            uint nXCount;
            uint nYCount;
            HBITMAP__* hPreviousBitmap;
            HBITMAP__* hBackupPreviousBitmap;
            HBITMAP__* hNewBitMap;

            HDC__* hWindowDC = Module.GetDC(null);
            if (null == hWindowDC)
            {
                return null;
            }
            HDC__* hDC1 = Module.CreateCompatibleDC(hWindowDC);

            if (null == hDC1)
            {
                Module.ReleaseDC(null, hWindowDC);
                return null;
            }

            HDC__* hDC2 = Module.CreateCompatibleDC(hWindowDC);

            if (null == hDC2)
            {
                Module.DeleteDC(hDC1);
                Module.ReleaseDC(null, hWindowDC);
                return null;
            }

            hNewBitMap = Module.CreateCompatibleBitmap(hWindowDC, (int)dwWidth, (int)dwHeight);
            if (null != hNewBitMap)
            {
                hPreviousBitmap = (HBITMAP__*)Module.SelectObject(hDC1, (void*)hNewBitMap);
                hBackupPreviousBitmap = (HBITMAP__*)Module.SelectObject(hDC2, (void*)hBitmap);
                for (nYCount = 0; nYCount < dwHeight; nYCount++)
                {
                    for (nXCount = 0; nXCount < dwWidth; nXCount++)
                    {
                        crPix = Module.GetPixel(hDC2, (int)nXCount, (int)nYCount);
                        Module.SetPixel(hDC1, (int)nXCount, (int)nYCount, crPix);
                    }
                }
                Module.SelectObject(hDC1, (void*)hPreviousBitmap);
                Module.SelectObject(hDC2, (void*)hBackupPreviousBitmap);
            }
            Module.DeleteDC(hDC1);
            Module.DeleteDC(hDC2);
            Module.ReleaseDC(null, hWindowDC);
            return hNewBitMap;
        }

        /// <summary>
        /// True when the button has a menu and its menu button style is BushDownMenu.
        /// </summary>
        private bool IsMenuStyleBushDropEnabled()
        {
            if (m_bMenu && (PowerButtonEnum.asdMenuButtonStyle.BushDownMenu == m_nMenuButtonStyle))
            {
                return true;
            }
            else
            {
                return false;
            }
        }

        /// <summary>
        /// True when the button has a menu and its menu button style is DropdownMenu.
        /// </summary>
        private bool IsMenuStyleDropEnabled()
        {
            if ((m_bMenu) && (PowerButtonEnum.asdMenuButtonStyle.DropdownMenu == m_nMenuButtonStyle))
            {
                return true;
            }
            else
            {
                return false;
            }
        }

        /// <summary>
        /// Splits the client rectangle into the menu-button strip and the remaining area, both at
        /// full height. For a client width of 100 and m_nMenuButtonWidth of 16, right alignment
        /// gives the menu x 84 to 100 and the rest x 0 to 84, while left alignment gives the menu x
        /// 0 to 16 and the rest x 16 to 100.
        /// </summary>
        private void GetMenuButtonBoundsEx(ref Rectangle crcMenuButtonBounds, ref Rectangle crcRemBounds)
        {
            Rectangle crBounds;

            crBounds = ClientRectangle;
            if (PowerButtonEnum.asdMenuAlignment.RightAligned == m_nMenuButtonAlignment)
            {
                crcMenuButtonBounds = new Rectangle(crBounds.Right - m_nMenuButtonWidth, crBounds.Top, m_nMenuButtonWidth, crBounds.Height);
                crcRemBounds = new Rectangle(crBounds.Left, crBounds.Top, crBounds.Width - m_nMenuButtonWidth, crBounds.Height);
            }
            else
            {
                crcMenuButtonBounds = new Rectangle(crBounds.Left, crBounds.Top, m_nMenuButtonWidth, crBounds.Height);
                crcRemBounds = new Rectangle(crcMenuButtonBounds.Width + crBounds.Left, crBounds.Top, crBounds.Width - m_nMenuButtonWidth, crBounds.Height);
            }
        }

        /// <summary>
        /// Returns the back color for the current state as a COLORREF. Disabled wins if disabled
        /// properties are enabled. A pressed bush-down menu keeps BackColor. Pressed or toggled
        /// uses the down color, then the mouse-in color, then BackColor, depending on which
        /// property sets are enabled. Hovering uses the mouse-in color.
        /// </summary>
        private uint GetCurrentBackColor()
        {
            uint crBackColor;

            if (!Enabled && m_bEnableDisabledProperties)
            {
                return m_crDisabledBackColor;
            }
            else if (m_bMenuPressed && IsMenuStyleBushDropEnabled() && m_bEnableDownProperties)
            {
                // Packs the .NET color in COLORREF order and drops alpha; for example, R=10, G=20,
                // B=30 gives 0x1E140A.
                crBackColor = (uint)(BackColor.R | (BackColor.G << 8) | (BackColor.B << 16));
            }
            else if (m_bMousePressed || m_bTogglePressed)
            {
                if (m_bEnableDownProperties)
                {
                    return m_crDownBackColor;
                }
                if (m_bMouseIn && m_bEnableMouseInProperties)
                {
                    return m_crMouseInBackColor;
                }
                crBackColor = (uint)(BackColor.R | (BackColor.G << 8) | (BackColor.B << 16));
            }
            else if (m_bMouseIn && m_bEnableMouseInProperties)
            {
                return m_crMouseInBackColor;
            }
            else
            {
                crBackColor = (uint)(BackColor.R | (BackColor.G << 8) | (BackColor.B << 16));
            }

            return crBackColor;
        }

        /// <summary>
        /// Reverses SaveOldValuesBeforeOffice2003Look by copying the saved m_*Old* values back into
        /// the live fields. It does not redraw, so the caller has to repaint.
        /// </summary>
        private void LoadOldValuesBeforeOffice2003Look()
        {
            m_bEnableDownProperties = m_bOldEnableDownProperties;
            m_bEnableMouseInProperties = m_bOldEnableMouseInProperties;
            m_bGradient = m_bOldGradient;
            m_bEnableDisabledProperties = m_bOldEnableDisabledProperties;
            m_bDisabledGradient = m_bOldDisabledGradient;
            m_bMouseInGradient = m_bOldMouseInGradient;
            m_bDownGradient = m_bOldDownGradient;
            m_nGradientStyle = m_nOldGradientStyle;
            m_nGradientStyleVariant = m_nOldGradientStyleVariant;
            m_nMouseInGradientStyle = m_nOldMouseInGradientStyle;
            m_nMouseInGradientStyleVariant = m_nOldMouseInGradientStyleVariant;
            m_nDownGradientStyle = m_nOldDownGradientStyle;
            m_nDownGradientStyleVariant = m_nOldDownGradientStyleVariant;
            m_nDisabledGradientStyle = m_nOldDisabledGradientStyle;
            m_nDisabledGradientStyleVariant = m_nOldDisabledGradientStyleVariant;
            m_nBorderStyle = m_nOldBorderStyle;
            m_nMouseInBorderStyle = m_nOldMouseInBorderStyle;
            m_nDownBorderStyle = m_nOldDownBorderStyle;

            m_crMouseInGradientColor1 = m_crOldMouseInGradientColor1;
            m_crMouseInGradientColor2 = m_crOldMouseInGradientColor2;
            m_crGradientColor1 = m_crOldGradientColor1;
            m_crGradientColor2 = m_crOldGradientColor2;
            m_crDownGradientColor1 = m_crOldDownGradientColor1;
            m_crDownGradientColor2 = m_crOldDownGradientColor2;
            m_crDisabledGradientColor1 = m_crOldDisabledGradientColor1;
            m_crDisabledGradientColor2 = m_crOldDisabledGradientColor2;
            m_crDisabledForeColor = m_crOldDisabledForeColor;
            m_crMouseInBorderColor = m_crOldMouseInBorderColor;
            m_crDownBorderColor = m_crOldDownBorderColor;
        }

        private void SetTransparentWindow()
        {
            // Forwards 0 to the SetTransparentWindow overload.
            SetTransparentWindow(0);
        }

        /// <summary>
        /// Adjusts the two text offsets in place through the pointers. Right-aligned text moves 2
        /// pixels left and bottom-aligned text 1 pixel up, so BottomRight gets both changes.
        /// </summary>
        private unsafe void CheckAlignmentSpecialCases(int* iRightAlignmentShift, int* iBottomAlignmentShift)
        {
            if ((m_nTextAlign == ContentAlignment.TopRight) ||
                (m_nTextAlign == ContentAlignment.MiddleRight) || (m_nTextAlign == ContentAlignment.BottomRight))
            {
                *iRightAlignmentShift = *iRightAlignmentShift - 2;
            }
            if ((m_nTextAlign == ContentAlignment.BottomLeft) ||
                (m_nTextAlign == ContentAlignment.BottomCenter) || (m_nTextAlign == ContentAlignment.BottomRight))
            {
                *iBottomAlignmentShift = *iBottomAlignmentShift - 1;
            }
        }

        /// <summary>
        /// Handles a click that does not come from the mouse. A dropdown-style menu opens its menu;
        /// any other button clears m_bMouseClickType and raises OnClick.
        /// </summary>
        private void NonMouseClick(EventArgs e)
        {
            if ((m_bMenu) && (IsMenuStyleDropEnabled()))
            {
                DropMenu();
            }
            else
            {
                m_bMouseClickType = false;
                OnClick(null);
            }
        }

        /// <summary>
        /// Hides Control.Invalidate for calls made inside this class. It only raises the
        /// Invalidated event, with a zero-size rectangle at (-1,-1), and only while the button is
        /// active, enabled and visible. Calls from outside the class still reach
        /// Control.Invalidate, because this method is private.
        /// </summary>
        private new void Invalidate()
        {
            if ((m_bActive) && (Enabled) && (Visible))
            {
                InvalidateEventArgs ie;
                ie = new InvalidateEventArgs(new Rectangle(-1, -1, 0, 0));
                base.OnInvalidated(ie);
            }
        }

        /// <summary>
        /// True when the image list has images and m_nImageIndex is non-negative. As a side effect,
        /// an index past the end is clamped to the last image; for example, with 3 images an index
        /// of 5 becomes 2.
        /// </summary>
        private bool IsUpImageListApplicable()
        {
            if ((m_ilImageList != null) &&
                (m_ilImageList.Images.Count > 0) && (m_nImageIndex >= 0))
            {
                int nCount = m_ilImageList.Images.Count;
                if (nCount <= m_nImageIndex)
                {
                    m_nImageIndex = nCount - 1;
                }
                if (0 <= m_nImageIndex)
                {
                    return true;
                }
                return false;
            }
            return false;
        }

        /// <summary>
        /// An applicable image list entry takes precedence over m_imgUpImage.
        /// </summary>
        private Image GetActiveUpImage()
        {
            if (IsUpImageListApplicable())
            {
                return m_ilImageList.Images[m_nImageIndex];
            }
            return m_imgUpImage;
        }

        /// <summary>
        /// Compares the system-derived style from GetSystemStyleValue with Standard; the gradient
        /// helpers use this to resolve a System flat style.
        /// </summary>
        private bool SystemIsStandard()
        {
            return (PowerButtonEnum.asdFlatStyle.Standard == GetSystemStyleValue());
        }

        /// <summary>
        /// The System flat style and the AutoDetect setting both defer to the system's scheme;
        /// otherwise the configured scheme is returned.
        /// </summary>
        private PowerButtonEnum.asdXPColorScheme GetXPColorScheme()
        {
            if (m_nFlatStyle == PowerButtonEnum.asdFlatStyle.System)
            {
                return (PowerButtonEnum.asdXPColorScheme)Module.GetSystemXPColorScheme();
            }

            if (m_nXPColorScheme == PowerButtonEnum.asdXPColorScheme.AutoDetect)
            {
                return (PowerButtonEnum.asdXPColorScheme)Module.GetSystemXPColorScheme();
            }
            return m_nXPColorScheme;
        }

        /// <summary>
        /// Depth-first search for the first item whose Shortcut equals keyData, compared as
        /// integers. A parent is tested before its children, and earlier siblings before later
        /// ones. Returns null for a null or empty collection or when nothing matches.
        /// </summary>
        private PowerButtonMenuItem FindMenuItemByShortcut(PowerButtonMenuItemCollection pMenuItems, Keys keyData)
        {
            if (pMenuItems == null || pMenuItems.Count == 0)
            {
                return null;
            }

            IEnumerator myEnum = pMenuItems.GetEnumerator();
            while (myEnum.MoveNext())
            {
                PowerButtonMenuItem mi = (PowerButtonMenuItem)myEnum.Current;
                if ((int)mi.Shortcut == (int)keyData)
                {
                    return mi;
                }
                else if (mi.IsParent)
                {
                    PowerButtonMenuItem m_found;
                    m_found = FindMenuItemByShortcut(mi.MenuItems, keyData);
                    if (m_found != null)
                    {
                        return m_found;
                    }
                }
            }
            return null;
        }

        /// <summary>
        /// Adds up the heights of the top-level menu items only, without descending into submenus.
        /// A separator, whose text is exactly "-", counts as 6 and every other item as
        /// CalculateMenuHeight reports, so two items of 20 plus one separator total 46.
        /// </summary>
        private int CalculateMaxMenuHeight()
        {
            IEnumerator myEnum = m_miMenuItems.GetEnumerator();

            int max_height = 0;
            while (myEnum.MoveNext())
            {
                PowerButtonMenuItem mi = (PowerButtonMenuItem)myEnum.Current;

                int itemheight;

                if (string.Compare(mi.Text, "-") == 0)
                {
                    itemheight = 6;
                }
                else
                {
                    itemheight = CalculateMenuHeight(mi);
                }

                max_height += itemheight;
            }

            return max_height;
        }

        /// <summary>
        /// Builds an InternalMenuItem from the menu item's text, shortcut, hyperlink, state,
        /// sidebar image and child collection.
        /// </summary>
        private InternalMenuItem ConvertMenuItemToNewInternalItem(PowerButtonMenuItem pMenuItem)
        {
            return new InternalMenuItem(pMenuItem.Text,
                                        pMenuItem.Shortcut,
                                        pMenuItem.ShowShortcut,
                                        pMenuItem.Hyperlink,
                                        pMenuItem.HyperlinkAddress,
                                        pMenuItem.Enabled,
                                        pMenuItem.Visible,
                                        pMenuItem.SidebarImage,
                                        pMenuItem.MenuItems);
        }

        /// <summary>
        /// The designer calls ShouldSerializeXxx by name for property Xxx and writes the value only
        /// when it returns true. This one always returns true, and when the stored color equals the
        /// listed value it first assigns BorderColor through the property setter.
        /// </summary>
        private bool ShouldSerializeBorderColor()
        {
            if (m_crBorderColor == 0x743C00)
            {
                BorderColor = Color.FromArgb(0, 60, 116);
            }
            return true;
        }

        /// <summary>
        /// Like the following ShouldSerialize methods, it returns false only when the stored
        /// COLORREF equals the listed default, which keeps unchanged colors out of the
        /// designer-generated code.
        /// </summary>
        private bool ShouldSerializeBevelLowerShade()
        {
            if (m_crBevelLowerShade == 0x808080)
            {
                return false;
            }
            return true;
        }

        private bool ShouldSerializeBevelUpperShade()
        {
            if (m_crBevelUpperShade == 0xffffff)
            {
                return false;
            }
            return true;
        }

        private bool ShouldSerializeDisabledBackColor()
        {
            if (m_crDisabledBackColor == 0xEAF4F5)
            {
                return false;
            }
            return true;
        }

        private bool ShouldSerializeDisabledBorderColor()
        {
            if (m_crDisabledBorderColor == 0xC8D0D4)
            {
                return false;
            }
            return true;
        }

        private bool ShouldSerializeDisabledForeColor()
        {
            if (m_crDisabledForeColor == 0x99A8AC)
            {
                return false;
            }
            return true;
        }

        private bool ShouldSerializeDisabledGradientColor1()
        {
            if (m_crDisabledGradientColor1 == 0xffffff)
            {
                return false;
            }
            return true;
        }

        private bool ShouldSerializeDisabledGradientColor2()
        {
            if (m_crDisabledGradientColor2 == 0xF9DED6)
            {
                return false;
            }
            return true;
        }

        private bool ShouldSerializeDisabledImageTransparentColor()
        {
            if (m_crDisabledImageTransparentColor == 0xffffff)
            {
                return false;
            }
            return true;
        }

        private bool ShouldSerializeDownBackColor()
        {
            if (m_crDownBackColor == 0xE5E5E5)
            {
                return false;
            }
            return true;
        }
    }
}
