// Stand-in for TX Text Control (TXTextControl.TextControl), a word-processing control that can't be had:
// the designers only declare it, so it is the nearest WinForms control, a rich text box.
namespace TXTextControl
{
	public class TextControl : System.Windows.Forms.RichTextBox
	{
	}
}
