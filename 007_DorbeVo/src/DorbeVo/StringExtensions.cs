namespace DorbeVo
{
    public static class StringExtensions
    {
        /// <summary>At most maxLength characters of the value.</summary>
        public static string Truncate(this string value, int maxLength)
        {
            return value.Length <= maxLength ? value : value.Substring(0, maxLength);
        }
    }
}
