/*
 * Holds a signed number as up to 29 base-ten digits and an exponent, meaning 0.d0d1d2… times ten
 * to the exponent, plus a zero flag and a separate special state that has no digits. Values come
 * in from a decimal or from text parts stored in a RibbonItemState. They go out as a decimal or
 * into those same state parts. In those parts, Caption holds the integer digits, Tooltip the
 * fraction digits, Description the exponent, IsChecked the exponent sign and IsEnabled the sign.
 * Format rounds the stored digits in place, so it changes the value it formats.
 */
using System;
using System.Text;
using System.Globalization;
using C1.Win.C1Ribbon;

internal class DecimalNumber
{
	/// <summary>
	/// Digits run most significant first, each 0 to 9, and only the first _digitCount count.
	/// </summary>
	private byte[] _digits = new byte[29];

	private int _digitCount;

	private bool _isZero = true;

	private int _exponent;

	private bool _isNegative;

	private bool _isSpecial;

	internal DecimalNumber()
	{
	}

	internal bool IsZero
	{
		get
		{
			return _isZero;
		}
	}

	internal bool IsNegative
	{
		get
		{
			return _isNegative;
		}
	}

	internal bool IsSpecial
	{
		get
		{
			return _isSpecial;
		}
	}

	internal void SetZero()
	{
		_isZero = true;
		_isNegative = false;
		_isSpecial = false;
		_digitCount = 0;
		_exponent = 0;
	}

	internal void SetDecimal(decimal value)
	{
		// A zero decimal becomes the special state, not the zero state.
		if (value == 0m)
		{
			SetSpecial();
			return;
		}
		_isZero = false;
		_isSpecial = false;
		if (value > 0m)
		{
			_isNegative = false;
		}
		else
		{
			_isNegative = true;
			value = -value;
		}
		// For 123.45 the text is ".12345000000000000000000000000e+03". Index 0 is the point,
		// indices 1 to 29 are the digits, index 30 is 'e', and 31 to 33 are "+03", so the exponent
		// is 3.
		string text = value.ToString(".00000000000000000000000000000e+00", CultureInfo.InvariantCulture);
		_digitCount = 29;
		for (int i = 0; i < _digitCount; i++)
		{
			_digits[i] = (byte)(text[i + 1] - 48);
		}
		_exponent = int.Parse(text.Substring(31, 3), CultureInfo.InvariantCulture);
		while (_digitCount > 0 && _digits[_digitCount - 1] == 0)
		{
			_digitCount--;
		}
	}

	/// <summary>
	/// Reads the parts that Format writes, with IsDefault marking the caption as hex. When
	/// clearIfEmpty is set and all three texts are empty, the value becomes zero.
	/// </summary>
	internal void SetFromParts(RibbonItemState state, bool clearIfEmpty)
	{
		string integerText = state.Caption;
		int integerLength = integerText.Length;
		int fractionLength = state.Tooltip.Length;
		if (clearIfEmpty && integerLength == 0 && fractionLength == 0 && state.Description.Length == 0)
		{
			SetZero();
			return;
		}
		_isZero = false;
		_isSpecial = false;
		_isNegative = state.IsEnabled;
		if (state.IsDefault)
		{
			// A negative hex caption is padded to 16 digits with F so it parses as a 64-bit two's
			// complement value, the same width-based form Format writes. Negating then gives the
			// magnitude, and the sign stays in _isNegative.
			if (_isNegative && integerLength < 16)
			{
				integerText = new string('F', 16 - integerLength) + integerText;
			}
			long hexValue = long.Parse(integerText, NumberStyles.AllowHexSpecifier, CultureInfo.InvariantCulture);
			if (_isNegative && hexValue != long.MinValue)
			{
				hexValue = -hexValue;
			}
			integerText = ((ulong)hexValue).ToString(CultureInfo.InvariantCulture);
			integerLength = integerText.Length;
		}
		_exponent = 0;
		if (state.Description.Length > 0)
		{
			_exponent = int.Parse(state.Description, CultureInfo.InvariantCulture);
			if (state.IsChecked)
			{
				_exponent = -_exponent;
			}
		}
		// Only 29 digits fit. Fraction digits are dropped first; if the integer part alone is
		// longer, its extra digits raise the exponent instead. For example, 31 integer digits keep
		// 29 and add 2.
		if (integerLength + fractionLength <= 29)
		{
			_digitCount = integerLength + fractionLength;
		}
		else
		{
			_digitCount = 29;
			if (integerLength <= 29)
			{
				fractionLength = 29 - integerLength;
			}
			else
			{
				_exponent += integerLength - 29;
				integerLength = 29;
				fractionLength = 0;
			}
		}
		int position = 0;
		for (int i = 0; i < integerLength; i++)
		{
			_digits[position] = (byte)(integerText[i] - 48);
			position++;
		}
		for (int j = 0; j < fractionLength; j++)
		{
			_digits[position] = (byte)(state.Tooltip[j] - 48);
			position++;
		}
		// The point sits after the integer digits, and ImageIndex shifts it left. Caption "12" and
		// Tooltip "5" with no exponent and ImageIndex 0 give digits 125 and exponent 2, which is
		// 12.5.
		_exponent += integerLength - state.ImageIndex;
		// Caption "0" and Tooltip "05" give digits 005 and exponent 1. Normalize turns that into 5
		// with exponent -1, which is 0.05.
		Normalize();
	}

