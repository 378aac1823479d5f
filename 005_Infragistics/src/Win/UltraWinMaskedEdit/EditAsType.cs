using System;
using System.Globalization;


namespace Infragistics.Win.UltraWinMaskedEdit
{
	/// <summary>
	/// Previously used enumeration for inidcate what kind of data the <see cref="UltraWinMaskedEdit.UltraMaskedEdit.Value"/> property for <see cref="UltraWinMaskedEdit.UltraMaskedEdit"/> was.
	/// </summary>
	/// <seealso cref="UltraWinMaskedEdit.UltraMaskedEdit.EditAs"/>
    public enum EditAsType
    {
		/// <summary>
		/// Automatically choose a type based on the <see cref="System.Globalization.CultureInfo.CurrentCulture"/> and <see cref="UltraWinMaskedEdit.UltraMaskedEdit.Mask"/>. The <see cref="UltraWinMaskedEdit.UltraMaskedEdit.Value"/> property will reflect this value.
		/// </summary>
		AutoSense = 0,

		/// <summary>
		/// Only use the <see cref="UltraWinMaskedEdit.UltraMaskedEdit.Mask"/>, don't try to parse the result into something else. The <see cref="UltraWinMaskedEdit.UltraMaskedEdit.Value"/> property will reflect this value.
		/// </summary>
        UseSpecifiedMask = 1,

		/// <summary>
		/// Use a currency-based type as the return <see cref="UltraWinMaskedEdit.UltraMaskedEdit.Value"/>.
		/// </summary>
        Currency = 2,

		/// <summary>
		/// Use a date-only type as the return <see cref="UltraWinMaskedEdit.UltraMaskedEdit.Value"/>.
		/// </summary>
        Date = 3,

		/// <summary>
		/// Use a date and time type as the return <see cref="UltraWinMaskedEdit.UltraMaskedEdit.Value"/>.
		/// </summary>
        DateTime = 4,

		/// <summary>
		/// Use an integer type as the return <see cref="UltraWinMaskedEdit.UltraMaskedEdit.Value"/>.
		/// </summary>
        Integer = 5,

		/// <summary>
		/// Use a string type as the return <see cref="UltraWinMaskedEdit.UltraMaskedEdit.Value"/>.
		/// </summary>
        String = 6,

		/// <summary>
		/// Use a double type as the return <see cref="UltraWinMaskedEdit.UltraMaskedEdit.Value"/>.
		/// </summary>
        Double = 7,

		/// <summary>
		/// Use a time-only type as the return <see cref="UltraWinMaskedEdit.UltraMaskedEdit.Value"/>.
		/// </summary>
        Time = 8,

		/// <summary>
		/// Use a Long type as the return <see cref="UltraWinMaskedEdit.UltraMaskedEdit.Value"/>.
		/// </summary>
        Long = 11,
    }
}
