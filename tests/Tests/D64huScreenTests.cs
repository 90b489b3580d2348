/*
 * Drives the D64HU screen through its private controls and handlers and checks the results with
 * the D64HDLL functions. Each test builds a fresh form with two cards set by environment variable,
 * and the assertions expect card IDs 0x3 and 0xC. They also expect a value written to a card's
 * output port to read back from its input port. Lamp n stands for bit n-1 of the 32-bit port.
 */
using System;
using System.Collections;
using System.Linq;
using System.Drawing;
using System.Windows.Forms;
using PCI.D64HU;
using Xunit;

namespace Tests
{
    /// <summary>The D64HU screen (DIO.Form1) against the D64HDLL driver stand-in.</summary>
    public class D64huScreenTests : IDisposable
    {
        readonly DIO.Form1 form;

        public D64huScreenTests()
        {
            // Set before the form is built so that both cards are listed when it starts; the
            // variable is process-wide, so tests here must not run side by side.
            Environment.SetEnvironmentVariable("D64H_CARDS", "0x3,0xC");
            form = new DIO.Form1();
            form.Show();
        }

        public void Dispose()
        {
            // Stops polling so that no tick runs against a disposed form.
            form.Timer1.Enabled = false;
            form.Dispose();
        }

        ComboBox Boards { get { return Screen.Get<ComboBox>(form, "cbxSelBoard"); } }
        PictureBox Lamp(string array, int n) { return (PictureBox)Screen.Get<ArrayList>(form, array)[n]; }
        void Press(string button) { Screen.Get<Button>(form, button).PerformClick(); }

        static uint Read(byte card)
        {
            uint value = 0;
            Assert.Equal(ErrCode.SUCCESS_NO_ERROR, Functions.d64h_di_readport(card, ref value));
            return value;
        }

        void AssertLamps(string array, uint value)
        {
            // 1u keeps the shift unsigned, so lamp 32 checks 0x80000000; for 0x80010001 only lamps
            // 1, 17 and 32 must be red.
            for (int n = 1; n <= 32; n++)
                Assert.Equal((value & (1u << (n - 1))) != 0 ? Color.Red : Color.Gray, Lamp(array, n).BackColor);
        }

        void Activate(int board)
        {
            // Index 0 is card 0x3 and index 1 is card 0xC, and the selected card is the one Active
            // opens.
            Boards.SelectedIndex = board;
            Press("btnActive");
        }

        [Fact]
        public void StartListsTheScannedCards()
        {
            Assert.Equal(new object[] { "0:0x3", "1:0xc" }, Boards.Items.Cast<object>());
        }

        [Fact]
        public void StartWithNoCardShowsTheErrorAndCloses()
        {
            Environment.SetEnvironmentVariable("D64H_CARDS", "none");
            var empty = new DIO.Form1();
            // Show runs the start-up check, Dismissing closes and captures its error box, and the
            // form must end up disposed.
            Assert.Contains("Driver Inital Error!!Error Code:" + ErrCode.ERROR_NO_CARD_FOUND, Screen.Dismissing(empty.Show));
            Assert.True(empty.IsDisposed);
        }

        [Fact]
        public void SelectBoardFetchesTheCardAndSetsTheTitle()
        {
            Boards.SelectedIndex = 1;
            Assert.Equal((byte)0xC, Screen.Get<byte>(form, "bSelCardID"));
            Assert.Equal("1:0xc Digital I/O LED Demo", form.Text);
        }

        void AssertRunning(bool running, string caption)
        {
            Assert.Equal(caption, form.btnActive.Text);
            Assert.Equal(running, form.Timer1.Enabled);
            Assert.True(Enumerable.Range(1, 32).All(n => Lamp("mpbOutputs", n).Enabled == running));
            Assert.Equal(!running, Screen.Get<Button>(form, "btnExit").Enabled);
            Assert.Equal(!running, Boards.Enabled);
        }

        [Fact]
        public void ActiveAndStopSwitchTheOutputsAndPolling()
        {
            Activate(0);
            AssertRunning(true, "&STOP");

            // Stopping is expected to show no box; Dismissing keeps one from blocking the test if
            // it did.
            Assert.Empty(Screen.Dismissing(() => Press("btnActive")));
            AssertRunning(false, "&ACTIVE");
        }

        [Fact]
        public void ActiveShowsAFailedOpenAndStaysStopped()
        {
            // No board was selected here, so the open is expected to fail with
            // ERROR_INVALID_CARD_ID.
            Assert.Contains("Open Error" + ErrCode.ERROR_INVALID_CARD_ID, Screen.Dismissing(() => Press("btnActive")));
            AssertRunning(false, "&ACTIVE");
        }

        [Fact]
        public void EachTickShowsTheInputPortOnLampsAndHexBox()
        {
            Activate(0);
            Functions.d64h_do_writeport(0x3, 0x80010001);
            Screen.Call(form, "Timer1_Tick");
            Assert.Equal("80010001", form.tbxInput.Text);
            AssertLamps("mpbInputs", 0x80010001);
        }

        [Fact]
        public void ClickingTheHighestOutputLampTogglesBit31BothWays()
        {
            Activate(0);
            // Lamp 32 is bit 31; the port, the hex box and the lamp must all agree, and a second
            // click clears the port to 0.
            Screen.Click(Lamp("mpbOutputs", 32));
            Assert.Equal(0x80000000u, Read(0x3));
            Assert.Equal("80000000", form.tbxOutput.Text);
            Assert.Equal(Color.Red, Lamp("mpbOutputs", 32).BackColor);

            Screen.Click(Lamp("mpbOutputs", 32));
            Assert.Equal(0u, Read(0x3));
            Assert.Equal("0", form.tbxOutput.Text);
            AssertLamps("mpbOutputs", 0);
        }

        [Fact]
        public void TheSelectedCardIsTheOneWrittenAndRead()
        {
            Activate(1);
            Screen.Click(Lamp("mpbOutputs", 1));
            Assert.Equal(1u, Read(0xC));
            Assert.Equal(0u, Read(0x3));

            // 0xFF goes to the other card, so the input shown must still be card 0xC's value of 1.
            Functions.d64h_do_writeport(0x3, 0xFF);
            Screen.Call(form, "Timer1_Tick");
            Assert.Equal("1", form.tbxInput.Text);
        }

        [Fact]
        public void ExitClosesTheScreen()
        {
            Press("btnExit");
            Assert.True(form.IsDisposed);
        }
    }
}
