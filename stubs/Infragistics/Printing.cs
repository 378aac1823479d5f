// Stand-in for the Infragistics control suite (Infragistics.Win.Printing): not the suite, only the
// members this project calls, each doing the work of the WinForms printing piece it derives from.
using System.Drawing.Printing;
using System.Windows.Forms;

namespace Infragistics.Win.Printing
{
	public class UltraPrintDocument : PrintDocument { }

	public class UltraPrintPreviewDialog : PrintPreviewDialog { }

	public class UltraPrintPreviewControl : PrintPreviewControl { }
}
