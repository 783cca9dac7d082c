/*
 * Drives a shown Form1 through its menu, toolbar and context-menu items and checks the effects on
 * its text box, files, fonts, colours, extra windows and status bar. Each test gets a new form and
 * a new empty temporary folder, and Dispose removes both. A test that opens a modal dialog first
 * calls Answer, whose timer keeps ticking inside the dialog's message loop and clicks the named
 * button. The print test watches a PDF folder under the user profile for new files and reads them
 * back with the pdftotext tool.
 */
using System;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Threading;
using System.Windows.Forms;
using Xunit;

namespace NotepadApplication2.Tests
{
    public class Form1Test : IDisposable
    {
        /// <summary>
        /// xUnit builds a new instance for each test, so no form or folder is shared between tests.
        /// </summary>
        readonly Form1 form = new Form1();
        readonly string folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName;

        public Form1Test()
        {
            // The form is shown because a control reports Visible as true only while its parent is
            // visible, which the status bar checks need.
            form.Show();
        }

        public void Dispose()
        {
            form.Dispose();
            // The recursive delete also removes files the tests wrote.
            Directory.Delete(folder, true);
        }

        // Once the next modal dialog shows, clicks the button of that text until it closes, as a user would.
        static void Answer(string button)
        {
            // A Windows Forms timer ticks on the UI thread, so with a 200 ms interval it still
            // fires while ShowDialog blocks the test.
            var timer = new System.Windows.Forms.Timer { Interval = 200 };
            // The lambda captures this local, so the dialog found on one tick is kept for the
            // following ticks.
            Form dialog = null;
            timer.Tick += (sender, e) =>
            {
                // On the first tick that finds a visible modal form, that form is recorded. Later
                // ticks click the button until the form hides, and then the timer disposes itself
                // to stop ticking.
                if (dialog == null)
                    dialog = Application.OpenForms.Cast<Form>().LastOrDefault(f => f.Modal && f.Visible);
                else if (!dialog.Visible)
                    timer.Dispose();
                else
                    Find(dialog, button).PerformClick();
            };
            timer.Start();
        }

        /// <summary>
        /// Searches depth first and returns the first Button whose text matches exactly. It checks
        /// each control before its children and returns null when nothing matches.
        /// </summary>
        static Button Find(Control parent, string text)
        {
            foreach (Control child in parent.Controls)
            {
                if (child is Button && child.Text == text)
                    return (Button)child;
                Button found = Find(child, text);
                if (found != null)
                    return found;
            }
            return null;
        }

        [Fact]
        public void StartHidesTheStatusBar()
        {
            // Both the strip and its menu check mark start off.
            Assert.False(form.StatusStrip1.Visible);
            Assert.False(form.StatusbarToolStripMenuItem.Checked);
        }

        [Fact]
        public void NewFromTheMenuAndTheToolbarClearsTheText()
        {
            form.RichTextBox1.Text = "some text";
            form.NewToolStripMenuItem.PerformClick();
            Assert.Equal("", form.RichTextBox1.Text);
            // The text is reset so the toolbar button is tested on its own.
            form.RichTextBox1.Text = "some text";
            form.NewToolStripButton.PerformClick();
            Assert.Equal("", form.RichTextBox1.Text);
        }

        [Fact]
        public void OpenLoadsTheFileAsPlainText()
        {
            string path = Path.Combine(folder, "open.txt");
            // The "\n" break matches the line breaks RichTextBox.Text uses, so an exact compare
            // works only if the file is loaded as plain text.
            File.WriteAllText(path, "first line\nsecond line");
            form.OpenFileDialog1.FileName = path;
            // Answer must be armed before the click, because the click does not return until the
            // dialog closes.
            Answer("Open");
            form.OpenToolStripButton.PerformClick();
            Assert.Equal("first line\nsecond line", form.RichTextBox1.Text);
        }

        [Fact]
        public void OpenCancelledLeavesTheText()
        {
            form.RichTextBox1.Text = "kept";
            // Points the dialog at the empty folder before Cancel is pressed.
            form.OpenFileDialog1.InitialDirectory = folder;
            Answer("Cancel");
            form.OpenToolStripMenuItem.PerformClick();
            Assert.Equal("kept", form.RichTextBox1.Text);
        }

        [Fact]
        public void SaveWritesTheTextAsPlainText()
        {
            string path = Path.Combine(folder, "save.txt");
            form.RichTextBox1.Text = "saved text";
            form.SaveFileDialog1.FileName = path;
            Answer("Save");
            form.SaveToolStripButton.PerformClick();
            // An exact compare fails if RTF markup or an extra line ending is written.
            Assert.Equal("saved text", File.ReadAllText(path));
        }