	/// <summary>
	/// Returns false and keeps the sign for zero or special values.
	/// </summary>
	internal bool Negate()
	{
		if (!_isSpecial && !_isZero)
		{
			_isNegative = !_isNegative;
			return true;
		}
		return false;
	}

	/// <summary>
	/// Builds plain invariant text before parsing. Digits 125 with exponent 2 give "12.5", with
	/// exponent -1 give ".0125", and with exponent 4 give "1250".
	/// </summary>
	internal decimal ToDecimal()
	{
		if (_isSpecial || _isZero)
		{
			return 0m;
		}
		int exponent = _exponent;
		StringBuilder stringBuilder = new StringBuilder();
		if (_isNegative)
		{
			stringBuilder.Append('-');
		}
		if (exponent <= 0)
		{
			stringBuilder.Append('.');
			for (; exponent < 0; exponent++)
			{
				stringBuilder.Append('0');
			}
			for (int i = 0; i < _digitCount; i++)
			{
				stringBuilder.Append((char)(_digits[i] + 48));
			}
		}
		else
		{
			for (int j = 0; j < _digitCount; j++)
			{
				if (exponent == 0)
				{
					stringBuilder.Append('.');
				}
				stringBuilder.Append((char)(_digits[j] + 48));
				exponent--;
			}
			for (; exponent > 0; exponent--)
			{
				stringBuilder.Append('0');
			}
		}
		string text = stringBuilder.ToString();
		if (decimal.TryParse(text, NumberStyles.Number, NumberFormatInfo.InvariantInfo, out var result))
		{
			return result;
		}
		// If the text has too many digits or is out of range for decimal, this falls back to
		// double within RibbonSizes bounds. Otherwise it returns decimal's largest magnitude with
		// the sign.
		if (double.TryParse(text, NumberStyles.Number, NumberFormatInfo.InvariantInfo, out var doubleValue) && doubleValue > RibbonSizes.MinDecimalAsDouble && doubleValue < RibbonSizes.MaxDecimalAsDouble)
		{
			return Convert.ToDecimal(doubleValue);
		}
		if (_isNegative)
		{
			return new decimal(-1, -1, -1, isNegative: true, 0);
		}
		return new decimal(-1, -1, -1, isNegative: false, 0);
	}

	/// <summary>
	/// Zero equals only zero, and special equals only special. Otherwise the digits are compared
	/// exactly, which needs both sides normalized.
	/// </summary>
	internal bool IsEqualTo(DecimalNumber other)
	{
		if (_isZero || other._isZero)
		{
			return _isZero == other._isZero;
		}
		if (_isSpecial || other._isSpecial)
		{
			return _isSpecial == other._isSpecial;
		}
		if (_isNegative != other._isNegative || _digitCount != other._digitCount || _exponent != other._exponent)
		{
			return false;
		}
		for (int i = 0; i < _digitCount; i++)
		{
			if (_digits[i] != other._digits[i])
			{
				return false;
			}
		}
		return true;
	}

