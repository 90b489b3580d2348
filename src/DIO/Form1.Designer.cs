using System; 
using System.Collections.Generic; 
using System.ComponentModel; 
using System.Drawing; 
using System.Windows.Forms; 

namespace DIO 
{ 
    public class Form1 : System.Windows.Forms.Form
	{ 
        internal System.Windows.Forms.Timer Timer1;
        internal Button btnActive;
        internal GroupBox gbxInput;
        internal Label Label26;
        internal Label Label25;
        internal Label Label27;
        internal PictureBox pbin1;
        internal Label Label28;
        internal PictureBox pbin2;
        internal Label Label29;
        internal PictureBox pbin3;
        internal Label Label30;
        internal PictureBox pbin4;
        internal Label Label31;
        internal PictureBox pbin5;
        internal Label Label32;
        internal PictureBox pbin6;
        internal Label Label33;
        internal PictureBox pbin7;
        internal Label Label34;
        internal PictureBox pbin8;
        internal Label Label19;
        internal PictureBox pbin9;
        internal Label Label20;
        internal PictureBox pbin10;
        internal Label Label21;
        internal PictureBox pbin11;
        internal Label Label22;
        internal PictureBox pbin12;
        internal Label Label23;
        internal PictureBox pbin13;
        internal Label Label24;
        internal PictureBox pbin14;
        internal PictureBox pbin16;
        internal PictureBox pbin15;
        internal GroupBox gbxOutput;
        internal Label Label3;
        internal PictureBox pbout7;
        internal PictureBox pbout3;
        internal PictureBox pbout6;
        internal PictureBox pbout16;
        internal PictureBox pbout4;
        internal PictureBox pbout13;
        internal PictureBox pbout11;
        internal PictureBox pbout15;
        internal PictureBox pbout5;
        internal PictureBox pbout9;
        internal PictureBox pbout14;
        internal PictureBox pbout1;
        internal PictureBox pbout2;
        internal Label Label4;
        internal Label Label5;
        internal Label Label6;
        internal Label Label7;
        internal Label Label8;
        internal Label Label9;
        internal Label Label10;
        internal Label Label11;
        internal Label Label12;
        internal Label Label13;
        internal Label Label14;
        internal Label Label15;
        internal Label Label16;
        internal Label Label17;
        internal Label Label18;
        internal PictureBox pbout8;
        internal PictureBox pbout12;
        internal PictureBox pbout10;
        private Button btnExit;
        private Label label35;
        internal Label label1;
        internal PictureBox pbout23;
        internal PictureBox pbout19;
        internal PictureBox pbout22;
        internal PictureBox pbout32;
        internal PictureBox pbout20;
        internal PictureBox pbout29;
        internal PictureBox pbout27;
        internal PictureBox pbout31;
        internal PictureBox pbout21;
        internal PictureBox pbout25;
        internal PictureBox pbout30;
        internal PictureBox pbout17;
        internal PictureBox pbout18;
        internal Label label2;
        internal Label label36;
        internal Label label37;
        internal Label label38;
        internal Label label39;
        internal Label label40;
        internal Label label41;
        internal Label label42;
        internal Label label43;
        internal Label label44;
        internal Label label45;
        internal Label label46;
        internal Label label47;
        internal Label label48;
        internal Label label49;
        internal PictureBox pbout24;
        internal PictureBox pbout28;
        internal PictureBox pbout26;
        internal Label label50;
        internal Label label51;
        internal Label label52;
        internal PictureBox pbin17;
        internal Label label53;
        internal PictureBox pbin18;
        internal Label label54;
        internal PictureBox pbin19;
        internal Label label55;
        internal PictureBox pbin20;
        internal Label label56;
        internal PictureBox pbin21;
        internal Label label57;
        internal PictureBox pbin22;
        internal Label label58;
        internal PictureBox pbin23;
        internal Label label59;
        internal PictureBox pbin24;
        internal Label label60;
        internal PictureBox pbin25;
        internal Label label61;
        internal PictureBox pbin26;
        internal Label label62;
        internal PictureBox pbin27;
        internal Label label63;
        internal PictureBox pbin28;
        internal Label label64;
        internal PictureBox pbin29;
        internal Label label65;
        internal PictureBox pbin30;
        internal PictureBox pbin32;
        internal PictureBox pbin31;
        internal TextBox tbxInput;
        internal TextBox tbxOutput;
        private ComboBox cbxSelBoard;

        private ushort wBoardNo;
        private byte bSelCardID;

        private System.ComponentModel.IContainer components = null;

        private System.Collections.ArrayList mpbOutputs = new System.Collections.ArrayList(); 
        private System.Collections.ArrayList mpbInputs = new System.Collections.ArrayList(); 

        public Form1()
		{ 
			InitializeComponent();
		} 

