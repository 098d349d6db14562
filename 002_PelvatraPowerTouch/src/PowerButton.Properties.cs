/*
 * Exposes the PowerButton's designer-visible settings as properties over private fields. Each
 * setter stores the new value and then usually calls DrawTheButton to repaint, but most repaint
 * only when the change shows in the current state, judged from m_bMouseIn, m_bMousePressed,
 * m_bTogglePressed and base.Enabled. Colors are packed into unsigned integers with red in the low
 * byte. The hyperlink, sound-file and margin strings are kept in native string objects that are
 * read through raw pointers and written with Module.SetString. Images and fonts are disposed by
 * the control when replaced, and the Active setter also switches the native window on or off
 * through Module.EnableWindow and adjusts TabStop.
 */
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing.Design;
using System.Reflection;
using System.Windows.Forms;
using System.Resources;
using System.Runtime.InteropServices;
using System.Runtime.Remoting;
using System.Runtime.CompilerServices;
using System.Security.Cryptography;
using System.Runtime.Versioning;

namespace Pelvatra.PowerTouch
{
	public partial class PowerButton : System.Windows.Forms.Control, IButtonControl
	{
		/// <summary>
		/// ShowFocusBorder
		/// </summary>
		[
		System.ComponentModel.Category("Border"),
		System.ComponentModel.DefaultValue(true),
		System.ComponentModel.Description("Returns/sets a Boolean value that indicates whether a dotted border is drawn inside the PowerButton object upon receiving the focus.")
		]
		public bool ShowFocusBorder
		{
			// The MarshalAs attributes on this accessor pair ask for the bool to be marshalled as
			// a single byte when crossing into native code; calls from managed code are not
			// affected by them.
			[return: MarshalAs(UnmanagedType.U1)]
			get
			{
				return m_bShowFocusBorder;
			}
			[param: MarshalAs(UnmanagedType.U1)]
			set
			{
				// Repaints on every assignment, even when the control does not have focus at the
				// time.
				m_bShowFocusBorder = value;
				DrawTheButton();
			}
		}

		/// <summary>
		/// ShowDefaultBorder
		/// </summary>
		[
		System.ComponentModel.Category("Border"),
		System.ComponentModel.DefaultValue(true),
		System.ComponentModel.Description("Returns/sets a Boolean value that indicates whether a thick border is drawn around the PowerButton object.")
		]
		public bool ShowDefaultBorder
		{
			[return: MarshalAs(UnmanagedType.U1)]
			get
			{
				return m_bShowDefaultBorder;
			}
			[param: MarshalAs(UnmanagedType.U1)]
			set
			{
				// Repaints on every assignment; unlike most settings in this file, the default
				// border has no state condition attached to its redraw.
				m_bShowDefaultBorder = value;
				DrawTheButton();
			}
		}

		/// <summary>
		/// Active
		/// </summary>
		[
		System.ComponentModel.DefaultValue(true),
		System.ComponentModel.Description("Returns/sets a Boolean value that indicates whether the PowerButton object receives events."),
		System.ComponentModel.Category("Behavior")
		]
		public unsafe bool Active
		{
			[return: MarshalAs(UnmanagedType.U1)]
			get
			{
				return m_bActive;
			}
			[param: MarshalAs(UnmanagedType.U1)]
			set
			{
				IntPtr intPtr = default(IntPtr);
				// Making the button inactive also drops any toggled-down state, so a toggle button
				// that is made active again starts released rather than returning to its old
				// pressed state.
				m_bActive = value;
				if (!m_bActive)
				{
					m_bTogglePressed = false;
				}
				// The native window and tab stop are touched only while the control is Enabled; on
				// a disabled control this setter just records the flag and repaints.
				if (base.Enabled)
				{
					// In design mode the else branch runs even for an inactive button, so the
					// window stays enabled and tab-stoppable there; only at run time does an
					// inactive button lose its tab stop and get its window disabled.
					if (!m_bActive && !base.DesignMode)
					{
						base.TabStop = false;
						// Reading base.Handle creates the window handle if it does not exist yet,
						// so setting Active before the control is shown creates its window early.
						intPtr = base.Handle;
						// The second argument carries the state: 0 is passed here for an inactive
						// button and 1 in the else branch, matching the active flag.
						Module.EnableWindow(intPtr.ToInt32(), 0);
					}
					else
					{
						// An active button, or any button in design mode, gets its tab stop back
						// here; a TabStop set to false elsewhere is overwritten as well.
						base.TabStop = true;
						intPtr = base.Handle;
						Module.EnableWindow(intPtr.ToInt32(), 1);
					}
				}
				// The repaint runs on every path, including the disabled case where the window
				// state was left alone.
				DrawTheButton();
			}
		}

