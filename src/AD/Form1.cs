/*
 * Drives a 16-bit digital input and output board through the FRB driver and shows each bit as a
 * picture box that is red when set and gray when clear. Form1_Load starts the driver and sets the
 * board range. Active captures the board number and the port, SAn and RAn settings into fields. It
 * then starts timer1, which polls the input word while the output buttons and boxes write the
 * output word. Every send and receive reuses those captured fields, so a change in the Setting
 * boxes only takes effect on the next activation.
 */
using System;
using System.Drawing;
using System.Collections;
using System.ComponentModel;
using System.Threading;
using System.Windows.Forms;
using controlArray;
using System.Resources;
using System.Reflection;
using FRB_Ns;

namespace AD
{
	/// <summary>
	/// Form1 的摘要描述。
	/// </summary>
	public class Form1 : System.Windows.Forms.Form
	{
		#region "Declare"
		/// <summary>
		/// Status code returned by FRB.DriverInit; Form1_Load compares it against FRB.NoError.
		/// </summary>
		private ushort wInitialCode;
		/// <summary>
		/// Board count filled in by DriverInit; it bounds the board numbers offered in nudActive.
		/// </summary>
		private ushort wTotalBoards;
		/// <summary>
		/// Port, SAn and RAn values parsed from the Setting combo boxes, passed to every
		/// SendSABoard and ReceiveRABoard call.
		/// </summary>
		private ushort wPort;
		private ushort wSA;
		private ushort wRA;
		/// <summary>
		/// Board addressed by all I/O, copied from nudActive each time polling starts.
		/// </summary>
		private ushort wBoardNo;

		/// <summary>
		/// Output boxes looked up by bit number; SignOutput indexes this list with the number
		/// parsed from a box name, so element i must be the box named pbout plus i, for i from 1 to
		/// 16.
		/// </summary>
		ArrayList mpbo = new ArrayList();
		ArrayList mpbi = new ArrayList();
		private bool[] mpbof = new bool[15];

		ResourceManager rm = new ResourceManager("ResourceClient.Images", Assembly.GetExecutingAssembly());

		#endregion

		#region "物件"
		internal System.Windows.Forms.Label Label3;
		internal System.Windows.Forms.PictureBox pbout7;
		internal System.Windows.Forms.PictureBox pbout3;
		internal System.Windows.Forms.PictureBox pbout6;
		internal System.Windows.Forms.PictureBox pbout16;
		internal System.Windows.Forms.PictureBox pbout4;
		internal System.Windows.Forms.PictureBox pbout13;
		internal System.Windows.Forms.PictureBox pbout11;
		internal System.Windows.Forms.PictureBox pbout15;
		internal System.Windows.Forms.PictureBox pbout5;
		internal System.Windows.Forms.PictureBox pbout9;
		internal System.Windows.Forms.PictureBox pbout14;
		internal System.Windows.Forms.PictureBox pbout1;
		internal System.Windows.Forms.PictureBox pbout2;
		internal System.Windows.Forms.Label Label4;
		internal System.Windows.Forms.Label Label5;
		internal System.Windows.Forms.Label Label6;
		internal System.Windows.Forms.Label Label14;
		internal System.Windows.Forms.Label Label15;
		internal System.Windows.Forms.Label Label16;
		internal System.Windows.Forms.Label Label17;
		internal System.Windows.Forms.PictureBox pbin12;
		internal System.Windows.Forms.Label Label23;
		internal System.Windows.Forms.Label Label18;
		internal System.Windows.Forms.PictureBox pbout8;
		internal System.Windows.Forms.PictureBox pbout12;
		internal System.Windows.Forms.Label Label8;
		internal System.Windows.Forms.Label Label9;
		internal System.Windows.Forms.Label Label24;
		internal System.Windows.Forms.Label Label7;
		internal System.Windows.Forms.PictureBox pbin14;
		internal System.Windows.Forms.Label Label10;
		internal System.Windows.Forms.Label Label11;
		internal System.Windows.Forms.Label Label12;
		internal System.Windows.Forms.Label Label13;
		internal System.Windows.Forms.PictureBox pbin13;
		internal System.Windows.Forms.PictureBox pbin16;
		internal System.Windows.Forms.GroupBox GroupBox1;
		internal System.Windows.Forms.Label Label2;
		internal System.Windows.Forms.PictureBox pbout10;
		internal System.Windows.Forms.GroupBox gbxInput;
		internal System.Windows.Forms.Label Label26;
		internal System.Windows.Forms.Label Label25;
		internal System.Windows.Forms.Label Label27;
		internal System.Windows.Forms.PictureBox pbin1;
		internal System.Windows.Forms.Label Label28;
		internal System.Windows.Forms.PictureBox pbin2;
		internal System.Windows.Forms.Label Label29;
		internal System.Windows.Forms.PictureBox pbin3;
		internal System.Windows.Forms.Label Label30;
		internal System.Windows.Forms.PictureBox pbin4;
		internal System.Windows.Forms.Label Label31;
		internal System.Windows.Forms.PictureBox pbin5;
		internal System.Windows.Forms.Label Label32;
		internal System.Windows.Forms.PictureBox pbin6;
		internal System.Windows.Forms.Label Label33;
		internal System.Windows.Forms.PictureBox pbin7;
		internal System.Windows.Forms.Label Label34;
		internal System.Windows.Forms.PictureBox pbin8;
		internal System.Windows.Forms.Label Label19;
		internal System.Windows.Forms.PictureBox pbin9;
		internal System.Windows.Forms.Label Label20;
		internal System.Windows.Forms.PictureBox pbin10;
		internal System.Windows.Forms.Label Label21;
		internal System.Windows.Forms.PictureBox pbin11;
		internal System.Windows.Forms.Label Label22;
		internal System.Windows.Forms.PictureBox pbin15;
		internal System.Windows.Forms.GroupBox gbxOutput;
		internal System.Windows.Forms.ToolTip ToolTip1;
		private System.Windows.Forms.Label label35;
		private System.Windows.Forms.Label label36;
		private System.Windows.Forms.TextBox tbxTotal;
		private System.Windows.Forms.NumericUpDown nudActive;
		private System.Windows.Forms.Button btnActive;
		private System.Windows.Forms.Button btnExit;
		private System.Windows.Forms.Timer timer1;
		private System.Windows.Forms.PictureBox pbGray;
		private System.Windows.Forms.PictureBox pbRed;
		private System.Windows.Forms.GroupBox groupBox2;
		private System.Windows.Forms.Button btnOutput;
		private System.Windows.Forms.Button btnClear;
		private System.Windows.Forms.Button btnOpen;
		private System.Windows.Forms.Button btnTest;
		private System.Windows.Forms.TextBox tbxInput;
		private System.Windows.Forms.TextBox tbxOutput;
		internal System.Windows.Forms.Label label1;
		internal System.Windows.Forms.GroupBox GroupBox3;
		internal System.Windows.Forms.ComboBox cbxRan;
		internal System.Windows.Forms.ComboBox cbxSan;
		internal System.Windows.Forms.ComboBox cbxPort;
		internal System.Windows.Forms.Label Label39;
		internal System.Windows.Forms.Label Label38;
		internal System.Windows.Forms.Label label40;
		private System.ComponentModel.IContainer components = null;
		#endregion

		public Form1()
		{
			//
			// Windows Form 設計工具支援的必要項
			//

			InitializeComponent();
		}
     
