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

		private void OnAppearanceChanged(object sender, System.EventArgs e)
		{
			if (!appearance.ForeColor.IsEmpty) ForeColor = appearance.ForeColor;
			if (!appearance.BackColor.IsEmpty) BackColor = appearance.BackColor;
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
