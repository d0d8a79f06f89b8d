using CommonCheque;
using CommonCheque.Common;
using Xunit;

namespace Cheque.Tests
{
    public class ConvertorTests
    {
        private readonly Convertor _convert = new Convertor();

        [Theory]
        [InlineData("0", "صفر")]
        [InlineData("15", "پانزده")]
        [InlineData("305", "سیصد و پنج")]
        [InlineData("1250000", "یک میلیون و دویست و پنجاه هزار")]
        [InlineData("2000001", "دو میلیون و یک")]
        [InlineData("999000000000000", "نهصد و نود و نه تریلیون")]
        public void IntConvertor_WritesEachScaleGroupJoinedByVa(string digits, string words)
        {
            Assert.Equal(words, _convert.IntConvertor(digits));
        }

        [Theory]
        [InlineData("1402/03/07", "هفتم خرداد یک هزار و چهارصد و دو")]
        [InlineData("1405/12/23", "بیست و سوم اسفند یک هزار و چهارصد و پنج")]
        [InlineData("1399/07/30", "سی\u200cام مهر یک هزار و سیصد و نود و نه")]
        public void DateConvertor_WritesOrdinalDayMonthNameAndYear(string date, string words)
        {
            Assert.Equal(words, _convert.DateConvertor(date));
        }
    }

    public class KeyTests
    {
        [Fact]
        public void GetHashString_EmptyStaysEmpty_OtherwiseLowerHexSha256()
        {
            Assert.Equal("", "".GetHashString());
            Assert.Equal("ba7816bf8f01cfea414140de5dae2223b00361a396177a9cb410ff61f20015ad", "abc".GetHashString());
        }

        [Fact]
        public void GetActiveKey_IsSevenCharactersFromTheFourthOfTheHash()
        {
            string hash = ("soft" + "system").GetHashString();
            Assert.Equal(hash.Substring(3, 7), Key.GetActiveKey("system", "soft"));
        }
    }
}