     private void Form1_Load(object sender, System.EventArgs e)
     {
			//Initialize data
			mpbo = ControlArrayUtils.getControlArray(gbxOutput, "pbout", "");
			// The input list is indexed the same way, 1 to 16, by timer1_Tick.
			mpbi = ControlArrayUtils.getControlArray(gbxInput, "pbin", "");
			for (ushort i = 1; i <= 16; i++)
			{
				((PictureBox)mpbo[i]).Image = pbGray.Image;
				((PictureBox)mpbi[i]).Image = pbGray.Image;
				((PictureBox)mpbo[i]).SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
				((PictureBox)mpbi[i]).SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
				((PictureBox)mpbo[i]).Click += new EventHandler(SignOutput);
			}

			// DriverInit both returns the status and reports how many boards it found through the
			// out parameter.
			wInitialCode = FRB.DriverInit(out wTotalBoards);
			if (wInitialCode != FRB.NoError)
			{
				MessageBox.Show("Driver Initial Error !!!");
				btnActive.Enabled = false;
				tbxTotal.Text = "0";
			}
			if (wTotalBoards < 1)
			{
				MessageBox.Show("Find Card Error!!");
				btnActive.Enabled = false;
			}
			else
			{
				tbxTotal.Text = Convert.ToString(wTotalBoards);
				// Board numbers are zero-based, so with 2 boards the selector ranges from 0 to 1.
				nudActive.Maximum = wTotalBoards - 1;
				nudActive.Minimum = 0;
			}
			tbxOutput.Text = "0";
			// Parsed here as well so the fields hold the combo defaults before the first
			// activation.
			wPort = Convert.ToUInt16(cbxPort.Text);
			wSA = Convert.ToUInt16(cbxSan.Text);
			wRA = Convert.ToUInt16(cbxRan.Text);
     }

		private void SignOutput(object sender, System.EventArgs e)
		{
			PictureBox pb = (PictureBox)sender;
			// Removing the five-character prefix "pbout" leaves the bit number, so "pbout12" gives
			// 12.
			ushort Index = Convert.ToUInt16(pb.Name.Remove(0, 5));
			ushort value;
			ushort i;
			// Images are compared by reference against the two template boxes, which is why every
			// assignment reuses pbGray.Image or pbRed.Image rather than a new image.
			if (((PictureBox)mpbo[Index]).Image == pbGray.Image)
			{
				((PictureBox)mpbo[Index]).Image = pbRed.Image;
			}
			else
			{
				((PictureBox)mpbo[Index]).Image = pbGray.Image;
			}
			value = 0;
			// Rebuilds the whole output word from all 16 boxes instead of flipping one bit, so the
			// sent value always matches the display.
			for (i = 1; i <= 16; i++)
			{
				if (((PictureBox)mpbo[i]).Image == pbRed.Image)
				{
					// Box i maps to bit i-1. With boxes 1 and 3 red, the value is 1 | 4 = 5, and
					// with only box 16 red it is 0x8000.
					value = (ushort)(value | (1 << (i - 1)));
				}
			}
			tbxOutput.Text = Convert.ToString(value, 16).ToUpper();
			FRB.SendSABoard(wBoardNo, wPort, wSA, value);
			tbxOutput.Text = Convert.ToString(value, 16);
		}
		private void btnActive_Click(object sender, System.EventArgs e)
		{
			// The button caption doubles as the running-or-stopped state.
			if (btnActive.Text == "&Stop")
			{
				timer1.Enabled = false;
				btnExit.Enabled = true;
				btnActive.Text = "&Active";
				btnOutput.Enabled = false;
				btnClear.Enabled = false;
				btnTest.Enabled = false;
				btnOpen.Enabled = false;
				cbxPort.Enabled = true;
				cbxRan.Enabled = true;
				cbxSan.Enabled = true;
				// Stopping greys out all 32 bit boxes, so clicks cannot send output while idle.
				for (int i = 1; i <= 16; i++)
				{
					((PictureBox)mpbo[i]).Enabled = false;
					((PictureBox)mpbi[i]).Enabled = false;
				}
			}
			else
			{
				wBoardNo = Convert.ToUInt16(nudActive.Value);
				btnActive.Text = "&Stop";
				for (int i = 1; i <= 16; i++)
				{
					((PictureBox)mpbo[i]).Enabled = true;
					((PictureBox)mpbi[i]).Enabled = true;
				}
				// Settings are read and the combos locked in the same step, so the values used
				// while polling cannot drift from what is shown.
				wPort = Convert.ToUInt16(cbxPort.Text);
				wSA = Convert.ToUInt16(cbxSan.Text);
				wRA = Convert.ToUInt16(cbxRan.Text);
				cbxPort.Enabled = false;
				cbxRan.Enabled = false;
				cbxSan.Enabled = false;
				// No Interval is set on timer1, so it ticks at the Windows Forms default.
				timer1.Enabled = true;
				// Exit is disabled while polling, so Exit closes the driver only after stopping.
				btnExit.Enabled = false;
				btnOutput.Enabled = true;
				btnClear.Enabled = true;
				btnTest.Enabled = true;
				btnOpen.Enabled = true;
			}
		}

		private void btnExit_Click(object sender, System.EventArgs e)
		{
			FRB.DriverClose();
			Application.Exit();
			Close();
		}

		private void timer1_Tick(object sender, System.EventArgs e)
		{
			ushort dw;

			// Reads one 16-bit input word for the active board, port and RAn.
			FRB.ReceiveRABoard(wBoardNo, wPort, wRA, out dw);
			tbxInput.Text = Convert.ToString(dw, 16).ToUpper();
			for (ushort j = 1; j <= 16; j++)
			{
				// Input bit j-1 lights box j. For example, dw = 0x12 lights boxes 2 and 5.
				if (Convert.ToBoolean(dw & (1 << (j - 1))))
				{
					((PictureBox)mpbi[j]).Image = pbRed.Image;
				}
				else
				{
					((PictureBox)mpbi[j]).Image = pbGray.Image;
				}
			}
			Application.DoEvents();
		}

		private void btnOutput_Click(object sender, System.EventArgs e)
		{
			ushort dw;

			// The text is parsed as hexadecimal. Non-hex text or a value above FFFF throws before
			// anything is sent to the board.
			dw = Convert.ToUInt16(tbxOutput.Text, 16);
			FRB.SendSABoard(wBoardNo, wPort, wSA, dw);
			// The boxes are redrawn from the sent value so they agree with what was written,
			// whether the value came from typing, Clear, Open or the test loop.
			for (ushort j = 1; j <= 16; j++)
			{
				if (Convert.ToBoolean(dw & (1 << (j - 1))))
				{
					((PictureBox)mpbo[j]).Image = pbRed.Image;
				}
				else
				{
					((PictureBox)mpbo[j]).Image = pbGray.Image;
				}
			}
			Application.DoEvents();
		}

		private void btnClear_Click(object sender, System.EventArgs e)
		{
			// Routes through btnOutput_Click so the send and the redraw share one path.
			tbxOutput.Text = "0";
			btnOutput_Click(sender, e);
		}

		private void btnOpen_Click(object sender, System.EventArgs e)
		{
			// FFFF sets all 16 bits.
			tbxOutput.Text = "FFFF";
			btnOutput_Click(sender, e);
		}

		private void btnTest_Click(object sender, System.EventArgs e)
		{
			uint i;
			// i walks 1, 2, 4 up to 32768, one bit at a time, which gives 16 steps. It is a uint,
			// so the final doubling to 65536 ends the loop instead of wrapping.
			for (i = 1; i <= 32768; i *= 2)
			{
				tbxOutput.Text = Convert.ToString(i, 16);
				btnOutput_Click(sender, e);
				// DoEvents lets the boxes repaint during the blocking loop; with the 100 ms sleep
				// the sweep takes about 1.6 seconds.
				Application.DoEvents();
				Thread.Sleep(100);
			}
			// The sweep ends by writing 0, leaving every output clear.
			btnClear_Click(sender, e);
		}

