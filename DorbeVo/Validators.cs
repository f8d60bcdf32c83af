/*
 * Static field checks that each raise the shared Regex cache size, turn a null value into an empty
 * string, test it against one regular expression and return a ValidatorResult holding the pass
 * flag, a message that is empty unless the check failed, and the field name. ValidRecipientState
 * differs: it returns a plain Boolean, fails on null and applies the state-code pattern only when
 * the country is US. Patterns differ on empty input: the name, middle-initial and currency checks
 * accept it, while the presence and code-list checks reject it.
 */
using System;
using System.Text.RegularExpressions;

namespace DorbeVo
{
    public static class Validators
    {
        /// <summary>
        /// Target size for the process-wide cache of patterns parsed by static Regex calls, so each
        /// distinct pattern below need not be parsed again on every call.
        /// </summary>
        private static Int32 _validatorCacheSize = 26;

        /// <summary>
        /// Only ever raises the cache size, so a larger value set elsewhere in the process is kept;
        /// every validator calls it before matching.
        /// </summary>
        private static void SetRegexCache()
        {
            if (Regex.CacheSize < _validatorCacheSize)
            {
                Regex.CacheSize = _validatorCacheSize;
            }
        }

        public static Boolean ValidRecipientState(String recipientCountry, String recipientState)
        {
            // Either value missing fails outright, even for non-US recipients.
            if (recipientCountry == null || recipientState == null)
            {
                return false;
            }
            else if (recipientCountry.Equals("US"))
            {
                SetRegexCache();
                var recipState = "^(AL|AK|AZ|AR|CA|CO|CT|DE|DC|FL|GA|HI|ID|IL|IN|IA|KS|KY|LA|ME|MD|MA|MI|MN|MS|MO|MT|NE|NV|NH|NJ|NM|NY|NC|ND|OH|OK|OR|PA|RI|SC|SD|TN|TX|UT|VT|VA|WA|WV|WI|WY|AS|GU|PR|VI|AA|AE|AP|FM|MP|MH|PW)$";
                // Anchored and case-sensitive: "CA" passes, while "ca" or "CAL" fails.
                return Regex.IsMatch(recipientState, recipState);
            }

            // Any other country accepts any non-null state, including an empty one.
            return true;
        }

        public static ValidatorResult IsRequired(String value, String fieldName)
        {
            SetRegexCache();
            // Null is treated as empty, so it fails like a blank entry instead of reaching IsMatch
            // as null.
            if (value == null)
            {
                value = "";
            }

            // Unanchored, so one non-whitespace character anywhere is enough: " a " passes, while
            // "   " and "" fail.
            var rgx = ".*\\S.*";
            // Stays empty on success, so a passing result carries "" rather than null.
            var message = "";
            var result = Regex.IsMatch(value, rgx);
            if (!result)
            {
                message = "Required";
            }

            return new ValidatorResult(result, message, fieldName);
        }

        public static ValidatorResult Currency_12_digits(String value, String fieldName)
        {
            SetRegexCache();
            if (value == null)
            {
                value = "";
            }

            // Allows up to 10 integer digits, optionally followed by a point and 1 or 2 decimals,
            // or empty: "1234567890.12" and "" pass, while "12345678901", "1.234", "-5" and
            // "1,000" fail.
            var rgx = "^([0-9]{1,10}[.][0-9]{1,2}|[0-9]{1,10}|^$)$";
            var message = "";
            var result = Regex.IsMatch(value, rgx);
            if (!result)
            {
                message = "Only 12 numeric characters allowed";
            }

            return new ValidatorResult(result, message, fieldName);
        }

        public static ValidatorResult Payer_States(String value, String fieldName)
        {
            SetRegexCache();
            if (value == null)
            {
                value = "";
            }

            // There is no empty alternative, so null or empty fails; the code list is the same one
            // ValidRecipientState uses.
            var rgx = "^(AL|AK|AZ|AR|CA|CO|CT|DE|DC|FL|GA|HI|ID|IL|IN|IA|KS|KY|LA|ME|MD|MA|MI|MN|MS|MO|MT|NE|NV|NH|NJ|NM|NY|NC|ND|OH|OK|OR|PA|RI|SC|SD|TN|TX|UT|VT|VA|WA|WV|WI|WY|AS|GU|PR|VI|AA|AE|AP|FM|MP|MH|PW)$";
            var message = "";
            var result = Regex.IsMatch(value, rgx);
            if (!result)
            {
                message = "Please enter a valid State or Territory code.";
            }

            return new ValidatorResult(result, message, fieldName);
        }