		/// <summary>
		/// ClickSound
		/// </summary>
		[
		System.ComponentModel.Category("Behavior"),
		System.ComponentModel.Description("Returns/sets a sound (wav format) to be played upon clicking the PowerButton object."),
		DefaultValue(typeof(Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound), "1")
		]
		public Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound ClickSound { get => m_nClickSound; set => m_nClickSound = value; }

		/// <summary>
		/// ClickSoundFile
		/// </summary>
		[
		System.ComponentModel.Category("Behavior"),
		System.ComponentModel.DefaultValue(""),
		System.ComponentModel.Description("Returns/sets a sound file (wav format) that is played upon clicking the PowerButton object."),
		System.ComponentModel.Editor(typeof(Pelvatra.PowerTouch.WaveFileNameEditor), typeof(System.Drawing.Design.UITypeEditor))
		]
		public unsafe string ClickSoundFile => new string(*(char**)m_strClickSoundFile);

		/// <summary>
		/// MouseInForeColor
		/// </summary>
		[
		System.ComponentModel.Category("Text"),
		System.ComponentModel.Description("Returns/sets the foreground color used to display the text when the mouse moves over the PowerButton object.")
		]
		public Color MouseInForeColor
		{
			set
			{
				// Packs the color as 0x00BBGGRR: red in the low byte, green next, blue above that,
				// and alpha dropped. For example R=0x12, G=0x34, B=0x56 gives (0x5634 << 8) | 0x12
				// = 0x00563412.
				m_crMouseInForeColor = (uint)((value.B << 8 | value.G) << 8 | value.R);
				// The repaint happens only while m_bMouseIn is set; otherwise the packed value is
				// just stored until a later redraw.
				if (m_bMouseIn)
				{
					DrawTheButton();
				}
			}
		}

		/// <summary>
		/// Hyperlink
		/// </summary>
		[
		System.ComponentModel.Category("Hyperlink"),
		System.ComponentModel.DefaultValue(false),
		System.ComponentModel.Description("Returns/sets a Boolean value that determines whether the hyperlink mode is active when the PowerButton object is clicked.")
		]
		public bool Hyperlink
		{
			[return: MarshalAs(UnmanagedType.U1)]
			get
			{
				return m_bHyperlink;
			}
			[param: MarshalAs(UnmanagedType.U1)]
			set
			{
				m_bHyperlink = value;
				// Repaints on every assignment, unlike ShowHyperlink, whose setter repaints only
				// when this flag is already on.
				DrawTheButton();
			}
		}

		/// <summary>
		/// ShowHyperlink
		/// </summary>
		[
		System.ComponentModel.Category("Hyperlink"),
		System.ComponentModel.DefaultValue(false),
		System.ComponentModel.Description("Returns/sets a Boolean value that determines whether to show the HyperlinkAddress property instead of the PowerButton object text.")
		]
		public bool ShowHyperlink
		{
			[return: MarshalAs(UnmanagedType.U1)]
			get
			{
				return m_bShowHyperlink;
			}
			[param: MarshalAs(UnmanagedType.U1)]
			set
			{
				m_bShowHyperlink = value;
				// ShowHyperlink is stored in any case, but the repaint is skipped unless hyperlink
				// mode is on; turning Hyperlink on later repaints through its own setter.
				if (m_bHyperlink)
				{
					DrawTheButton();
				}
			}
		}

