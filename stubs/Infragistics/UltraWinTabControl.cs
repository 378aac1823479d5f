// Stand-in for the Infragistics control suite (Infragistics.Win.UltraWinTabControl): not the suite, only the
// members this project calls, doing the work of a TabControl and its pages.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTabControl
{
	public class UltraTabControl : TabControl { }

	public class UltraTabPageControl : TabPage { }

	/// <summary>The controls shown on every tab.</summary>
	public class UltraTabSharedControlsPage : Panel { }
}
