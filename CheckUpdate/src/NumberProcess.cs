/*
 * Converts a string into one made only of digits: digit characters are kept and any other
 * character is replaced by its numeric character code in decimal. An overload then shortens or
 * zero-pads that result to fit a length range.
 */
using System;
using System.Linq;
using System.Text;

namespace CheckUpdate
{
    public static class NumberProcess
    {     
        public static string StringToDigit(this string source)
        {
            var result = new StringBuilder();           
            var digits = source.ToCharArray();          
            foreach (var digit in digits)
            {
                if (Char.IsDigit(digit))
                {
                    result.Append(digit);
                }
                else
                {
                    // A non-digit grows to several digits, so "a1" becomes "971" because 'a' has
                    // code 97.
                    int c = (int)digit;                   
                    result.Append(c);                   
                }
            }
            return result.ToString();
        }

        public static string StringToDigit(this string source, int minLength, int maxLength)
        {
            if (minLength > maxLength)
            {
                throw new Exception("minlenght can not be greater than max lenght.");
            }

            string result = StringToDigit(source);

            // A result exactly maxLength long also passes through Substring, unchanged.
            if (!(result.Length < maxLength))
            {
                result = result.Substring(0, maxLength);
            }

            // Zeros are appended on the right, so "7" with minLength 3 yields "700".
            if (result.Length < minLength)
            {
                var len = minLength - result.Length;
                for (int i = 0; i < len; i++)
                {
                    result += "0";
                }
                return result;
            }
            return result;
        }      
    }
}
