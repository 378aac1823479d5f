// Stand-in for the Infragistics control suite (Infragistics.Win.Misc): not the suite, only the members
// this project calls, each doing the work of the nearest WinForms control.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.Misc
{
	/// <summary>A push button whose look comes from an <see cref="Infragistics.Win.Appearance"/>.</summary>
	public class UltraButton : Button
	{
		private Appearance appearance;

		public UltraButton()
		{
			Appearance = new Appearance();
		}

		public Appearance Appearance
		{
			get { return appearance; }
			set
			{
				if (appearance != null) appearance.Changed -= OnAppearanceChanged;
				appearance = value ?? new Appearance();
				appearance.Changed += OnAppearanceChanged;
				OnAppearanceChanged(appearance, System.EventArgs.Empty);
			}
		}

		public UIElementButtonStyle ButtonStyle { get; set; }

		public bool UseAppStyling { get; set; }

		public DefaultableBoolean UseOsThemes { get; set; }

		// The colours last taken from the appearance: an appearance colour set back to Empty
		// resets only those, and leaves a colour set on the button itself.
		private Color appliedForeColor, appliedBackColor;

		private void OnAppearanceChanged(object sender, System.EventArgs e)
		{
			if (!appearance.ForeColor.IsEmpty) ForeColor = appliedForeColor = appearance.ForeColor;
			else if (!appliedForeColor.IsEmpty) { if (ForeColor == appliedForeColor) ResetForeColor(); appliedForeColor = Color.Empty; }
			if (!appearance.BackColor.IsEmpty) BackColor = appliedBackColor = appearance.BackColor;
			else if (!appliedBackColor.IsEmpty) { if (BackColor == appliedBackColor) ResetBackColor(); appliedBackColor = Color.Empty; }
			TextAlign = appearance.TextAlignment;
		}
	}

	public class UltraDropDownButton : Button { }

	public class UltraPanel : Panel { }

	public class UltraGroupBox : GroupBox { }

	public class UltraExpandableGroupBox : GroupBox { }

	public class UltraExpandableGroupBoxPanel : Panel { }

	public class UltraPopupControlContainer : System.ComponentModel.Component { }

	public class UltraFlowLayoutManager : System.ComponentModel.Component { }

	public class UltraDesktopAlert : System.ComponentModel.Component { }
}
