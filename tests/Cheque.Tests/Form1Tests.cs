/*
 * Drives Form1 end to end through its private controls and handlers. The constructor builds a
 * unique working folder holding the two report templates and a fresh SQLite `data` file made from
 * the schema script, and sets the registry print counter to zero. Dispose undoes each step,
 * restoring the earlier counter or deleting it if none existed. Tests start the form through
 * Start, which wraps Show in Modal so that dialogs opened during startup are answered or closed by
 * a polling timer. Assertions read control text, visibility and fonts by reflection, and read the
 * database through Sql, which opens its own connection apart from Program.Connection.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SQLite;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using CommonCheque.Common;
using Microsoft.Win32;
using Xunit;

namespace Cheque.Tests
{
    // Form1 as Program starts it: a temporary working folder with a fresh `data` (CheckUpdate/data.sql) and the
    // templates, the print counter HallValue set in Mono's registry, the form shown on the X display. The modal windows the
    // code opens are taken from a timer (see Modal); the form's controls and handlers are private, reached by reflection.
    [Collection("Working directory")]
    public class Form1Tests : IDisposable
    {
        /// <summary>
        /// Registry key of the HallValue counter, which the start and print gates compare against
        /// five.
        /// </summary>
        private const string KeyName = @"HKEY_CURRENT_USER\System\RootSetting";
        /// <summary>
        /// Window captions, compared with the list of captions that Modal returns.
        /// </summary>
        private const string Notice = "گزارش سررسید چک";
        private const string Activation = "فعال سازی نرم افزار";
        /// <summary>
        /// Folder of the test assembly, which holds the template copies and is the base for the
        /// relative path to data.sql.
        /// </summary>
        private static readonly string Here = Path.GetDirectoryName(typeof(Form1Tests).Assembly.Location);
        private static readonly PersianCalendar Pc = new PersianCalendar();
        /// <summary>
        /// The old directory and counter are saved so that Dispose can put them back.
        /// </summary>
        private readonly string _dir, _oldDir;
        /// <summary>
        /// Null when HallValue did not exist before the test, which tells Dispose to delete it
        /// rather than restore it.
        /// </summary>
        private readonly object _oldHall;
        /// <summary>
        /// Set only by Start, so Text, Set, Check and Date need Start to have run first.
        /// </summary>
        private Form1 _form;

        public Form1Tests()
        {
            _oldDir = Environment.CurrentDirectory;
            _oldHall = Registry.GetValue(KeyName, "HallValue", null);
            // A new Guid per test gives each test its own database, so no rows carry over between
            // tests.
            _dir = Path.Combine(Path.GetTempPath(), "form1-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(_dir);
            foreach (var template in new[] { "cheque.mrt", "Resid.mrt" })
                File.Copy(Path.Combine(Here, template), Path.Combine(_dir, template));
            // Sql and Form1 both open the relative path `data`, so the directory must change
            // before the schema script runs.
            Environment.CurrentDirectory = _dir;
            // Opening the connection creates the `data` file, and the script then builds the
            // tables and the stored settings in it.
            Sql(File.ReadAllText(Path.Combine(Here, "../../../../CheckUpdate/data.sql")));
            // A counter of zero lets the start gate pass, since only five or more starts asks for
            // activation.
            Hall(0);
        }

        public void Dispose()
        {
            // ToList takes a copy first, because disposing a form removes it from OpenForms during
            // the loop.
            foreach (var form in Application.OpenForms.Cast<Form>().ToList())
                form.Dispose();
            // The shared connection holds the database file open, so it is closed before the
            // folder is deleted.
            Program.Connection.Close();
            Environment.CurrentDirectory = _oldDir;
            // The ?. covers a missing subkey, and passing false to DeleteValue means a missing
            // value does not throw.
            if (_oldHall == null)
                Registry.CurrentUser.OpenSubKey(@"System\RootSetting", true)?.DeleteValue("HallValue", false);
            else
                Registry.SetValue(KeyName, "HallValue", _oldHall);
            // The delete is recursive, removing the database, the templates and any backup files a
            // test wrote.
            Directory.Delete(_dir, true);
        }

        private static void Hall(int value) => Registry.SetValue(KeyName, "HallValue", value);
        /// <summary>
        /// The cast assumes an int was stored; 0 is returned when the value is absent.
        /// </summary>
        private static int Hall() => (int)Registry.GetValue(KeyName, "HallValue", 0);

        // Runs sql on `data` of the working folder, with args as @p0, @p1, ...
        private static string Sql(string sql, params object[] args)
        {
            // Each call opens its own connection, so the form sees these rows through its own
            // connection.
            using (var connection = new SQLiteConnection("data source = data"))
            {
                connection.Open();
                var command = new SQLiteCommand(sql, connection);
                // The names p0, p1, ... line up with @p0, @p1 in the SQL text, in argument order.
                for (int i = 0; i < args.Length; i++)
                    command.Parameters.AddWithValue("p" + i, args[i]);
                // Returns the first column of the first row as text, for example "0" for count(*);
                // a statement that returns no row gives an empty string.
                return Convert.ToString(command.ExecuteScalar());
            }
        }

        /// <summary>
        /// Returns the Solar Hijri date daysFromToday days from now as yyyy/MM/dd with zero padding
        /// (for example 1402/03/07), the format stored in sarresid.
        /// </summary>
        private static string Persian(int daysFromToday)
        {
            var day = DateTime.Now.AddDays(daysFromToday);
            return $"{Pc.GetYear(day):0000}/{Pc.GetMonth(day):00}/{Pc.GetDayOfMonth(day):00}";
        }

        /// <summary>
        /// Reads a private instance field by name; a wrong name makes GetField return null and the
        /// call throws.
        /// </summary>
        private static T Field<T>(object owner, string name) =>
            (T)owner.GetType().GetField(name, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(owner);

        /// <summary>
        /// With no args it passes null to Invoke, which is what a parameterless method such as
        /// GetChequeCount needs.
        /// </summary>
        private static void Call(object owner, string name, params object[] args) =>
            owner.GetType().GetMethod(name, BindingFlags.NonPublic | BindingFlags.Instance).Invoke(owner, args.Length == 0 ? null : args);

        // Runs an event handler of owner, as a click does.
        private static void Click(object owner, string handler) => Call(owner, handler, null, EventArgs.Empty);

        /// <summary>
        /// Setting Text through Set raises the control's TextChanged handlers synchronously, so the
        /// assertions right after it see the updated preview.
        /// </summary>
        private string Text(string control) => Field<Control>(_form, control).Text;
        private bool Visible(string control) => Field<Control>(_form, control).Visible;
        private void Set(string control, string text) => Field<Control>(_form, control).Text = text;
        private void Check(string box, bool value) => Field<CheckBox>(_form, box).Checked = value;
        /// <summary>
        /// Sets year, then month, then day; each change can run the form's date handler.
        /// </summary>
        private void Date(int year, int month, int day)
        {
            Field<NumericUpDown>(_form, "NUD_Year").Value = year;
            Field<NumericUpDown>(_form, "NUD_Month").Value = month;
            Field<NumericUpDown>(_form, "NUD_Day").Value = day;
        }
        /// <summary>
        /// Matches on the caption exactly, which also finds non-modal windows such as the preview
        /// and designer windows.
        /// </summary>
        private bool Open(string caption) => Application.OpenForms.Cast<Form>().Any(f => f.Text == caption);

        // Runs act; each modal window it opens goes, in turn, to the next handler (posted to the window, so a window the
        // handler opens is seen too), or is closed when no handler is left. Returns the windows' captions.
        private static List<string> Modal(Action act, params Action<Form>[] handlers)
        {
            // Windows already handed out, in the order they appeared; a window's position in this
            // list picks its handler.
            var seen = new List<Form>();
            // A WinForms timer ticks on the UI thread, so it keeps firing while a ShowDialog
            // inside act runs its own message loop.
            var timer = new Timer { Interval = 100 };
            timer.Tick += (s, e) =>
            {
                // Takes the newest visible modal window that has not been handled yet.
                var window = Application.OpenForms.Cast<Form>().LastOrDefault(f => f.Modal && f.Visible && !seen.Contains(f));
                if (window == null)
                    return;
                seen.Add(window);
                // The index is captured for each window, so the first window goes to handlers[0],
                // the second to handlers[1], and so on.
                int i = seen.Count - 1;
                // BeginInvoke lets the tick return before the handler runs, so a dialog the
                // handler opens is picked up by a later tick.
                window.BeginInvoke((Action)(() => { if (i < handlers.Length) handlers[i](window); else window.Close(); }));
            };
            timer.Start();
            // act returns only after every modal loop it started has ended; the timer is disposed
            // even if act throws.
            try { act(); }
            finally { timer.Dispose(); }
            // Captions are read before Dispose, while the windows still exist.
            var captions = seen.Select(f => f.Text).ToList();
            // Disposed while their owner lives: Mono's finalizer would otherwise lay out a disposed owner.
            seen.ForEach(f => f.Dispose());
            return captions;
        }

        /// <summary>
        /// Builds a new Form1 on each call; handlers answer the modal windows that startup opens,
        /// in order.
        /// </summary>
        private List<string> Start(params Action<Form>[] handlers)
        {
            _form = new Form1();
            return Modal(() => _form.Show(), handlers);
        }

        [Fact]
        public void Start_ShowsVersionTodayAndStoredFonts_AndCountsChequesDueWithinTenDays()
        {
            // Due in 3 days, due in 30 days, and due tomorrow but already with a state; only the
            // first should be counted.
            Sql("insert into ChequeList (id, sarresid, state) values ('due', @p0, null), ('later', @p1, null), ('passed', @p2, 'x')",
                Persian(3), Persian(30), Persian(1));

            // The due-cheque notice is the only window startup opens here.
            Assert.Equal(new[] { Notice }, Start());
            Assert.Equal("1", Text("PIC_Report"));
            Assert.Equal("نسخه: 3.0", Text("LBL_Version"));
            // ld8 down to ld1 spell today's date without slashes, because ld1 holds its last digit
            // (see the date test).
            Assert.Equal(Persian(0).Replace("/", ""), string.Concat(Enumerable.Range(1, 8).Select(i => Text("ld" + (9 - i)))));
            Assert.Equal(new Convertor().DateConvertor(Persian(0)), Text("LBL_StringDate"));
            // data.sql: digits cSizeNumber 4 bold, text cSize 2 regular, both offsets from 10pt.
            Assert.Equal(14f, Field<Label>(_form, "la1").Font.Size);
            Assert.True(Field<Label>(_form, "la1").Font.Bold);
            // 10 + 2 = 12pt.
            Assert.Equal(12f, Field<Label>(_form, "LBL_StringAmount").Font.Size);
            Assert.False(Field<Label>(_form, "LBL_StringAmount").Font.Bold);
        }

        [Fact]
        public void Amount_IsGrouped_SpreadFromTheRightWithTheFiller_AndWritten()
        {
            Start();
            Set("TXT_Amount", "1250000");

            Assert.Equal("1,250,000", Text("TXT_Amount"));
            // The digits of 1250000 are written right to left from la1 (0,0,0,0,5,2,1), and the
            // remaining eight of the fifteen boxes get the '*' filler.
            Assert.Equal("0000521********", string.Concat(Enumerable.Range(1, 15).Select(i => Text("la" + i))));
            Assert.Equal("یک میلیون و دویست و پنجاه هزار ریال//", Text("LBL_StringAmount"));
            Assert.Equal("1,250,000 RLS", Text("LBL_Latin"));
        }

        [Theory]
        [InlineData("5", "5**************")]
        [InlineData("123456789012345", "543210987654321")]
        public void DigitBoxes_TakeTheDigitsFromTheRight_AndTheFillerElsewhere(string amount, string boxes)
        {
            Start();
            Set("TXT_Amount", amount);
            Assert.Equal(boxes, string.Concat(Enumerable.Range(1, 15).Select(i => Text("la" + i))));
        }

        [Theory]
        [InlineData(0, "دوازده هزار و سیصد و چهل و پنج ریال")]
        [InlineData(1, "یک هزار و دویست و سی و چهار تومان")]
        [InlineData(2, "دوازده هزار و سیصد و چهل و پنج ریال معادل یک هزار و دویست و سی و چهار تومان")]
        [InlineData(3, "یک هزار و دویست و سی و چهار تومان معادل دوازده هزار و سیصد و چهل و پنج ریال")]
        public void EachAmountTemplate_WritesItsWords(int template, string words)
        {
            // Template 0 writes rials, 1 tomans, 2 rials then tomans, 3 tomans then rials; 12345
            // rials become 1234 tomans when the last digit is dropped.
            Sql("update setting_tb set cTemplate = @p0", template);
            Start();
            // The slash is turned off so the words have no trailing "//".
            Check("CH_Slash", false);
            Set("TXT_Amount", "12345");
            Assert.Equal(words, Text("LBL_StringAmount"));
        }

        // Cut down to one digit, the amount gets that digit's words; in tomans a single rial digit is none.
        [Theory]
        [InlineData(0, "پنج ریال")]
        [InlineData(1, "صفر تومان")]
        public void Amount_CutToOneDigit_IsWrittenAnew(int template, string words)
        {
            Sql("update setting_tb set cTemplate = @p0", template);
            Start();
            Check("CH_Slash", false);
            // Going from two digits to one checks that the words are rewritten when the amount
            // gets shorter.
            Set("TXT_Amount", "50");
            Set("TXT_Amount", "5");
            Assert.Equal(words, Text("LBL_StringAmount"));
        }

        [Fact]
        public void SlashOptions_CloseTheWordsAndTheDigits_AndWrapThePayee()
        {
            // The stored slash setting is on, so the test turns the box off and then back on to
            // see both states.
            Sql("update setting_tb set cslash = 'True'");
            Start();
            Check("CH_Slash", false);
            Set("TXT_Amount", "12");
            Assert.Equal("دوازده ریال", Text("LBL_StringAmount"));
            Assert.False(Visible("LBL_Slash"));
            Check("CH_Slash", true);
            // The amount is changed after the box is checked, and the words then end in "//".
            Set("TXT_Amount", "120");
            Assert.Equal("صد و بیست ریال//", Text("LBL_StringAmount"));
            Assert.True(Visible("LBL_Slash"));
            Set("TXT_Vajh", "Ali");
            Assert.Equal("//Ali//", Text("LBL_Vajh"));
        }

        [Fact]
        public void Date_FillsTheEightDigitBoxesZeroPadded_AndTheWords()
        {
            Start();
            Date(1402, 3, 7);
            // 1402/03/07 padded to 14020307 and read from ld1 to ld8 gives "70302041".
            Assert.Equal("70302041", string.Concat(Enumerable.Range(1, 8).Select(i => Text("ld" + i))));
            Assert.Equal("هفتم خرداد یک هزار و چهارصد و دو", Text("LBL_StringDate"));
        }

        [Fact]
        public void PayeeDescriptionAndCheckBoxes_ChangeThePreview()
        {
            Start();
            Set("TXT_Vajh", "Ali");
            Set("TXT_Description", "rent");
            Assert.Equal("Ali", Text("LBL_Vajh"));
            Assert.Equal("rent", Text("LBL_Description"));
            // CH_ChapDate appears twice because it controls both the date words and the date digit
            // boxes.
            foreach (var (box, label) in new[] { ("CH_RemoveHavale", "LBL_RemoveHavale"), ("CH_RemovePeopleID", "LBL_RemovePeopleID"),
                ("Ch_LatinNumber", "LBL_Latin"), ("CH_ChapDate", "LBL_StringDate"), ("CH_ChapDate", "ld8"), ("CH_Slash", "LBL_Slash") })
            {
                // Setting false and then true makes the change fire whatever state the box started
                // in.
                Check(box, false);
                Check(box, true);
                Assert.True(Visible(label), label);
                Check(box, false);
                Assert.False(Visible(label), label);
            }
        }

        [Fact]
        public void PrintCheque_WritesTheChequeListRow_RaisesTheCounter_AndShowsTheCheque()
        {
            Start();
            Set("TXT_Amount", "1250000");
            Set("TXT_Vajh", "Ali");
            Date(1402, 3, 7);
            // Calls the print handler directly, as a click on button1 would.
            Click(_form, "button1_Click");

            // The amount is stored without commas, the payee goes in havale, and state stays NULL
            // (shown as '-').
            Assert.Equal("1250000|1402/03/07|Ali|-", Sql("select mablagh || '|' || sarresid || '|' || havale || '|' || ifnull(state, '-') from ChequeList"));
            // One print raises the counter from 0 to 1.
            Assert.Equal(1, Hall());
            Assert.True(Open("Preview - cheque.mrt"));
            Assert.True(Field<Button>(_form, "button1").Enabled);
        }

        [Fact]
        public void PrintReceipt_ShowsTheReceipt()
        {
            Start();
            Click(_form, "BTN_PrintResid_Click");
            Assert.True(Open("Preview - Resid.mrt"));
        }

        [Fact]
        public void EditTemplateLinks_OpenTheDesignerOnEachTemplate()
        {
            Start();
            // Both link handlers take (sender, e); two nulls are passed.
            Call(_form, "LBL_Edit_LinkClicked", null, null);
            Call(_form, "LBL_Resid_LinkClicked", null, null);
            Assert.True(Open("Design - cheque.mrt"));
            Assert.True(Open("Design - resid.mrt"));
        }

        [Fact]
        public void Settings_CancelChangesNothing_SaveIsStoredAndRestylesForm1()
        {
            Start();
            Check("CH_Slash", false);
            Set("TXT_Amount", "12345");
            Set("TXT_Vajh", "Ali");
            Modal(() => Click(_form, "PIC_Settings_Click"), f =>
            {
                Field<ComboBox>(f, "CMB_Template").SelectedIndex = 1;
                Click(f, "BTN_Cancel_Click");
            });
            // Cancel leaves the stored template at 0, and the words stay in rials.
            Assert.Equal("0", Sql("select cTemplate from setting_tb"));
            Assert.Equal("دوازده هزار و سیصد و چهل و پنج ریال", Text("LBL_StringAmount"));

            Modal(() => Click(_form, "PIC_Settings_Click"), f =>
            {
                Field<ComboBox>(f, "CMB_Template").SelectedIndex = 1;
                Field<CheckBox>(f, "CH_Slash").Checked = true;
                // 10 + 8 = 18pt, checked below on la1.
                Field<NumericUpDown>(f, "NUD_SizeNumber").Value = 8;
                Field<CheckBox>(f, "CH_BoldNumber").Checked = false;
                // The filler becomes '-', so after amount 5 the empty box la2 shows '-'.
                Field<TextBox>(f, "TXT_CharSupport").Text = "-";
                Field<CheckBox>(f, "CH_PrintLatin").Checked = true;
                Click(f, "BTN_Save_Click");
            });
            Assert.Equal("1|True|8|False|-|True", Sql("select cTemplate || '|' || cslash || '|' || cSizeNumber || '|' || cboldNumber || '|' || charSupport || '|' || PrintLatin from setting_tb"));
            Assert.Equal("یک هزار و دویست و سی و چهار تومان", Text("LBL_StringAmount"));
            Assert.Equal("//Ali//", Text("LBL_Vajh"));
            Assert.Equal(18f, Field<Label>(_form, "la1").Font.Size);
            Assert.False(Field<Label>(_form, "la1").Font.Bold);
            Assert.True(Visible("LBL_Latin"));
            Set("TXT_Amount", "5");
            Assert.Equal("-", Text("la2"));
        }

        [Fact]
        public void Report_ListsSoonestDueFirst_AndPassedLeavesTheDueCount()
        {
            // Rows are inserted out of due order: 40, 2 and 20 days from today.
            Sql("insert into ChequeList (id, sarresid) values ('late', @p0), ('soon', @p1), ('mid', @p2)", Persian(40), Persian(2), Persian(20));
            Assert.Equal(new[] { Notice }, Start());
            var order = new List<string>();
            Modal(() => Click(_form, "PIC_Report_Click"), f =>
            {
                var grid = Field<DataGridView>(f, "DGV_Cheques");
                order.AddRange(grid.Rows.Cast<DataGridViewRow>().Select(r => r.Cells["id"].Value.ToString()));
                // The first row is the soonest cheque; selecting it makes Passed act on it.
                grid.CurrentCell = grid.Rows[0].Cells[1];
                Click(f, "BTN_Passed_Click");
                Click(f, "BTN_Close_Click");
            });

            Assert.Equal(new[] { "soon", "mid", "late" }, order);
            Assert.Equal("پاس شده", Sql("select state from ChequeList where id = 'soon'"));
            // With 'soon' passed, no cheque is due within ten days, so GetChequeCount opens no
            // notice.
            Assert.Empty(Modal(() => Call(_form, "GetChequeCount")));
        }

        [Fact]
        public void BackupThenRestore_BringsBackTheSavedData()
        {
            Start();
            string copy = Path.Combine(_dir, "copy.bak");
            Modal(() => Click(_form, "PIC_Backup_Click"), f =>
            {
                // Backup and Restore are called with a path directly, with no file dialog
                // involved.
                Call(f, "Backup", copy);
                // This row is added after the backup, so a restore that works removes it again.
                Sql("insert into ChequeList (id) values ('after')");
                Call(f, "Restore", copy);
                Click(f, "BTN_Close_Click");
            });

            Assert.True(File.Exists(copy));
            Assert.Equal("0", Sql("select count(*) from ChequeList"));
            // The shared connection is open again after the restore.
            Assert.Equal(ConnectionState.Open, Program.Connection.State);
        }

        [Fact]
        public void Contact_NamesTheVendor()
        {
            Start();
            string text = "";
            Modal(() => Click(_form, "PIC_Contact_Click"), f =>
            {
                text = string.Join(" ", f.Controls.Cast<Control>().Select(c => c.Text));
                Click(f, "BTN_Close_Click");
            });
            Assert.Contains("softvendor.example", text);
        }

        [Fact]
        public void StartGate_BelowFiveStarts_AtFiveAsksForActivationInstead()
        {
            // Four starts are still below the gate: no dialog, and the activation icon is shown.
            Hall(4);
            Assert.Empty(Start());
            Assert.True(Visible("PIC_Active"));
            // The form is disposed and the connection closed so that the second Start begins
            // fresh.
            _form.Dispose();
            Program.Connection.Close();

            Hall(5);
            Assert.Equal(new[] { Activation }, Start(f => Click(f, "BTN_Cancel_Click")));
            // Cancel ends in Application.Exit, which closed the form; DoEvents takes up the quit it posted.
            Application.DoEvents();
            Assert.True(_form.IsDisposed);
        }

        [Fact]
        public void PrintGate_AtFiveStillPrints_AboveFiveAsksForActivationAndPrintsNothing()
        {
            Start();
            // The counter is raised after Start, so only the print gate is tested here.
            Hall(6);
            // Above five the activation dialog is cancelled; Modal then closes the "Error" window
            // with no handler.
            Assert.Equal(new[] { Activation, "Error" }, Modal(() => Click(_form, "button1_Click"), f => Click(f, "BTN_Cancel_Click")));
            Assert.Equal("0", Sql("select count(*) from ChequeList"));
            // A refused print leaves the counter unchanged.
            Assert.Equal(6, Hall());

            Hall(5);
            // At exactly five the print goes ahead with no dialog and raises the counter to 6.
            Assert.Empty(Modal(() => Click(_form, "button1_Click")));
            Assert.Equal("1", Sql("select count(*) from ChequeList"));
            Assert.Equal(6, Hall());
        }

        [Fact]
        public void Activation_ShowsTheSystemId_RefusesAnEmptyFieldAndAWrongCode_AndStaysOpen()
        {
            Start();
            string systemId = null;
            bool stayed = false, disposed = false;
            Form dialog = null;
            // disposed is read after the click handler returns, which is after the dialog has
            // closed.
            var shown = Modal(() => { Click(_form, "PIC_Active_Click"); disposed = dialog.IsDisposed; }, f =>
            {
                dialog = f;
                systemId = Field<TextBox>(f, "TXT_SystemId").Text;
                // The first click, with empty fields, is refused with a message window.
                Click(f, "BTN_Active_Click");
                Field<TextBox>(f, "TXT_Serial").Text = "S-1";
                Field<TextBox>(f, "TXT_ActiveCode").Text = "not a code";
                Click(f, "BTN_Active_Click");
                // After the wrong code the dialog is still shown and has no result.
                stayed = f.Visible && f.DialogResult == DialogResult.None;
                Click(f, "BTN_Cancel_Click");
            });

            // Three windows: the activation dialog, then one message for the empty field and one
            // for the wrong code.
            Assert.Equal(new[] { Activation, "فعال سازی", "فعال سازی" }, shown);
            Assert.True(stayed);
            // Disposed once closed: else Mono's finalizer lays out its text boxes after their fonts and ends the process.
            Assert.True(disposed);
            Assert.Equal(Program.GetHardDiskSerialNo(), systemId);
            Assert.NotEmpty(systemId);
            // "|" means both columns are empty strings; a NULL would make the whole concatenation
            // NULL, and Sql would return "".
            Assert.Equal("|", Sql("select serial || '|' || state from setting_tb"));
        }

        [Fact]
        public void Exit_ClosesTheProgram()
        {
            Start();
            Click(_form, "PIC_Exit_Click");
            // DoEvents runs the quit that the exit handler posted, which disposes the form.
            Application.DoEvents();
            Assert.True(_form.IsDisposed);
        }
    }
}