		/// <summary>
		/// HyperlinkAddress
		/// </summary>
		[
		System.ComponentModel.Category("Hyperlink"),
		System.ComponentModel.DefaultValue(""),
		System.ComponentModel.Description("Returns/sets the hyperlink destination address.")
		]
		public unsafe string HyperlinkAddress
		{
			get
			{
				// Reads the character pointer stored at the start of the native string object and
				// copies the characters up to the terminating null into a new managed string;
				// ClickSoundFile, MouseInSoundFile, TextMargins and ImageMargins read their values
				// the same way.
				return new string(*(char**)m_strHyperlinkAddress);
			}
			set
			{
				// The managed string is copied into unmanaged UTF-16 memory so its characters can
				// be handed to Module.SetString by pointer. That memory is freed again a few lines below.
				ushort* ptr = (ushort*)Marshal.StringToHGlobalUni(value).ToPointer();
				// Marshal.StringToHGlobalUni returns a zero pointer for a null value, so null
				// reaches Module.SetString as a null pointer with length 0 instead of being passed
				// to wcslen. Otherwise wcslen counts the characters without the terminator, so
				// "abc" passes 3.
				uint num = (uint)((ptr != null) ? Module.wcslen(ptr) : 0);
				Module.SetString((ATL.CString*)m_strHyperlinkAddress, ptr, (int)num);
				IntPtr ptr2 = default(IntPtr);
				ptr2 = new IntPtr(ptr);
				// The unmanaged copy is released only after Module.SetString has used it. Freeing it
				// earlier would hand a freed pointer to the copy.
				Marshal.FreeHGlobal(ptr2);
				// Only a visible address needs a repaint, so both Hyperlink and ShowHyperlink must
				// be on.
				if (m_bHyperlink && m_bShowHyperlink)
				{
					DrawTheButton();
				}
			}
		}

		/// <summary>
		/// XPColorScheme
		/// </summary>
		[
		System.ComponentModel.Category("Appearance"),
		System.ComponentModel.Description("Returns / sets the color scheme that is associated with the 'XPStyle' Appearance."),
		System.ComponentModel.RefreshProperties(System.ComponentModel.RefreshProperties.Repaint)
		]
		public Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme XPColorScheme { get => m_nXPColorScheme; set { m_nXPColorScheme = value; m_nCurrentXPColorScheme = GetXPColorScheme(); DrawTheButton(); } }

		/// <summary>
		/// ToggleButton
		/// </summary>
		[
		System.ComponentModel.Category("Behavior"),
		System.ComponentModel.DefaultValue(false),
		System.ComponentModel.Description("Returns / sets the color scheme that is associated with the 'XPStyle' Appearance.")
		]
		public bool ToggleButton
		{
			[return: MarshalAs(UnmanagedType.U1)]
			get
			{
				return m_bToggleButton;
			}
			[param: MarshalAs(UnmanagedType.U1)]
			set
			{
				// The value is stored before the check, so an attempt to switch toggling on while
				// Menu is true is undone on the next lines.
				m_bToggleButton = value;
				// Toggle and menu modes exclude each other. Switching ToggleButton on while
				// m_bMenu is set reverts the flag, shows an error box, and returns without
				// repainting or touching the pressed state.
				if (m_bToggleButton && m_bMenu)
				{
					m_bToggleButton = false;
					MessageBox.Show("This property is invalid if Menu property is set to True", "Pelvatra PowerButton", MessageBoxButtons.OK, MessageBoxIcon.Hand);
				}
				else
				{
					// Every accepted change, whether on or off, leaves the button released, so a
					// button that was toggled down does not stay pressed after the mode is
					// switched off.
					m_bTogglePressed = false;
					DrawTheButton();
				}
			}
		}

