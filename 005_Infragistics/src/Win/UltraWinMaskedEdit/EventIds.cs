namespace Infragistics.Win.UltraWinMaskedEdit
{
	/// <summary>
	/// Enumeration of ids identifying the events exposed by <see cref="UltraMaskedEdit"/>.
	/// </summary>
	public enum EventIds
	{
		/// <summary>
		/// Event that occurs when the value of the <see cref="UltraWinMaskedEdit.UltraMaskedEdit.Mask"/> property changes.
		/// </summary>
		MaskChanged,

		/// <summary>
		/// Event that occurs when the value of the <see cref="UltraWinMaskedEdit.UltraMaskedEdit.EditAs"/> property changes.
		/// </summary>
		DataTypeChanged,

		/// <summary>
		/// Event that occurs when the <see cref="UltraWinMaskedEdit.UltraMaskedEdit.Text"/> property changes.
		/// </summary>
		TextChanged,
		
		/// <summary>
		/// Event that occurs when the user tries to enter a character that is not permitted by the mask.
		/// </summary>
		InvalidChar,

		/// <summary>
		/// Event that occurs when the user tries to perform a read-only operation.
		/// </summary>
		InvalidOperation,

		/// <summary>
		/// Event that occurs when the <see cref="UltraWinMaskedEdit.UltraMaskedEdit.Mask"/> property is not valid.
		/// </summary>
		MaskValidationError,

		/// <summary>
		/// Event that occurs when the value of the <see cref="UltraWinMaskedEdit.UltraMaskedEdit.Value"/> property changes.
		/// </summary>
		ValueChanged,

		/// <summary>
		/// Identifies the last available event id. Use this value to create arrays that keep track of event handlers
		/// methods and argument trackers.
		/// </summary>
		[System.ComponentModel.EditorBrowsable( System.ComponentModel.EditorBrowsableState.Never )]
		LastEventId = ValueChanged
	}
}
