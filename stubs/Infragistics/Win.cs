// Stand-in for the Infragistics control suite (Infragistics.Win, with the label's and scroll bar's elements):
// not the suite, only the members this project calls, doing the work of the nearest WinForms pieces.
using System;
using System.Drawing;

namespace Infragistics.Win
{
	public enum DefaultableBoolean { Default, True, False }

	public enum UIElementButtonStyle { Default, Button, Button3D, Flat, Borderless, OfficeXPToolbarButton, Office2003ToolbarButton, Office2007RibbonButton, WindowsVistaButton }

	public enum ImageBackgroundStyle { Default, Centered, Stretched, Tiled }

	/// <summary>The look of a control part: what is set on it is kept and handed to the control that shows it.</summary>
	public class Appearance
	{
		private Color foreColor = Color.Empty;
		private Color backColor = Color.Empty;
		private string textHAlign = "Default";
		private string textVAlign = "Default";

		public event EventHandler Changed;

		public Appearance()
		{
			FontData = new FontData(this);
		}

		public Color ForeColor { get { return foreColor; } set { foreColor = value; OnChanged(); } }

		public Color BackColor { get { return backColor; } set { backColor = value; OnChanged(); } }

		public ImageBackgroundStyle ImageBackgroundStyle { get; set; }

		public FontData FontData { get; }

		public int Height { get; set; }

		public string TextHAlignAsString { get { return textHAlign; } set { textHAlign = value; OnChanged(); } }

		public string TextVAlignAsString { get { return textVAlign; } set { textVAlign = value; OnChanged(); } }

		/// <summary>The WinForms alignment the two text alignment names give (centred where a name is Default).</summary>
		public ContentAlignment TextAlignment
		{
			get
			{
				int column = textHAlign == "Left" ? 0 : textHAlign == "Right" ? 2 : 1;
				int row = textVAlign == "Top" ? 0 : textVAlign == "Bottom" ? 2 : 1;
				return (ContentAlignment)(1 << (row * 4 + column));
			}
		}

		internal void OnChanged()
		{
			if (Changed != null) Changed(this, EventArgs.Empty);
		}
	}

	/// <summary>The font part of an <see cref="Appearance"/>; a change tells the appearance's control.</summary>
	public class FontData
	{
		private readonly Appearance owner;
		private float sizeInPoints;

		internal FontData(Appearance owner)
		{
			this.owner = owner;
		}

		public float SizeInPoints { get { return sizeInPoints; } set { sizeInPoints = value; owner.OnChanged(); } }
	}

	public class TextOrientationInfo { }

	public interface IUIElementCreationFilter
	{
		void AfterCreateChildElements(UIElement parent);

		bool BeforeCreateChildElements(UIElement parent);
	}

	public interface IUIElementDrawFilter { }

	public interface IToolTipItem { }

	public delegate void UIElementEventHandler(object sender, UIElementEventArgs e);

	public class UIElementEventArgs : EventArgs { }

	/// <summary>A part of a control as it is laid out: the element it sits in and the sizing info it is built from.</summary>
	public class UIElement
	{
		public UIElement ContainingElement { get; set; }

		public object SizingInfo { get; set; }
	}

	// One line of descent, so a combo element is also read as the button, editor and button area it is made of.
	public class ButtonUIElement : UIElement { }

	public class ComboBoxUIElement : ButtonUIElement { }

	public class ButtonAreaUIElement : UIElement { }

	public class ButtonInteriorUIElement : ButtonAreaUIElement { }

	public class EditorWithTextUIElement : ButtonInteriorUIElement { }

	public class EditorWithComboUIElement : EditorWithTextUIElement { }

	public class TextInfo
	{
		public Font Font { get; set; }
	}

	public class BorderInfo
	{
		public int Thickness { get; set; }
	}

	public class ButtonAreaLayoutInfo
	{
		public Rectangle Rect { get; set; }
	}
}

namespace Infragistics.Win.UltraWinLabel
{
	public class TextUIElement : UIElement
	{
		public TextOrientationInfo TextOrientation { get; set; }
	}
}

namespace Infragistics.Win.UltraWinScrollBar
{
	public class ScrollBarUIElement : UIElement { }
}