		/// <summary>
		/// MouseInImage
		/// </summary>
		[
		DefaultValue(typeof(Image), "None"),
		System.ComponentModel.Category("Image"),
		System.ComponentModel.Description("Returns/sets the embedded image to be displayed in the PowerButton object when the mouse moves over the PowerButton object.")
		]
		public Image MouseInImage
		{
			get
			{
				return m_imgMouseInImage;
			}
			set
			{
				// The setter disposes the previous image before replacing it, so this control owns
				// any image assigned to it. Assigning an image that is still used elsewhere leaves a
				// disposed image behind; assigning the same instance again keeps it.
				if (m_imgMouseInImage != null && m_imgMouseInImage != value)
				{
					m_imgMouseInImage.Dispose();
				}
				// Both branches assign the incoming value, so null simply clears the slot.
				if (value == null)
				{
					m_imgMouseInImage = null;
				}
				else
				{
					m_imgMouseInImage = value;
				}
				// The hover image is repainted only while m_bMouseIn is set; in other states the
				// new image is only stored.
				if (m_bMouseIn)
				{
					DrawTheButton();
				}
			}
		}

		/// <summary>
		/// Image
		/// </summary>
		[
		DefaultValue(typeof(Image), "None"),
		System.ComponentModel.Category("Image"),
		System.ComponentModel.Description("Returns/sets the embedded image to be displayed in the PowerButton object.")
		]
		public Image Image
		{
			get
			{
				return m_imgUpImage;
			}
			set
			{
				if (m_imgUpImage != null && m_imgUpImage != value)
				{
					m_imgUpImage.Dispose();
				}
				if (value == null)
				{
					m_imgUpImage = null;
				}
				else
				{
					m_imgUpImage = value;
				}
				// Unlike the other image setters, this one repaints on every assignment, whatever
				// the button's state.
				DrawTheButton();
			}
		}

		/// <summary>
		/// DisabledImage
		/// </summary>
		[
		DefaultValue(typeof(Image), "None"),
		System.ComponentModel.Category("Image"),
		System.ComponentModel.Description("Returns/sets the embedded image to be displayed in the PowerButton object when it is disabled.")
		]
		public Image DisabledImage
		{
			get
			{
				return m_imgDisabledImage;
			}
			set
			{
				if (m_imgDisabledImage != null && m_imgDisabledImage != value)
				{
					m_imgDisabledImage.Dispose();
				}
				if (value == null)
				{
					m_imgDisabledImage = null;
				}
				else
				{
					m_imgDisabledImage = value;
				}
				// Repaints only while the control is disabled; an enabled button keeps its current
				// look and just holds the new image.
				if (!base.Enabled)
				{
					DrawTheButton();
				}
			}
		}

		/// <summary>
		/// DownImage
		/// </summary>
		[
		DefaultValue(typeof(Image), "None"),
		System.ComponentModel.Category("Image"),
		System.ComponentModel.Description("Returns/sets the embedded image to be displayed in the PowerButton object when it is pressed down or toggled when the ToggleButton property is set to 'True'.")
		]
		public Image DownImage
		{
			get
			{
				return m_imgDownImage;
			}
			set
			{
				if (m_imgDownImage != null && m_imgDownImage != value)
				{
					m_imgDownImage.Dispose();
				}
				if (value == null)
				{
					m_imgDownImage = null;
				}
				else
				{
					m_imgDownImage = value;
				}
				// Either flag triggers a repaint: m_bMousePressed while the mouse holds the
				// button, or m_bTogglePressed while a toggle button stays down.
				if (m_bMousePressed || m_bTogglePressed)
				{
					DrawTheButton();
				}
			}
		}

		/// <summary>
		/// MouseInFont
		/// </summary>
		[
		System.ComponentModel.Category("Text"),
		System.ComponentModel.Description("Returns/sets the font for the text when the mouse moves over the PowerButton object.")
		]
		public Font MouseInFont
		{
			set
			{
				// The button keeps its own copy of the font passed in, as DownFont does, and disposes
				// the copy it held before; the caller's font stays with the caller.
				if (m_fntMouseInFont != null && m_fntMouseInFont != value)
				{
					m_fntMouseInFont.Dispose();
				}
				// A null value leaves the slot empty instead of cloning.
				m_fntMouseInFont = value == null ? null : (Font)value.Clone();
				if (m_bMouseIn)
				{
					DrawTheButton();
				}
			}
		}

