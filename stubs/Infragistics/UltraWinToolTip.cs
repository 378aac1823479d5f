// Stand-in for the Infragistics control suite (Infragistics.Win.UltraWinToolTip): not the suite, only the
// members this project calls.
namespace Infragistics.Win.UltraWinToolTip
{
	public class UltraToolTipManager : System.ComponentModel.Component { }
}