		/// <summary>
		/// 清除任何使用中的資源。
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			if (disposing)
			{
				if (components != null)
				{
					components.Dispose();
				}
				// Closing the window without Exit closes the driver too.
				FRB.DriverClose();
			}
			base.Dispose(disposing);
		}

		#region Windows Form 設計工具產生的程式碼
		/// <summary>
		/// 此為設計工具支援所必須的方法 - 請勿使用程式碼編輯器修改
		/// 這個方法的內容。
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Label3 = new System.Windows.Forms.Label();
			this.pbout7 = new System.Windows.Forms.PictureBox();
			this.pbout3 = new System.Windows.Forms.PictureBox();
			this.pbout6 = new System.Windows.Forms.PictureBox();
			this.pbout16 = new System.Windows.Forms.PictureBox();
			this.pbout4 = new System.Windows.Forms.PictureBox();
			this.pbout13 = new System.Windows.Forms.PictureBox();
			this.pbout11 = new System.Windows.Forms.PictureBox();
			this.pbout15 = new System.Windows.Forms.PictureBox();
			this.pbout5 = new System.Windows.Forms.PictureBox();
			this.pbout9 = new System.Windows.Forms.PictureBox();
			this.pbout14 = new System.Windows.Forms.PictureBox();
			this.pbout1 = new System.Windows.Forms.PictureBox();
			this.pbout2 = new System.Windows.Forms.PictureBox();
			this.Label4 = new System.Windows.Forms.Label();
			this.Label5 = new System.Windows.Forms.Label();
			this.Label6 = new System.Windows.Forms.Label();
			this.Label14 = new System.Windows.Forms.Label();
			this.Label15 = new System.Windows.Forms.Label();
			this.Label16 = new System.Windows.Forms.Label();
			this.Label17 = new System.Windows.Forms.Label();
			this.pbin12 = new System.Windows.Forms.PictureBox();
			this.Label23 = new System.Windows.Forms.Label();
			this.Label18 = new System.Windows.Forms.Label();
			this.pbout8 = new System.Windows.Forms.PictureBox();
			this.pbout12 = new System.Windows.Forms.PictureBox();
			this.Label8 = new System.Windows.Forms.Label();
			this.Label9 = new System.Windows.Forms.Label();
			this.Label24 = new System.Windows.Forms.Label();
			this.Label7 = new System.Windows.Forms.Label();
			this.pbin14 = new System.Windows.Forms.PictureBox();
			this.Label10 = new System.Windows.Forms.Label();
			this.Label11 = new System.Windows.Forms.Label();
			this.Label12 = new System.Windows.Forms.Label();
			this.Label13 = new System.Windows.Forms.Label();
			this.pbin13 = new System.Windows.Forms.PictureBox();
			this.pbin16 = new System.Windows.Forms.PictureBox();
			this.GroupBox1 = new System.Windows.Forms.GroupBox();
			this.tbxInput = new System.Windows.Forms.TextBox();
			this.tbxOutput = new System.Windows.Forms.TextBox();
			this.btnOutput = new System.Windows.Forms.Button();
			this.label1 = new System.Windows.Forms.Label();
			this.Label2 = new System.Windows.Forms.Label();
			this.pbRed = new System.Windows.Forms.PictureBox();
			this.pbGray = new System.Windows.Forms.PictureBox();
			this.pbout10 = new System.Windows.Forms.PictureBox();
			this.gbxInput = new System.Windows.Forms.GroupBox();
			this.Label26 = new System.Windows.Forms.Label();
			this.Label25 = new System.Windows.Forms.Label();
			this.Label27 = new System.Windows.Forms.Label();
			this.pbin1 = new System.Windows.Forms.PictureBox();
			this.Label28 = new System.Windows.Forms.Label();
			this.pbin2 = new System.Windows.Forms.PictureBox();
			this.Label29 = new System.Windows.Forms.Label();
			this.pbin3 = new System.Windows.Forms.PictureBox();
			this.Label30 = new System.Windows.Forms.Label();
			this.pbin4 = new System.Windows.Forms.PictureBox();
			this.Label31 = new System.Windows.Forms.Label();
			this.pbin5 = new System.Windows.Forms.PictureBox();
			this.Label32 = new System.Windows.Forms.Label();
			this.pbin6 = new System.Windows.Forms.PictureBox();
			this.Label33 = new System.Windows.Forms.Label();
			this.pbin7 = new System.Windows.Forms.PictureBox();
			this.Label34 = new System.Windows.Forms.Label();
			this.pbin8 = new System.Windows.Forms.PictureBox();
			this.Label19 = new System.Windows.Forms.Label();
			this.pbin9 = new System.Windows.Forms.PictureBox();
			this.Label20 = new System.Windows.Forms.Label();
			this.pbin10 = new System.Windows.Forms.PictureBox();
			this.Label21 = new System.Windows.Forms.Label();
			this.pbin11 = new System.Windows.Forms.PictureBox();
			this.Label22 = new System.Windows.Forms.Label();
			this.pbin15 = new System.Windows.Forms.PictureBox();
			this.gbxOutput = new System.Windows.Forms.GroupBox();
			this.ToolTip1 = new System.Windows.Forms.ToolTip(this.components);
			this.label35 = new System.Windows.Forms.Label();
			this.label36 = new System.Windows.Forms.Label();
			this.tbxTotal = new System.Windows.Forms.TextBox();
			this.nudActive = new System.Windows.Forms.NumericUpDown();
			this.btnActive = new System.Windows.Forms.Button();
			this.btnExit = new System.Windows.Forms.Button();
			this.timer1 = new System.Windows.Forms.Timer(this.components);
			this.groupBox2 = new System.Windows.Forms.GroupBox();
			this.btnClear = new System.Windows.Forms.Button();
			this.btnOpen = new System.Windows.Forms.Button();
			this.btnTest = new System.Windows.Forms.Button();
			this.GroupBox3 = new System.Windows.Forms.GroupBox();
			this.cbxRan = new System.Windows.Forms.ComboBox();
			this.cbxSan = new System.Windows.Forms.ComboBox();
			this.cbxPort = new System.Windows.Forms.ComboBox();
			this.Label39 = new System.Windows.Forms.Label();
			this.Label38 = new System.Windows.Forms.Label();
			this.label40 = new System.Windows.Forms.Label();
			((System.ComponentModel.ISupportInitialize)(this.pbout7)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout3)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout6)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout16)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout4)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout13)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout11)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout15)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout5)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout9)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout14)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout2)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin12)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout8)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout12)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin14)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin13)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin16)).BeginInit();
			this.GroupBox1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.pbRed)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbGray)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout10)).BeginInit();
			this.gbxInput.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.pbin1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin2)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin3)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin4)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin5)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin6)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin7)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin8)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin9)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin10)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin11)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin15)).BeginInit();
			this.gbxOutput.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.nudActive)).BeginInit();
			this.groupBox2.SuspendLayout();
			this.GroupBox3.SuspendLayout();
			this.SuspendLayout();
			// 
			// Label3
			// 
			this.Label3.AutoSize = true;
			this.Label3.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label3.Location = new System.Drawing.Point(8, 12);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(18, 19);
			this.Label3.TabIndex = 179;
			this.Label3.Text = "0";
			// 
			// pbout7
			// 
			this.pbout7.Location = new System.Drawing.Point(163, 34);
			this.pbout7.Name = "pbout7";
			this.pbout7.Size = new System.Drawing.Size(20, 20);
			this.pbout7.TabIndex = 167;
			this.pbout7.TabStop = false;
			// 
			// pbout3
			// 
			this.pbout3.Location = new System.Drawing.Point(60, 34);
			this.pbout3.Name = "pbout3";
			this.pbout3.Size = new System.Drawing.Size(20, 20);
			this.pbout3.TabIndex = 163;
			this.pbout3.TabStop = false;
			// 
			// pbout6
			// 
			this.pbout6.Location = new System.Drawing.Point(138, 34);
			this.pbout6.Name = "pbout6";
			this.pbout6.Size = new System.Drawing.Size(20, 20);
			this.pbout6.TabIndex = 166;
			this.pbout6.TabStop = false;
			// 
			// pbout16
			// 
			this.pbout16.Location = new System.Drawing.Point(190, 79);
			this.pbout16.Name = "pbout16";
			this.pbout16.Size = new System.Drawing.Size(20, 20);
			this.pbout16.TabIndex = 169;
			this.pbout16.TabStop = false;
			// 
			// pbout4
			// 
			this.pbout4.Location = new System.Drawing.Point(86, 34);
			this.pbout4.Name = "pbout4";
			this.pbout4.Size = new System.Drawing.Size(20, 20);
			this.pbout4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this.pbout4.TabIndex = 164;
			this.pbout4.TabStop = false;
			// 
			// pbout13
			// 
			this.pbout13.Location = new System.Drawing.Point(112, 79);
			this.pbout13.Name = "pbout13";
			this.pbout13.Size = new System.Drawing.Size(20, 20);
			this.pbout13.TabIndex = 172;
			this.pbout13.TabStop = false;
			// 
			// pbout11
			// 
			this.pbout11.Location = new System.Drawing.Point(60, 79);
			this.pbout11.Name = "pbout11";
			this.pbout11.Size = new System.Drawing.Size(20, 20);
			this.pbout11.TabIndex = 174;
			this.pbout11.TabStop = false;
			// 
			// pbout15
			// 
			this.pbout15.Location = new System.Drawing.Point(164, 79);
			this.pbout15.Name = "pbout15";
			this.pbout15.Size = new System.Drawing.Size(20, 20);
			this.pbout15.TabIndex = 170;
			this.pbout15.TabStop = false;
			// 
			// pbout5
			// 
			this.pbout5.Location = new System.Drawing.Point(112, 34);
			this.pbout5.Name = "pbout5";
			this.pbout5.Size = new System.Drawing.Size(20, 20);
			this.pbout5.TabIndex = 165;
			this.pbout5.TabStop = false;
			// 
			// pbout9
			// 
			this.pbout9.Location = new System.Drawing.Point(6, 79);
			this.pbout9.Name = "pbout9";
			this.pbout9.Size = new System.Drawing.Size(20, 20);
			this.pbout9.TabIndex = 176;
			this.pbout9.TabStop = false;
			// 
			// pbout14
			// 
			this.pbout14.Location = new System.Drawing.Point(138, 79);
			this.pbout14.Name = "pbout14";
			this.pbout14.Size = new System.Drawing.Size(20, 20);
			this.pbout14.TabIndex = 171;
			this.pbout14.TabStop = false;
			// 
			// pbout1
			// 
			this.pbout1.Location = new System.Drawing.Point(6, 34);
			this.pbout1.Name = "pbout1";
			this.pbout1.Size = new System.Drawing.Size(20, 20);
			this.pbout1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this.pbout1.TabIndex = 161;
			this.pbout1.TabStop = false;
			// 
			// pbout2
			// 
			this.pbout2.Location = new System.Drawing.Point(32, 34);
			this.pbout2.Name = "pbout2";
			this.pbout2.Size = new System.Drawing.Size(20, 20);
			this.pbout2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this.pbout2.TabIndex = 162;
			this.pbout2.TabStop = false;
			// 
			// Label4
			// 
			this.Label4.AutoSize = true;
			this.Label4.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label4.Location = new System.Drawing.Point(34, 12);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(18, 19);
			this.Label4.TabIndex = 180;
			this.Label4.Text = "1";
			// 
			// Label5
			// 
			this.Label5.AutoSize = true;
			this.Label5.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label5.Location = new System.Drawing.Point(62, 12);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(18, 19);
			this.Label5.TabIndex = 181;
			this.Label5.Text = "2";
			// 
			// Label6
			// 
			this.Label6.AutoSize = true;
			this.Label6.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label6.Location = new System.Drawing.Point(88, 12);
			this.Label6.Name = "Label6";
			this.Label6.Size = new System.Drawing.Size(18, 19);
			this.Label6.TabIndex = 182;
			this.Label6.Text = "3";
			// 
			// Label14
			// 
			this.Label14.AutoSize = true;
			this.Label14.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label14.Location = new System.Drawing.Point(85, 57);
			this.Label14.Name = "Label14";
			this.Label14.Size = new System.Drawing.Size(21, 19);
			this.Label14.TabIndex = 190;
			this.Label14.Text = "B";
			// 
			// Label15
			// 
			this.Label15.AutoSize = true;
			this.Label15.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label15.Location = new System.Drawing.Point(111, 57);
			this.Label15.Name = "Label15";
			this.Label15.Size = new System.Drawing.Size(21, 19);
			this.Label15.TabIndex = 191;
			this.Label15.Text = "C";
			// 
			// Label16
			// 
			this.Label16.AutoSize = true;
			this.Label16.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label16.Location = new System.Drawing.Point(136, 57);
			this.Label16.Name = "Label16";
			this.Label16.Size = new System.Drawing.Size(22, 19);
			this.Label16.TabIndex = 192;
			this.Label16.Text = "D";
			// 
			// Label17
			// 
			this.Label17.AutoSize = true;
			this.Label17.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label17.Location = new System.Drawing.Point(164, 57);
			this.Label17.Name = "Label17";
			this.Label17.Size = new System.Drawing.Size(20, 19);
			this.Label17.TabIndex = 193;
			this.Label17.Text = "E";
			// 
			// pbin12
			// 
			this.pbin12.Location = new System.Drawing.Point(83, 79);
			this.pbin12.Name = "pbin12";
			this.pbin12.Size = new System.Drawing.Size(20, 20);
			this.pbin12.TabIndex = 201;
			this.pbin12.TabStop = false;
			// 
			// Label23
			// 
			this.Label23.AutoSize = true;
			this.Label23.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label23.Location = new System.Drawing.Point(85, 12);
			this.Label23.Name = "Label23";
			this.Label23.Size = new System.Drawing.Size(18, 19);
			this.Label23.TabIndex = 216;
			this.Label23.Text = "3";
			// 
			// Label18
			// 
			this.Label18.AutoSize = true;
			this.Label18.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label18.Location = new System.Drawing.Point(190, 57);
			this.Label18.Name = "Label18";
			this.Label18.Size = new System.Drawing.Size(19, 19);
			this.Label18.TabIndex = 194;
			this.Label18.Text = "F";
			// 
			// pbout8
			// 
			this.pbout8.Location = new System.Drawing.Point(189, 34);
			this.pbout8.Name = "pbout8";
			this.pbout8.Size = new System.Drawing.Size(20, 20);
			this.pbout8.TabIndex = 168;
			this.pbout8.TabStop = false;
			// 
			// pbout12
			// 
			this.pbout12.Location = new System.Drawing.Point(86, 79);
			this.pbout12.Name = "pbout12";
			this.pbout12.Size = new System.Drawing.Size(20, 20);
			this.pbout12.TabIndex = 173;
			this.pbout12.TabStop = false;
			// 
			// Label8
			// 
			this.Label8.AutoSize = true;
			this.Label8.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label8.Location = new System.Drawing.Point(140, 12);
			this.Label8.Name = "Label8";
			this.Label8.Size = new System.Drawing.Size(18, 19);
			this.Label8.TabIndex = 184;
			this.Label8.Text = "5";
			// 
			// Label9
			// 
			this.Label9.AutoSize = true;
			this.Label9.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label9.Location = new System.Drawing.Point(166, 12);
			this.Label9.Name = "Label9";
			this.Label9.Size = new System.Drawing.Size(18, 19);
			this.Label9.TabIndex = 185;
			this.Label9.Text = "6";
			// 
			// Label24
			// 
			this.Label24.AutoSize = true;
			this.Label24.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label24.Location = new System.Drawing.Point(59, 12);
			this.Label24.Name = "Label24";
			this.Label24.Size = new System.Drawing.Size(18, 19);
			this.Label24.TabIndex = 215;
			this.Label24.Text = "2";
			// 
			// Label7
			// 
			this.Label7.AutoSize = true;
			this.Label7.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label7.Location = new System.Drawing.Point(114, 12);
			this.Label7.Name = "Label7";
			this.Label7.Size = new System.Drawing.Size(18, 19);
			this.Label7.TabIndex = 183;
			this.Label7.Text = "4";
			// 
			// pbin14
			// 
			this.pbin14.Location = new System.Drawing.Point(135, 79);
			this.pbin14.Name = "pbin14";
			this.pbin14.Size = new System.Drawing.Size(20, 20);
			this.pbin14.TabIndex = 198;
			this.pbin14.TabStop = false;
			// 
			// Label10
			// 
			this.Label10.AutoSize = true;
			this.Label10.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label10.Location = new System.Drawing.Point(191, 12);
			this.Label10.Name = "Label10";
			this.Label10.Size = new System.Drawing.Size(18, 19);
			this.Label10.TabIndex = 186;
			this.Label10.Text = "7";
			// 
			// Label11
			// 
			this.Label11.AutoSize = true;
			this.Label11.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label11.Location = new System.Drawing.Point(8, 57);
			this.Label11.Name = "Label11";
			this.Label11.Size = new System.Drawing.Size(18, 19);
			this.Label11.TabIndex = 187;
			this.Label11.Text = "8";
			// 
			// Label12
			// 
			this.Label12.AutoSize = true;
			this.Label12.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label12.Location = new System.Drawing.Point(34, 57);
			this.Label12.Name = "Label12";
			this.Label12.Size = new System.Drawing.Size(18, 19);
			this.Label12.TabIndex = 188;
			this.Label12.Text = "9";
			// 
			// Label13
			// 
			this.Label13.AutoSize = true;
			this.Label13.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label13.Location = new System.Drawing.Point(58, 57);
			this.Label13.Name = "Label13";
			this.Label13.Size = new System.Drawing.Size(22, 19);
			this.Label13.TabIndex = 189;
			this.Label13.Text = "A";
			// 
			// pbin13
			// 
			this.pbin13.Location = new System.Drawing.Point(109, 79);
			this.pbin13.Name = "pbin13";
			this.pbin13.Size = new System.Drawing.Size(20, 20);
			this.pbin13.TabIndex = 200;
			this.pbin13.TabStop = false;
			// 
			// pbin16
			// 
			this.pbin16.Location = new System.Drawing.Point(187, 79);
			this.pbin16.Name = "pbin16";
			this.pbin16.Size = new System.Drawing.Size(20, 20);
			this.pbin16.TabIndex = 199;
			this.pbin16.TabStop = false;
			// 
			// GroupBox1
			// 
			this.GroupBox1.Controls.Add(this.tbxInput);
			this.GroupBox1.Controls.Add(this.tbxOutput);
			this.GroupBox1.Controls.Add(this.btnOutput);
			this.GroupBox1.Controls.Add(this.label1);
			this.GroupBox1.Controls.Add(this.Label2);
			this.GroupBox1.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.GroupBox1.Location = new System.Drawing.Point(234, 154);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new System.Drawing.Size(164, 82);
			this.GroupBox1.TabIndex = 242;
			this.GroupBox1.TabStop = false;
			this.GroupBox1.Text = "Digital Value";
			// 
			// tbxInput
			// 
			this.tbxInput.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
			this.tbxInput.Location = new System.Drawing.Point(107, 35);
			this.tbxInput.Name = "tbxInput";
			this.tbxInput.Size = new System.Drawing.Size(47, 22);
			this.tbxInput.TabIndex = 254;
			// 
			// tbxOutput
			// 
			this.tbxOutput.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
			this.tbxOutput.Location = new System.Drawing.Point(107, 12);
			this.tbxOutput.Name = "tbxOutput";
			this.tbxOutput.Size = new System.Drawing.Size(47, 22);
			this.tbxOutput.TabIndex = 254;
			this.ToolTip1.SetToolTip(this.tbxOutput, "Output Value 0x0000~0xFFFF");
			// 
			// btnOutput
			// 
			this.btnOutput.Enabled = false;
			this.btnOutput.Location = new System.Drawing.Point(6, 59);
			this.btnOutput.Name = "btnOutput";
			this.btnOutput.Size = new System.Drawing.Size(144, 22);
			this.btnOutput.TabIndex = 237;
			this.btnOutput.Text = "Output Value";
			this.btnOutput.UseVisualStyleBackColor = true;
			this.btnOutput.Click += new System.EventHandler(this.btnOutput_Click);
			// 
			// label1
			// 
			this.label1.AutoSize = true;
			this.label1.Font = new System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.label1.Location = new System.Drawing.Point(6, 16);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(98, 14);
			this.label1.TabIndex = 232;
			this.label1.Text = "Output Value(HEX)";
			// 
			// Label2
			// 
			this.Label2.AutoSize = true;
			this.Label2.Font = new System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label2.Location = new System.Drawing.Point(7, 40);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(89, 14);
			this.Label2.TabIndex = 232;
			this.Label2.Text = "Input Value(HEX)";
			// 
			// pbRed
			// 
			this.pbRed.Enabled = false;
			this.pbRed.Image = global::DIO.Properties.Resources.red;
			this.pbRed.Location = new System.Drawing.Point(5, 21);
			this.pbRed.Name = "pbRed";
			this.pbRed.Size = new System.Drawing.Size(10, 10);
			this.pbRed.TabIndex = 250;
			this.pbRed.TabStop = false;
			// 
			// pbGray
			// 
			this.pbGray.Enabled = false;
			this.pbGray.Image = global::DIO.Properties.Resources.gray;
			this.pbGray.Location = new System.Drawing.Point(5, 44);
			this.pbGray.Name = "pbGray";
			this.pbGray.Size = new System.Drawing.Size(10, 10);
			this.pbGray.TabIndex = 249;
			this.pbGray.TabStop = false;
			// 
			// pbout10
			// 
			this.pbout10.Location = new System.Drawing.Point(32, 79);
			this.pbout10.Name = "pbout10";
			this.pbout10.Size = new System.Drawing.Size(20, 20);
			this.pbout10.TabIndex = 175;
			this.pbout10.TabStop = false;
			// 
			// gbxInput
			// 
			this.gbxInput.Controls.Add(this.Label26);
			this.gbxInput.Controls.Add(this.Label25);
			this.gbxInput.Controls.Add(this.Label27);
			this.gbxInput.Controls.Add(this.pbin1);
			this.gbxInput.Controls.Add(this.Label28);
			this.gbxInput.Controls.Add(this.pbin2);
			this.gbxInput.Controls.Add(this.Label29);
			this.gbxInput.Controls.Add(this.pbin3);
			this.gbxInput.Controls.Add(this.Label30);
			this.gbxInput.Controls.Add(this.pbin4);
			this.gbxInput.Controls.Add(this.Label31);
			this.gbxInput.Controls.Add(this.pbin5);
			this.gbxInput.Controls.Add(this.Label32);
			this.gbxInput.Controls.Add(this.pbin6);
			this.gbxInput.Controls.Add(this.Label33);
			this.gbxInput.Controls.Add(this.pbin7);
			this.gbxInput.Controls.Add(this.Label34);
			this.gbxInput.Controls.Add(this.pbin8);
			this.gbxInput.Controls.Add(this.Label19);
			this.gbxInput.Controls.Add(this.pbin9);
			this.gbxInput.Controls.Add(this.Label20);
			this.gbxInput.Controls.Add(this.pbin10);
			this.gbxInput.Controls.Add(this.Label21);
			this.gbxInput.Controls.Add(this.pbin11);
			this.gbxInput.Controls.Add(this.Label22);
			this.gbxInput.Controls.Add(this.pbin12);
			this.gbxInput.Controls.Add(this.Label23);
			this.gbxInput.Controls.Add(this.pbin13);
			this.gbxInput.Controls.Add(this.Label24);
			this.gbxInput.Controls.Add(this.pbin14);
			this.gbxInput.Controls.Add(this.pbin16);
			this.gbxInput.Controls.Add(this.pbin15);
			this.gbxInput.Font = new System.Drawing.Font("Arial", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.gbxInput.Location = new System.Drawing.Point(11, 119);
			this.gbxInput.Name = "gbxInput";
			this.gbxInput.Size = new System.Drawing.Size(217, 117);
			this.gbxInput.TabIndex = 241;
			this.gbxInput.TabStop = false;
			this.gbxInput.Text = "Digital Input Bit Status";
			// 
			// Label26
			// 
			this.Label26.AutoSize = true;
			this.Label26.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label26.Location = new System.Drawing.Point(6, 13);
			this.Label26.Name = "Label26";
			this.Label26.Size = new System.Drawing.Size(18, 19);
			this.Label26.TabIndex = 213;
			this.Label26.Text = "0";
			// 
			// Label25
			// 
			this.Label25.AutoSize = true;
			this.Label25.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label25.Location = new System.Drawing.Point(33, 12);
			this.Label25.Name = "Label25";
			this.Label25.Size = new System.Drawing.Size(18, 19);
			this.Label25.TabIndex = 214;
			this.Label25.Text = "1";
			// 
			// Label27
			// 
			this.Label27.AutoSize = true;
			this.Label27.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label27.Location = new System.Drawing.Point(188, 57);
			this.Label27.Name = "Label27";
			this.Label27.Size = new System.Drawing.Size(19, 19);
			this.Label27.TabIndex = 228;
			this.Label27.Text = "F";
			// 
			// pbin1
			// 
			this.pbin1.Location = new System.Drawing.Point(6, 34);
			this.pbin1.Name = "pbin1";
			this.pbin1.Size = new System.Drawing.Size(20, 20);
			this.pbin1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage;
			this.pbin1.TabIndex = 196;
			this.pbin1.TabStop = false;
			// 
			// Label28
			// 
			this.Label28.AutoSize = true;
			this.Label28.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label28.Location = new System.Drawing.Point(161, 57);
			this.Label28.Name = "Label28";
			this.Label28.Size = new System.Drawing.Size(20, 19);
			this.Label28.TabIndex = 227;
			this.Label28.Text = "E";
			// 
			// pbin2
			// 
			this.pbin2.Location = new System.Drawing.Point(31, 34);
			this.pbin2.Name = "pbin2";
			this.pbin2.Size = new System.Drawing.Size(20, 20);
			this.pbin2.TabIndex = 195;
			this.pbin2.TabStop = false;
			// 
			// Label29
			// 
			this.Label29.AutoSize = true;
			this.Label29.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label29.Location = new System.Drawing.Point(133, 57);
			this.Label29.Name = "Label29";
			this.Label29.Size = new System.Drawing.Size(22, 19);
			this.Label29.TabIndex = 226;
			this.Label29.Text = "D";
			// 
			// pbin3
			// 
			this.pbin3.Location = new System.Drawing.Point(57, 34);
			this.pbin3.Name = "pbin3";
			this.pbin3.Size = new System.Drawing.Size(20, 20);
			this.pbin3.TabIndex = 205;
			this.pbin3.TabStop = false;
			// 
			// Label30
			// 
			this.Label30.AutoSize = true;
			this.Label30.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label30.Location = new System.Drawing.Point(108, 57);
			this.Label30.Name = "Label30";
			this.Label30.Size = new System.Drawing.Size(21, 19);
			this.Label30.TabIndex = 225;
			this.Label30.Text = "C";
			// 
			// pbin4
			// 
			this.pbin4.Location = new System.Drawing.Point(83, 34);
			this.pbin4.Name = "pbin4";
			this.pbin4.Size = new System.Drawing.Size(20, 20);
			this.pbin4.TabIndex = 210;
			this.pbin4.TabStop = false;
			// 
			// Label31
			// 
			this.Label31.AutoSize = true;
			this.Label31.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label31.Location = new System.Drawing.Point(82, 57);
			this.Label31.Name = "Label31";
			this.Label31.Size = new System.Drawing.Size(21, 19);
			this.Label31.TabIndex = 224;
			this.Label31.Text = "B";
			// 
			// pbin5
			// 
			this.pbin5.Location = new System.Drawing.Point(109, 34);
			this.pbin5.Name = "pbin5";
			this.pbin5.Size = new System.Drawing.Size(20, 20);
			this.pbin5.TabIndex = 204;
			this.pbin5.TabStop = false;
			// 
			// Label32
			// 
			this.Label32.AutoSize = true;
			this.Label32.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label32.Location = new System.Drawing.Point(55, 57);
			this.Label32.Name = "Label32";
			this.Label32.Size = new System.Drawing.Size(22, 19);
			this.Label32.TabIndex = 223;
			this.Label32.Text = "A";
			// 
			// pbin6
			// 
			this.pbin6.Location = new System.Drawing.Point(135, 34);
			this.pbin6.Name = "pbin6";
			this.pbin6.Size = new System.Drawing.Size(20, 20);
			this.pbin6.TabIndex = 206;
			this.pbin6.TabStop = false;
			// 
			// Label33
			// 
			this.Label33.AutoSize = true;
			this.Label33.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label33.Location = new System.Drawing.Point(34, 57);
			this.Label33.Name = "Label33";
			this.Label33.Size = new System.Drawing.Size(18, 19);
			this.Label33.TabIndex = 222;
			this.Label33.Text = "9";
			// 
			// pbin7
			// 
			this.pbin7.Location = new System.Drawing.Point(161, 34);
			this.pbin7.Name = "pbin7";
			this.pbin7.Size = new System.Drawing.Size(20, 20);
			this.pbin7.TabIndex = 203;
			this.pbin7.TabStop = false;
			// 
			// Label34
			// 
			this.Label34.AutoSize = true;
			this.Label34.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label34.Location = new System.Drawing.Point(8, 57);
			this.Label34.Name = "Label34";
			this.Label34.Size = new System.Drawing.Size(18, 19);
			this.Label34.TabIndex = 221;
			this.Label34.Text = "8";
			// 
			// pbin8
			// 
			this.pbin8.Location = new System.Drawing.Point(187, 34);
			this.pbin8.Name = "pbin8";
			this.pbin8.Size = new System.Drawing.Size(20, 20);
			this.pbin8.TabIndex = 197;
			this.pbin8.TabStop = false;
			// 
			// Label19
			// 
			this.Label19.AutoSize = true;
			this.Label19.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label19.Location = new System.Drawing.Point(189, 12);
			this.Label19.Name = "Label19";
			this.Label19.Size = new System.Drawing.Size(18, 19);
			this.Label19.TabIndex = 220;
			this.Label19.Text = "7";
			// 
			// pbin9
			// 
			this.pbin9.Location = new System.Drawing.Point(6, 79);
			this.pbin9.Name = "pbin9";
			this.pbin9.Size = new System.Drawing.Size(20, 20);
			this.pbin9.TabIndex = 202;
			this.pbin9.TabStop = false;
			// 
			// Label20
			// 
			this.Label20.AutoSize = true;
			this.Label20.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label20.Location = new System.Drawing.Point(163, 12);
			this.Label20.Name = "Label20";
			this.Label20.Size = new System.Drawing.Size(18, 19);
			this.Label20.TabIndex = 219;
			this.Label20.Text = "6";
			// 
			// pbin10
			// 
			this.pbin10.Location = new System.Drawing.Point(31, 79);
			this.pbin10.Name = "pbin10";
			this.pbin10.Size = new System.Drawing.Size(20, 20);
			this.pbin10.TabIndex = 207;
			this.pbin10.TabStop = false;
			// 
			// Label21
			// 
			this.Label21.AutoSize = true;
			this.Label21.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label21.Location = new System.Drawing.Point(137, 12);
			this.Label21.Name = "Label21";
			this.Label21.Size = new System.Drawing.Size(18, 19);
			this.Label21.TabIndex = 218;
			this.Label21.Text = "5";
			// 
			// pbin11
			// 
			this.pbin11.Location = new System.Drawing.Point(57, 79);
			this.pbin11.Name = "pbin11";
			this.pbin11.Size = new System.Drawing.Size(20, 20);
			this.pbin11.TabIndex = 209;
			this.pbin11.TabStop = false;
			// 
			// Label22
			// 
			this.Label22.AutoSize = true;
			this.Label22.Font = new System.Drawing.Font("PMingLiU", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(136)));
			this.Label22.Location = new System.Drawing.Point(109, 12);
			this.Label22.Name = "Label22";
			this.Label22.Size = new System.Drawing.Size(18, 19);
			this.Label22.TabIndex = 217;
			this.Label22.Text = "4";
			// 
			// pbin15
			// 
			this.pbin15.Location = new System.Drawing.Point(161, 79);
			this.pbin15.Name = "pbin15";
			this.pbin15.Size = new System.Drawing.Size(20, 20);
			this.pbin15.TabIndex = 208;
			this.pbin15.TabStop = false;
			// 
			// gbxOutput
			// 
			this.gbxOutput.Controls.Add(this.Label3);
			this.gbxOutput.Controls.Add(this.pbout7);
			this.gbxOutput.Controls.Add(this.pbout3);
			this.gbxOutput.Controls.Add(this.pbout6);
			this.gbxOutput.Controls.Add(this.pbout16);
			this.gbxOutput.Controls.Add(this.pbout4);
			this.gbxOutput.Controls.Add(this.pbout13);
			this.gbxOutput.Controls.Add(this.pbout11);
			this.gbxOutput.Controls.Add(this.pbout15);
			this.gbxOutput.Controls.Add(this.pbout5);
			this.gbxOutput.Controls.Add(this.pbout9);
			this.gbxOutput.Controls.Add(this.pbout14);
			this.gbxOutput.Controls.Add(this.pbout1);
			this.gbxOutput.Controls.Add(this.pbout2);
			this.gbxOutput.Controls.Add(this.Label4);
			this.gbxOutput.Controls.Add(this.Label5);
			this.gbxOutput.Controls.Add(this.Label6);
			this.gbxOutput.Controls.Add(this.Label7);
			this.gbxOutput.Controls.Add(this.Label8);
			this.gbxOutput.Controls.Add(this.Label9);
			this.gbxOutput.Controls.Add(this.Label10);
			this.gbxOutput.Controls.Add(this.Label11);
			this.gbxOutput.Controls.Add(this.Label12);
			this.gbxOutput.Controls.Add(this.Label13);
			this.gbxOutput.Controls.Add(this.Label14);
			this.gbxOutput.Controls.Add(this.Label15);
			this.gbxOutput.Controls.Add(this.Label16);
			this.gbxOutput.Controls.Add(this.Label17);
			this.gbxOutput.Controls.Add(this.Label18);
			this.gbxOutput.Controls.Add(this.pbout8);
			this.gbxOutput.Controls.Add(this.pbout12);
			this.gbxOutput.Controls.Add(this.pbout10);
			this.gbxOutput.Font = new System.Drawing.Font("Arial", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.gbxOutput.Location = new System.Drawing.Point(12, 2);
			this.gbxOutput.Name = "gbxOutput";
			this.gbxOutput.Size = new System.Drawing.Size(217, 117);
			this.gbxOutput.TabIndex = 240;
			this.gbxOutput.TabStop = false;
			this.gbxOutput.Text = "Digital Output Bit Status";
			// 
			// label35
			// 
			this.label35.AutoSize = true;
			this.label35.Location = new System.Drawing.Point(14, 17);
			this.label35.Name = "label35";
			this.label35.Size = new System.Drawing.Size(74, 16);
			this.label35.TabIndex = 243;
			this.label35.Text = "Total Board";
			// 
			// label36
			// 
			this.label36.AutoSize = true;
			this.label36.Location = new System.Drawing.Point(14, 39);
			this.label36.Name = "label36";
			this.label36.Size = new System.Drawing.Size(81, 16);
			this.label36.TabIndex = 244;
			this.label36.Text = "Active Board";
			// 
			// tbxTotal
			// 
			this.tbxTotal.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
			this.tbxTotal.Location = new System.Drawing.Point(106, 14);
			this.tbxTotal.Name = "tbxTotal";
			this.tbxTotal.Size = new System.Drawing.Size(47, 22);
			this.tbxTotal.TabIndex = 245;
			// 
			// nudActive
			// 
			this.nudActive.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
			this.nudActive.Location = new System.Drawing.Point(106, 37);
			this.nudActive.Name = "nudActive";
			this.nudActive.Size = new System.Drawing.Size(47, 22);
			this.nudActive.TabIndex = 246;
			// 
			// btnActive
			// 
			this.btnActive.Location = new System.Drawing.Point(234, 242);
			this.btnActive.Name = "btnActive";
			this.btnActive.Size = new System.Drawing.Size(82, 89);
			this.btnActive.TabIndex = 247;
			this.btnActive.Text = "Active";
			this.btnActive.UseVisualStyleBackColor = true;
			this.btnActive.Click += new System.EventHandler(this.btnActive_Click);
			// 
			// btnExit
			// 
			this.btnExit.Location = new System.Drawing.Point(316, 242);
			this.btnExit.Name = "btnExit";
			this.btnExit.Size = new System.Drawing.Size(82, 89);
			this.btnExit.TabIndex = 248;
			this.btnExit.Text = "Exit";
			this.btnExit.UseVisualStyleBackColor = true;
			this.btnExit.Click += new System.EventHandler(this.btnExit_Click);
			// 
			// timer1
			// 
			this.timer1.Tick += new System.EventHandler(this.timer1_Tick);
			// 
			// groupBox2
			// 
			this.groupBox2.Controls.Add(this.label35);
			this.groupBox2.Controls.Add(this.pbRed);
			this.groupBox2.Controls.Add(this.pbGray);
			this.groupBox2.Controls.Add(this.tbxTotal);
			this.groupBox2.Controls.Add(this.label36);
			this.groupBox2.Controls.Add(this.nudActive);
			this.groupBox2.Font = new System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.groupBox2.Location = new System.Drawing.Point(234, 2);
			this.groupBox2.Name = "groupBox2";
			this.groupBox2.Size = new System.Drawing.Size(164, 76);
			this.groupBox2.TabIndex = 249;
			this.groupBox2.TabStop = false;
			this.groupBox2.Text = "Boards Information";
			// 
			// btnClear
			// 
			this.btnClear.Enabled = false;
			this.btnClear.Location = new System.Drawing.Point(11, 242);
			this.btnClear.Name = "btnClear";
			this.btnClear.Size = new System.Drawing.Size(108, 56);
			this.btnClear.TabIndex = 251;
			this.btnClear.Text = "Clear All Bit\r\n(Output 0x0000)";
			this.btnClear.UseVisualStyleBackColor = true;
			this.btnClear.Click += new System.EventHandler(this.btnClear_Click);
			// 
			// btnOpen
			// 
			this.btnOpen.Enabled = false;
			this.btnOpen.Location = new System.Drawing.Point(119, 242);
			this.btnOpen.Name = "btnOpen";
			this.btnOpen.Size = new System.Drawing.Size(108, 56);
			this.btnOpen.TabIndex = 252;
			this.btnOpen.Text = "Open All Bit\r\n(Output 0xFFFF)";
			this.btnOpen.UseVisualStyleBackColor = true;
			this.btnOpen.Click += new System.EventHandler(this.btnOpen_Click);
			// 
			// btnTest
			// 
			this.btnTest.Enabled = false;
			this.btnTest.Location = new System.Drawing.Point(12, 298);
			this.btnTest.Name = "btnTest";
			this.btnTest.Size = new System.Drawing.Size(215, 33);
			this.btnTest.TabIndex = 253;
			this.btnTest.Text = "Auto Test";
			this.btnTest.UseVisualStyleBackColor = true;
			this.btnTest.Click += new System.EventHandler(this.btnTest_Click);
			// 
			// GroupBox3
			// 
			this.GroupBox3.Controls.Add(this.cbxRan);
			this.GroupBox3.Controls.Add(this.cbxSan);
			this.GroupBox3.Controls.Add(this.cbxPort);
			this.GroupBox3.Controls.Add(this.Label39);
			this.GroupBox3.Controls.Add(this.Label38);
			this.GroupBox3.Controls.Add(this.label40);
			this.GroupBox3.Font = new System.Drawing.Font("Arial", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.GroupBox3.Location = new System.Drawing.Point(235, 78);
			this.GroupBox3.Name = "GroupBox3";
			this.GroupBox3.Size = new System.Drawing.Size(161, 75);
			this.GroupBox3.TabIndex = 254;
			this.GroupBox3.TabStop = false;
			this.GroupBox3.Text = "Setting";
			// 
			// cbxRan
			// 
			this.cbxRan.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(128)))), ((int)(((byte)(255)))), ((int)(((byte)(128)))));
			this.cbxRan.FormattingEnabled = true;
			this.cbxRan.Items.AddRange(new object[] {
            "8",
            "9",
            "10",
            "11",
            "12",
            "13",
            "14",
            "15"});
			this.cbxRan.Location = new System.Drawing.Point(76, 52);
			this.cbxRan.Name = "cbxRan";
			this.cbxRan.Size = new System.Drawing.Size(78, 23);
			this.cbxRan.TabIndex = 1;
			this.cbxRan.Text = "8";
			// 
			// cbxSan
			// 
			this.cbxSan.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(128)))), ((int)(((byte)(255)))), ((int)(((byte)(128)))));
			this.cbxSan.FormattingEnabled = true;
			this.cbxSan.Items.AddRange(new object[] {
            "0",
            "1",
            "2",
            "3",
            "4",
            "5",
            "6",
            "7"});
			this.cbxSan.Location = new System.Drawing.Point(76, 33);
			this.cbxSan.Name = "cbxSan";
			this.cbxSan.Size = new System.Drawing.Size(78, 23);
			this.cbxSan.TabIndex = 1;
			this.cbxSan.Text = "0";
			// 
			// cbxPort
			// 
			this.cbxPort.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(128)))), ((int)(((byte)(255)))), ((int)(((byte)(128)))));
			this.cbxPort.FormattingEnabled = true;
			this.cbxPort.Items.AddRange(new object[] {
            "0",
            "1"});
			this.cbxPort.Location = new System.Drawing.Point(76, 13);
			this.cbxPort.Name = "cbxPort";
			this.cbxPort.Size = new System.Drawing.Size(78, 23);
			this.cbxPort.TabIndex = 1;
			this.cbxPort.Text = "0";
			// 
			// Label39
			// 
			this.Label39.AutoSize = true;
			this.Label39.Location = new System.Drawing.Point(18, 55);
			this.Label39.Name = "Label39";
			this.Label39.Size = new System.Drawing.Size(30, 15);
			this.Label39.TabIndex = 0;
			this.Label39.Text = "RAn";
			// 
			// Label38
			// 
			this.Label38.AutoSize = true;
			this.Label38.Location = new System.Drawing.Point(18, 36);
			this.Label38.Name = "Label38";
			this.Label38.Size = new System.Drawing.Size(29, 15);
			this.Label38.TabIndex = 0;
			this.Label38.Text = "SAn";
			// 
			// label40
			// 
			this.label40.AutoSize = true;
			this.label40.Location = new System.Drawing.Point(18, 16);
			this.label40.Name = "label40";
			this.label40.Size = new System.Drawing.Size(29, 15);
			this.label40.TabIndex = 0;
			this.label40.Text = "Port";
			// 
			// Form1
			// 
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(404, 343);
			this.Controls.Add(this.GroupBox3);
			this.Controls.Add(this.btnTest);
			this.Controls.Add(this.btnOpen);
			this.Controls.Add(this.btnClear);
			this.Controls.Add(this.groupBox2);
			this.Controls.Add(this.btnExit);
			this.Controls.Add(this.btnActive);
			this.Controls.Add(this.GroupBox1);
			this.Controls.Add(this.gbxInput);
			this.Controls.Add(this.gbxOutput);
			this.Name = "Form1";
			this.Text = "Digital I/O";
			this.Load += new System.EventHandler(this.Form1_Load);
			((System.ComponentModel.ISupportInitialize)(this.pbout7)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout3)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout6)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout16)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout4)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout13)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout11)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout15)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout5)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout9)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout14)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout2)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin12)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout8)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout12)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin14)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin13)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin16)).EndInit();
			this.GroupBox1.ResumeLayout(false);
			this.GroupBox1.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pbRed)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbGray)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbout10)).EndInit();
			this.gbxInput.ResumeLayout(false);
			this.gbxInput.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pbin1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin2)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin3)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin4)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin5)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin6)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin7)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin8)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin9)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin10)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin11)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pbin15)).EndInit();
			this.gbxOutput.ResumeLayout(false);
			this.gbxOutput.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.nudActive)).EndInit();
			this.groupBox2.ResumeLayout(false);
			this.groupBox2.PerformLayout();
			this.GroupBox3.ResumeLayout(false);
			this.GroupBox3.PerformLayout();
			this.ResumeLayout(false);

		}
		#endregion
   }
}
