// Stand-in for the Infragistics control suite (Infragistics.Win.UltraWinListView): not the suite, only the
// members this project calls, the list doing the work of a ListView.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinListView
{
	public class UltraListView : ListView { }
}
