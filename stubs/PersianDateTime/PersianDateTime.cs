// Stand-in for the PersianDateTime library, which is not to be had here. It holds only what Cheque's Form1 calls
// (Now, Day, Month, Year, AddDays, ToString with a date/time format) and hands on to System.Globalization.PersianCalendar.
using System;
using System.Globalization;

namespace PersianDateTime
{
    public class PersianDateTime
    {
        private static readonly PersianCalendar Calendar = new PersianCalendar();
        private readonly DateTime _value;

        private PersianDateTime(DateTime value)
        {
            _value = value;
        }

        public static PersianDateTime Now => new PersianDateTime(DateTime.Now);

        public int Day => Calendar.GetDayOfMonth(_value);
        public int Month => Calendar.GetMonth(_value);
        public int Year => Calendar.GetYear(_value);

        public PersianDateTime AddDays(int days) => new PersianDateTime(_value.AddDays(days));

        // The format's yyyy, MM and dd become the Persian year, month and day; the rest (hh, HH, mm, ss) is the clock's.
        public string ToString(string format)
        {
            format = format.Replace("yyyy", Year.ToString("0000")).Replace("MM", Month.ToString("00")).Replace("dd", Day.ToString("00"));
            return _value.ToString(format, CultureInfo.InvariantCulture);
        }
    }
}
