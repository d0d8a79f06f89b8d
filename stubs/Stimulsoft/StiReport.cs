// Stand-in for the Stimulsoft report engine (Stimulsoft.Report.StiReport), holding only what Cheque's Form1 calls:
// Load (reads a template in this stand-in's own plain XML, see cheque.mrt), GetComponentByName, Compile (nothing to do),
// Show (a preview window drawing each enabled text at its place in its font, with a Print button printing through
// PrintDocument to the default printer) and Design (a plain window listing the template's components).
// Template: <Report Width Height> of <Text Name X Y W H Font Size Bold Align(Near|Center|Far) Rtl Enabled Printable>text</Text>,
// sizes in hundredths of an inch, font sizes in points.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.Windows.Forms;
using System.Xml;
using Stimulsoft.Report.Components;

namespace Stimulsoft.Report
{
    public class StiReport
    {
        readonly List<StiText> components = new List<StiText>();
        string fileName;
        SizeF pageSize;

        public void Load(string path)
        {
            var doc = new XmlDocument();
            using (var stream = File.OpenRead(path))
                doc.Load(stream);
            fileName = Path.GetFileName(path);
            var root = doc.DocumentElement;
            pageSize = new SizeF(Number(root, "Width", 0), Number(root, "Height", 0));
            components.Clear();
            foreach (XmlElement e in root.GetElementsByTagName("Text"))
            {
                components.Add(new StiText
                {
                    Name = e.GetAttribute("Name"),
                    Bounds = new RectangleF(Number(e, "X", 0), Number(e, "Y", 0), Number(e, "W", 0), Number(e, "H", 0)),
                    Font = new Font(e.HasAttribute("Font") ? e.GetAttribute("Font") : "Tahoma", Number(e, "Size", 10),
                        Flag(e, "Bold", false) ? FontStyle.Bold : FontStyle.Regular),
                    Align = e.HasAttribute("Align") ? (StringAlignment)Enum.Parse(typeof(StringAlignment), e.GetAttribute("Align")) : StringAlignment.Near,
                    RightToLeft = Flag(e, "Rtl", false),
                    Enabled = Flag(e, "Enabled", true),
                    Printable = Flag(e, "Printable", true),
                });
                components[components.Count - 1].SetText(e.InnerText);
            }
        }

        static float Number(XmlElement e, string name, float byDefault)
        {
            return e.HasAttribute(name) ? float.Parse(e.GetAttribute(name), System.Globalization.CultureInfo.InvariantCulture) : byDefault;
        }

        static bool Flag(XmlElement e, string name, bool byDefault)
        {
            return e.HasAttribute(name) ? bool.Parse(e.GetAttribute(name)) : byDefault;
        }

        public StiComponent GetComponentByName(string name)
        {
            return components.Find(c => c.Name == name);
        }

        public void Compile()
        {
        }

        void Draw(Graphics g, bool printing)
        {
            // Mono's printer Graphics places text in points whatever its PageUnit, so the print is drawn in points.
            if (printing) g.PageUnit = GraphicsUnit.Point;
            foreach (var c in components)
                if (c.Enabled && (c.Printable || !printing))
                    c.Draw(g, printing ? 0.72f : 1);
        }

        void Print()
        {
            using (var document = new PrintDocument())
            {
                document.DocumentName = fileName;
                document.PrintPage += (s, e) => Draw(e.Graphics, true);
                document.Print();
            }
        }

        // Modeless, as Form1 goes on after Show.
        public void Show()
        {
            var form = new Form { Text = "Preview - " + fileName, ClientSize = new Size((int)pageSize.Width + 40, (int)pageSize.Height + 80) };
            var page = new PictureBox { BackColor = Color.White, BorderStyle = BorderStyle.FixedSingle, Location = new Point(20, 60),
                Size = new Size((int)pageSize.Width, (int)pageSize.Height) };
            page.Paint += (s, e) => Draw(e.Graphics, false);
            var print = new Button { Name = "BTN_Print", Text = "Print", Location = new Point(20, 15), Size = new Size(90, 30) };
            print.Click += (s, e) => Print();
            form.Controls.Add(print);
            form.Controls.Add(page);
            form.Show();
        }

        public void Design()
        {
            var form = new Form { Text = "Design - " + fileName, ClientSize = new Size(760, 480) };
            var list = new ListView { Dock = DockStyle.Fill, View = View.Details, FullRowSelect = true, GridLines = true };
            foreach (var column in new[] { "Name", "X", "Y", "Width", "Height", "Font", "Enabled", "Printable", "Text" })
                list.Columns.Add(column, column == "Text" ? 240 : column == "Font" ? 140 : 60);
            foreach (var c in components)
                list.Items.Add(new ListViewItem(new[] { c.Name, c.Bounds.X.ToString(), c.Bounds.Y.ToString(), c.Bounds.Width.ToString(),
                    c.Bounds.Height.ToString(), c.Font.Name + " " + c.Font.SizeInPoints + (c.Font.Bold ? " Bold" : ""),
                    c.Enabled.ToString(), c.Printable.ToString(), c.Text }));
            form.Controls.Add(list);
            form.Show();
        }
    }
}
