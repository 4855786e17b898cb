using System;
using System.Collections.Generic;
using System.Drawing;


namespace PIODA_DA
{
    partial class Form1
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        public System.Windows.Forms.TextBox tbxBaseAddr;
        public System.Windows.Forms.Label Label6;
        public System.Windows.Forms.TextBox eSelectBoard;
        public System.Windows.Forms.VScrollBar vsbActive;
        public System.Windows.Forms.Button btnActive;
        public System.Windows.Forms.ComboBox cbCardType;
        public System.Windows.Forms.Button btnExit;
        public System.Windows.Forms.TextBox eTotalBoards;
        public System.Windows.Forms.Label Label2;
        public System.Windows.Forms.Label Label14;
        public System.Windows.Forms.Label Label1;
        public System.Windows.Forms.GroupBox Frame1;
        public System.Windows.Forms.ComboBox cbxChannel;
        public System.Windows.Forms.Label lblChannel;
        public System.Windows.Forms.TextBox eOut;
        public System.Windows.Forms.ComboBox cbVoltCur;
        public System.Windows.Forms.ToolTip ToolTip1;
        public System.Windows.Forms.Label lDesc;
        public System.Windows.Forms.Label Label5;
        public System.Windows.Forms.Label Label4;
        public System.Windows.Forms.GroupBox Frame2;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.tbxBaseAddr = new System.Windows.Forms.TextBox();
            this.Label6 = new System.Windows.Forms.Label();
            this.eSelectBoard = new System.Windows.Forms.TextBox();
            this.vsbActive = new System.Windows.Forms.VScrollBar();
            this.btnActive = new System.Windows.Forms.Button();
            this.cbCardType = new System.Windows.Forms.ComboBox();
            this.btnExit = new System.Windows.Forms.Button();
            this.eTotalBoards = new System.Windows.Forms.TextBox();
            this.Label2 = new System.Windows.Forms.Label();
            this.Label14 = new System.Windows.Forms.Label();
            this.Label1 = new System.Windows.Forms.Label();
            this.Frame1 = new System.Windows.Forms.GroupBox();
            this.cbxChannel = new System.Windows.Forms.ComboBox();
            this.lblChannel = new System.Windows.Forms.Label();
            this.eOut = new System.Windows.Forms.TextBox();
            this.cbVoltCur = new System.Windows.Forms.ComboBox();
            this.ToolTip1 = new System.Windows.Forms.ToolTip(this.components);
            this.lDesc = new System.Windows.Forms.Label();
            this.Label5 = new System.Windows.Forms.Label();
            this.Label4 = new System.Windows.Forms.Label();
            this.Frame2 = new System.Windows.Forms.GroupBox();
            this.Frame1.SuspendLayout();
            this.Frame2.SuspendLayout();
            this.SuspendLayout();
            // 
            // tbxBaseAddr
            // 
            this.tbxBaseAddr.AcceptsReturn = true;
            this.tbxBaseAddr.BackColor = System.Drawing.Color.FromArgb(((byte)(255)), ((byte)(255)), ((byte)(192)));
            this.tbxBaseAddr.Cursor = System.Windows.Forms.Cursors.IBeam;
            this.tbxBaseAddr.Enabled = false;
            this.tbxBaseAddr.ForeColor = System.Drawing.SystemColors.WindowText;
            this.tbxBaseAddr.Location = new System.Drawing.Point(86, 64);
            this.tbxBaseAddr.MaxLength = 0;
            this.tbxBaseAddr.Name = "tbxBaseAddr";
            this.tbxBaseAddr.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.tbxBaseAddr.Size = new System.Drawing.Size(57, 22);
            this.tbxBaseAddr.TabIndex = 10;
            this.tbxBaseAddr.Text = "0";
            this.tbxBaseAddr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // Label6
            // 
            this.Label6.BackColor = System.Drawing.Color.FromArgb(((byte)(255)), ((byte)(128)), ((byte)(255)));
            this.Label6.Cursor = System.Windows.Forms.Cursors.Default;
            this.Label6.ForeColor = System.Drawing.Color.White;
            this.Label6.Location = new System.Drawing.Point(8, 67);
            this.Label6.Name = "Label6";
            this.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.Label6.Size = new System.Drawing.Size(79, 17);
            this.Label6.TabIndex = 11;
            this.Label6.Text = "Board Address";
            // 
            // eSelectBoard
            // 
            this.eSelectBoard.AcceptsReturn = true;
            this.eSelectBoard.BackColor = System.Drawing.Color.FromArgb(((byte)(128)), ((byte)(255)), ((byte)(128)));
            this.eSelectBoard.Cursor = System.Windows.Forms.Cursors.IBeam;
            this.eSelectBoard.ForeColor = System.Drawing.SystemColors.WindowText;
            this.eSelectBoard.Location = new System.Drawing.Point(87, 41);
            this.eSelectBoard.MaxLength = 0;
            this.eSelectBoard.Name = "eSelectBoard";
            this.eSelectBoard.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.eSelectBoard.Size = new System.Drawing.Size(57, 22);
            this.eSelectBoard.TabIndex = 6;
            this.eSelectBoard.Text = "0";
            this.eSelectBoard.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // vsbActive
            // 
            this.vsbActive.Cursor = System.Windows.Forms.Cursors.Default;
            this.vsbActive.LargeChange = 1;
            this.vsbActive.Location = new System.Drawing.Point(144, 38);
            this.vsbActive.Maximum = 32767;
            this.vsbActive.Name = "vsbActive";
            this.vsbActive.Size = new System.Drawing.Size(17, 25);
            this.vsbActive.TabIndex = 5;
            this.vsbActive.TabStop = true;
            // 
            // btnActive
            // 
            this.btnActive.BackColor = System.Drawing.SystemColors.Control;
            this.btnActive.Cursor = System.Windows.Forms.Cursors.Default;
            this.btnActive.ForeColor = System.Drawing.SystemColors.ControlText;
            this.btnActive.Location = new System.Drawing.Point(412, 12);
            this.btnActive.Name = "btnActive";
            this.btnActive.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.btnActive.Size = new System.Drawing.Size(89, 63);
            this.btnActive.TabIndex = 12;
            this.btnActive.Text = "Output";
            this.btnActive.UseVisualStyleBackColor = false;
            this.btnActive.Click += new System.EventHandler(this.btnActive_Click);
            // 
            // cbCardType
            // 
            this.cbCardType.BackColor = System.Drawing.Color.FromArgb(((byte)(128)), ((byte)(255)), ((byte)(128)));
            this.cbCardType.Cursor = System.Windows.Forms.Cursors.Default;
            this.cbCardType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cbCardType.ForeColor = System.Drawing.SystemColors.WindowText;
            this.cbCardType.Items.AddRange(new object[] {
            "0: PIO-DA4",
            "1: PIO-DA8",
            "2: PIO-DA16"});
            this.cbCardType.Location = new System.Drawing.Point(86, 87);
            this.cbCardType.Name = "cbCardType";
            this.cbCardType.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.cbCardType.Size = new System.Drawing.Size(85, 20);
            this.cbCardType.TabIndex = 8;
            this.cbCardType.SelectedIndexChanged += new System.EventHandler(this.cbCardType_SelectedIndexChanged);
            // 
            // btnExit
            // 
            this.btnExit.BackColor = System.Drawing.SystemColors.Control;
            this.btnExit.Cursor = System.Windows.Forms.Cursors.Default;
            this.btnExit.Font = new System.Drawing.Font("Arial", 10.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnExit.ForeColor = System.Drawing.SystemColors.ControlText;
            this.btnExit.Location = new System.Drawing.Point(412, 76);
            this.btnExit.Name = "btnExit";
            this.btnExit.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.btnExit.Size = new System.Drawing.Size(89, 58);
            this.btnExit.TabIndex = 11;
            this.btnExit.Text = "&Exit";
            this.btnExit.UseVisualStyleBackColor = false;
            this.btnExit.Click += new System.EventHandler(this.btnExit_Click);
            // 
            // eTotalBoards
            // 
            this.eTotalBoards.AcceptsReturn = true;
            this.eTotalBoards.BackColor = System.Drawing.Color.FromArgb(((byte)(255)), ((byte)(255)), ((byte)(192)));
            this.eTotalBoards.Cursor = System.Windows.Forms.Cursors.IBeam;
            this.eTotalBoards.Enabled = false;
            this.eTotalBoards.ForeColor = System.Drawing.SystemColors.WindowText;
            this.eTotalBoards.Location = new System.Drawing.Point(87, 13);
            this.eTotalBoards.MaxLength = 0;
            this.eTotalBoards.Name = "eTotalBoards";
            this.eTotalBoards.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.eTotalBoards.Size = new System.Drawing.Size(57, 22);
            this.eTotalBoards.TabIndex = 3;
            this.eTotalBoards.Text = "0";
            this.eTotalBoards.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // Label2
            // 
            this.Label2.BackColor = System.Drawing.Color.FromArgb(((byte)(255)), ((byte)(128)), ((byte)(255)));
            this.Label2.Cursor = System.Windows.Forms.Cursors.Default;
            this.Label2.ForeColor = System.Drawing.Color.White;
            this.Label2.Location = new System.Drawing.Point(8, 93);
            this.Label2.Name = "Label2";
            this.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.Label2.Size = new System.Drawing.Size(73, 17);
            this.Label2.TabIndex = 9;
            this.Label2.Text = "Card Type Setting ";
            // 
            // Label14
            // 
            this.Label14.BackColor = System.Drawing.Color.FromArgb(((byte)(255)), ((byte)(128)), ((byte)(255)));
            this.Label14.Cursor = System.Windows.Forms.Cursors.Default;
            this.Label14.ForeColor = System.Drawing.Color.White;
            this.Label14.Location = new System.Drawing.Point(8, 41);
            this.Label14.Name = "Label14";
            this.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.Label14.Size = new System.Drawing.Size(79, 22);
            this.Label14.TabIndex = 7;
            this.Label14.Text = "Active Board";
            // 
            // Label1
            // 
            this.Label1.BackColor = System.Drawing.Color.FromArgb(((byte)(255)), ((byte)(128)), ((byte)(255)));
            this.Label1.Cursor = System.Windows.Forms.Cursors.Default;
            this.Label1.ForeColor = System.Drawing.Color.White;
            this.Label1.Location = new System.Drawing.Point(8, 16);
            this.Label1.Name = "Label1";
            this.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.Label1.Size = new System.Drawing.Size(73, 17);
            this.Label1.TabIndex = 4;
            this.Label1.Text = "Total Boards  ";
            // 
            // Frame1
            // 
            this.Frame1.BackColor = System.Drawing.Color.FromArgb(((byte)(255)), ((byte)(128)), ((byte)(255)));
            this.Frame1.Controls.Add(this.tbxBaseAddr);
            this.Frame1.Controls.Add(this.Label6);
            this.Frame1.Controls.Add(this.cbCardType);
            this.Frame1.Controls.Add(this.eSelectBoard);
            this.Frame1.Controls.Add(this.vsbActive);
            this.Frame1.Controls.Add(this.eTotalBoards);
            this.Frame1.Controls.Add(this.Label2);
            this.Frame1.Controls.Add(this.Label14);
            this.Frame1.Controls.Add(this.Label1);
            this.Frame1.ForeColor = System.Drawing.SystemColors.ControlText;
            this.Frame1.Location = new System.Drawing.Point(12, 12);
            this.Frame1.Name = "Frame1";
            this.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.Frame1.Size = new System.Drawing.Size(178, 122);
            this.Frame1.TabIndex = 13;
            this.Frame1.TabStop = false;
            this.Frame1.Text = " Hardware Setting ";
            // 
            // cbxChannel
            // 
            this.cbxChannel.BackColor = System.Drawing.Color.FromArgb(((byte)(128)), ((byte)(255)), ((byte)(128)));
            this.cbxChannel.Cursor = System.Windows.Forms.Cursors.Default;
            this.cbxChannel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cbxChannel.ForeColor = System.Drawing.SystemColors.WindowText;
            this.cbxChannel.Location = new System.Drawing.Point(95, 41);
            this.cbxChannel.Name = "cbxChannel";
            this.cbxChannel.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.cbxChannel.Size = new System.Drawing.Size(105, 20);
            this.cbxChannel.TabIndex = 19;
            // 
            // lblChannel
            // 
            this.lblChannel.BackColor = System.Drawing.Color.FromArgb(((byte)(255)), ((byte)(128)), ((byte)(0)));
            this.lblChannel.Cursor = System.Windows.Forms.Cursors.Default;
            this.lblChannel.ForeColor = System.Drawing.Color.White;
            this.lblChannel.Location = new System.Drawing.Point(6, 41);
            this.lblChannel.Name = "lblChannel";
            this.lblChannel.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.lblChannel.Size = new System.Drawing.Size(65, 17);
            this.lblChannel.TabIndex = 18;
            this.lblChannel.Text = "Channel No.";
            // 
            // eOut
            // 
            this.eOut.AcceptsReturn = true;
            this.eOut.BackColor = System.Drawing.Color.FromArgb(((byte)(128)), ((byte)(255)), ((byte)(128)));
            this.eOut.Cursor = System.Windows.Forms.Cursors.IBeam;
            this.eOut.ForeColor = System.Drawing.SystemColors.WindowText;
            this.eOut.Location = new System.Drawing.Point(95, 67);
            this.eOut.MaxLength = 0;
            this.eOut.Name = "eOut";
            this.eOut.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.eOut.Size = new System.Drawing.Size(41, 22);
            this.eOut.TabIndex = 15;
            this.eOut.Text = "2.5";
            this.eOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // cbVoltCur
            // 
            this.cbVoltCur.BackColor = System.Drawing.Color.FromArgb(((byte)(128)), ((byte)(255)), ((byte)(128)));
            this.cbVoltCur.Cursor = System.Windows.Forms.Cursors.Default;
            this.cbVoltCur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cbVoltCur.ForeColor = System.Drawing.SystemColors.WindowText;
            this.cbVoltCur.Items.AddRange(new object[] {
            "0: Voltage",
            "1: Current"});
            this.cbVoltCur.Location = new System.Drawing.Point(95, 16);
            this.cbVoltCur.Name = "cbVoltCur";
            this.cbVoltCur.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.cbVoltCur.Size = new System.Drawing.Size(105, 20);
            this.cbVoltCur.TabIndex = 13;
            this.cbVoltCur.SelectedIndexChanged += new System.EventHandler(this.cbVoltCur_SelectedIndexChanged);
            // 
            // lDesc
            // 
            this.lDesc.BackColor = System.Drawing.Color.FromArgb(((byte)(255)), ((byte)(128)), ((byte)(0)));
            this.lDesc.Cursor = System.Windows.Forms.Cursors.Default;
            this.lDesc.ForeColor = System.Drawing.Color.White;
            this.lDesc.Location = new System.Drawing.Point(6, 93);
            this.lDesc.Name = "lDesc";
            this.lDesc.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.lDesc.Size = new System.Drawing.Size(194, 14);
            this.lDesc.TabIndex = 17;
            this.lDesc.Text = "(current:0 ~ 20 mA,Voltage: +/- 10 V)";
            // 
            // Label5
            // 
            this.Label5.BackColor = System.Drawing.Color.FromArgb(((byte)(255)), ((byte)(128)), ((byte)(0)));
            this.Label5.Cursor = System.Windows.Forms.Cursors.Default;
            this.Label5.ForeColor = System.Drawing.Color.White;
            this.Label5.Location = new System.Drawing.Point(6, 69);
            this.Label5.Name = "Label5";
            this.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.Label5.Size = new System.Drawing.Size(83, 17);
            this.Label5.TabIndex = 16;
            this.Label5.Text = "Output Value";
            // 
            // Label4
            // 
            this.Label4.BackColor = System.Drawing.Color.FromArgb(((byte)(255)), ((byte)(128)), ((byte)(0)));
            this.Label4.Cursor = System.Windows.Forms.Cursors.Default;
            this.Label4.ForeColor = System.Drawing.Color.White;
            this.Label4.Location = new System.Drawing.Point(8, 18);
            this.Label4.Name = "Label4";
            this.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.Label4.Size = new System.Drawing.Size(81, 17);
            this.Label4.TabIndex = 14;
            this.Label4.Text = "Voltage/Current";
            // 
            // Frame2
            // 
            this.Frame2.BackColor = System.Drawing.Color.FromArgb(((byte)(255)), ((byte)(128)), ((byte)(0)));
            this.Frame2.Controls.Add(this.cbxChannel);
            this.Frame2.Controls.Add(this.lblChannel);
            this.Frame2.Controls.Add(this.eOut);
            this.Frame2.Controls.Add(this.cbVoltCur);
            this.Frame2.Controls.Add(this.lDesc);
            this.Frame2.Controls.Add(this.Label5);
            this.Frame2.Controls.Add(this.Label4);
            this.Frame2.ForeColor = System.Drawing.SystemColors.ControlText;
            this.Frame2.Location = new System.Drawing.Point(196, 12);
            this.Frame2.Name = "Frame2";
            this.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.Frame2.Size = new System.Drawing.Size(210, 122);
            this.Frame2.TabIndex = 14;
            this.Frame2.TabStop = false;
            this.Frame2.Text = " Analog Output Setting ";
            // 
            // Form1
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(506, 137);
            this.Controls.Add(this.btnActive);
            this.Controls.Add(this.btnExit);
            this.Controls.Add(this.Frame1);
            this.Controls.Add(this.Frame2);
            this.Name = "Form1";
            this.Text = "PIO-DA /PISO-DA Series AO Sample";
            this.Load += new System.EventHandler(this.Form1_Load);
            this.Frame1.ResumeLayout(false);
            this.Frame1.PerformLayout();
            this.Frame2.ResumeLayout(false);
            this.Frame2.PerformLayout();
            this.ResumeLayout(false);

        }

        #endregion
    }
}
