/*
 * Holds string constants for version labels and feature names, grouped only by their position
 * under the version constant that comes before them; nothing in code links a feature to a version.
 * Every member is an internal const string, so each value is compiled into the code that uses it,
 * and the class has no state or methods.
 */
namespace Infragistics
{
	/// <summary>
	/// Declared static, so it cannot be created; callers read its members as FeatureInfo constants.
	/// </summary>
	internal static class FeatureInfo
	{
		// assembly version constants
		internal const string Version_9_2 = "9.2";

		// feature constants
		internal const string FeatureName_ColumnMovingIndicators = "ColumnMovingIndicators";
		/// <summary>
		/// In this group each value is exactly its identifier's text after the FeatureName_ prefix.
		/// </summary>
		internal const string FeatureName_ControlContainerEditor = "ControlContainerEditor";
		internal const string FeatureName_RowSelectorStateSpecificImages = "RowSelectorStateSpecificImages";
		internal const string FeatureName_UltraTilePanel = "UltraTilePanel";
		internal const string FeatureName_UltraTimeLineView = "UltraTimeLineView";
		internal const string FeatureName_CellActiveAppearance = "CellActiveAppearance";

		// assembly version constants
		internal const string Version_10_1 = "10.1";

		// feature constants
		internal const string FeatureName_AutoSuggestFilterMode = "AutoSuggestFilterMode";
		/// <summary>
		/// The task-settings sub-feature below holds only the bare text TaskSettings, without this
		/// feature's name in front, unlike the later custom-columns sorting sub-feature.
		/// </summary>
		internal const string FeatureName_UltraGanttView = "UltraGanttView";
		internal const string FeatureName_UltraSplitter = "UltraSplitter";
		internal const string FeatureName_ActivityIndicator = "ActivityIndicator";
		internal const string FeatureName_UltraMessageBox = "UltraMessageBox";

		// sub-feature constants
		internal const string SubFeatureName_UltraGanttView_TaskSettings = "TaskSettings";


		// assembly version constants
		internal const string Version_10_2 = "10.2";

		// feature constants
		internal const string FeatureName_UltraGanttView_TaskWorkingHourMode = "UltraGanttView_TaskWorkingHourMode";
		internal const string FeatureName_UltraFormManager = "UltraFormManager";
		internal const string FeatureName_RuntimeDialogRestyling = "RuntimeDialogRestyling";
		internal const string FeatureName_TimeSpanEditor = "TimeSpanEditor";

		// assembly version constants
		internal const string Version_10_3 = "10.3";

		// feature constants
		internal const string FeatureName_Office2010BackStage = "Office2010BackStage";
		internal const string FeatureName_Editors_WindowsMessages = "Editors_WindowsMessages";
		internal const string FeatureName_Office2010Ribbon = "Office2010Ribbon";

		// assembly version constants
		internal const string Version_11_1 = "11.1";

		// feature constants
		internal const string FeatureName_IGWord = "IGWord";
		internal const string FeatureName_WinGridWordWriter = "WinGridWordWriter";
		internal const string FeatureName_RibbonCustomizaton = "RibbonCustomization";
		internal const string FeatureName_FormattedTextWordWriter = "FormattedTextWordWriter";
		internal const string FeatureName_IGWordDOM = "IGWordDOM";

		// assembly version constants
		internal const string Version_11_2 = "11.2";

		// feature constants
		internal const string FeatureName_WinGridAsynchronousExporting = "WinGrid Asynchronous Exporting";
		/// <summary>
		/// This group mixes space-separated phrases, like the value just above, with run-together
		/// words, so any comparison must use the exact string, spaces and case included.
		/// </summary>
		internal const string FeatureName_ExcelAdditions = "ExcelAdditions";
		/// <summary>
		/// This text is repeated at the start of the sorting sub-feature value below; if one
		/// changes without the other, the two no longer share that prefix.
		/// </summary>
		internal const string FeatureName_GanttViewCustomColumns = "GanttView Custom Columns";
		internal const string FeatureName_ExcelShapesSupport = "ExcelShapesSupport";
		internal const string FeatureName_IGGrammar = "IGGrammar";

		// sub-feature constants
		internal const string SubFeatureName_GanttViewCustomColumns_Sorting = "GanttView Custom Columns Sorting";

		// assembly version constants
		internal const string Version_12_1 = "12.1";

		// feature constants
		internal const string FeatureName_GanttViewPrinting = "UltraGanttView Printing";
		/// <summary>
		/// The printing value just above spells the product UltraGanttView, while the 11.2
		/// custom-columns values spell it GanttView, so the two spellings cannot be matched by one
		/// common prefix.
		/// </summary>
		internal const string FeatureName_WinGridExternalSummaryCalculations = "WinGrid External Summary Calculations";
		internal const string FeatureName_ExcelTables = "ExcelTables";
		internal const string FeatureName_ExcelCellFormats = "ExcelCellFormats";
		internal const string FeatureName_ExcelGetCellByName = "ExcelGetCellByName";
		internal const string FeatureName_WinGridEmptyMessage = "WinGrid Empty Message";
		internal const string FeatureName_WinGridExternalFiltering = "WinGrid External Filtering";
	}
}
