/*
 * Checks the StringToDigit extension: digits are kept, other characters become their character
 * codes, the result is padded with trailing zeros up to a minimum and cut to a maximum, and a
 * minimum above the maximum throws.
 */
using System;
using CheckUpdate;
using Xunit;

namespace Cheque.Tests
{
    public class NumberProcessTests
    {
        [Fact]
        public void StringToDigit_KeepsDigitsAndWritesOtherCharactersAsTheirCodes()
        {
            Assert.Equal("1659", "1A9".StringToDigit()); // 'A' is 65
        }

        [Fact]
        public void StringToDigit_PadsToTheMinimumAndCutsToTheMaximum()
        {
            Assert.Equal("12000", "12".StringToDigit(5, 8));
            Assert.Equal("1234", "123456".StringToDigit(2, 4));
        }

        [Fact]
        public void StringToDigit_RefusesAMinimumAboveTheMaximum()
        {
            Assert.Throws<Exception>(() => "1".StringToDigit(5, 2));
        }
    }
}