	internal void Format(FormatOptions options, RibbonItemState state)
	{
		state.ApplyDefaults(options, true);
		if (options.IsBlank || _isZero)
		{
			return;
		}
		// This is the count of digits before the point once the scale exponent is applied.
		int integerDigits = _exponent + options.ScaleExponent;
		int fractionDigits = options.MinFractionDigits;
		StringBuilder stringBuilder = new StringBuilder();
		int index = 0;
		if (!options.UseExponent || (options.IsGeneral && integerDigits > -4 && integerDigits <= options.Precision))
		{
			// Hex output uses the narrowest of sbyte, short, int and long that holds the value and
			// meets MinIntegerDigits. Negatives therefore print as two's complement at that width,
			// for example -1 as "ff".
			if (options.IsHex)
			{
				string format = (options.UpperCase ? "X" : "x");
				long hexValue = ToInt64(integerDigits);
				if (options.MinIntegerDigits > 8 || hexValue < int.MinValue || hexValue > int.MaxValue)
				{
					stringBuilder.Append(hexValue.ToString(format, CultureInfo.InvariantCulture));
				}
				else
				{
					int intValue = (int)hexValue;
					if (options.MinIntegerDigits > 4 || intValue < short.MinValue || intValue > short.MaxValue)
					{
						stringBuilder.Append(intValue.ToString(format, CultureInfo.InvariantCulture));
					}
					else if (options.MinIntegerDigits > 2 || intValue < sbyte.MinValue || intValue > 127)
					{
						short shortValue = (short)intValue;
						stringBuilder.Append(shortValue.ToString(format, CultureInfo.InvariantCulture));
					}
					else
					{
						sbyte sbyteValue = (sbyte)intValue;
						stringBuilder.Append(sbyteValue.ToString(format, CultureInfo.InvariantCulture));
					}
				}
			}
			else
			{
				if (options.IsGeneral)
				{
					// General keeps Precision significant digits, since _exponent + digits equals
					// Precision. Fixed keeps MaxFractionDigits after the scaled point.
					Round(options.Precision - _exponent, true);
				}
				else
				{
					Round(options.MaxFractionDigits + options.ScaleExponent, false);
				}
				// Recomputed because rounding can carry into a new leading digit.
				integerDigits = _exponent + options.ScaleExponent;
				for (; index < _digitCount && index < integerDigits; index++)
				{
					stringBuilder.Append((char)(48 + _digits[index]));
				}
				// Pads missing integer places, so digits 12 with 4 integer places give "1200".
				// Values below one leave the caption empty for MinIntegerDigits to fill.
				if (index != 0 && stringBuilder.Length < integerDigits)
				{
					stringBuilder.Append('0', integerDigits - stringBuilder.Length);
				}
			}
			if (stringBuilder.Length < options.MinIntegerDigits)
			{
				stringBuilder.Insert(0, new string('0', options.MinIntegerDigits - stringBuilder.Length));
			}
			state.Caption = stringBuilder.ToString();
			if (!options.IsHex)
			{
				stringBuilder.Length = 0;
				// A negative integerDigits places zeros before the fraction digits: 0.05 has
				// integerDigits -1, giving "05".
				if (integerDigits < 0)
				{
					stringBuilder.Append('0', -integerDigits);
				}
				for (; index < _digitCount; index++)
				{
					stringBuilder.Append((char)(48 + _digits[index]));
				}
				int length = stringBuilder.Length;
				// Trailing zeros are trimmed down to MinFractionDigits, and shorter fractions are
				// padded up to it.
				if (length > fractionDigits)
				{
					while (length > fractionDigits && stringBuilder[length - 1] == '0')
					{
						length--;
					}
					stringBuilder.Length = length;
				}
				else if (length < fractionDigits)
				{
					stringBuilder.Append('0', fractionDigits - length);
				}
				state.Tooltip = stringBuilder.ToString();
			}
		}
		else
		{
			int significantDigits;
			// In exponent form the caption takes the first MinIntegerDigits digits and the
			// exponent absorbs the rest. For 12345 with one integer digit, that gives "1", "2345"
			// and exponent 4.
			significantDigits = ((!options.IsGeneral) ? (options.MinIntegerDigits + options.MaxFractionDigits) : options.Precision);
			if (_digitCount > significantDigits)
			{
				Round(significantDigits - _exponent, true);
				integerDigits = _exponent + options.ScaleExponent;
			}
			for (; index < _digitCount && index < options.MinIntegerDigits; index++)
			{
				stringBuilder.Append((char)(48 + _digits[index]));
			}
			int length = stringBuilder.Length;
			if (length < options.MinIntegerDigits)
			{
				stringBuilder.Append('0', options.MinIntegerDigits - length);
			}
			state.Caption = stringBuilder.ToString();
			stringBuilder.Length = 0;
			for (; index < _digitCount; index++)
			{
				stringBuilder.Append((char)(48 + _digits[index]));
			}
			length = stringBuilder.Length;
			if (length > fractionDigits)
			{
				while (length > fractionDigits && stringBuilder[length - 1] == '0')
				{
					length--;
				}
				stringBuilder.Length = length;
			}
			else if (length < fractionDigits)
			{
				stringBuilder.Append('0', fractionDigits - length);
			}
			state.Tooltip = stringBuilder.ToString();
			int exponent = 0;
			if (_digitCount > 0)
			{
				exponent = integerDigits - options.MinIntegerDigits;
			}
			string exponentFormat = "d" + options.ExponentDigits.ToString(CultureInfo.InvariantCulture);
			// Description carries only the magnitude, and IsChecked marks a negative exponent, as
			// SetFromParts expects.
			if (exponent < 0)
			{
				exponent = -exponent;
				state.IsChecked = true;
			}
			state.Description = exponent.ToString(exponentFormat, CultureInfo.InvariantCulture);
		}
		state.IsEnabled = _isNegative;
	}