		/// <summary>
		/// BorderStyle
		/// </summary>
		[
		System.ComponentModel.Category("Border"),
		System.ComponentModel.Description("Returns/sets the PowerButton object border style."),
		DefaultValue(typeof(Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle), "1")
		]
		public Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle BorderStyle { get => m_nBorderStyle; set { m_nBorderStyle = value; DrawTheButton(); } }

		/// <summary>
		/// DisabledFont
		/// </summary>
		[
		System.ComponentModel.Category("Text"),
		System.ComponentModel.Description("Returns/sets the font for the PowerButton object text when the PowerButton object is disabled.")
		]
		public Font DisabledFont
		{
			set
			{
				if (m_fntDisabledFont != null && m_fntDisabledFont != value)
				{
					m_fntDisabledFont.Dispose();
				}
				// The font is handled as in MouseInFont, but the repaint waits until the control
				// is disabled.
				m_fntDisabledFont = value == null ? null : (Font)value.Clone();
				if (!base.Enabled)
				{
					DrawTheButton();
				}
			}
		}

		/// <summary>
		/// DisabledForeColor
		/// </summary> 
		[
		System.ComponentModel.Category("Text"),
		System.ComponentModel.Description("Returns/sets the foreground color used to displaty the text when the PowerButton object is disabled.")
		]
		public Color DisabledForeColor
		{
			set
			{
				// Uses the same 0x00BBGGRR packing as the other color setters; white (255, 255,
				// 255) becomes 0x00FFFFFF, and any alpha in the value is lost.
				m_crDisabledForeColor = (uint)((value.B << 8 | value.G) << 8 | value.R);
				if (!base.Enabled)
				{
					DrawTheButton();
				}
			}
		}

		/// <summary>
		/// DisabledBackColor
		/// </summary>
		[
		System.ComponentModel.Category("Appearance"),
		System.ComponentModel.Description("Returns/sets the PowerButton object background fill color when the PowerButton object is disabled.")
		]
		public Color DisabledBackColor
		{
			set
			{
				// The repaint is limited to the disabled state, like the other Disabled* settings
				// in this file.
				m_crDisabledBackColor = (uint)((value.B << 8 | value.G) << 8 | value.R);
				if (!base.Enabled)
				{
					DrawTheButton();
				}
			}
		}

		/// <summary>
		/// DisabledBorderColor
		/// </summary>
		[
		System.ComponentModel.Category("Border"),
		System.ComponentModel.Description("Returns/sets the border color when the PowerButton object is disabled.")
		]
		public Color DisabledBorderColor
		{
			set
			{
				m_crDisabledBorderColor = (uint)((value.B << 8 | value.G) << 8 | value.R);
				if (!base.Enabled)
				{
					DrawTheButton();
				}
			}
		}

		/// <summary>
		/// MouseInBackColor
		/// </summary>
		[
		System.ComponentModel.Category("Appearance"),
		System.ComponentModel.Description("Returns/sets the PowerButton object background fill color when the mouse moves over the PowerButton object.")
		]
		public Color MouseInBackColor
		{
			set
			{
				m_crMouseInBackColor = (uint)((value.B << 8 | value.G) << 8 | value.R);
				// The hover background is always stored but repainted only while m_bMouseIn is
				// set.
				if (m_bMouseIn)
				{
					DrawTheButton();
				}
			}
		}

		/// <summary>
		/// MouseInBorderColor
		/// </summary>
		[
		System.ComponentModel.Category("Border"),
		System.ComponentModel.Description("Returns/sets the PowerButton object border color when the mouse moves over the PowerButton object.")
		]
		public Color MouseInBorderColor
		{
			set
			{
				m_crMouseInBorderColor = (uint)((value.B << 8 | value.G) << 8 | value.R);
				// This flag is raised on every assignment and is never cleared in this setter, so
				// even assigning a color equal to the previous one marks the hover border color as
				// custom.
				MouseInBorderColorCustom = true;
				if (m_bMouseIn)
				{
					DrawTheButton();
				}
			}
		}

