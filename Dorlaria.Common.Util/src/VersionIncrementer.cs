/*
 * Increments the rightmost number in a version string such as 1.2.9 and keeps every other
 * character as it is. incrementVersionNumber splits the input into digit runs and the single
 * characters between them, walks them from right to left and pushes each piece onto a stack.
 * numberIncrement and addOne decide the new value, and buildNewNumber pops the stack to rebuild
 * the string. In single-digit mode a trailing 9 becomes 0 and carries one into the number to its
 * left, so 1.2.9 becomes 1.3.0, while without that mode it becomes 1.2.10.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
namespace Dorlaria.Common.Util
{
    /// <summary>
    /// This class encapsulates some logic which increments the last
    /// set of digits in a string.  The format of the input string can 
    /// be a fully qualified dotted quad for .NET version, or a single
    /// build number such as 09027.1.
    /// </summary>
    public class VersionIncrementer
    {
        #region constants
        private const string ZERO_START = "0";
        private const int MAX_SINGLE_DIGIT = 9;
        private const int FIRST_ELEMENT_INDEX = 0;
        private const string ANY_DIGIT = @"\d*";
        #endregion

        #region properties
        public bool SingleDigitsOnly
        {
            get { return mSingleDigitsOnly; }
            set { mSingleDigitsOnly = value; }
        }
        #endregion

        #region methods
        public string incrementVersionNumber(string input,  bool singleDigitsOnly)
        {
            // A null or empty input throws.
            if (string.IsNullOrEmpty(input))
                throw new Exception("Input version number empty");

            // All per-call state is reset here, so one instance can be reused for successive
            // calls.
            mSingleDigitsOnly = singleDigitsOnly;
            mNumberIncremented = false;
            mNewVersion.Clear();

            // \d* matches every digit run, and it also matches an empty string at each other
            // character and at the end; for 1.2 this gives "1", "", "2", "".
            MatchCollection matches = Regex.Matches(input, ANY_DIGIT);
            if (matches.Count == 0)
                throw new Exception("Version number does not contain digits");

            int matchIndex = matches.Count - 1;
            while(matchIndex >= FIRST_ELEMENT_INDEX)
            {
                Match match = matches[matchIndex];
                string num = match.Value;

                if (string.IsNullOrEmpty(num))
                {
                    // The empty match at input.Length has no character behind it, so nothing is
                    // pushed for it.
                    if (match.Index < input.Length)
                    {
                        mNewVersion.Push(input[match.Index].ToString());
                    }
                }
                else
                {
                    // Once one number has been incremented, every number to its left is copied
                    // unchanged.
                    if (mNumberIncremented)
                    {
                        mNewVersion.Push(num);
                    }
                    else
                        numberIncrement(num, matchIndex);
                }

                --matchIndex;
            }

            return buildNewNumber();
        }
        #endregion

        #region private methods
        /// <summary>
        /// The stack was filled from right to left, so popping it yields the pieces in their
        /// original order.
        /// </summary>
        private string buildNewNumber()
        {
            StringBuilder sb = new StringBuilder();

            while (mNewVersion.Count > 0)
            {
                sb.Append(mNewVersion.Pop());
            }

            return sb.ToString();
        }

        /// <summary>
        /// matchIndex counts matches, not characters, and 0 is the first match.
        /// </summary>
        private void numberIncrement(string val, int matchIndex)
        {
            int num = 0;
            if (!int.TryParse(val, out num))
            {
                // A digit run too long for int fails TryParse and is kept as it is, and the next
                // number to the left is tried instead.
                mNewVersion.Push(val); // string part
            }
            else
            {
                if(mSingleDigitsOnly && num > MAX_SINGLE_DIGIT && matchIndex > FIRST_ELEMENT_INDEX)
                    throw new Exception("Trailing version number elements specified as single-digits, but digit greater than 9 detected");

                if (mSingleDigitsOnly)
                {
                    if (num == MAX_SINGLE_DIGIT)
                    {
                        if(matchIndex > FIRST_ELEMENT_INDEX)
                        {
                            // The flag stays false, so the 9 carries: the next number to the left
                            // is incremented. For 9.9, the result is 10.0.
                            mNewVersion.Push(ZERO_START);
                        }
                        else
                        {
                            addOne(num);
                        }
                    }
                    else
                    {
                        addOne(num);
                    }
                }
                else
                {
                    addOne(num);
                }
            }
        }

        /// <summary>
        /// Setting the flag stops any further change to the numbers to the left.
        /// </summary>
        private void addOne(int val)
        {
            val += 1;
            mNewVersion.Push(val.ToString());
            mNumberIncremented = true;
        }
        #endregion

        #region members
        private Stack<string> mNewVersion = new Stack<string>();
        private bool mNumberIncremented = false;
        private bool mSingleDigitsOnly = true;
        #endregion
    }
}