		//Form overrides dispose to clean up the component list.
		protected override void Dispose(bool disposing)
		{ 
            if (disposing && (components != null) )
			{ 
				components.Dispose();
			} 
			// A card still active when the window closes is closed with it.
			if (disposing && btnActive.Text == "&STOP")
				PCI.D64HU.Functions.d64h_close(bSelCardID);
			base.Dispose(disposing);
		} 

        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.Timer1 = new System.Windows.Forms.Timer(this.components);
            this.btnActive = new Button();
            this.gbxInput = new GroupBox();
            this.tbxInput = new TextBox();
            this.label50 = new Label();
            this.label51 = new Label();
            this.label52 = new Label();
            this.pbin17 = new PictureBox();
            this.label53 = new Label();
            this.pbin18 = new PictureBox();
            this.label54 = new Label();
            this.pbin19 = new PictureBox();
            this.label55 = new Label();
            this.pbin20 = new PictureBox();
            this.label56 = new Label();
            this.pbin21 = new PictureBox();
            this.label57 = new Label();
            this.pbin22 = new PictureBox();
            this.label58 = new Label();
            this.pbin23 = new PictureBox();
            this.label59 = new Label();
            this.pbin24 = new PictureBox();
            this.label60 = new Label();
            this.pbin25 = new PictureBox();
            this.label61 = new Label();
            this.pbin26 = new PictureBox();
            this.label62 = new Label();
            this.pbin27 = new PictureBox();
            this.label63 = new Label();
            this.pbin28 = new PictureBox();
            this.label64 = new Label();
            this.pbin29 = new PictureBox();
            this.label65 = new Label();
            this.pbin30 = new PictureBox();
            this.pbin32 = new PictureBox();
            this.pbin31 = new PictureBox();
            this.Label26 = new Label();
            this.Label25 = new Label();
            this.Label27 = new Label();
            this.pbin1 = new PictureBox();
            this.Label28 = new Label();
            this.pbin2 = new PictureBox();
            this.Label29 = new Label();
            this.pbin3 = new PictureBox();
            this.Label30 = new Label();
            this.pbin4 = new PictureBox();
            this.Label31 = new Label();
            this.pbin5 = new PictureBox();
            this.Label32 = new Label();
            this.pbin6 = new PictureBox();
            this.Label33 = new Label();
            this.pbin7 = new PictureBox();
            this.Label34 = new Label();
            this.pbin8 = new PictureBox();
            this.Label19 = new Label();
            this.pbin9 = new PictureBox();
            this.Label20 = new Label();
            this.pbin10 = new PictureBox();
            this.Label21 = new Label();
            this.pbin11 = new PictureBox();
            this.Label22 = new Label();
            this.pbin12 = new PictureBox();
            this.Label23 = new Label();
            this.pbin13 = new PictureBox();
            this.Label24 = new Label();
            this.pbin14 = new PictureBox();
            this.pbin16 = new PictureBox();
            this.pbin15 = new PictureBox();
            this.gbxOutput = new GroupBox();
            this.tbxOutput = new TextBox();
            this.label1 = new Label();
            this.pbout23 = new PictureBox();
            this.pbout19 = new PictureBox();
            this.pbout22 = new PictureBox();
            this.pbout32 = new PictureBox();
            this.pbout20 = new PictureBox();
            this.pbout29 = new PictureBox();
            this.pbout27 = new PictureBox();
            this.pbout31 = new PictureBox();
            this.pbout21 = new PictureBox();
            this.pbout25 = new PictureBox();
            this.pbout30 = new PictureBox();
            this.pbout17 = new PictureBox();
            this.pbout18 = new PictureBox();
            this.label2 = new Label();
            this.label36 = new Label();
            this.label37 = new Label();
            this.label38 = new Label();
            this.label39 = new Label();
            this.label40 = new Label();
            this.label41 = new Label();
            this.label42 = new Label();
            this.label43 = new Label();
            this.label44 = new Label();
            this.label45 = new Label();
            this.label46 = new Label();
            this.label47 = new Label();
            this.label48 = new Label();
            this.label49 = new Label();
            this.pbout24 = new PictureBox();
            this.pbout28 = new PictureBox();
            this.pbout26 = new PictureBox();
            this.Label3 = new Label();
            this.pbout7 = new PictureBox();
            this.pbout3 = new PictureBox();
            this.pbout6 = new PictureBox();
            this.pbout16 = new PictureBox();
            this.pbout4 = new PictureBox();
            this.pbout13 = new PictureBox();
            this.pbout11 = new PictureBox();
            this.pbout15 = new PictureBox();
            this.pbout5 = new PictureBox();
            this.pbout9 = new PictureBox();
            this.pbout14 = new PictureBox();
            this.pbout1 = new PictureBox();
            this.pbout2 = new PictureBox();
            this.Label4 = new Label();
            this.Label5 = new Label();
            this.Label6 = new Label();
            this.Label7 = new Label();
            this.Label8 = new Label();
            this.Label9 = new Label();
            this.Label10 = new Label();
            this.Label11 = new Label();
            this.Label12 = new Label();
            this.Label13 = new Label();
            this.Label14 = new Label();
            this.Label15 = new Label();
            this.Label16 = new Label();
            this.Label17 = new Label();
            this.Label18 = new Label();
            this.pbout8 = new PictureBox();
            this.pbout12 = new PictureBox();
            this.pbout10 = new PictureBox();
            this.btnExit = new Button();
            this.label35 = new Label();
            this.cbxSelBoard = new ComboBox();
            this.gbxInput.SuspendLayout();
            ((ISupportInitialize)(this.pbin17)).BeginInit();
            ((ISupportInitialize)(this.pbin18)).BeginInit();
            ((ISupportInitialize)(this.pbin19)).BeginInit();
            ((ISupportInitialize)(this.pbin20)).BeginInit();
            ((ISupportInitialize)(this.pbin21)).BeginInit();
            ((ISupportInitialize)(this.pbin22)).BeginInit();
            ((ISupportInitialize)(this.pbin23)).BeginInit();
            ((ISupportInitialize)(this.pbin24)).BeginInit();
            ((ISupportInitialize)(this.pbin25)).BeginInit();
            ((ISupportInitialize)(this.pbin26)).BeginInit();
            ((ISupportInitialize)(this.pbin27)).BeginInit();
            ((ISupportInitialize)(this.pbin28)).BeginInit();
            ((ISupportInitialize)(this.pbin29)).BeginInit();
            ((ISupportInitialize)(this.pbin30)).BeginInit();
            ((ISupportInitialize)(this.pbin32)).BeginInit();
            ((ISupportInitialize)(this.pbin31)).BeginInit();
            ((ISupportInitialize)(this.pbin1)).BeginInit();
            ((ISupportInitialize)(this.pbin2)).BeginInit();
            ((ISupportInitialize)(this.pbin3)).BeginInit();
            ((ISupportInitialize)(this.pbin4)).BeginInit();
            ((ISupportInitialize)(this.pbin5)).BeginInit();
            ((ISupportInitialize)(this.pbin6)).BeginInit();
            ((ISupportInitialize)(this.pbin7)).BeginInit();
            ((ISupportInitialize)(this.pbin8)).BeginInit();
            ((ISupportInitialize)(this.pbin9)).BeginInit();
            ((ISupportInitialize)(this.pbin10)).BeginInit();
            ((ISupportInitialize)(this.pbin11)).BeginInit();
            ((ISupportInitialize)(this.pbin12)).BeginInit();
            ((ISupportInitialize)(this.pbin13)).BeginInit();
            ((ISupportInitialize)(this.pbin14)).BeginInit();
            ((ISupportInitialize)(this.pbin16)).BeginInit();
            ((ISupportInitialize)(this.pbin15)).BeginInit();
            this.gbxOutput.SuspendLayout();
            ((ISupportInitialize)(this.pbout23)).BeginInit();
            ((ISupportInitialize)(this.pbout19)).BeginInit();
            ((ISupportInitialize)(this.pbout22)).BeginInit();
            ((ISupportInitialize)(this.pbout32)).BeginInit();
            ((ISupportInitialize)(this.pbout20)).BeginInit();
            ((ISupportInitialize)(this.pbout29)).BeginInit();
            ((ISupportInitialize)(this.pbout27)).BeginInit();
            ((ISupportInitialize)(this.pbout31)).BeginInit();
            ((ISupportInitialize)(this.pbout21)).BeginInit();
            ((ISupportInitialize)(this.pbout25)).BeginInit();
            ((ISupportInitialize)(this.pbout30)).BeginInit();
            ((ISupportInitialize)(this.pbout17)).BeginInit();
            ((ISupportInitialize)(this.pbout18)).BeginInit();
            ((ISupportInitialize)(this.pbout24)).BeginInit();
            ((ISupportInitialize)(this.pbout28)).BeginInit();
            ((ISupportInitialize)(this.pbout26)).BeginInit();
            ((ISupportInitialize)(this.pbout7)).BeginInit();
            ((ISupportInitialize)(this.pbout3)).BeginInit();
            ((ISupportInitialize)(this.pbout6)).BeginInit();
            ((ISupportInitialize)(this.pbout16)).BeginInit();
            ((ISupportInitialize)(this.pbout4)).BeginInit();
            ((ISupportInitialize)(this.pbout13)).BeginInit();
            ((ISupportInitialize)(this.pbout11)).BeginInit();
            ((ISupportInitialize)(this.pbout15)).BeginInit();
            ((ISupportInitialize)(this.pbout5)).BeginInit();
            ((ISupportInitialize)(this.pbout9)).BeginInit();
            ((ISupportInitialize)(this.pbout14)).BeginInit();
            ((ISupportInitialize)(this.pbout1)).BeginInit();
            ((ISupportInitialize)(this.pbout2)).BeginInit();
            ((ISupportInitialize)(this.pbout8)).BeginInit();
            ((ISupportInitialize)(this.pbout12)).BeginInit();
            ((ISupportInitialize)(this.pbout10)).BeginInit();
            this.SuspendLayout();
            // 
            // Timer1
            // 
            this.Timer1.Tick += new EventHandler(this.Timer1_Tick);
            // 
            // btnActive
            // 
            this.btnActive.Location = new Point(448, 45);
            this.btnActive.Name = "btnActive";
            this.btnActive.Size = new Size(117, 132);
            this.btnActive.TabIndex = 236;
            this.btnActive.Text = "&ACTIVE";
            this.btnActive.UseVisualStyleBackColor = true;
            this.btnActive.Click += new EventHandler(this.btnActive_Click);
            // 
            // gbxInput
            // 
            this.gbxInput.Controls.Add(this.tbxInput);
            this.gbxInput.Controls.Add(this.label50);
            this.gbxInput.Controls.Add(this.label51);
            this.gbxInput.Controls.Add(this.label52);
            this.gbxInput.Controls.Add(this.pbin17);
            this.gbxInput.Controls.Add(this.label53);
            this.gbxInput.Controls.Add(this.pbin18);
            this.gbxInput.Controls.Add(this.label54);
            this.gbxInput.Controls.Add(this.pbin19);
            this.gbxInput.Controls.Add(this.label55);
            this.gbxInput.Controls.Add(this.pbin20);
            this.gbxInput.Controls.Add(this.label56);
            this.gbxInput.Controls.Add(this.pbin21);
            this.gbxInput.Controls.Add(this.label57);
            this.gbxInput.Controls.Add(this.pbin22);
            this.gbxInput.Controls.Add(this.label58);
            this.gbxInput.Controls.Add(this.pbin23);
            this.gbxInput.Controls.Add(this.label59);
            this.gbxInput.Controls.Add(this.pbin24);
            this.gbxInput.Controls.Add(this.label60);
            this.gbxInput.Controls.Add(this.pbin25);
            this.gbxInput.Controls.Add(this.label61);
            this.gbxInput.Controls.Add(this.pbin26);
            this.gbxInput.Controls.Add(this.label62);
            this.gbxInput.Controls.Add(this.pbin27);
            this.gbxInput.Controls.Add(this.label63);
            this.gbxInput.Controls.Add(this.pbin28);
            this.gbxInput.Controls.Add(this.label64);
            this.gbxInput.Controls.Add(this.pbin29);
            this.gbxInput.Controls.Add(this.label65);
            this.gbxInput.Controls.Add(this.pbin30);
            this.gbxInput.Controls.Add(this.pbin32);
            this.gbxInput.Controls.Add(this.pbin31);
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
            this.gbxInput.Font = new Font("Arial", 12F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            this.gbxInput.Location = new Point(6, 183);
            this.gbxInput.Name = "gbxInput";
            this.gbxInput.Size = new Size(436, 137);
            this.gbxInput.TabIndex = 311;
            this.gbxInput.TabStop = false;
            this.gbxInput.Text = "Digital Input";
            // 
            // tbxInput
            // 
            this.tbxInput.Location = new Point(106, 0);
            this.tbxInput.Name = "tbxInput";
            this.tbxInput.Size = new Size(102, 26);
            this.tbxInput.TabIndex = 227;
            // 
            // label50
            // 
            this.label50.AutoSize = true;
            this.label50.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label50.Location = new Point(8, 86);
            this.label50.Name = "label50";
            this.label50.Size = new Size(27, 19);
            this.label50.TabIndex = 245;
            this.label50.Text = "10";
            // 
            // label51
            // 
            this.label51.AutoSize = true;
            this.label51.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label51.Location = new Point(35, 85);
            this.label51.Name = "label51";
            this.label51.Size = new Size(27, 19);
            this.label51.TabIndex = 246;
            this.label51.Text = "11";
            // 
            // label52
            // 
            this.label52.AutoSize = true;
            this.label52.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label52.Location = new Point(399, 85);
            this.label52.Name = "label52";
            this.label52.Size = new Size(28, 19);
            this.label52.TabIndex = 260;
            this.label52.Text = "1F";
            // 
            // pbin17
            // 
            this.pbin17.Location = new Point(8, 107);
            this.pbin17.Name = "pbin17";
            this.pbin17.Size = new Size(20, 20);
            this.pbin17.SizeMode = PictureBoxSizeMode.CenterImage;
            this.pbin17.TabIndex = 230;
            this.pbin17.TabStop = false;
            // 
            // label53
            // 
            this.label53.AutoSize = true;
            this.label53.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label53.Location = new Point(372, 85);
            this.label53.Name = "label53";
            this.label53.Size = new Size(29, 19);
            this.label53.TabIndex = 259;
            this.label53.Text = "1E";
            // 
            // pbin18
            // 
            this.pbin18.Location = new Point(33, 107);
            this.pbin18.Name = "pbin18";
            this.pbin18.Size = new Size(20, 20);
            this.pbin18.TabIndex = 229;
            this.pbin18.TabStop = false;
            // 
            // label54
            // 
            this.label54.AutoSize = true;
            this.label54.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label54.Location = new Point(344, 85);
            this.label54.Name = "label54";
            this.label54.Size = new Size(31, 19);
            this.label54.TabIndex = 258;
            this.label54.Text = "1D";
            // 
            // pbin19
            // 
            this.pbin19.Location = new Point(59, 107);
            this.pbin19.Name = "pbin19";
            this.pbin19.Size = new Size(20, 20);
            this.pbin19.TabIndex = 239;
            this.pbin19.TabStop = false;
            // 
            // label55
            // 
            this.label55.AutoSize = true;
            this.label55.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label55.Location = new Point(319, 85);
            this.label55.Name = "label55";
            this.label55.Size = new Size(30, 19);
            this.label55.TabIndex = 257;
            this.label55.Text = "1C";
            // 
            // pbin20
            // 
            this.pbin20.Location = new Point(85, 107);
            this.pbin20.Name = "pbin20";
            this.pbin20.Size = new Size(20, 20);
            this.pbin20.TabIndex = 244;
            this.pbin20.TabStop = false;
            // 
            // label56
            // 
            this.label56.AutoSize = true;
            this.label56.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label56.Location = new Point(293, 85);
            this.label56.Name = "label56";
            this.label56.Size = new Size(30, 19);
            this.label56.TabIndex = 256;
            this.label56.Text = "1B";
            // 
            // pbin21
            // 
            this.pbin21.Location = new Point(111, 107);
            this.pbin21.Name = "pbin21";
            this.pbin21.Size = new Size(20, 20);
            this.pbin21.TabIndex = 238;
            this.pbin21.TabStop = false;
            // 
            // label57
            // 
            this.label57.AutoSize = true;
            this.label57.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label57.Location = new Point(266, 85);
            this.label57.Name = "label57";
            this.label57.Size = new Size(31, 19);
            this.label57.TabIndex = 255;
            this.label57.Text = "1A";
            // 
            // pbin22
            // 
            this.pbin22.Location = new Point(137, 107);
            this.pbin22.Name = "pbin22";
            this.pbin22.Size = new Size(20, 20);
            this.pbin22.TabIndex = 240;
            this.pbin22.TabStop = false;
            // 
            // label58
            // 
            this.label58.AutoSize = true;
            this.label58.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label58.Location = new Point(245, 85);
            this.label58.Name = "label58";
            this.label58.Size = new Size(27, 19);
            this.label58.TabIndex = 254;
            this.label58.Text = "19";
            // 
            // pbin23
            // 
            this.pbin23.Location = new Point(163, 107);
            this.pbin23.Name = "pbin23";
            this.pbin23.Size = new Size(20, 20);
            this.pbin23.TabIndex = 237;
            this.pbin23.TabStop = false;
            // 
            // label59
            // 
            this.label59.AutoSize = true;
            this.label59.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label59.Location = new Point(219, 85);
            this.label59.Name = "label59";
            this.label59.Size = new Size(27, 19);
            this.label59.TabIndex = 253;
            this.label59.Text = "18";
            // 
            // pbin24
            // 
            this.pbin24.Location = new Point(189, 107);
            this.pbin24.Name = "pbin24";
            this.pbin24.Size = new Size(20, 20);
            this.pbin24.TabIndex = 231;
            this.pbin24.TabStop = false;
            // 
            // label60
            // 
            this.label60.AutoSize = true;
            this.label60.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label60.Location = new Point(191, 85);
            this.label60.Name = "label60";
            this.label60.Size = new Size(27, 19);
            this.label60.TabIndex = 252;
            this.label60.Text = "17";
            // 
            // pbin25
            // 
            this.pbin25.Location = new Point(217, 107);
            this.pbin25.Name = "pbin25";
            this.pbin25.Size = new Size(20, 20);
            this.pbin25.TabIndex = 236;
            this.pbin25.TabStop = false;
            // 
            // label61
            // 
            this.label61.AutoSize = true;
            this.label61.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label61.Location = new Point(165, 85);
            this.label61.Name = "label61";
            this.label61.Size = new Size(27, 19);
            this.label61.TabIndex = 251;
            this.label61.Text = "16";
            // 
            // pbin26
            // 
            this.pbin26.Location = new Point(242, 107);
            this.pbin26.Name = "pbin26";
            this.pbin26.Size = new Size(20, 20);
            this.pbin26.TabIndex = 241;
            this.pbin26.TabStop = false;
            // 
            // label62
            // 
            this.label62.AutoSize = true;
            this.label62.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label62.Location = new Point(139, 85);
            this.label62.Name = "label62";
            this.label62.Size = new Size(27, 19);
            this.label62.TabIndex = 250;
            this.label62.Text = "15";
            // 
            // pbin27
            // 
            this.pbin27.Location = new Point(268, 107);
            this.pbin27.Name = "pbin27";
            this.pbin27.Size = new Size(20, 20);
            this.pbin27.TabIndex = 243;
            this.pbin27.TabStop = false;
            // 
            // label63
            // 
            this.label63.AutoSize = true;
            this.label63.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label63.Location = new Point(111, 85);
            this.label63.Name = "label63";
            this.label63.Size = new Size(27, 19);
            this.label63.TabIndex = 249;
            this.label63.Text = "14";
            // 
            // pbin28
            // 
            this.pbin28.Location = new Point(294, 107);
            this.pbin28.Name = "pbin28";
            this.pbin28.Size = new Size(20, 20);
            this.pbin28.TabIndex = 235;
            this.pbin28.TabStop = false;
            // 
            // label64
            // 
            this.label64.AutoSize = true;
            this.label64.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label64.Location = new Point(87, 85);
            this.label64.Name = "label64";
            this.label64.Size = new Size(27, 19);
            this.label64.TabIndex = 248;
            this.label64.Text = "13";
            // 
            // pbin29
            // 
            this.pbin29.Location = new Point(320, 107);
            this.pbin29.Name = "pbin29";
            this.pbin29.Size = new Size(20, 20);
            this.pbin29.TabIndex = 234;
            this.pbin29.TabStop = false;
            // 
            // label65
            // 
            this.label65.AutoSize = true;
            this.label65.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label65.Location = new Point(61, 85);
            this.label65.Name = "label65";
            this.label65.Size = new Size(27, 19);
            this.label65.TabIndex = 247;
            this.label65.Text = "12";
            // 
            // pbin30
            // 
            this.pbin30.Location = new Point(346, 107);
            this.pbin30.Name = "pbin30";
            this.pbin30.Size = new Size(20, 20);
            this.pbin30.TabIndex = 232;
            this.pbin30.TabStop = false;
            // 
            // pbin32
            // 
            this.pbin32.Location = new Point(398, 107);
            this.pbin32.Name = "pbin32";
            this.pbin32.Size = new Size(20, 20);
            this.pbin32.TabIndex = 233;
            this.pbin32.TabStop = false;
            // 
            // pbin31
            // 
            this.pbin31.Location = new Point(372, 107);
            this.pbin31.Name = "pbin31";
            this.pbin31.Size = new Size(20, 20);
            this.pbin31.TabIndex = 242;
            this.pbin31.TabStop = false;
            // 
            // Label26
            // 
            this.Label26.AutoSize = true;
            this.Label26.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label26.Location = new Point(8, 41);
            this.Label26.Name = "Label26";
            this.Label26.Size = new Size(18, 19);
            this.Label26.TabIndex = 213;
            this.Label26.Text = "0";
            // 
            // Label25
            // 
            this.Label25.AutoSize = true;
            this.Label25.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label25.Location = new Point(35, 40);
            this.Label25.Name = "Label25";
            this.Label25.Size = new Size(18, 19);
            this.Label25.TabIndex = 214;
            this.Label25.Text = "1";
            // 
            // Label27
            // 
            this.Label27.AutoSize = true;
            this.Label27.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label27.Location = new Point(399, 40);
            this.Label27.Name = "Label27";
            this.Label27.Size = new Size(19, 19);
            this.Label27.TabIndex = 228;
            this.Label27.Text = "F";
            // 
            // pbin1
            // 
            this.pbin1.Location = new Point(8, 62);
            this.pbin1.Name = "pbin1";
            this.pbin1.Size = new Size(20, 20);
            this.pbin1.SizeMode = PictureBoxSizeMode.CenterImage;
            this.pbin1.TabIndex = 196;
            this.pbin1.TabStop = false;
            // 
            // Label28
            // 
            this.Label28.AutoSize = true;
            this.Label28.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label28.Location = new Point(372, 40);
            this.Label28.Name = "Label28";
            this.Label28.Size = new Size(20, 19);
            this.Label28.TabIndex = 227;
            this.Label28.Text = "E";
            // 
            // pbin2
            // 
            this.pbin2.Location = new Point(33, 62);
            this.pbin2.Name = "pbin2";
            this.pbin2.Size = new Size(20, 20);
            this.pbin2.TabIndex = 195;
            this.pbin2.TabStop = false;
            // 
            // Label29
            // 
            this.Label29.AutoSize = true;
            this.Label29.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label29.Location = new Point(344, 40);
            this.Label29.Name = "Label29";
            this.Label29.Size = new Size(22, 19);
            this.Label29.TabIndex = 226;
            this.Label29.Text = "D";
            // 
            // pbin3
            // 
            this.pbin3.Location = new Point(59, 62);
            this.pbin3.Name = "pbin3";
            this.pbin3.Size = new Size(20, 20);
            this.pbin3.TabIndex = 205;
            this.pbin3.TabStop = false;
            // 
            // Label30
            // 
            this.Label30.AutoSize = true;
            this.Label30.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label30.Location = new Point(319, 40);
            this.Label30.Name = "Label30";
            this.Label30.Size = new Size(21, 19);
            this.Label30.TabIndex = 225;
            this.Label30.Text = "C";
            // 
            // pbin4
            // 
            this.pbin4.Location = new Point(85, 62);
            this.pbin4.Name = "pbin4";
            this.pbin4.Size = new Size(20, 20);
            this.pbin4.TabIndex = 210;
            this.pbin4.TabStop = false;
            // 
            // Label31
            // 
            this.Label31.AutoSize = true;
            this.Label31.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label31.Location = new Point(293, 40);
            this.Label31.Name = "Label31";
            this.Label31.Size = new Size(21, 19);
            this.Label31.TabIndex = 224;
            this.Label31.Text = "B";
            // 
            // pbin5
            // 
            this.pbin5.Location = new Point(111, 62);
            this.pbin5.Name = "pbin5";
            this.pbin5.Size = new Size(20, 20);
            this.pbin5.TabIndex = 204;
            this.pbin5.TabStop = false;
            // 
            // Label32
            // 
            this.Label32.AutoSize = true;
            this.Label32.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label32.Location = new Point(266, 40);
            this.Label32.Name = "Label32";
            this.Label32.Size = new Size(22, 19);
            this.Label32.TabIndex = 223;
            this.Label32.Text = "A";
            // 
            // pbin6
            // 
            this.pbin6.Location = new Point(137, 62);
            this.pbin6.Name = "pbin6";
            this.pbin6.Size = new Size(20, 20);
            this.pbin6.TabIndex = 206;
            this.pbin6.TabStop = false;
            // 
            // Label33
            // 
            this.Label33.AutoSize = true;
            this.Label33.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label33.Location = new Point(245, 40);
            this.Label33.Name = "Label33";
            this.Label33.Size = new Size(18, 19);
            this.Label33.TabIndex = 222;
            this.Label33.Text = "9";
            // 
            // pbin7
            // 
            this.pbin7.Location = new Point(163, 62);
            this.pbin7.Name = "pbin7";
            this.pbin7.Size = new Size(20, 20);
            this.pbin7.TabIndex = 203;
            this.pbin7.TabStop = false;
            // 
            // Label34
            // 
            this.Label34.AutoSize = true;
            this.Label34.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label34.Location = new Point(219, 40);
            this.Label34.Name = "Label34";
            this.Label34.Size = new Size(18, 19);
            this.Label34.TabIndex = 221;
            this.Label34.Text = "8";
            // 
            // pbin8
            // 
            this.pbin8.Location = new Point(189, 62);
            this.pbin8.Name = "pbin8";
            this.pbin8.Size = new Size(20, 20);
            this.pbin8.TabIndex = 197;
            this.pbin8.TabStop = false;
            // 
            // Label19
            // 
            this.Label19.AutoSize = true;
            this.Label19.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label19.Location = new Point(191, 40);
            this.Label19.Name = "Label19";
            this.Label19.Size = new Size(18, 19);
            this.Label19.TabIndex = 220;
            this.Label19.Text = "7";
            // 
            // pbin9
            // 
            this.pbin9.Location = new Point(217, 62);
            this.pbin9.Name = "pbin9";
            this.pbin9.Size = new Size(20, 20);
            this.pbin9.TabIndex = 202;
            this.pbin9.TabStop = false;
            // 
            // Label20
            // 
            this.Label20.AutoSize = true;
            this.Label20.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label20.Location = new Point(165, 40);
            this.Label20.Name = "Label20";
            this.Label20.Size = new Size(18, 19);
            this.Label20.TabIndex = 219;
            this.Label20.Text = "6";
            // 
            // pbin10
            // 
            this.pbin10.Location = new Point(242, 62);
            this.pbin10.Name = "pbin10";
            this.pbin10.Size = new Size(20, 20);
            this.pbin10.TabIndex = 207;
            this.pbin10.TabStop = false;
            // 
            // Label21
            // 
            this.Label21.AutoSize = true;
            this.Label21.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label21.Location = new Point(139, 40);
            this.Label21.Name = "Label21";
            this.Label21.Size = new Size(18, 19);
            this.Label21.TabIndex = 218;
            this.Label21.Text = "5";
            // 
            // pbin11
            // 
            this.pbin11.Location = new Point(268, 62);
            this.pbin11.Name = "pbin11";
            this.pbin11.Size = new Size(20, 20);
            this.pbin11.TabIndex = 209;
            this.pbin11.TabStop = false;
            // 
            // Label22
            // 
            this.Label22.AutoSize = true;
            this.Label22.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label22.Location = new Point(111, 40);
            this.Label22.Name = "Label22";
            this.Label22.Size = new Size(18, 19);
            this.Label22.TabIndex = 217;
            this.Label22.Text = "4";
            // 
            // pbin12
            // 
            this.pbin12.Location = new Point(294, 62);
            this.pbin12.Name = "pbin12";
            this.pbin12.Size = new Size(20, 20);
            this.pbin12.TabIndex = 201;
            this.pbin12.TabStop = false;
            // 
            // Label23
            // 
            this.Label23.AutoSize = true;
            this.Label23.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label23.Location = new Point(87, 40);
            this.Label23.Name = "Label23";
            this.Label23.Size = new Size(18, 19);
            this.Label23.TabIndex = 216;
            this.Label23.Text = "3";
            // 
            // pbin13
            // 
            this.pbin13.Location = new Point(320, 62);
            this.pbin13.Name = "pbin13";
            this.pbin13.Size = new Size(20, 20);
            this.pbin13.TabIndex = 200;
            this.pbin13.TabStop = false;
            // 
            // Label24
            // 
            this.Label24.AutoSize = true;
            this.Label24.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label24.Location = new Point(61, 40);
            this.Label24.Name = "Label24";
            this.Label24.Size = new Size(18, 19);
            this.Label24.TabIndex = 215;
            this.Label24.Text = "2";
            // 
            // pbin14
            // 
            this.pbin14.Location = new Point(346, 62);
            this.pbin14.Name = "pbin14";
            this.pbin14.Size = new Size(20, 20);
            this.pbin14.TabIndex = 198;
            this.pbin14.TabStop = false;
            // 
            // pbin16
            // 
            this.pbin16.Location = new Point(398, 62);
            this.pbin16.Name = "pbin16";
            this.pbin16.Size = new Size(20, 20);
            this.pbin16.TabIndex = 199;
            this.pbin16.TabStop = false;
            // 
            // pbin15
            // 
            this.pbin15.Location = new Point(372, 62);
            this.pbin15.Name = "pbin15";
            this.pbin15.Size = new Size(20, 20);
            this.pbin15.TabIndex = 208;
            this.pbin15.TabStop = false;
            // 
            // gbxOutput
            // 
            this.gbxOutput.Controls.Add(this.tbxOutput);
            this.gbxOutput.Controls.Add(this.label1);
            this.gbxOutput.Controls.Add(this.pbout23);
            this.gbxOutput.Controls.Add(this.pbout19);
            this.gbxOutput.Controls.Add(this.pbout22);
            this.gbxOutput.Controls.Add(this.pbout32);
            this.gbxOutput.Controls.Add(this.pbout20);
            this.gbxOutput.Controls.Add(this.pbout29);
            this.gbxOutput.Controls.Add(this.pbout27);
            this.gbxOutput.Controls.Add(this.pbout31);
            this.gbxOutput.Controls.Add(this.pbout21);
            this.gbxOutput.Controls.Add(this.pbout25);
            this.gbxOutput.Controls.Add(this.pbout30);
            this.gbxOutput.Controls.Add(this.pbout17);
            this.gbxOutput.Controls.Add(this.pbout18);
            this.gbxOutput.Controls.Add(this.label2);
            this.gbxOutput.Controls.Add(this.label36);
            this.gbxOutput.Controls.Add(this.label37);
            this.gbxOutput.Controls.Add(this.label38);
            this.gbxOutput.Controls.Add(this.label39);
            this.gbxOutput.Controls.Add(this.label40);
            this.gbxOutput.Controls.Add(this.label41);
            this.gbxOutput.Controls.Add(this.label42);
            this.gbxOutput.Controls.Add(this.label43);
            this.gbxOutput.Controls.Add(this.label44);
            this.gbxOutput.Controls.Add(this.label45);
            this.gbxOutput.Controls.Add(this.label46);
            this.gbxOutput.Controls.Add(this.label47);
            this.gbxOutput.Controls.Add(this.label48);
            this.gbxOutput.Controls.Add(this.label49);
            this.gbxOutput.Controls.Add(this.pbout24);
            this.gbxOutput.Controls.Add(this.pbout28);
            this.gbxOutput.Controls.Add(this.pbout26);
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
            this.gbxOutput.Font = new Font("Arial", 12F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            this.gbxOutput.Location = new Point(6, 39);
            this.gbxOutput.Name = "gbxOutput";
            this.gbxOutput.Size = new Size(436, 138);
            this.gbxOutput.TabIndex = 310;
            this.gbxOutput.TabStop = false;
            this.gbxOutput.Text = "Digital Output";
            // 
            // tbxOutput
            // 
            this.tbxOutput.Location = new Point(112, 0);
            this.tbxOutput.Name = "tbxOutput";
            this.tbxOutput.Size = new Size(106, 26);
            this.tbxOutput.TabIndex = 227;
            // 
            // label1
            // 
            this.label1.AutoSize = true;
            this.label1.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label1.Location = new Point(7, 90);
            this.label1.Name = "label1";
            this.label1.Size = new Size(27, 19);
            this.label1.TabIndex = 211;
            this.label1.Text = "10";
            // 
            // pbout23
            // 
            this.pbout23.Location = new Point(162, 112);
            this.pbout23.Name = "pbout23";
            this.pbout23.Size = new Size(20, 20);
            this.pbout23.TabIndex = 201;
            this.pbout23.TabStop = false;
            // 
            // pbout19
            // 
            this.pbout19.Location = new Point(59, 112);
            this.pbout19.Name = "pbout19";
            this.pbout19.Size = new Size(20, 20);
            this.pbout19.TabIndex = 197;
            this.pbout19.TabStop = false;
            // 
            // pbout22
            // 
            this.pbout22.Location = new Point(137, 112);
            this.pbout22.Name = "pbout22";
            this.pbout22.Size = new Size(20, 20);
            this.pbout22.TabIndex = 200;
            this.pbout22.TabStop = false;
            // 
            // pbout32
            // 
            this.pbout32.Location = new Point(398, 112);
            this.pbout32.Name = "pbout32";
            this.pbout32.Size = new Size(20, 20);
            this.pbout32.TabIndex = 203;
            this.pbout32.TabStop = false;
            // 
            // pbout20
            // 
            this.pbout20.Location = new Point(85, 112);
            this.pbout20.Name = "pbout20";
            this.pbout20.Size = new Size(20, 20);
            this.pbout20.SizeMode = PictureBoxSizeMode.StretchImage;
            this.pbout20.TabIndex = 198;
            this.pbout20.TabStop = false;
            // 
            // pbout29
            // 
            this.pbout29.Location = new Point(320, 112);
            this.pbout29.Name = "pbout29";
            this.pbout29.Size = new Size(20, 20);
            this.pbout29.TabIndex = 206;
            this.pbout29.TabStop = false;
            // 
            // pbout27
            // 
            this.pbout27.Location = new Point(268, 112);
            this.pbout27.Name = "pbout27";
            this.pbout27.Size = new Size(20, 20);
            this.pbout27.TabIndex = 208;
            this.pbout27.TabStop = false;
            // 
            // pbout31
            // 
            this.pbout31.Location = new Point(372, 112);
            this.pbout31.Name = "pbout31";
            this.pbout31.Size = new Size(20, 20);
            this.pbout31.TabIndex = 204;
            this.pbout31.TabStop = false;
            // 
            // pbout21
            // 
            this.pbout21.Location = new Point(111, 112);
            this.pbout21.Name = "pbout21";
            this.pbout21.Size = new Size(20, 20);
            this.pbout21.TabIndex = 199;
            this.pbout21.TabStop = false;
            // 
            // pbout25
            // 
            this.pbout25.Location = new Point(214, 112);
            this.pbout25.Name = "pbout25";
            this.pbout25.Size = new Size(20, 20);
            this.pbout25.TabIndex = 210;
            this.pbout25.TabStop = false;
            // 
            // pbout30
            // 
            this.pbout30.Location = new Point(346, 112);
            this.pbout30.Name = "pbout30";
            this.pbout30.Size = new Size(20, 20);
            this.pbout30.TabIndex = 205;
            this.pbout30.TabStop = false;
            // 
            // pbout17
            // 
            this.pbout17.Location = new Point(5, 112);
            this.pbout17.Name = "pbout17";
            this.pbout17.Size = new Size(20, 20);
            this.pbout17.SizeMode = PictureBoxSizeMode.StretchImage;
            this.pbout17.TabIndex = 195;
            this.pbout17.TabStop = false;
            // 
            // pbout18
            // 
            this.pbout18.Location = new Point(31, 112);
            this.pbout18.Name = "pbout18";
            this.pbout18.Size = new Size(20, 20);
            this.pbout18.SizeMode = PictureBoxSizeMode.StretchImage;
            this.pbout18.TabIndex = 196;
            this.pbout18.TabStop = false;
            // 
            // label2
            // 
            this.label2.AutoSize = true;
            this.label2.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label2.Location = new Point(33, 90);
            this.label2.Name = "label2";
            this.label2.Size = new Size(27, 19);
            this.label2.TabIndex = 212;
            this.label2.Text = "11";
            // 
            // label36
            // 
            this.label36.AutoSize = true;
            this.label36.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label36.Location = new Point(61, 90);
            this.label36.Name = "label36";
            this.label36.Size = new Size(27, 19);
            this.label36.TabIndex = 213;
            this.label36.Text = "12";
            // 
            // label37
            // 
            this.label37.AutoSize = true;
            this.label37.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label37.Location = new Point(87, 90);
            this.label37.Name = "label37";
            this.label37.Size = new Size(27, 19);
            this.label37.TabIndex = 214;
            this.label37.Text = "13";
            // 
            // label38
            // 
            this.label38.AutoSize = true;
            this.label38.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label38.Location = new Point(113, 90);
            this.label38.Name = "label38";
            this.label38.Size = new Size(27, 19);
            this.label38.TabIndex = 215;
            this.label38.Text = "14";
            // 
            // label39
            // 
            this.label39.AutoSize = true;
            this.label39.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label39.Location = new Point(139, 90);
            this.label39.Name = "label39";
            this.label39.Size = new Size(27, 19);
            this.label39.TabIndex = 216;
            this.label39.Text = "15";
            // 
            // label40
            // 
            this.label40.AutoSize = true;
            this.label40.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label40.Location = new Point(165, 90);
            this.label40.Name = "label40";
            this.label40.Size = new Size(27, 19);
            this.label40.TabIndex = 217;
            this.label40.Text = "16";
            // 
            // label41
            // 
            this.label41.AutoSize = true;
            this.label41.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label41.Location = new Point(190, 90);
            this.label41.Name = "label41";
            this.label41.Size = new Size(27, 19);
            this.label41.TabIndex = 218;
            this.label41.Text = "17";
            // 
            // label42
            // 
            this.label42.AutoSize = true;
            this.label42.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label42.Location = new Point(216, 90);
            this.label42.Name = "label42";
            this.label42.Size = new Size(27, 19);
            this.label42.TabIndex = 219;
            this.label42.Text = "18";
            // 
            // label43
            // 
            this.label43.AutoSize = true;
            this.label43.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label43.Location = new Point(242, 90);
            this.label43.Name = "label43";
            this.label43.Size = new Size(27, 19);
            this.label43.TabIndex = 220;
            this.label43.Text = "19";
            // 
            // label44
            // 
            this.label44.AutoSize = true;
            this.label44.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label44.Location = new Point(266, 90);
            this.label44.Name = "label44";
            this.label44.Size = new Size(31, 19);
            this.label44.TabIndex = 221;
            this.label44.Text = "1A";
            // 
            // label45
            // 
            this.label45.AutoSize = true;
            this.label45.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label45.Location = new Point(293, 90);
            this.label45.Name = "label45";
            this.label45.Size = new Size(30, 19);
            this.label45.TabIndex = 222;
            this.label45.Text = "1B";
            // 
            // label46
            // 
            this.label46.AutoSize = true;
            this.label46.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label46.Location = new Point(319, 90);
            this.label46.Name = "label46";
            this.label46.Size = new Size(30, 19);
            this.label46.TabIndex = 223;
            this.label46.Text = "1C";
            // 
            // label47
            // 
            this.label47.AutoSize = true;
            this.label47.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label47.Location = new Point(344, 90);
            this.label47.Name = "label47";
            this.label47.Size = new Size(31, 19);
            this.label47.TabIndex = 224;
            this.label47.Text = "1D";
            // 
            // label48
            // 
            this.label48.AutoSize = true;
            this.label48.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label48.Location = new Point(372, 90);
            this.label48.Name = "label48";
            this.label48.Size = new Size(29, 19);
            this.label48.TabIndex = 225;
            this.label48.Text = "1E";
            // 
            // label49
            // 
            this.label49.AutoSize = true;
            this.label49.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.label49.Location = new Point(398, 90);
            this.label49.Name = "label49";
            this.label49.Size = new Size(28, 19);
            this.label49.TabIndex = 226;
            this.label49.Text = "1F";
            // 
            // pbout24
            // 
            this.pbout24.Location = new Point(188, 112);
            this.pbout24.Name = "pbout24";
            this.pbout24.Size = new Size(20, 20);
            this.pbout24.TabIndex = 202;
            this.pbout24.TabStop = false;
            // 
            // pbout28
            // 
            this.pbout28.Location = new Point(294, 112);
            this.pbout28.Name = "pbout28";
            this.pbout28.Size = new Size(20, 20);
            this.pbout28.TabIndex = 207;
            this.pbout28.TabStop = false;
            // 
            // pbout26
            // 
            this.pbout26.Location = new Point(240, 112);
            this.pbout26.Name = "pbout26";
            this.pbout26.Size = new Size(20, 20);
            this.pbout26.TabIndex = 209;
            this.pbout26.TabStop = false;
            // 
            // Label3
            // 
            this.Label3.AutoSize = true;
            this.Label3.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label3.Location = new Point(7, 45);
            this.Label3.Name = "Label3";
            this.Label3.Size = new Size(18, 19);
            this.Label3.TabIndex = 179;
            this.Label3.Text = "0";
            // 
            // pbout7
            // 
            this.pbout7.Location = new Point(162, 67);
            this.pbout7.Name = "pbout7";
            this.pbout7.Size = new Size(20, 20);
            this.pbout7.TabIndex = 167;
            this.pbout7.TabStop = false;
            // 
            // pbout3
            // 
            this.pbout3.Location = new Point(59, 67);
            this.pbout3.Name = "pbout3";
            this.pbout3.Size = new Size(20, 20);
            this.pbout3.TabIndex = 163;
            this.pbout3.TabStop = false;
            // 
            // pbout6
            // 
            this.pbout6.Location = new Point(137, 67);
            this.pbout6.Name = "pbout6";
            this.pbout6.Size = new Size(20, 20);
            this.pbout6.TabIndex = 166;
            this.pbout6.TabStop = false;
            // 
            // pbout16
            // 
            this.pbout16.Location = new Point(398, 67);
            this.pbout16.Name = "pbout16";
            this.pbout16.Size = new Size(20, 20);
            this.pbout16.TabIndex = 169;
            this.pbout16.TabStop = false;
            // 
            // pbout4
            // 
            this.pbout4.Location = new Point(85, 67);
            this.pbout4.Name = "pbout4";
            this.pbout4.Size = new Size(20, 20);
            this.pbout4.SizeMode = PictureBoxSizeMode.StretchImage;
            this.pbout4.TabIndex = 164;
            this.pbout4.TabStop = false;
            // 
            // pbout13
            // 
            this.pbout13.Location = new Point(320, 67);
            this.pbout13.Name = "pbout13";
            this.pbout13.Size = new Size(20, 20);
            this.pbout13.TabIndex = 172;
            this.pbout13.TabStop = false;
            // 
            // pbout11
            // 
            this.pbout11.Location = new Point(268, 67);
            this.pbout11.Name = "pbout11";
            this.pbout11.Size = new Size(20, 20);
            this.pbout11.TabIndex = 174;
            this.pbout11.TabStop = false;
            // 
            // pbout15
            // 
            this.pbout15.Location = new Point(372, 67);
            this.pbout15.Name = "pbout15";
            this.pbout15.Size = new Size(20, 20);
            this.pbout15.TabIndex = 170;
            this.pbout15.TabStop = false;
            // 
            // pbout5
            // 
            this.pbout5.Location = new Point(111, 67);
            this.pbout5.Name = "pbout5";
            this.pbout5.Size = new Size(20, 20);
            this.pbout5.TabIndex = 165;
            this.pbout5.TabStop = false;
            // 
            // pbout9
            // 
            this.pbout9.Location = new Point(214, 67);
            this.pbout9.Name = "pbout9";
            this.pbout9.Size = new Size(20, 20);
            this.pbout9.TabIndex = 176;
            this.pbout9.TabStop = false;
            // 
            // pbout14
            // 
            this.pbout14.Location = new Point(346, 67);
            this.pbout14.Name = "pbout14";
            this.pbout14.Size = new Size(20, 20);
            this.pbout14.TabIndex = 171;
            this.pbout14.TabStop = false;
            // 
            // pbout1
            // 
            this.pbout1.Location = new Point(5, 67);
            this.pbout1.Name = "pbout1";
            this.pbout1.Size = new Size(20, 20);
            this.pbout1.SizeMode = PictureBoxSizeMode.StretchImage;
            this.pbout1.TabIndex = 161;
            this.pbout1.TabStop = false;
            // 
            // pbout2
            // 
            this.pbout2.Location = new Point(31, 67);
            this.pbout2.Name = "pbout2";
            this.pbout2.Size = new Size(20, 20);
            this.pbout2.SizeMode = PictureBoxSizeMode.StretchImage;
            this.pbout2.TabIndex = 162;
            this.pbout2.TabStop = false;
            // 
            // Label4
            // 
            this.Label4.AutoSize = true;
            this.Label4.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label4.Location = new Point(33, 45);
            this.Label4.Name = "Label4";
            this.Label4.Size = new Size(18, 19);
            this.Label4.TabIndex = 180;
            this.Label4.Text = "1";
            // 
            // Label5
            // 
            this.Label5.AutoSize = true;
            this.Label5.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label5.Location = new Point(61, 45);
            this.Label5.Name = "Label5";
            this.Label5.Size = new Size(18, 19);
            this.Label5.TabIndex = 181;
            this.Label5.Text = "2";
            // 
            // Label6
            // 
            this.Label6.AutoSize = true;
            this.Label6.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label6.Location = new Point(87, 45);
            this.Label6.Name = "Label6";
            this.Label6.Size = new Size(18, 19);
            this.Label6.TabIndex = 182;
            this.Label6.Text = "3";
            // 
            // Label7
            // 
            this.Label7.AutoSize = true;
            this.Label7.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label7.Location = new Point(113, 45);
            this.Label7.Name = "Label7";
            this.Label7.Size = new Size(18, 19);
            this.Label7.TabIndex = 183;
            this.Label7.Text = "4";
            // 
            // Label8
            // 
            this.Label8.AutoSize = true;
            this.Label8.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label8.Location = new Point(139, 45);
            this.Label8.Name = "Label8";
            this.Label8.Size = new Size(18, 19);
            this.Label8.TabIndex = 184;
            this.Label8.Text = "5";
            // 
            // Label9
            // 
            this.Label9.AutoSize = true;
            this.Label9.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label9.Location = new Point(165, 45);
            this.Label9.Name = "Label9";
            this.Label9.Size = new Size(18, 19);
            this.Label9.TabIndex = 185;
            this.Label9.Text = "6";
            // 
            // Label10
            // 
            this.Label10.AutoSize = true;
            this.Label10.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label10.Location = new Point(190, 45);
            this.Label10.Name = "Label10";
            this.Label10.Size = new Size(18, 19);
            this.Label10.TabIndex = 186;
            this.Label10.Text = "7";
            // 
            // Label11
            // 
            this.Label11.AutoSize = true;
            this.Label11.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label11.Location = new Point(216, 45);
            this.Label11.Name = "Label11";
            this.Label11.Size = new Size(18, 19);
            this.Label11.TabIndex = 187;
            this.Label11.Text = "8";
            // 
            // Label12
            // 
            this.Label12.AutoSize = true;
            this.Label12.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label12.Location = new Point(242, 45);
            this.Label12.Name = "Label12";
            this.Label12.Size = new Size(18, 19);
            this.Label12.TabIndex = 188;
            this.Label12.Text = "9";
            // 
            // Label13
            // 
            this.Label13.AutoSize = true;
            this.Label13.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label13.Location = new Point(266, 45);
            this.Label13.Name = "Label13";
            this.Label13.Size = new Size(22, 19);
            this.Label13.TabIndex = 189;
            this.Label13.Text = "A";
            // 
            // Label14
            // 
            this.Label14.AutoSize = true;
            this.Label14.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label14.Location = new Point(293, 45);
            this.Label14.Name = "Label14";
            this.Label14.Size = new Size(21, 19);
            this.Label14.TabIndex = 190;
            this.Label14.Text = "B";
            // 
            // Label15
            // 
            this.Label15.AutoSize = true;
            this.Label15.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label15.Location = new Point(319, 45);
            this.Label15.Name = "Label15";
            this.Label15.Size = new Size(21, 19);
            this.Label15.TabIndex = 191;
            this.Label15.Text = "C";
            // 
            // Label16
            // 
            this.Label16.AutoSize = true;
            this.Label16.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label16.Location = new Point(344, 45);
            this.Label16.Name = "Label16";
            this.Label16.Size = new Size(22, 19);
            this.Label16.TabIndex = 192;
            this.Label16.Text = "D";
            // 
            // Label17
            // 
            this.Label17.AutoSize = true;
            this.Label17.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label17.Location = new Point(372, 45);
            this.Label17.Name = "Label17";
            this.Label17.Size = new Size(20, 19);
            this.Label17.TabIndex = 193;
            this.Label17.Text = "E";
            // 
            // Label18
            // 
            this.Label18.AutoSize = true;
            this.Label18.Font = new Font("PMingLiU", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(136)));
            this.Label18.Location = new Point(398, 45);
            this.Label18.Name = "Label18";
            this.Label18.Size = new Size(19, 19);
            this.Label18.TabIndex = 194;
            this.Label18.Text = "F";
            // 
            // pbout8
            // 
            this.pbout8.Location = new Point(188, 67);
            this.pbout8.Name = "pbout8";
            this.pbout8.Size = new Size(20, 20);
            this.pbout8.TabIndex = 168;
            this.pbout8.TabStop = false;
            // 
            // pbout12
            // 
            this.pbout12.Location = new Point(294, 67);
            this.pbout12.Name = "pbout12";
            this.pbout12.Size = new Size(20, 20);
            this.pbout12.TabIndex = 173;
            this.pbout12.TabStop = false;
            // 
            // pbout10
            // 
            this.pbout10.Location = new Point(240, 67);
            this.pbout10.Name = "pbout10";
            this.pbout10.Size = new Size(20, 20);
            this.pbout10.TabIndex = 175;
            this.pbout10.TabStop = false;
            // 
            // btnExit
            // 
            this.btnExit.Location = new Point(448, 196);
            this.btnExit.Name = "btnExit";
            this.btnExit.Size = new Size(117, 124);
            this.btnExit.TabIndex = 312;
            this.btnExit.Text = "&EXIT";
            this.btnExit.UseVisualStyleBackColor = true;
            this.btnExit.Click += new EventHandler(this.btnExit_Click);
            // 
            // label35
            // 
            this.label35.AutoSize = true;
            this.label35.Font = new Font("Arial", 12F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            this.label35.Location = new Point(3, 3);
            this.label35.Name = "label35";
            this.label35.Size = new Size(103, 18);
            this.label35.TabIndex = 314;
            this.label35.Text = "Selcec Board";
            // 
            // cbxSelBoard
            // 
            this.cbxSelBoard.FormattingEnabled = true;
            this.cbxSelBoard.Location = new Point(118, 5);
            this.cbxSelBoard.Name = "cbxSelBoard";
            this.cbxSelBoard.Size = new Size(112, 20);
            this.cbxSelBoard.TabIndex = 315;
            this.cbxSelBoard.SelectedIndexChanged += new EventHandler(this.cbxSelBoard_SelectedIndexChanged);
            // 
            // Form1
            // 
            this.AutoScaleDimensions = new SizeF(6F, 12F);
            this.AutoScaleMode = AutoScaleMode.Font;
            this.ClientSize = new Size(571, 326);
            this.Controls.Add(this.cbxSelBoard);
            this.Controls.Add(this.label35);
            this.Controls.Add(this.btnExit);
            this.Controls.Add(this.gbxInput);
            this.Controls.Add(this.gbxOutput);
            this.Controls.Add(this.btnActive);
            this.Name = "Form1";
            this.Text = "Form1";
            this.Load += new EventHandler(this.Form1_Load);
            this.gbxInput.ResumeLayout(false);
            this.gbxInput.PerformLayout();
            ((ISupportInitialize)(this.pbin17)).EndInit();
            ((ISupportInitialize)(this.pbin18)).EndInit();
            ((ISupportInitialize)(this.pbin19)).EndInit();
            ((ISupportInitialize)(this.pbin20)).EndInit();
            ((ISupportInitialize)(this.pbin21)).EndInit();
            ((ISupportInitialize)(this.pbin22)).EndInit();
            ((ISupportInitialize)(this.pbin23)).EndInit();
            ((ISupportInitialize)(this.pbin24)).EndInit();
            ((ISupportInitialize)(this.pbin25)).EndInit();
            ((ISupportInitialize)(this.pbin26)).EndInit();
            ((ISupportInitialize)(this.pbin27)).EndInit();
            ((ISupportInitialize)(this.pbin28)).EndInit();
            ((ISupportInitialize)(this.pbin29)).EndInit();
            ((ISupportInitialize)(this.pbin30)).EndInit();
            ((ISupportInitialize)(this.pbin32)).EndInit();
            ((ISupportInitialize)(this.pbin31)).EndInit();
            ((ISupportInitialize)(this.pbin1)).EndInit();
            ((ISupportInitialize)(this.pbin2)).EndInit();
            ((ISupportInitialize)(this.pbin3)).EndInit();
            ((ISupportInitialize)(this.pbin4)).EndInit();
            ((ISupportInitialize)(this.pbin5)).EndInit();
            ((ISupportInitialize)(this.pbin6)).EndInit();
            ((ISupportInitialize)(this.pbin7)).EndInit();
            ((ISupportInitialize)(this.pbin8)).EndInit();
            ((ISupportInitialize)(this.pbin9)).EndInit();
            ((ISupportInitialize)(this.pbin10)).EndInit();
            ((ISupportInitialize)(this.pbin11)).EndInit();
            ((ISupportInitialize)(this.pbin12)).EndInit();
            ((ISupportInitialize)(this.pbin13)).EndInit();
            ((ISupportInitialize)(this.pbin14)).EndInit();
            ((ISupportInitialize)(this.pbin16)).EndInit();
            ((ISupportInitialize)(this.pbin15)).EndInit();
            this.gbxOutput.ResumeLayout(false);
            this.gbxOutput.PerformLayout();
            ((ISupportInitialize)(this.pbout23)).EndInit();
            ((ISupportInitialize)(this.pbout19)).EndInit();
            ((ISupportInitialize)(this.pbout22)).EndInit();
            ((ISupportInitialize)(this.pbout32)).EndInit();
            ((ISupportInitialize)(this.pbout20)).EndInit();
            ((ISupportInitialize)(this.pbout29)).EndInit();
            ((ISupportInitialize)(this.pbout27)).EndInit();
            ((ISupportInitialize)(this.pbout31)).EndInit();
            ((ISupportInitialize)(this.pbout21)).EndInit();
            ((ISupportInitialize)(this.pbout25)).EndInit();
            ((ISupportInitialize)(this.pbout30)).EndInit();
            ((ISupportInitialize)(this.pbout17)).EndInit();
            ((ISupportInitialize)(this.pbout18)).EndInit();
            ((ISupportInitialize)(this.pbout24)).EndInit();
            ((ISupportInitialize)(this.pbout28)).EndInit();
            ((ISupportInitialize)(this.pbout26)).EndInit();
            ((ISupportInitialize)(this.pbout7)).EndInit();
            ((ISupportInitialize)(this.pbout3)).EndInit();
            ((ISupportInitialize)(this.pbout6)).EndInit();
            ((ISupportInitialize)(this.pbout16)).EndInit();
            ((ISupportInitialize)(this.pbout4)).EndInit();
            ((ISupportInitialize)(this.pbout13)).EndInit();
            ((ISupportInitialize)(this.pbout11)).EndInit();
            ((ISupportInitialize)(this.pbout15)).EndInit();
            ((ISupportInitialize)(this.pbout5)).EndInit();
            ((ISupportInitialize)(this.pbout9)).EndInit();
            ((ISupportInitialize)(this.pbout14)).EndInit();
            ((ISupportInitialize)(this.pbout1)).EndInit();
            ((ISupportInitialize)(this.pbout2)).EndInit();
            ((ISupportInitialize)(this.pbout8)).EndInit();
            ((ISupportInitialize)(this.pbout12)).EndInit();
            ((ISupportInitialize)(this.pbout10)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        private void Form1_Load(System.Object sender, System.EventArgs e) 
        { 
            byte bEntry = 0;

            byte[] baCardStr = new byte[15];
            short wRet;
            short wCnt = 0;

            mpbOutputs = controlArray.ControlArrayUtils.getControlArray(gbxOutput, "pbout", ""); 
            mpbInputs = controlArray.ControlArrayUtils.getControlArray(gbxInput, "pbin", ""); 

            for (short i = 1; i <= 32; i++) 
            { 
                ((PictureBox)mpbOutputs[i]).BackColor = System.Drawing.Color.Gray; 
                ((PictureBox)mpbOutputs[i]).Enabled = false; 
                ((PictureBox)mpbInputs[i]).BackColor = System.Drawing.Color.Gray; 
                ((PictureBox)mpbOutputs[i]).Click += mpbOutputs_Click; 
            } 
             

            wRet= PCI.D64HU.Functions.d64h_scan(ref wCnt, ref baCardStr[0]); 
            if (wRet!=PCI.D64HU.ErrCode.SUCCESS_NO_ERROR) 
            { 
                MessageBox.Show("Driver Inital Error!!Error Code:" + wRet.ToString()); 
                Close(); 
                return; 
            } 

            cbxSelBoard.Items.Clear(); 

            for (short j=0;j<wCnt;j++)
			{ 
				//Get Card Product ID to stand for the name of Product 
				wRet= PCI.D64HU.Functions.d64h_cardinfo_get((ushort)j, ref bEntry); 

				if (wRet!=PCI.D64HU.ErrCode.SUCCESS_NO_ERROR)
				{ 
                    MessageBox.Show( "Get Card Info error!!Error Code:" + wRet.ToString()); 
					Close(); 
					return;
				} 

                cbxSelBoard.Items.Add(j.ToString() + ":0x" + Convert.ToString(bEntry, 16));

        } 			
        } 
         

     
		private void btnActive_Click(object sender, System.EventArgs e)
		{ 
			short wRet; 
			int i; 

			wBoardNo = (ushort)(cbxSelBoard.SelectedIndex); 

            if (btnActive.Text == "&ACTIVE")
            { 
                //Setting the corresponding controlled card by using card ID 
                wRet = PCI.D64HU.Functions.d64h_open(bSelCardID);      
                if (wRet != PCI.D64HU.ErrCode.SUCCESS_NO_ERROR)
                { 
					MessageBox.Show("Open Error" + wRet.ToString()); 
					return; 
                }

				btnActive.Text = "&STOP"; 

				Timer1.Enabled = true;
				btnExit.Enabled = false; 
				cbxSelBoard.Enabled = false; 

				for (i = 1; i <= 32; i++)
                {
                    ((PictureBox)mpbOutputs[i]).Enabled = true; 
				} 
            }
            else
            { 
				btnActive.Text = "&ACTIVE"; 

				Timer1.Enabled = false; 
				btnExit.Enabled = true; 
				cbxSelBoard.Enabled = true; 

				for (i = 1; i <= 32; i++)
				{ 
                    ((PictureBox)mpbOutputs[i]).Enabled = false; 
				} 

				wRet = PCI.D64HU.Functions.d64h_close(bSelCardID); 

                if (wRet != PCI.D64HU.ErrCode.SUCCESS_NO_ERROR)
                { 
					MessageBox.Show("Close Error" + wRet.ToString()); 
                }
				
			} 		
		} 

        private void mpbOutputs_Click(object sender, EventArgs e) 
        { 
			short wRet; 
			UInt32 ldwPortValue = 0;

			PictureBox tmpPicturebox = (PictureBox)sender; 
             
			int index= Convert.ToUInt16(tmpPicturebox.Name.Remove(0,5));

			if (((PictureBox)mpbOutputs[index]).BackColor ==System.Drawing.Color.Gray)
                ((PictureBox)mpbOutputs[index]).BackColor = System.Drawing.Color.Red; 
            else 
                ((PictureBox)mpbOutputs[index]).BackColor = System.Drawing.Color.Gray; 

            for (int j = 1; j <= 32; j++) 
            { 
                if (((PictureBox)mpbOutputs[j]).BackColor == System.Drawing.Color.Red)
				{ 
						  //Set the value of digital output by using writing operation of port
						ldwPortValue |= 1u << (j-1);
				} 
            } 

           tbxOutput.Text = Convert.ToString(ldwPortValue,16); 
     
			wRet= PCI.D64HU.Functions.d64h_do_writeport(bSelCardID, ldwPortValue); 
		} 

        private void Timer1_Tick(object sender, EventArgs e) 
        { 
		   UInt32 ldwPortValue = 0;
			int i; 
			short wRet; 
		
			wRet= PCI.D64HU.Functions.d64h_di_readport(bSelCardID, ref ldwPortValue); 

            tbxInput.Text= Convert.ToString(ldwPortValue,16); 
		
			for (i = 1; i <= 32; i++)
			{ 
				if ((ldwPortValue & (1 << (i-1))) ==0)
					((PictureBox)mpbInputs[i]).BackColor = System.Drawing.Color.Gray;
				else 
					((PictureBox)mpbInputs[i]).BackColor = System.Drawing.Color.Red;
			} 
	} 
		
	private void btnExit_Click(object sender, System.EventArgs e)
	{ 
		Close();
	} 
	
	private void cbxSelBoard_SelectedIndexChanged(System.Object sender, System.EventArgs e)
	{ 
		short wRet;
		wBoardNo=(ushort)(cbxSelBoard.SelectedIndex); 
		
        wRet = PCI.D64HU.Functions.d64h_cardinfo_get(wBoardNo, ref bSelCardID); 
		if (wRet!=PCI.D64HU.ErrCode.SUCCESS_NO_ERROR)
		{ 
            MessageBox.Show("Get Card Information Err:" + wRet.ToString()); 
		} 
		
		this.Text =cbxSelBoard.Text +" Digital I/O LED Demo"; 

	} 
	} 
}