		/// <summary>
		/// MouseInBorderStyle
		/// </summary>
		[
		System.ComponentModel.Category("Border"),
		System.ComponentModel.Description("Returns/sets the PowerButton object border style when the mouse moves over the PowerButton object."),
		DefaultValue(typeof(Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle), "1")
		]
		public Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle MouseInBorderStyle { get => m_nMouseInBorderStyle; set { m_nMouseInBorderStyle = value; DrawTheButton(); } }

		/// <summary>
		/// TranslucentStyle
		/// </summary>
		[
		System.ComponentModel.Category("Appearance"),
		System.ComponentModel.Description("Returns/sets the PowerButton's object translucency style."),
		DefaultValue(typeof(Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle), "0")
		]
		public Pelvatra.PowerTouch.PowerButtonEnum.asdTranslucentStyle TranslucentStyle => m_nTranslucentStyle;

		/// <summary>
		/// TranslucentLevel
		/// </summary>
		[
		System.ComponentModel.Category("Appearance"),
		System.ComponentModel.Description("Returns/sets the translucency level for the PowerButton object."),
		DefaultValue(120)
		]
		public int TranslucentLevel
		{
			get
			{
				return m_nTranslucentLevel;
			}
			set
			{
				// The level is stored as given, with no range check; a value such as 300 or -5 is
				// kept unchanged and used by the next repaint.
				m_nTranslucentLevel = value;
				DrawTheButton();
			}
		}

		/// <summary>
		/// ImageStyle
		/// </summary>
		[
		System.ComponentModel.Category("Image"),
		System.ComponentModel.Description("Returns/sets the drawing style for the embedded image in the PowerButton object."),
		DefaultValue(typeof(Pelvatra.PowerTouch.PowerButtonEnum.asdImageStyle), "0")
		]
		public Pelvatra.PowerTouch.PowerButtonEnum.asdImageStyle ImageStyle { get => m_nImageStyle; set { m_nImageStyle = value; DrawTheButton(); } }

		/// <summary>
		/// DisabledImageTransparentColor
		/// </summary>
		[
		System.ComponentModel.Category("Image"),
		System.ComponentModel.Description("Returns/sets the color that enables the blending of the embedded DisabledImage background color with the PowerButton object background color in order to provide a smooth appearance.")
		]
		public Color DisabledImageTransparentColor
		{
			set
			{
				m_crDisabledImageTransparentColor = (uint)((value.B << 8 | value.G) << 8 | value.R);
				// Repaints only when the disabled image is actually on screen: the control is
				// disabled and a DisabledImage is set.
				if (!base.Enabled && m_imgDisabledImage != null)
				{
					DrawTheButton();
				}
			}
		}

		/// <summary>
		/// DownImageTransparentColor
		/// </summary>
		[
		System.ComponentModel.Category("Image"),
		System.ComponentModel.Description("Returns/sets the color that enables the blending of the embedded DownImage background color with the PowerButton object background color in order to provide a smooth appearance.")
		]
		public Color DownImageTransparentColor
		{
			set
			{
				m_crDownImageTransparentColor = (uint)((value.B << 8 | value.G) << 8 | value.R);
				// The down state must be showing, with the mouse pressed or the toggle held down,
				// and a DownImage must exist before a repaint happens.
				if (m_bMousePressed || m_bTogglePressed)
				{
					if (m_imgDownImage != null)
					{
						DrawTheButton();
					}
				}
			}
		}

		/// <summary>
		/// MouseInImageTransparentColor
		/// </summary>
		[
		System.ComponentModel.Category("Image"),
		System.ComponentModel.Description("Returns/sets the color that enables the blending of the embedded MouseInImage background color with the PowerButton object background color in order to provide a smooth appearance.")
		]
		public Color MouseInImageTransparentColor
		{
			set
			{
				m_crMouseInImageTransparentColor = (uint)((value.B << 8 | value.G) << 8 | value.R);
				// A repaint needs both the hover state and a MouseInImage; otherwise the packed
				// color is only stored.
				if (m_bMouseIn && m_imgMouseInImage != null)
				{
					DrawTheButton();
				}
			}
		}

