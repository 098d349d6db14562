namespace Pelvatra.PowerTouch
{
	#if !(e_VS8)
	using System;
	using System.Collections;
	using System.ComponentModel;
	using System.ComponentModel.Design;
	using System.Drawing;
	using System.Windows.Forms;
	using System.Windows.Forms.Design;
	#endif


	#region PowerButton custom enums and delegates
   // main drawing direction enum
   enum eGradientDirection : ushort
   {
      asdGradientLeftDown = 0,
      asdGradientRightUp = 1,
      asdGradientRightDown = 2,
      asdGradientLeftUp = 3,
      asdGradientLeftRight = 4,   
      asdGradientLeftDownST = 5,
      asdGradientRightLeft = 6,
      asdGradientRightDownST = 7,
      asdGradientLeftUpST = 8,
      asdGradientRightLow = 9,
      asdGradientRightUpST = 10,
      asdGradientLeftLow = 11
   };	
	
	namespace PowerButtonEnum
	{
		// Beside the first members, the names the button's code and the forms use, each equal to
		// the member it names (DropdownList, BushDownMenu and RightClick are the split button), or a
		// value of its own where it names none of them.
		public enum asdAppearanceStyle
		{
			Office2003Style = 1,
			DefaultStyle = 0,
			asdDefault = DefaultStyle,
			Default = DefaultStyle,
			ApplicationAppearance = DefaultStyle,
			asSimpleButton = DefaultStyle,
			Clear = 2, Filled = 3, Gradient = 4, Paint = 5, asdExtraSmall = 6, asdFlatCorporateStyle = 7,
			asdMenuBarAppearance = 8, asdNoneGradient = 9, asdRaised = 10, asdWindowsXPProfessional = 11,
			asdAppearanceStyleStandard = DefaultStyle, asdAppearanceStyleXP = asdWindowsXPProfessional,
			PowerButtonStyle = DefaultStyle, XP = asdWindowsXPProfessional,
		}
		
		public enum asdBorderStyle
		{
			None = 0,
			Solid = 1,
			Dots = 2,
			Dashes = 3,
			DoubleLine = 4,
			asdBorderStyleFlat = Solid,
			asdSingle = Solid,
			asNoBorder = None, asdBorderNone = None, asdNoBorder = None, asdNoBorders = None,
			Normal = Solid, Rectangle = Solid, asdBorder = Solid, asdBorderSolid = Solid, asdStandard = Solid,
			Button = 5,
			asdBorderSingle = Solid, asdBorderStyleNone = None,
			asdFlat = Solid, Native = Button,
		}
		
		public enum asdClickSound
		{
			NoSound = 0,
			Sound1 = 1,
			Sound2 = 2,
			Custom = 99,
			asdDefaultSound = Sound1,
			Default = Sound1, Normal = Sound1,
			None = NoSound, asdNone = NoSound, asclkNoSound = NoSound, asdClickNone = NoSound, Disable = NoSound, Unavailable = NoSound,
			asdClickSoundSystem = 3,
			asdClickSoundNone = NoSound, asdClickSoundStandard = Sound1,
			asdNoYes = 4
		}

		public enum asdFlatStyle
		{
			Flat = 0,
			Popup = 1,
			Standard = 2,
			System = 3,
			XPStyle = 4,
      XPPopup = 5,
			Gradient = XPStyle,
			asdDefault = XPStyle,
			asdFlat = Flat, asdFlatNormal = Flat,
			asdStandard = Standard, asdFlatStandard = Standard,
			asdFlatOnMouseIn = Popup, asFSBorderHot = Popup,
			Opaque = 6,
			asdFlatStyleStandard = Standard,
			asdSlim = 7,
		}
		
		public enum asdGradientFillStyle
		{
			GradientStyleHorizontal = 0,
			GradientStyleVertical = 1,
			GradientStyleDiagonalDown = 2,
			GradientStyleDiagonalUp = 3,
      GradientStyleCorner = 4,
      GradientStyleXPStyle1 = 5,
      GradientStyleXPStyle2 = 6,
			asdGradientVertical = GradientStyleVertical
		}
		
		public enum asdGradientStyleVariant
		{
			GradientStyleVariant1 = 0,
			GradientStyleVariant2 = 1,
			GradientStyleVariant3 = 2,
			GradientStyleVariant4 = 3,
			asdGradientStyleVariant1 = GradientStyleVariant1,
			asdVariant2 = GradientStyleVariant2,
			Variant_2 = GradientStyleVariant2,
			Diagonal = 4, Haze = 5, Mirror = 6, Pulse = 7, asGSTLinearUp = 8, asdDoped = 9, asdDownMenuBarVariant = 10,
			asdFromTopLeftToBottomRight = 11, asdLightInnerEdge = 12, asdReverse = 13, asdVertVariantTopUp = 14,
			asdGradientStyleVariantInner = 15, asdGradientVertical = 16,
			asdSecondaryHorizontal = 17, Reversed = asdReverse,
		}
		
		public enum asdImageEffect
		{
			NoEffect = 0,
			Popup = 1,
			Lighter = 2,
			Darker = 3,
			asdSimilarToWindows = 4,
			asdImageEffectNone = NoEffect,
			asdAdjustedPosition = Popup,
			Default = NoEffect,
			asMoveDown = Popup, asdMoveDown = Popup, asdPush = Popup, asdRaise = Popup, whenMouseOver_ImageRelief = Popup,
			Brightness = Lighter, asdBrightenEffect = Lighter, asdImageBrighten = Lighter, asdImageLighten = Lighter, asdLighten = Lighter,
			asdDarken = Darker, asdDarkenEffect = Darker,
			FadeAlpha = 5, MoveDown1px_Right1px_FadeAlpha = 6, Sharpen = 7, Smooth = 8, Underline = 9, asUnderLine = Underline,
			Zoom = 10, asdZoom = Zoom, asdGrayscale = 11, asdShrink = 12, whenMouseDown_ImageDisabled = 13,
			asdImageEffectHotLight = Lighter, asdImageEffectSharpen = Sharpen, asdImageEffectDrop = 14, asdImageEffectRotateHorizontal = 15,
			asdLighter = Lighter, Brighter = Lighter, asdCombination = 16,
		}
		
		public enum asdTranslucentStyle
		{
			NoTranslucent = 0,
			All = 1,
			Background = 2,
			asdTranslucentNone = NoTranslucent
		}
		
		public enum asdImageStyle
		{
			Normal = 0,
			Stretched = 1,
			asdImageStyle3D = 2,
			FixedSizeProportionate = Normal,
			asdImageTopLeft = Normal
		}
		
		public enum asdMenuButtonStyle
		{
			PushButtonAndDropdownMenu = 0,
			DropdownMenu = 1,
			asdStyle3 = 2,
			DropdownList = PushButtonAndDropdownMenu,
			BushDownMenu = PushButtonAndDropdownMenu,
			RightClick = PushButtonAndDropdownMenu,
			asdDefault = PushButtonAndDropdownMenu, SplitButton = PushButtonAndDropdownMenu, asdSeparateMenuButton = PushButtonAndDropdownMenu,
			PullDownMenu = DropdownMenu, asMenuButton = DropdownMenu,
			Bar = 3, Triangle = 4, asdSmall = 5,
			asdMenuButtonStyleRegular = PushButtonAndDropdownMenu, asdMenuButtonStyleUpDown = 6,
			asdDropDownButton = DropdownMenu
		}
		
		public enum asdXPColorScheme
		{
			Blue = 0,
			OliveGreen = 1,
			Silver = 2,
			AutoDetect = 3,
			asdDefault = AutoDetect,
			Default = AutoDetect,
			Color_Normal = Blue, XPDefault = Blue, asXPBlue = Blue, asdBlue = Blue,
			None = 4, asdNone = None, asdXPNone = None, xpcNone = None, asdNoXPCorporateScheme = None,
			asdXPBlue = Blue, asdXPColorSchemeBlue = Blue, Normal = Blue
		}
		
		// Bevel is a width in pixels; not caring about it leaves the button's own width.
		public enum asdBevel
		{
			asDontCare = 1
		}

		public enum asdMenuAlignment
		{
			LeftAligned = 0,
			RightAligned = 1
		}
      
      // delegates
	   public delegate void MenuDroppedHandler(object sender, bool State);
	   public delegate void MenuButtonPressedHandler(object sender);
	   public delegate void ButtonToggledEventHandler(object sender, bool State);
      public delegate void WhileMouseDownEventHandler(object sender);
      
      public delegate void MenuItemClickHandler(object sender, EventArgs e);
	   public delegate void MenuItemSelectHandler(object sender, EventArgs e);
	   public delegate void MenuItemDisposedHandler(object sender, EventArgs e);
	}	
	#endregion

	#region PowerButton Designer
	public class PowerButtonDesigner : ControlDesigner
	{
		public PowerButtonDesigner()
		{
		}
		
		public override ICollection AssociatedComponents
		{
			get 
			{
				PowerButton	powerButton = (PowerButton)Control;

				ICollection collectionAll = new System.Collections.ArrayList();

				CopySubItems(powerButton.MenuItems, (System.Collections.ArrayList)collectionAll);

				return collectionAll;
			}
		}
		
		private void CopySubItems(PowerButtonMenuItemCollection col, System.Collections.ArrayList items)
		{
			foreach (PowerButtonMenuItem item in col)
			{
				CopySubItems(item.MenuItems, items);
				items.Add(item);
			}
		}
	}
	#endregion

	public partial class PowerButton : System.Windows.Forms.Control, System.Windows.Forms.IButtonControl
	{
		private bool ShouldSerializeDownBorderColor()
		{
			return !(m_crDownBorderColor == 7617536);
		}

		private bool ShouldSerializeDownForeColor()
		{
			return !(m_crDownForeColor == 16777215);
		}

		private bool ShouldSerializeDownGradientColor1()
		{
			return !(m_crDownGradientColor1 == 16777215);
		}

		private bool ShouldSerializeDownGradientColor2()
		{
			return !(m_crDownGradientColor2 == 16375510);
		}

		private bool ShouldSerializeDownImageTransparentColor()
		{
			return !(m_crDownImageTransparentColor == 16777215);
		}

		private bool ShouldSerializeGradientColor1()
		{
			return !(m_crGradientColor1 == 16777215);
		}

		private bool ShouldSerializeGradientColor2()
		{
			return !(m_crGradientColor2 == 16375510);
		}

		private bool ShouldSerializeImageTransparentColor()
		{
			return !(m_crImageTransparentColor == 16777215);
		}

		private bool ShouldSerializeMouseInBackColor()
		{
			return !(m_crMouseInBackColor == 12767700);
		}

		private bool ShouldSerializeMouseInBorderColor()
		{
			return !(m_crMouseInBorderColor == 7617536);
		}

		private bool ShouldSerializeMouseInForeColor()
		{
			return !(m_crMouseInForeColor == 0);
		}

		private bool ShouldSerializeMouseInGradientColor1()
		{
			return !(m_crMouseInGradientColor1 == 16777215);
		}

		private bool ShouldSerializeMouseInGradientColor2()
		{
			return !(m_crMouseInGradientColor2 == 16375510);
		}

		private bool ShouldSerializeMouseInImageTransparentColor()
		{
			return !(m_crMouseInImageTransparentColor == 16777215);
		}

		private bool ShouldSerializeMenuBackColor()
		{
			return m_crMenuBackColor != Color.FromArgb(246, 246, 246);
		}

		private bool ShouldSerializeMenuButtonTriangleColor()
		{
			return !(m_crMenuButtonTriangleColor == 0);
		}

		private bool ShouldSerializeMenuForeColor()
		{
			return m_crMenuForeColor != Color.FromArgb(0, 0, 0);
		}

		private bool ShouldSerializeMenuSelectionBackColor()
		{
			return m_crMenuSelectionBackColor != Color.FromArgb(255, 238, 194);
		}

		private bool ShouldSerializeMenuSelectionForeColor()
		{
			return m_crMenuSelectionForeColor != Color.FromArgb(255, 255, 255);
		}

		private bool ShouldSerializeMenuSeparatorColor()
		{
			return m_crMenuSeparatorColor != Color.FromArgb(106, 140, 203);
		}

		private bool ShouldSerializeMenuSidebarColor()
		{
			return m_crMenuSidebarColor != Color.FromArgb(153, 187, 234);
		}

		private bool ShouldSerializeMenuFont()
		{

			if (m_fntMenuFont.Name != "Microsoft Sans Serif"
				|| m_fntMenuFont.Strikeout == true
				|| m_fntMenuFont.Bold == true
				|| m_fntMenuFont.Size != 8.25
				|| m_fntMenuFont.Underline == true
				|| m_fntMenuFont.Italic == true
				|| m_fntMenuFont.GdiVerticalFont == true
				|| m_fntMenuFont.Unit != System.Drawing.GraphicsUnit.Point )
				
				return true;
			else
				return false;

		}

		private bool ShouldSerializeMouseInFont()
		{

			if (m_fntMouseInFont.Name != "Microsoft Sans Serif"
				|| m_fntMouseInFont.Strikeout == true
				|| m_fntMouseInFont.Bold == true
				|| m_fntMouseInFont.Size != 8.25
				|| m_fntMouseInFont.Underline == true
				|| m_fntMouseInFont.Italic == true
				|| m_fntMouseInFont.GdiVerticalFont == true
				|| m_fntMouseInFont.Unit != System.Drawing.GraphicsUnit.Point )
				
				return true;
			else
				return false;
		}

		private bool ShouldSerializeDownFont()
		{
			
			if (m_fntDownFont.Name != "Microsoft Sans Serif"
				|| m_fntDownFont.Strikeout == true
				|| m_fntDownFont.Bold == true
				|| m_fntDownFont.Size != 8.25
				|| m_fntDownFont.Underline == true
				|| m_fntDownFont.Italic == true
				|| m_fntDownFont.GdiVerticalFont == true
				|| m_fntDownFont.Unit != System.Drawing.GraphicsUnit.Point )
				
				return true;
			else
				return false;
		}

		private bool ShouldSerializeDisabledFont()
		{
			
			if (m_fntDisabledFont.Name != "Microsoft Sans Serif"
				|| m_fntDisabledFont.Strikeout == true
				|| m_fntDisabledFont.Bold == true
				|| m_fntDisabledFont.Size != 8.25
				|| m_fntDisabledFont.Underline == true
				|| m_fntDisabledFont.Italic == true
				|| m_fntDisabledFont.GdiVerticalFont == true
				|| m_fntDisabledFont.Unit != System.Drawing.GraphicsUnit.Point )
				
				return true;
			else
				return false;
		}

	}  // PowerButton class declaration

}  // Namespace declaration
