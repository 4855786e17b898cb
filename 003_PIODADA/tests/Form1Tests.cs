/*
 * Tests for Form1 that set card and output environment variables, show the form, and check its
 * fields, message boxes, tooltips and the lines written to the output file.
 * ShowClosingMessageBoxes records and closes any message box the form opens while it is shown, and
 * Field reads Mono's private fields by reflection. The button test checks the first and last lines
 * of the output file.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using PIODA_DA;
using Xunit;

namespace PIODADA.Tests
{
    // Each test starts Form1 as the program does, on the board stand-in, and reads what the
    // stand-in was sent from the file that PIODA_OUTPUT names.
    public class Form1Tests : IDisposable
    {
        /// <summary>
        /// xUnit builds a new instance for each test, so every test gets its own empty temp file,
        /// and Dispose removes it.
        /// </summary>
        private readonly string outputFile = Path.GetTempFileName();

        public Form1Tests()
        {
            // Environment variables are process-wide, so they are set again for each test before
            // Form1 is built; a test can override them before constructing its form. With this
            // list the form reports two boards.
            Environment.SetEnvironmentVariable("PIODA_CARDS", "800400,800500,800500");
            Environment.SetEnvironmentVariable("PIODA_OUTPUT", outputFile);
        }

        public void Dispose()
        {
            File.Delete(outputFile);
        }

        // Mono keeps the text of a message box and of a shown tooltip in these fields.
        private static object Field(object owner, string name)
        {
            // Reflection with NonPublic and Instance flags reaches the private instance field by
            // its exact name.
            return owner.GetType().GetField(name, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(owner);
        }

        // Shows the form while a timer closes each message box that it opens; returns their texts.
        private static List<string> ShowClosingMessageBoxes(Form form)
        {
            var texts = new List<string>();
            // A modal message box runs its own message loop, so Tick still fires while form.Show
            // waits in it; closing the box lets Show return.
            using (var timer = new Timer { Interval = 100 })
            {
                timer.Tick += (sender, e) =>
                {
                    // ToList copies the open forms before any Close changes Application.OpenForms,
                    // and the form under test is skipped.
                    foreach (var box in Application.OpenForms.Cast<Form>().Where(f => f != form).ToList())
                    {
                        texts.Add((string)Field(box, "msgbox_text"));
                        box.Close();
                    }
                };
                timer.Start();
                form.Show();
            }
            return texts;
        }

        [Fact]
        public void StartShowsTheBoardsOfTheCardIdAndBoardZerosAddress()
        {
            using (var form = new Form1())
            {
                Assert.Empty(ShowClosingMessageBoxes(form));
                Assert.Equal("2", form.eTotalBoards.Text);
                // For two boards the scroll bar's maximum is the last board index, 1.
                Assert.Equal(1, form.vsbActive.Maximum);
                Assert.Equal("0", form.eSelectBoard.Text);
                Assert.Equal("d100", form.tbxBaseAddr.Text);
                Assert.True(form.btnActive.Enabled);
            }
        }

        [Fact]
        public void StartWithNoCardShowsTheSearchErrorAndDisablesOutput()
        {
            Environment.SetEnvironmentVariable("PIODA_CARDS", "800400");
            using (var form = new Form1())
            {
                // With only this card ID no board is found, and the box shows the driver's code
                // 20.
                Assert.Equal(new[] { "Search Card Error!! Error Code:20" }, ShowClosingMessageBoxes(form));
                Assert.Equal("0", form.eTotalBoards.Text);
                Assert.Equal("0", form.eSelectBoard.Text);
                Assert.False(form.btnActive.Enabled);
            }
        }

        [Fact]
        public void CardTypeFillsTheChannelList()
        {
            using (var form = new Form1())
            {
                form.Show();
                Assert.Equal(16, form.cbxChannel.Items.Count);
                form.cbCardType.SelectedIndex = 0;
                Assert.Equal(4, form.cbxChannel.Items.Count);
                form.cbCardType.SelectedIndex = 1;
                Assert.Equal(8, form.cbxChannel.Items.Count);
                Assert.Equal("Channel 7", form.cbxChannel.Items[7]);
                // Refilling the list resets the selection to the first channel.
                Assert.Equal(0, form.cbxChannel.SelectedIndex);
            }
        }

        [Fact]
        public void VoltageOrCurrentShowsItsRange()
        {
            using (var form = new Form1())
            {
                form.Show();
                form.cbVoltCur.SelectedIndex = 1;
                Assert.Equal("(0~20mA)", form.lDesc.Text);
                form.cbVoltCur.SelectedIndex = 0;
                Assert.Equal("(+/- 10v)", form.lDesc.Text);
            }
        }

        [Fact]
        public void OutputSendsTheValueToTheActiveBoardAndChannelAndNamesThePins()
        {
            using (var form = new Form1())
            {
                form.Show();
                form.cbxChannel.SelectedIndex = 5;
                form.btnActive.PerformClick();
                Assert.Equal("How to measure the DA(Voltage) value ?", form.ToolTip1.ToolTipTitle);
                // The tooltip's shown text is read from Mono's private tooltip window.
                Assert.Equal("(+) connect with CN3.pin7,GND(-) connect with CN3.pin10", ((Control)Field(form.ToolTip1, "tooltip_window")).Text);

                form.eSelectBoard.Text = "1";
                form.eOut.Text = "12.5";
                form.cbVoltCur.SelectedIndex = 1;
                form.cbxChannel.SelectedIndex = 8;
                form.btnActive.PerformClick();
                Assert.Equal("How to measure the DA(Current) value ?", form.ToolTip1.ToolTipTitle);
                Assert.Equal("(+) connect with CN3.pin30,GND(-) connect with CN3.pin29", ((Control)Field(form.ToolTip1, "tooltip_window")).Text);

                var lines = File.ReadAllLines(outputFile);
                Assert.Equal(32, lines.Length);
                // The first click ran before eOut was set, so 2.5 is the form's starting value.
                Assert.Equal("board 0 channel 5 2.5 V", lines[0]);
                Assert.Equal("board 1 channel 8 12.5 mA", lines[31]);
            }
        }
    }
}