		/// <summary>
		/// MouseInSound
		/// </summary>
		[
		System.ComponentModel.Category("Behavior"),
		System.ComponentModel.Description("Returns/sets a sound (wav format) to be played when the mouse moves over the PowerButton object."),
		DefaultValue(typeof(Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound), "2")
		]
		public Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound MouseInSound { get => m_nMouseInSound; set => m_nMouseInSound = value; }

		/// <summary>
		/// MouseInSoundFile
		/// </summary>
		[
		System.ComponentModel.Category("Behavior"),
		System.ComponentModel.DefaultValue(""),
		System.ComponentModel.Description("Returns/sets a sound file (wav format) that is played when the mouse moves over the PowerButton object."),
		System.ComponentModel.Editor(typeof(Pelvatra.PowerTouch.WaveFileNameEditor), typeof(System.Drawing.Design.UITypeEditor))
		]
		public unsafe string MouseInSoundFile => new string(*(char**)m_strMouseInSoundFile);

		/// <summary>
		/// TextMargins
		/// </summary>
		[
		System.ComponentModel.Category("Text"),
		System.ComponentModel.DefaultValue("6;6;6;6"),
		System.ComponentModel.Description("Returns/sets in one string value the spaces, in pixel, between the left, top, right and bottom PowerButton object edges and the edges of the text characters.")
		]
		public unsafe string TextMargins
		{
			get
			{
				return new string(*(char**)m_strTextMargins);
			}
			set
			{
				// The text is copied into unmanaged memory, stored via Module.SetString, and then freed.
				// The string is stored as given, for example "6;6;6;6", without parsing or
				// validation.
				ushort* ptr = (ushort*)Marshal.StringToHGlobalUni(value).ToPointer();
				uint num = (uint)((ptr != null) ? Module.wcslen(ptr) : 0);
				Module.SetString((ATL.CString*)m_strTextMargins, ptr, (int)num);
				IntPtr ptr2 = default(IntPtr);
				ptr2 = new IntPtr(ptr);
				Marshal.FreeHGlobal(ptr2);
				// Repaints on every assignment, unlike ImageMargins, which repaints only when an
				// image is on screen.
				DrawTheButton();
			}
		}

		/// <summary>
		/// ImageMargins
		/// </summary>
		[
		System.ComponentModel.Category("Image"),
		System.ComponentModel.DefaultValue("6;6;6;6"),
		System.ComponentModel.Description("Returns/sets in one string value the spaces, in pixel, between the left, top, right and the bottom PowerButton object edges and the edges of the embedded image.")
		]
		public unsafe string ImageMargins
		{
			get
			{
				return new string(*(char**)m_strImageMargins);
			}
			set
			{
				// The value is copied into an unmanaged UTF-16 buffer as in TextMargins, with the
				// length from wcslen; a null value becomes a null pointer with length 0.
				ushort* ptr = (ushort*)Marshal.StringToHGlobalUni(value).ToPointer();
				uint num = (uint)((ptr != null) ? Module.wcslen(ptr) : 0);
				Module.SetString((ATL.CString*)m_strImageMargins, ptr, (int)num);
				// A repaint happens only if some image is on screen: the normal image in any
				// state, or the hover, pressed or disabled image while its own state holds.
				if (m_imgUpImage != null || (m_bMouseIn && m_imgMouseInImage != null) || (m_bMousePressed && m_imgDownImage != null) || (!base.Enabled && m_imgDisabledImage != null))
				{
					DrawTheButton();
				}
				// The buffer is freed after the optional redraw instead of straight after the
				// copy. It must stay alive until Module.SetString has finished with it.
				IntPtr ptr2 = default(IntPtr);
				ptr2 = new IntPtr(ptr);
				Marshal.FreeHGlobal(ptr2);
			}
		}
	}
}
