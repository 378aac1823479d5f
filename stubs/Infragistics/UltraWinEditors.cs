// Stand-in for the Infragistics control suite (Infragistics.Win.UltraWinEditors): not the suite, only the
// members this project calls, each editor doing the work of the nearest WinForms control.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	public class UltraTextEditor : TextBox { }

	public class UltraCheckEditor : CheckBox { }

	public class UltraComboEditor : ComboBox { }

	public class UltraTrackBar : TrackBar { }
}
