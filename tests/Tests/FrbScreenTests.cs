/*
 * Drives the FRB screen by reflection and checks each action with FRB driver calls. Each test
 * starts a form with two boards set by environment variable. Lamps 1 to 16 in mpbo and mpbi stand
 * for bits 0 to 15 of the output and input words. With unchanged settings, output is expected at
 * board 0, port 0, channel 8, and input is taken from channel 0.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using FRB_Ns;
using Xunit;

namespace Tests
{
    /// <summary>The FRB screen (AD.Form1), as App's Form1 starts it, against the FRB driver stand-in.</summary>
    public class FrbScreenTests : IDisposable
    {
        readonly AD.Form1 form;

        public FrbScreenTests()
        {
            Environment.SetEnvironmentVariable("FRB_BOARDS", "2");
            // The field is typed AD.Form1, so Form1 here is that type or derives from it;
            // Screen.Get climbs base types to reach fields declared on AD.Form1.
            form = new Form1();
            form.Show();
        }

        public void Dispose()
        {
            Get<Timer>("timer1").Enabled = false;
            form.Dispose();
        }

        T Get<T>(string name) { return Screen.Get<T>(form, name); }
        void Press(string button) { Get<Button>(button).PerformClick(); }
        PictureBox Lamp(string array, int n) { return (PictureBox)Get<ArrayList>(array)[n]; }
        /// <summary>
        /// A lamp counts as lit when it shows the very Image object held by the pbRed picture box.
        /// </summary>
        bool Lit(string array, int n) { return Lamp(array, n).Image == Get<PictureBox>("pbRed").Image; }
        string Text(string box) { return Get<TextBox>(box).Text; }

        static ushort Read(ushort board, ushort port, ushort ra)
        {
            ushort value;
            Assert.Equal(FRB.NoError, FRB.ReceiveRABoard(board, port, ra, out value));
            return value;
        }

        void AssertLamps(string array, int value)
        {
            for (int n = 1; n <= 16; n++)
                Assert.Equal((value & (1 << (n - 1))) != 0, Lit(array, n));
        }

        [Fact]
        public void StartCountsTheBoards()
        {
            Assert.Equal("2", Text("tbxTotal"));
            var active = Get<NumericUpDown>("nudActive");
            Assert.Equal(0, active.Minimum);
            Assert.Equal(1, active.Maximum);
            Assert.True(Get<Button>("btnActive").Enabled);
        }

        [Fact]
        public void StartWithNoBoardIsRefused()
        {
            Environment.SetEnvironmentVariable("FRB_BOARDS", "0");
            // With no boards, Dismissing closes the start-up error box and Active must stay
            // disabled; using disposes the form.
            using (var empty = new Form1())
            {
                Assert.Contains("Find Card Error!!", Screen.Dismissing(empty.Show));
                Assert.False(Screen.Get<Button>(empty, "btnActive").Enabled);
            }
        }

        void AssertRunning(bool running, string caption)
        {
            Assert.Equal(caption, Get<Button>("btnActive").Text);
            Assert.Equal(running, Get<Timer>("timer1").Enabled);
            // While running, the port and channel boxes are locked and the output, clear, open-all
            // and test buttons are enabled, the reverse of the stopped state.
            Assert.True(new[] { "cbxPort", "cbxSan", "cbxRan" }.All(c => Get<ComboBox>(c).Enabled != running));
            Assert.Equal(!running, Get<Button>("btnExit").Enabled);
            Assert.True(new[] { "btnOutput", "btnClear", "btnOpen", "btnTest" }.All(b => Get<Button>(b).Enabled == running));
            Assert.True(Enumerable.Range(1, 16).All(n => Lamp("mpbo", n).Enabled == running && Lamp("mpbi", n).Enabled == running));
        }

        [Fact]
        public void ActiveAndStopLockTheSettingsAndPoll()
        {
            Press("btnActive");
            AssertRunning(true, "&Stop");

            Press("btnActive");
            AssertRunning(false, "&Active");
        }

        [Fact]
        public void EachTickShowsTheInputOnLampsAndHexBox()
        {
            Press("btnActive");
            // 0x8421 has bits 0, 5, 10 and 15 set, so lamps 1, 6, 11 and 16 must light and the box
            // shows 8421.
            FRB.SendSABoard(0, 0, 0, 0x8421);
            Screen.Call(form, "timer1_Tick");
            Assert.Equal("8421", Text("tbxInput"));
            AssertLamps("mpbi", 0x8421);
        }

        [Fact]
        public void ClickingAnOutputLampTogglesItsBit()
        {
            Press("btnActive");
            // Lamp 12 is bit 11 (0x800) and lamp 1 is bit 0, so the word becomes 0x801; clicking
            // lamp 12 again leaves 0x1.
            Screen.Click(Lamp("mpbo", 12));
            Screen.Click(Lamp("mpbo", 1));
            Assert.Equal(0x801, Read(0, 0, 8));
            Assert.Equal("801", Text("tbxOutput"));

            Screen.Click(Lamp("mpbo", 12));
            Assert.Equal(0x1, Read(0, 0, 8));
            AssertLamps("mpbo", 0x1);
        }

        [Fact]
        public void OutputValueSendsTheHexTextAndDrawsIt()
        {
            Press("btnActive");
            Get<TextBox>("tbxOutput").Text = "a5c3";
            Press("btnOutput");
            Assert.Equal(0xA5C3, Read(0, 0, 8));
            AssertLamps("mpbo", 0xA5C3);
        }

        [Fact]
        public void OpenAllBitThenClearAllBit()
        {
            Press("btnActive");
            Press("btnOpen");
            Assert.Equal(0xFFFF, Read(0, 0, 8));
            AssertLamps("mpbo", 0xFFFF);

            Press("btnClear");
            Assert.Equal(0, Read(0, 0, 8));
            Assert.Equal("0", Text("tbxOutput"));
            AssertLamps("mpbo", 0);
        }

        [Fact]
        public void AutoTestWalksOneBitThenClears()
        {
            Press("btnActive");
            var shown = new List<string>();
            var sent = new List<int>();
            // Each text change records what the box shows and what channel 8 holds at that moment,
            // so the order of display and send can be checked.
            Get<TextBox>("tbxOutput").TextChanged += (s, e) => { shown.Add(Text("tbxOutput")); sent.Add(Read(0, 0, 8)); };
            Press("btnTest");

            // Texts run 1, 2, ... 8000 and then 0, while channel 8 lags one step behind (0, 1, ...
            // 0x8000), so each value appears in the box before it is sent; powers of two use only
            // the hex digits 1, 2, 4 and 8, so letter case does not matter.
            var walk = Enumerable.Range(0, 16).Select(b => 1 << b).ToList();
            Assert.Equal(walk.Select(v => v.ToString("x")).Concat(new[] { "0" }), shown);
            Assert.Equal(new[] { 0 }.Concat(walk), sent);
            Assert.Equal(0, Read(0, 0, 8));
        }

        [Fact]
        public void ExitClosesTheDriverAndTheScreen()
        {
            Press("btnExit");
            ushort value;
            // The test takes ExceedBoardNumber from a read on board 0 as the sign that Exit closed
            // the driver.
            Assert.Equal(FRB.ExceedBoardNumber, FRB.ReceiveRABoard(0, 0, 8, out value));
            Assert.True(form.IsDisposed);
        }

        [Fact]
        public void ActiveTakesTheChosenBoardPortAndChannels()
        {
            Get<NumericUpDown>("nudActive").Value = 1;
            Get<ComboBox>("cbxPort").Text = "1";
            Get<ComboBox>("cbxSan").Text = "3";
            Get<ComboBox>("cbxRan").Text = "13";
            Press("btnActive");

            // With these settings the test expects lamp 16's 0x8000 at board 1, port 1, channel
            // 11, nothing at board 0 channel 8 or board 1 channel 13, and input from channel 5.
            Screen.Click(Lamp("mpbo", 16));
            Assert.Equal(0x8000, Read(1, 1, 11));
            Assert.Equal(0, Read(0, 0, 8));
            Assert.Equal(0, Read(1, 1, 13));

            FRB.SendSABoard(1, 1, 5, 0x0F0F);
            Screen.Call(form, "timer1_Tick");
            Assert.Equal("F0F", Text("tbxInput"));
            AssertLamps("mpbi", 0x0F0F);
        }
    }
}
