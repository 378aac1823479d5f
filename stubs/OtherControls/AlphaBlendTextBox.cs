// Stand-in for ZBobb's AlphaBlendTextBox, a see-through text box that can't be had: the designer only
// declares it, so it is the nearest WinForms control, a text box.
namespace ZBobb
{
	public class AlphaBlendTextBox : System.Windows.Forms.TextBox
	{
	}
}
