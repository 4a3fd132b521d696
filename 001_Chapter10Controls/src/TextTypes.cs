/*
 * Selects how the text boxes reformat their text; PlainText leaves it unchanged.
 */
namespace Chapter_10_Controls
{
	public enum TextTypes {CurrencyText, DecimalText, PlainText};
}
