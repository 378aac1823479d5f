// Stand-in for the Infragistics control suite (Infragistics.Win): not the suite, only the members
// this project calls, doing the work of the nearest WinForms pieces.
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

		public Color ForeColor { get { return foreColor; } set { foreColor = value; OnChanged(); } }

		public Color BackColor { get { return backColor; } set { backColor = value; OnChanged(); } }

		public ImageBackgroundStyle ImageBackgroundStyle { get; set; }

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

		private void OnChanged()
		{
			if (Changed != null) Changed(this, EventArgs.Empty);
		}
	}
}
