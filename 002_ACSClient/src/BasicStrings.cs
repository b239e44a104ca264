/*
 * Provides 1-based, range-tolerant substring helpers that return the whole string or an empty
 * string instead of throwing when counts or positions fall outside the string.
 */
namespace ACSClient
{
    public class BasicStrings
    {
        public const string DOT = ".";

        public static string Left(string s, int n)
        {
            // A count beyond the length returns the whole string, and zero or a negative count
            // returns an empty one.
            if (n > s.Length)
            {
                return s;
            }
            else
            {
                if (n < 1)
                {
                    return "";
                }
                else
                {
                    return s.Substring(0, n);
                }
            }
        }

        public static string Right(string s, int n)
        {
            if (n > s.Length)
            {
                return s;
            }
            else
            {
                if (n < 1)
                {
                    return "";
                }
                else
                {
                    // For "abcde" with n 2, this takes Substring(3, 2), giving "de".
                    return s.Substring(s.Length - n, n);
                }
            }
        }

        public static string Mid(string s, int n)
        {
            // The position is 1-based, so Mid("abc", 2) gives "bc".
            if (n >= 1 && n <= s.Length)
            {
                return s.Substring(n - 1);
            }
            else
            {
                return "";
            }
        }

        public static string Mid(string s, int i, int n)
        {
            if (i >= 1 && i <= s.Length)
            {
                // The count is clamped to the characters left from i, so Mid("abcde", 4, 5) trims
                // n to 2 and gives "de".
                if (n > s.Length - i + 1)
                {
                    n = s.Length - i + 1;
                }
                if (n < 1)
                {
                    n = 0;
                }
                return s.Substring(i - 1, n);
            }
            else
            {
                return "";
            }
        }
    }
}