        [Fact]
        public void PrintSendsAllTheTextToThePrinterPageByPage()
        {
            string pdfFolder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF");
            Directory.CreateDirectory(pdfFolder);
            string[] before = Directory.GetFiles(pdfFolder);
            // The test passes only if all 150 numbered lines come out of the printed PDFs in
            // order.
            string[] lines = Enumerable.Range(1, 150).Select(n => "line " + n).ToArray();
            form.RichTextBox1.Text = string.Join("\n", lines);
            Answer("OK");
            form.PrintToolStripButton.PerformClick();
            string printed = "";
            for (int wait = 0; wait < 60 && !printed.Contains("line 150"); wait++)
            {
                Thread.Sleep(500);
                printed = "";
                // Except(before) keeps only the PDFs created since the test began.
                foreach (string pdf in Directory.GetFiles(pdfFolder).Except(before))
                {
                    // The "-" argument sends pdftotext's output to standard output. The path is
                    // quoted in case it contains spaces.
                    Process text = Process.Start(new ProcessStartInfo("pdftotext", "\"" + pdf + "\" -") { UseShellExecute = false, RedirectStandardOutput = true });
                    printed += text.StandardOutput.ReadToEnd();
                }
            }
            // Splitting on newlines and on the form feeds between pages, with empty pieces
            // dropped, must give exactly the original lines.
            Assert.Equal(lines, printed.Split(new[] { '\n', '\f' }, StringSplitOptions.RemoveEmptyEntries));
        }

        [Fact]
        public void ExitClosesTheWindow()
        {
            form.ExitToolStripMenuItem.PerformClick();
            Assert.True(form.IsDisposed);
        }

        [Theory]
        [InlineData("Edit")]
        [InlineData("ContextMenu")]
        [InlineData("ToolStrip")]
        public void CutCopyAndPasteWorkOnTheSelection(string place)
        {
            // Index 0 is cut, 1 is copy and 2 is paste, for whichever place is under test.
            ToolStripItem[] items =
                place == "Edit" ? new ToolStripItem[] { form.CutToolStripMenuItem, form.CopyToolStripMenuItem, form.PasteToolStripMenuItem } :
                place == "ContextMenu" ? new ToolStripItem[] { form.CutToolStripMenuItem1, form.CopyToolStripMenuItem1, form.PasteToolStripMenuItem1 } :
                new ToolStripItem[] { form.CutToolStripButton, form.CopyToolStripButton, form.PasteToolStripButton };
            // Trace: cut "a" gives "b". Paste at 1 gives "ba". Copying "b" and pasting at 2 gives
            // "bab". TrimEnd ignores any trailing line break.
            form.RichTextBox1.Text = "ab";
            form.RichTextBox1.Select(0, 1);
            items[0].PerformClick();
            Assert.Equal("b", form.RichTextBox1.Text);
            form.RichTextBox1.Select(1, 0);
            items[2].PerformClick();
            Assert.Equal("ba", form.RichTextBox1.Text.TrimEnd());
            form.RichTextBox1.Select(0, 1);
            items[1].PerformClick();
            form.RichTextBox1.Select(2, 0);
            items[2].PerformClick();
            Assert.Equal("bab", form.RichTextBox1.Text.TrimEnd());
        }

        [Fact]
        public void FontSetsTheFontAndColour()
        {
            // The dialog is preset to size 14 and red, so pressing OK should apply both values.
            form.FontDialog1.Font = new Font(form.RichTextBox1.Font.FontFamily, 14);
            form.FontDialog1.Color = Color.Red;
            Answer("OK");
            form.FontToolStripMenuItem.PerformClick();
            Assert.Equal(14, form.RichTextBox1.Font.Size);
            // Colours are compared by ARGB, because Color equality also compares the name.
            Assert.Equal(Color.Red.ToArgb(), form.RichTextBox1.ForeColor.ToArgb());
        }

        [Fact]
        public void ColorSetsTheTextColour()
        {
            form.ColorDialog1.Color = Color.Blue;
            Answer("OK");
            form.ColorToolStripMenuItem.PerformClick();
            Assert.Equal(Color.Blue.ToArgb(), form.RichTextBox1.ForeColor.ToArgb());
        }

        [Fact]
        public void Form2OpensANewForm2EachClick()
        {
            // Forms already open are counted first, so only the two new ones are checked.
            int before = Application.OpenForms.OfType<Form2>().Count();
            form.Form2ToolStripMenuItem.PerformClick();
            form.Form2ToolStripMenuItem.PerformClick();
            Form2[] opened = Application.OpenForms.OfType<Form2>().ToArray();
            Assert.Equal(before + 2, opened.Length);
            Assert.Equal("Form2", opened.Last().Text);
            // Every open Form2 is disposed so none stays open after the test.
            foreach (Form2 each in opened)
                each.Dispose();
        }

        [Fact]
        public void StatusbarShowsAndHidesTheStatusBar()
        {
            // Each click toggles the strip and the check mark together.
            form.StatusbarToolStripMenuItem.PerformClick();
            Assert.True(form.StatusStrip1.Visible);
            Assert.True(form.StatusbarToolStripMenuItem.Checked);
            form.StatusbarToolStripMenuItem.PerformClick();
            Assert.False(form.StatusStrip1.Visible);
            Assert.False(form.StatusbarToolStripMenuItem.Checked);
        }
    }
}
