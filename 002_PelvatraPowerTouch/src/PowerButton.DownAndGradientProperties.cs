using System.ComponentModel;
using System.Drawing;

namespace Pelvatra.PowerTouch
{
#pragma warning disable CA1709
    public partial class PowerButton : System.Windows.Forms.Control, System.Windows.Forms.IButtonControl
#pragma warning restore CA1709
    {
        #region Public properties
		
        /// <summary>
        /// This property returns/sets a Boolean value that indicates whether the "MouseIn" properties are enabled or not.
        /// MouseIn properties are:
        /// MouseInBackColor
        /// MouseInBorderColor
        /// MouseInBorderStyle
        /// MouseInForeColor
        /// MouseInFont
        /// See also DownProperties, DisabledProperties
        /// </summary>
        [DefaultValue(true)]
        [Category("Behavior")]
        [Description("Returns/sets a Boolean value that indicates whether 'MouseIn' properties are enabled and active.")]
        public bool EnableMouseInProperties {
            set {
                this.m_bEnableMouseInProperties = value;
                // Repaints only while the pointer is over the button, because that is the only
                // time the MouseIn properties affect the look.
                if (this.m_bMouseIn)
					DrawTheButton();
            }
            get { return this.m_bEnableMouseInProperties; }
        }

        /// <summary>
        /// This property returns/sets a Boolean value that indicates whether the "Down" properties are enabled or not. 
        /// Down properties are:
        /// DownBackColor
        /// DownBorderColor
        /// DownBorderStyle
        /// DownForeColor
        /// DownFont
        /// See also MouseInProperties, DisabledProperties
        /// </summary>
        [DefaultValue(true)]
        [Category("Behavior")]
        [Description("Returns/sets a Boolean value that indicates whether 'Down' properties are enabled and active.")]
        public bool EnableDownProperties {
            set {
                this.m_bEnableDownProperties = value;
                // Repaints only while the down look is visible, either from a mouse press or from
                // the toggle being latched down.
                if (this.m_bMousePressed || this.m_bTogglePressed)
					DrawTheButton();
            }
            get { return this.m_bEnableDownProperties; }
        }

        /// <summary>
        /// This property returns/sets a Boolean value that indicates whether the "Disabled" properties are enabled or not.
        /// Disabled properties are:
        /// DisabledBackColor
        /// DisabledBorderColor
        /// DisabledBorderStyle
        /// DisabledForeColor
        /// DisabledFont
        /// See also MouseInProperties, DownProperties
        /// </summary>
        [DefaultValue(true)]
        [Category("Behavior")]
        [Description("Returns/sets a Boolean value that indicates whether 'Disabled' properties are enabled and active.")]
        public bool EnableDisabledProperties {
            set {
                this.m_bEnableDisabledProperties = value;
                // The Disabled properties only show while the control is disabled, so an enabled
                // button is not repainted.
                if( !this.Enabled )
					DrawTheButton();
            }
            get { return this.m_bEnableDisabledProperties; }
        }

        /// <summary>
        /// This property returns/sets a Boolean value that indicates whether a PowerButton object will wrap automatically when its text cannot fit into one line.
        /// </summary>
        [DefaultValue(false)]
        [Category("Text")]
        [Description("Returns/sets a Boolean value that indicates whether the PowerButton object text will wrap automatically when there is more text than can fit on a single line.")]
        public bool TextWrap {
            set
            {
                this.m_bTextWrap = value;
                // Wrapping changes the text layout in every state, so the button is always
                // repainted.
                DrawTheButton();
            }
            get { return this.m_bTextWrap; }
        }
        
        /// <summary>
        /// This property returns/sets the border style of the PowerButton object.
        /// If the ToggleButton property is set to 'True', this property controls the border style of the PowerButton object when it is in the down position.
        /// </summary>
		[DefaultValue(PowerButtonEnum.asdBorderStyle.asdBorderStyleFlat)]
        [Category("Border")]
        [Description("Returns/sets the PowerButton object border style when the PowerButton object is pressed down or toggled when  the ToggleButton property is set to 'True'.")]
		public PowerButtonEnum.asdBorderStyle DownBorderStyle { get { return this.m_nDownBorderStyle; } set { this.m_nDownBorderStyle = value; DrawTheButton(); } }

        /// <summary>
        /// This property returns/sets the font for the text of the PowerButton object.
        /// If the ToggleButton property is set to 'True', this property controls the font when the PowerButton object is in the down position.
        /// </summary>
        [Category("Text")]
        [Description("Returns/sets the font for the text when the PowerButton object is pressed down or toggled when the ToggleButton property is set to 'True'.")]
        public Font DownFont {
            set {
                // The setter keeps its own copy of the font passed in and disposes the copy it held
                // before, so the button owns its DownFont. Assigning the stored instance again
                // keeps it as it is. Null is accepted and only skips the dispose on the next set.
                if( object.ReferenceEquals(this.m_fntDownFont, value) )
					return;
                if( this.m_fntDownFont != null )
					this.m_fntDownFont.Dispose();
                this.m_fntDownFont = value == null ? null : (Font)value.Clone();
                // A redraw is only needed while the down look is showing: during a mouse press, or
                // while a toggle button is latched down.
                if( this.m_bMousePressed || (this.m_bToggleButton && this.m_bTogglePressed) )
					DrawTheButton();
            }
        }

        /// <summary>
        /// This property returns/sets the PowerButton object background fill color.
        /// If the ToggleButton property is set to 'True', this property controls the background fill color of the PowerButton object when it is in the down position.
        /// </summary>
        [Category("Appearance")]
        [Description("Returns/sets the PowerButton object background fill color when the PowerButton object is pressed down or toggled in case the ToggleButton property is set to 'True'.")]
        public Color DownBackColor {
            set {
				// Packs the colour as 0x00BBGGRR, with red in the low byte, and drops alpha. For
				// example, R=0x12, G=0x34, B=0x56 gives 0x00563412. Every colour setter below uses
				// the same packing, so the stored values can only be compared in this layout.
				this.m_crDownBackColor = (uint)(value.R | (value.G << 8) | (value.B << 16));
                if( this.m_bMousePressed || this.m_bTogglePressed )
					DrawTheButton();
            }
        }

        /// <summary>
        /// This property returns/sets the border color of the PowerButton object.
        /// If the ToggleButton property is set to 'True', this property controls the border color when the PowerButton object is in the down position.
        /// </summary>
        [Category("Border")]
        [Description("Returns/sets the PowerButton object border color when the PowerButton object is pressed down or toggled in case the ToggleButton property is set to 'True'.")]
        public Color DownBorderColor {
            set {
                this.m_crDownBorderColor = (uint)(value.R | (value.G << 8) | (value.B << 16));
                // Records that the border colour was set explicitly, so a custom value is told
                // apart from an unset one.
                this.DownBorderColorCustom = true;
                if(this.m_bMousePressed || this.m_bTogglePressed)
					DrawTheButton();
            }
        }

        /// <summary>
        /// This property returns/sets the foreground color used to display text and graphics in the PowerButton object.
        /// If the ToggleButton property is set to 'True', this property controls the foreground color of the PowerButton object when it is in the down position.
        /// </summary>
        [Category("Text")]
        [Description("Returns/sets the foreground color used to display the text when the PowerButton object is pressed down or toggled when the ToggleButton property is set to 'True'.")]
        public Color DownForeColor {
            set {
                this.m_crDownForeColor = (uint)(value.R | (value.G << 8) | (value.B << 16));
                if(this.m_bMousePressed || this.m_bTogglePressed)
					DrawTheButton();
            }
        }

        /// <summary>
        /// This property returns/sets a Boolean value that indicates whether the PowerButton object will produce a gradient effect.
        /// See also the DownGradient, DisabledGradient and MouseInGradient properties.
        /// </summary>
        [DefaultValue(false)]
        [Category("Gradient")]
        [Description("Returns/sets a Boolean value that indicates whether the PowerButton object produces a gradient effect.")]
        public bool Gradient {
            set
            {
                this.m_bGradient = value;
                // Turning the gradient on or off re-runs the second-colour reset for this state
                // before the unconditional redraw, so the repaint uses the colour the reset leaves
                // in place.
                ResetGradientColor2ForXPStyle2();						
                this.DrawTheButton();
            }
            get { return this.m_bGradient; }
        }

        /// <summary>
        /// This property returns/sets a Boolean value that indicates whether the PowerButton object will produce a gradient effect when it is disabled.
        /// </summary>
        [DefaultValue(false)]
        [Category("Gradient")]
        [Description("Returns/sets a Boolean value that indicates whether the PowerButton object produces a gradient effect when it is disabled.")]
        public bool DisabledGradient {
            set
            {
                this.m_bDisabledGradient = value;
                ResetDisabledGradientColor2ForXPStyle2();
                // Both conditions are needed: the disabled gradient only shows when the Disabled
                // properties are enabled and the control is actually disabled.
                if ( this.m_bEnableDisabledProperties && !this.Enabled )
					DrawTheButton();
            }
            get { return this.m_bDisabledGradient; }
        }

        /// <summary>
        /// This property returns/sets a Boolean value that indicates whether the PowerButton object will produce a gradient effect when the mouse is over it.
        /// </summary>
        [DefaultValue(false)]
        [Category("Gradient")]
        [Description("Returns/sets a Boolean value that indicates whether the PowerButton object produces a gradient effect when the mouse moves over it.")]
        public bool MouseInGradient {
            set
            {
                this.m_bMouseInGradient = value;
				ResetMouseInGradientColor2ForXPStyle2();
				// No repaint in design mode here; there the mouse-in state is not shown live.
				if ( !this.DesignMode && this.m_bEnableMouseInProperties && this.m_bMouseIn )
					DrawTheButton();
            }
            get { return this.m_bMouseInGradient; }
        }

        /// <summary>
        /// This property returns/sets a Boolean value that indicates whether the PowerButton object will produce a gradient effect when it is pressed down.
        /// If the ToggleButton property is set to 'True', this property controls the production of a gradient effect when the PowerButton object is in the down position.
        /// </summary>
        [DefaultValue(false)]
        [Category("Gradient")]
        [Description("Returns/sets a Boolean value that indicates whether the PowerButton object produces a gradient effect when it is pressed down.")]
        public bool DownGradient {
            set
            {
                this.m_bDownGradient = value;
                ResetDownGradientColor2ForXPStyle2();
                // Skipped in design mode. Otherwise the button repaints only when the Down
                // properties are enabled and it is currently pressed or toggled down.
                if ( !this.DesignMode && this.m_bEnableDownProperties )
					if( this.m_bMousePressed || this.m_bTogglePressed )
						DrawTheButton();
            }
            get { return this.m_bDownGradient; }
        }

        /// <summary>
        /// This property returns/sets the first gradient color of the PowerButton object.
        /// </summary>
        [Category("Gradient")]
        [Description("Returns/sets the PowerButton object gradient color 1.")]
        public Color GradientColor1 {
            set
            {
                // The colour is stored whether or not a gradient is on; a redraw happens only when
                // IsGradientEnabled() says the gradient is in use, so changing a colour while the
                // gradient is off stays invisible until it is turned on.
                this.m_crGradientColor1 = (uint)(value.R | (value.G << 8) | (value.B << 16));
                if ( IsGradientEnabled() )
					DrawTheButton();
            }
        }

        /// <summary>
        /// This property returns/sets the second gradient color of the PowerButton object.
        /// </summary>
        [Category("Gradient")]
        [Description("Returns/sets the PowerButton object gradient color 2.")]
        public Color GradientColor2 {
            set
            {
                // The reset runs before the new value is stored, so the assignment below always
                // wins over whatever the reset writes into the second gradient colour. Moving the
                // reset after the assignment would let it overwrite the caller's value.
                ResetGradientColor2ForXPStyle2();
				this.m_crGradientColor2 = (uint)(value.R | (value.G << 8) | (value.B << 16));
                if ( IsGradientEnabled() )
					DrawTheButton();
            }
        }

        /// <summary>
        /// This property returns/sets the first gradient color of the PowerButton object when it is disabled.
        /// </summary>
        [Category("Gradient")]
        [Description("Returns/sets the gradient color 1 when the PowerButton object is disabled.")]
        public Color DisabledGradientColor1 {
            set
            {
				this.m_crDisabledGradientColor1 = (uint)(value.R | (value.G << 8) | (value.B << 16));
                if ( IsDisabledGradientEnabled() )
					DrawTheButton();
            }
        }

        /// <summary>
        /// This property returns/sets the second gradient color of the PowerButton object when it is disabled.
        /// </summary>
        [Category("Gradient")]
        [Description("Returns/sets the gradient color 2 when the PowerButton object is disabled.")]
        public Color DisabledGradientColor2 {
            set
            {
                // Reset before the store for the same reason as GradientColor2: the value set here
                // must not be overwritten by the reset.
                ResetDisabledGradientColor2ForXPStyle2();
                this.m_crDisabledGradientColor2 = (uint)(value.R | (value.G << 8) | (value.B << 16));
                if ( IsDisabledGradientEnabled() )
					DrawTheButton();
            }
        }

        /// <summary>
        /// This property returns/sets the first gradient color of the PowerButton object when the mouse moves over it.
        /// </summary>
        [Category("Gradient")]
        [Description("Returns/sets the gradient color 1 when the mouse moves over the PowerButton object.")]
        public Color MouseInGradientColor1 {
            set
            {
                this.m_crMouseInGradientColor1 = (uint)(value.R | (value.G << 8) | (value.B << 16));
                if ( IsMouseInGradientEnabled() )
					DrawTheButton();
            }
        }

        /// <summary>
        /// This property returns/sets the second gradient color of the PowerButton object when the mouse moves over it.
        /// </summary>
        [Category("Gradient")]
        [Description("Returns/sets the gradient color 2 when the mouse moves over the PowerButton object.")]
        public Color MouseInGradientColor2 {
            set
            {
                // Reset before the store so that the assigned mouse-in colour survives the reset.
                ResetMouseInGradientColor2ForXPStyle2();
                this.m_crMouseInGradientColor2 = (uint)(value.R | (value.G << 8) | (value.B << 16));
                if ( IsMouseInGradientEnabled() )
					DrawTheButton();
            }
        }

        /// <summary>
        /// This property returns/sets the first gradient color of the PowerButton object when it is pressed down.
        /// </summary>
        [Category("Gradient")]
        [Description("Returns/sets the gradient color 1 when the PowerButton object is pressed down.")]
        public Color DownGradientColor1 {
            set
            {
                this.m_crDownGradientColor1 = (uint)(value.R | (value.G << 8) | (value.B << 16));
                if ( IsDownGradientEnabled() )
					DrawTheButton();
            }
        }

        /// <summary>
        /// This property returns/sets the second gradient color of the PowerButton object when it is pressed down.
        /// </summary>
        [Category("Gradient")]
        [Description("Returns/sets the gradient color 2 when the PowerButton object is pressed down.")]
        public Color DownGradientColor2 {
            set
            {
                // Reset before the store so that the assigned down colour survives the reset.
                ResetDownGradientColor2ForXPStyle2();
                this.m_crDownGradientColor2 = (uint)(value.R | (value.G << 8) | (value.B << 16));
                if ( IsDownGradientEnabled() )
					DrawTheButton();
            }
        }
        
        /// <summary>
        /// This property returns/sets the PowerButton object gradient style.
        /// </summary>
		[DefaultValue(PowerButtonEnum.asdGradientFillStyle.asdGradientVertical)]
        [Category("Gradient")]
        [Description("Returns/sets the PowerButton object gradient style.")]
		public PowerButtonEnum.asdGradientFillStyle GradientStyle { get { return this.m_nGradientStyle; } }

        /// <summary>
        /// This property returns/sets the gradient style of the PowerButton object when it is disabled.
        /// </summary>
		[DefaultValue(PowerButtonEnum.asdGradientFillStyle.asdGradientVertical)]
        [Category("Gradient")]
        [Description("Returns/sets the gradient style when the PowerButton object is disabled.")]
		public PowerButtonEnum.asdGradientFillStyle DisabledGradientStyle { get { return this.m_nDisabledGradientStyle; } }

        /// <summary>
        /// This property returns/sets the gradient style of the PowerButton object when the mouse moves over it.
        /// </summary>
		[DefaultValue(PowerButtonEnum.asdGradientFillStyle.asdGradientVertical)]
        [Category("Gradient")]
        [Description("Returns/sets the gradient style when the mouse moves over the PowerButton object.")]
		public PowerButtonEnum.asdGradientFillStyle MouseInGradientStyle { get { return this.m_nMouseInGradientStyle; } }
        
        /// <summary>
        /// This property returns/sets the gradient style of the PowerButton object when the PowerButton object is pressed down.
        /// </summary>
		[DefaultValue(PowerButtonEnum.asdGradientFillStyle.asdGradientVertical)]
        [Category("Gradient")]
        [Description("Returns/sets the gradient style when the PowerButton object is pressed down.")]
		public PowerButtonEnum.asdGradientFillStyle DownGradientStyle { get { return this.m_nDownGradientStyle; } }
        
        /// <summary>
        /// This property returns/sets the gradient variant style of the PowerButton object.
        /// </summary>
		[DefaultValue(PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariant1)]
        [Category("Gradient")]
        [Description("Returns/sets the PowerButton object  gradient style variant.")]
		public PowerButtonEnum.asdGradientStyleVariant GradientStyleVariant { get { return this.m_nGradientStyleVariant; } }

        /// <summary>
        /// This property returns/sets the gradient variant style of the PowerButton object when it is disabled.
        /// </summary>
		[DefaultValue(PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariant1)]
        [Category("Gradient")]
        [Description("Returns/sets the gradient style variant when the PowerButton object is pressed down object.")]
		public PowerButtonEnum.asdGradientStyleVariant DisabledGradientStyleVariant { get { return this.m_nDisabledGradientStyleVariant; } }
        
        /// <summary>
        /// This property returns/sets the gradient variant style of the PowerButton object when the mouse moves over the PowerButton.
        /// </summary>
		[DefaultValue(PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariant1)]
        [Category("Gradient")]
        [Description("Returns/sets the gradient style variant when the mouse moves over the PowerButton object.")]
		public PowerButtonEnum.asdGradientStyleVariant MouseInGradientStyleVariant { get { return this.m_nMouseInGradientStyleVariant; } }
        
        /// <summary>
        /// This property returns/sets the gradient variant style of the PowerButton object when the PowerButton object is pressed down.
        /// </summary>
		[DefaultValue(PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariant1)]
        [Category("Gradient")]
        [Description("Returns/sets the gradient style variant when the PowerButton object is pressed down object.")]
		public PowerButtonEnum.asdGradientStyleVariant DownGradientStyleVariant { get { return this.m_nDownGradientStyleVariant; } set { this.m_nDownGradientStyleVariant = value; DrawTheButton(); } }
        
        /// <summary>
        /// This property returns/sets the drawing style used for the PowerButton object embedded MouseInImage.
        /// </summary>
		[DefaultValue(PowerButtonEnum.asdImageStyle.asdImageStyle3D)]
        [Category("Image")]
        [Description("Returns/sets the drawing style for the embedded MouseInImage in the PowerButton object.")]
		public PowerButtonEnum.asdImageStyle MouseInImageStyle { get { return this.m_nMouseInImageStyle; } }
        /// <summary>
        /// This property returns/sets the drawing style used for the PowerButton object embedded DownImage.
        /// </summary>
		[DefaultValue(PowerButtonEnum.asdImageStyle.asdImageStyle3D)]
        [Category("Image")]
        [Description("Returns/sets the drawing style for the embedded DownImage in the PowerButton object.")]
		public PowerButtonEnum.asdImageStyle DownImageStyle { get { return this.m_nDownImageStyle; } }

        /// <summary>
        /// This property returns/sets the drawing style used for the PowerButton object embedded DisabledImage.
        /// </summary>
		[DefaultValue(PowerButtonEnum.asdImageStyle.asdImageStyle3D)]
        [Category("Image")]
        [Description("Returns/sets the drawing style for the embedded DisabledImage in the PowerButton object.")]
		public PowerButtonEnum.asdImageStyle DisabledImageStyle { get { return this.m_nDisabledImageStyle; } }
        
        /// <summary>
        /// This property returns/sets the effect applied on the PowerButton object embedded image when the PowerButton object is pressed down.
        /// If the ToggleButton property is set to 'True, this property controls the image effect when the PowerButton object is in the down position.
        /// </summary>
		[DefaultValue(PowerButtonEnum.asdImageEffect.asdImageEffectNone)]
        [Category("Image")]
        [Description("Returns/sets the effect applied on the PowerButton object embedded image when the PowerButton object is pressed down or toggled when the ToggleButton property is set to 'True'.")]
		public PowerButtonEnum.asdImageEffect ImageEffectWhenMouseDown { get { return this.m_nImageEffectWhenMouseDown; } set { this.m_nImageEffectWhenMouseDown = value; } }

        /// <summary>
        /// This property returns/sets the effect applied on the PowerButton embedded image when the mouse moves over the PowerButton.
        /// </summary>
		[DefaultValue(PowerButtonEnum.asdImageEffect.asdImageEffectNone)]
        [Category("Image")]
        [Description("Returns/sets the effect applied on the PowerButton object embedded image when the mouse moves over the PowerButton object.")]
		public PowerButtonEnum.asdImageEffect ImageEffectWhenMouseOver { get { return this.m_nImageEffectWhenMouseOver; } set { this.m_nImageEffectWhenMouseOver = value; } }

        /// <summary>
        /// This property returns/sets the corner style of PowerButton corners as one string value in one row
        /// </summary>
        [DefaultValue("0;0;0;0")]
        [Category("Appearance")]
        [Description("Returns/sets in one string value the corner style for all the PowerButton object corners.")]
        public unsafe string CornerStyle {
            get
            {
                // Reads the stored value as a pointer to a pointer to a null-terminated UTF-16
                // buffer and copies it into a new managed string; the field must hold a valid
                // address of such a buffer, or this read faults. The default is "0;0;0;0", one
                // value per corner separated by semicolons.
                return new string(*(char**)this.m_strCornerStyle);
            }
            set
            {
                SetCString(this.m_strCornerStyle, value);
                DrawTheButton();
            }
        }

        /// <summary>
        /// This property returns/sets the corner rounding level of PowerButton corners as one string value in one row
        /// </summary>
        [DefaultValue("1;1;1;1")]
        [Category("Appearance")]
        [Description("Returns/sets in one string value the corner rounding level for all the PowerButton object corners.")]
        public unsafe string CornerRoundingLevel {
            get
            {
                // Same double dereference as CornerStyle: the field must point at a pointer to a
                // null-terminated UTF-16 buffer. The default "1;1;1;1" gives one rounding level
                // per corner, separated by semicolons.
                return new string(*(char**)this.m_strCornerRoundingLevel);
            }
            set
            {
                SetCString(this.m_strCornerRoundingLevel, value);
                DrawTheButton();
            }
        }

        #endregion
    }
}
