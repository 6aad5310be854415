/*
 * Converts loosely typed values, such as the cells of a data row or the text of a text box, into
 * int, decimal, string, DateTime and bool. A null, DBNull or value that won't convert gives the
 * caller's default, or zero or DateTime.MinValue. The number and Boolean conversions share
 * TryGetDecimal, which converts numeric types directly and parses text, trying the current culture
 * before the invariant one.
 */
using System;
using System.Globalization;

namespace Clinic.BLL
{
    /// <summary>
    /// Turns values read from rows and text boxes into typed values. Nothing, DBNull and text
    /// that does not convert give the default.
    /// </summary>
    public static class DataManager
    {
        public static int ConvertToInteger(object value)
        {
            return ConvertToInteger(value, 0);
        }

        public static int ConvertToInteger(object value, int nDefault)
        {
            decimal dValue;
            // The range check comes before the cast, so 3000000000 gives nDefault instead of an
            // overflow.
            if (!TryGetDecimal(value, out dValue) || dValue < int.MinValue || dValue > int.MaxValue)
                return nDefault;
            // Math.Round rounds halves to even: 2.5 gives 2, 3.5 gives 4.
            return (int)Math.Round(dValue);
        }

        public static decimal ConvertToDecimal(object value)
        {
            return ConvertToDecimal(value, 0m);
        }

        public static decimal ConvertToDecimal(object value, decimal dDefault)
        {
            decimal dValue;
            return TryGetDecimal(value, out dValue) ? dValue : dDefault;
        }

        public static string ConvertToString(object value, string sDefault)
        {
            if (value == null || value is DBNull)
                return sDefault;
            return Convert.ToString(value);
        }

        public static DateTime ConvertToDateTime(object value)
        {
            if (value == null || value is DBNull)
                return DateTime.MinValue;
            if (value is DateTime)
                return (DateTime)value;
            DateTime tValue;
            return DateTime.TryParse(Convert.ToString(value), out tValue) ? tValue : DateTime.MinValue;
        }

        public static bool ConvertToBoolean(object value, bool bDefault)
        {
            if (value == null || value is DBNull)
                return bDefault;
            if (value is bool)
                return (bool)value;
            decimal dValue;
            // Any non-zero number is true, so 1 or "-1" gives true and "0" gives false. Text such
            // as "True" goes on to bool.TryParse.
            if (TryGetDecimal(value, out dValue))
                return dValue != 0m;
            bool bValue;
            return bool.TryParse(Convert.ToString(value).Trim(), out bValue) ? bValue : bDefault;
        }

        private static bool TryGetDecimal(object value, out decimal dValue)
        {
            dValue = 0m;
            if (value == null || value is DBNull)
                return false;
            // Strings, chars and dates skip Convert.ToDecimal, which throws InvalidCastException
            // for a char or DateTime and only OverflowException is caught. They take the text path
            // below, where '5' gives 5. A bool converts here, true giving 1.
            if (value is IConvertible && !(value is string) && !(value is char) && !(value is DateTime))
            {
                try
                {
                    dValue = Convert.ToDecimal(value, CultureInfo.InvariantCulture);
                    return true;
                }
                catch (OverflowException)
                {
                    // A double beyond decimal's range, such as 1e30, gives false instead of
                    // throwing.
                    return false;
                }
            }
            string sValue = Convert.ToString(value).Trim();
            // The invariant culture is tried only for text the current culture rejects.
            return decimal.TryParse(sValue, NumberStyles.Number, CultureInfo.CurrentCulture, out dValue)
                || decimal.TryParse(sValue, NumberStyles.Number, CultureInfo.InvariantCulture, out dValue);
        }
    }
}
