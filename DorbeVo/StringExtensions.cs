using System;
using System.Linq;
using System.Text.RegularExpressions;

namespace DorbeVo
{
    public static class StringExtensions
    {
        /// <summary>At most maxLength characters of the value.</summary>
        public static string Truncate(this string value, int maxLength)
        {
            return value.Length <= maxLength ? value : value.Substring(0, maxLength);
        }

        /// <summary>True for null, empty or only white space, as Validators.IsRequired counts a missing value.</summary>
        public static bool IsEmpty(this string value)
        {
            return string.IsNullOrWhiteSpace(value);
        }

        /// <summary>True when the value is not set.</summary>
        public static bool IsEmpty<T>(this T? value) where T : struct
        {
            return !value.HasValue;
        }

        /// <summary>True only for a value that is set and true.</summary>
        public static bool IsTrue(this bool? value)
        {
            return value == true;
        }

        /// <summary>Whether the value, null read as empty, matches the pattern.</summary>
        public static bool IsMatch(this string value, string pattern)
        {
            return Regex.IsMatch(value ?? "", pattern);
        }

        public static bool IsEqual(this string value, string other)
        {
            return string.Equals(value, other);
        }
    }

    /// <summary>Joins the parts of a person's name that are filled, with spaces.</summary>
    public class FullNameFormatter
    {
        public string First { get; set; }
        public string Middle { get; set; }
        public string Last { get; set; }
        public string Suffix { get; set; }

        public string Format()
        {
            return Join(" ", First, Middle, Last, Suffix);
        }

        internal static string Join(string separator, params string[] parts)
        {
            return string.Join(separator, parts.Where(p => !p.IsEmpty()).Select(p => p.Trim()));
        }
    }

    /// <summary>Joins the two street lines that are filled, with a space.</summary>
    public class FullStreetAddressFormatter
    {
        public string Street1 { get; set; }
        public string Street2 { get; set; }

        public string Format()
        {
            return FullNameFormatter.Join(" ", Street1, Street2);
        }
    }

    /// <summary>Writes "City, State Zip, Country", leaving out the parts that are empty.</summary>
    public class CityStateZipCountryFormatter
    {
        public string City { get; set; }
        public string State { get; set; }
        public string Zip { get; set; }
        public string Country { get; set; }

        public string Format()
        {
            return FullNameFormatter.Join(", ", City, FullNameFormatter.Join(" ", State, Zip), Country);
        }
    }
}