	/// <summary>
	/// Uses the first integerDigits digits and pads with zeros, dropping any fraction digits. A
	/// magnitude of 2^63 is not negated because its cast is already long.MinValue.
	/// </summary>
	private long ToInt64(int integerDigits)
	{
		if (_isSpecial)
		{
			return 0L;
		}
		ulong value = 0uL;
		for (int i = 0; i < _digitCount && integerDigits > 0; i++)
		{
			value = value * 10 + _digits[i];
			integerDigits--;
		}
		while (integerDigits > 0)
		{
			value *= 10;
			integerDigits--;
		}
		long result = (long)value;
		if (_isNegative && value < 9223372036854775808uL)
		{
			result = -result;
		}
		return result;
	}

	/// <summary>
	/// Keeps _exponent + digits leading digits and rounds half up on the first dropped digit. If no
	/// digit position is kept, the value becomes special.
	/// </summary>
	private void Round(int digits, bool allowCarryRetry)
	{
		if (_exponent + digits < 0)
		{
			SetSpecial();
			return;
		}
		if (_digitCount > _exponent + digits)
		{
			_digitCount = _exponent + digits;
			if (_digits[_digitCount] >= 5)
			{
				bool carry = true;
				for (int i = _digitCount - 1; i >= 0; i--)
				{
					_digits[i]++;
					if (_digits[i] < 10)
					{
						carry = false;
						break;
					}
					_digits[i] = 0;
				}
				// The carry ran through every digit, for example 99 becoming 00. The digits shift
				// right under a new leading 1, and the exponent grows by one. The retry with one
				// fewer digit keeps the same number of significant digits.
				if (carry)
				{
					for (int j = _digitCount - 1; j >= 0; j--)
					{
						_digits[j + 1] = _digits[j];
					}
					_digits[0] = 1;
					_digitCount++;
					_exponent++;
					if (allowCarryRetry)
					{
						Round(digits - 1, false);
					}
				}
			}
			Normalize();
		}
	}

	/// <summary>
	/// Drops trailing zeros and shifts leading zeros out while lowering the exponent, so equal
	/// values share one form. If no digits remain, the value becomes special.
	/// </summary>
	private void Normalize()
	{
		while (_digitCount > 0 && _digits[_digitCount - 1] == 0)
		{
			_digitCount--;
		}
		int leadingZeros = 0;
		while (leadingZeros < _digitCount && _digits[leadingZeros] == 0)
		{
			leadingZeros++;
		}
		if (leadingZeros > 0)
		{
			for (int i = leadingZeros; i < _digitCount; i++)
			{
				_digits[i - leadingZeros] = _digits[i];
			}
			_exponent -= leadingZeros;
			_digitCount -= leadingZeros;
		}
		if (_digitCount == 0)
		{
			SetSpecial();
		}
	}

	private void SetSpecial()
	{
		_digitCount = 0;
		_exponent = 0;
		_isZero = false;
		_isNegative = false;
		_isSpecial = true;
	}
}