        public static ValidatorResult Recipient_Countries(String value, String fieldName)
        {
            SetRegexCache();
            if (value == null)
            {
                value = "";
            }

            // Accepts exact uppercase two-letter codes only; empty or null fails.
            var rgx = "^(AF|AX|AL|DZ|AS|AD|AO|AI|AQ|AG|AR|AM|AW|AU|AT|AZ|BS|BH|BD|BB|BY|BE|BZ|BJ|BM|BT|BO|BQ|BA|BW|BV|BR|IO|VG|BN|BG|BF|BI|KH|CM|CA|CV|KY|CF|TD|CL|CN|CX|CC|CO|KM|CK|CR|HR|CU|CW|CY|CZ|CD|DK|DJ|DM|DO|TL|EC|EG|SV|GQ|ER|EE|ET|FK|FO|FJ|FI|FR|GF|PF|TF|GA|GM|GE|DE|GH|GI|GR|GL|GD|GP|GU|GT|GG|GN|GW|GY|HT|HM|HN|HK|HU|IS|IN|ID|IR|IQ|IE|IM|IL|IT|CI|JM|JP|JE|JO|KZ|KE|KI|XK|KW|KG|LA|LV|LB|LS|LR|LY|LI|LT|LU|MO|MK|MG|MW|MY|MV|ML|MT|MH|MQ|MR|MU|YT|MX|FM|MD|MC|MN|ME|MS|MA|MZ|MM|NA|NR|NP|NL|AN|NC|NZ|NI|NE|NG|NU|NF|KP|MP|NO|OM|PK|PW|PS|PA|PG|PY|PE|PH|PN|PL|PT|PR|QA|CG|RE|RO|RU|RW|BL|SH|KN|LC|MF|PM|VC|WS|SM|ST|SA|SN|RS|CS|SC|SL|SG|SX|SK|SI|SB|SO|ZA|GS|KR|SS|ES|LK|SD|SR|SJ|SZ|SE|CH|SY|TW|TJ|TZ|TH|TG|TK|TO|TT|TN|TR|TM|TC|TV|VI|UG|UA|AE|GB|US|UM|UY|UZ|VU|VA|VE|VN|WF|EH|YE|ZM|ZW)$";
            var message = "";
            var result = Regex.IsMatch(value, rgx);
            if (!result)
            {
                message = "Please enter a valid Country code.";
            }

            return new ValidatorResult(result, message, fieldName);
        }

        public static ValidatorResult Recipient_Name(String value, String fieldName)
        {
            SetRegexCache();
            if (value == null)
            {
                value = "";
            }

            // The star already lets an empty value (and so null) pass, so this checks only the
            // characters: "O'Neil & Co." passes, while "Müller" fails.
            var rgx = "^[a-zA-Z0-9,.&'\\- ]*$|^$";
            var message = "";
            var result = Regex.IsMatch(value, rgx);
            if (!result)
            {
                message = "Recipient name may only contain A-Z, 0-9, hyphens, apostrophes, period, comma, and ampersand.";
            }

            return new ValidatorResult(result, message, fieldName);
        }

        public static ValidatorResult Recipient_Middle_Initial(String value, String fieldName)
        {
            SetRegexCache();
            if (value == null)
            {
                value = "";
            }

            // Zero or one letter, or a single space: "", "J" and " " pass, while "JR" and "J."
            // fail.
            var rgx = "^[a-zA-Z ]{0,1}$";
            var message = "";
            var result = Regex.IsMatch(value, rgx);
            if (!result)
            {
                message = "Recipient's Middle Initial may only contain 1 alpha character.";
            }

            return new ValidatorResult(result, message, fieldName);
        }

        public static ValidatorResult Kind_of_Employer(String value, String fieldName)
        {
            SetRegexCache();
            if (value == null)
            {
                value = "";
            }

            // Same presence check as IsRequired, differing only in the message.
            var rgx = ".*\\S.*";
            var message = "";
            var result = Regex.IsMatch(value, rgx);
            if (!result)
            {
                message = "Kind of Employer is required.";
            }

            return new ValidatorResult(result, message, fieldName);
        }

        public static ValidatorResult Kind_of_Payer(String value, String fieldName)
        {
            SetRegexCache();
            if (value == null)
            {
                value = "";
            }

            // Same presence check, with a payer-specific message.
            var rgx = ".*\\S.*";
            var message = "";
            var result = Regex.IsMatch(value, rgx);
            if (!result)
            {
                message = "Kind of Payer is required.";
            }

            return new ValidatorResult(result, message, fieldName);
        }

        public static ValidatorResult Payer_Name(String value, String fieldName)
        {
            SetRegexCache();
            if (value == null)
            {
                value = "";
            }

            // Same character rule as Recipient_Name, and empty passes.
            var rgx = "^[a-zA-Z0-9,.&'\\- ]*$|^$";
            var message = "";
            var result = Regex.IsMatch(value, rgx);
            if (!result)
            {
                message = "Payer name may only contain A-Z, 0-9, hyphens, apostrophes, period, comma, and ampersand.";
            }

            return new ValidatorResult(result, message, fieldName);
        }

        public static ValidatorResult Employer_Name(String value, String fieldName)
        {
            SetRegexCache();
            if (value == null)
            {
                value = "";
            }

            // Same character rule again, with an employer message.
            var rgx = "^[a-zA-Z0-9,.&'\\- ]*$|^$";
            var message = "";
            var result = Regex.IsMatch(value, rgx);
            if (!result)
            {
                message = "Employer name may only contain A-Z, 0-9, hyphens, apostrophes, period, comma, and ampersand.";
            }

            return new ValidatorResult(result, message, fieldName);
        }

        /// <summary>
        /// The first name is required for employees on W-2 forms.
        /// </summary>
        public static ValidatorResult Employee_First_Name(String value, String fieldName)
        {
            SetRegexCache();
            if (value == null)
            {
                value = "";
            }

            // Whitespace-only names fail, as do empty or null ones.
            var rgx = ".*\\S.*";
            var message = "";
            var result = Regex.IsMatch(value, rgx);
            if (!result)
            {
                message = "Employee First Name is required for W-2 forms.";
            }

            return new ValidatorResult(result, message, fieldName);
        }
    }
}
