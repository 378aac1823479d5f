// Stand-in for the Infragistics control suite (Infragistics.Win.UltraWinTree): not the suite, only the
// members this project calls, the tree doing the work of a TreeView.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTree
{
	public class UltraTree : TreeView { }
}
