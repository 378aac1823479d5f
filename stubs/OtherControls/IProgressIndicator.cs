// Stand-in for Gma.CodeCloud's IProgressIndicator, which can't be had: the progress a long text analysis
// reports, as the Value and Maximum that the project's ProgressBarIndicator implements.
namespace Gma.CodeCloud.Controls.TextAnalyses.Extractors
{
	public interface IProgressIndicator
	{
		int Value { get; set; }

		int Maximum { get; set; }
	}
}
