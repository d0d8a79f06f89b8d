// Stand-in for the Stimulsoft report engine: the report components (see StiReport.cs).
// StiComponent: Name, Enabled, Printable, the place on the page (hundredths of an inch).
// StiText: Font, SetText, the text drawn, its alignment and direction.
using System.Drawing;

namespace Stimulsoft.Report.Components
{
    public class StiComponent
    {
        internal string Name { get; set; }
        public bool Enabled { get; set; } = true;
        public bool Printable { get; set; } = true;
        internal RectangleF Bounds { get; set; }
    }

    public class StiText : StiComponent
    {
        public Font Font { get; set; }
        internal string Text { get; private set; } = "";
        internal StringAlignment Align { get; set; }
        internal bool RightToLeft { get; set; }

        public void SetText(string text) { Text = text; }

        // scale: page units per hundredth of an inch.
        internal void Draw(Graphics g, float scale)
        {
            using (var format = new StringFormat())
            {
                format.Alignment = Align;
                format.LineAlignment = StringAlignment.Center;
                if (RightToLeft) format.FormatFlags = StringFormatFlags.DirectionRightToLeft;
                g.DrawString(Text, Font, Brushes.Black,
                    new RectangleF(Bounds.X * scale, Bounds.Y * scale, Bounds.Width * scale, Bounds.Height * scale), format);
            }
        }
    }
}
