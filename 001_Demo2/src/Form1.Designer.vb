<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Form1
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents eOut As System.Windows.Forms.TextBox
	Public WithEvents cbVoltCur As System.Windows.Forms.ComboBox
	Public WithEvents lDesc As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents cbCardType As System.Windows.Forms.ComboBox
	Public WithEvents eSelectBoard As System.Windows.Forms.TextBox
	Public WithEvents vsbActive As System.Windows.Forms.VScrollBar
	Public WithEvents eTotalBoards As System.Windows.Forms.TextBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents btnActive As System.Windows.Forms.Button
	Public WithEvents btnExit As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.cbxChannel = New System.Windows.Forms.ComboBox
		Me.lblChannel = New System.Windows.Forms.Label
		Me.eOut = New System.Windows.Forms.TextBox
		Me.cbVoltCur = New System.Windows.Forms.ComboBox
		Me.lDesc = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.tbxBaseAddr = New System.Windows.Forms.TextBox
		Me.Label6 = New System.Windows.Forms.Label
		Me.cbCardType = New System.Windows.Forms.ComboBox
		Me.eSelectBoard = New System.Windows.Forms.TextBox
		Me.vsbActive = New System.Windows.Forms.VScrollBar
		Me.eTotalBoards = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.btnActive = New System.Windows.Forms.Button
		Me.btnExit = New System.Windows.Forms.Button
		Me.Frame2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		Me.Frame2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Frame2.Controls.Add(cbxChannel)
		Me.Frame2.Controls.Add(lblChannel)
		Me.Frame2.Controls.Add(eOut)
		Me.Frame2.Controls.Add(cbVoltCur)
		Me.Frame2.Controls.Add(lDesc)
		Me.Frame2.Controls.Add(Label5)
		Me.Frame2.Controls.Add(Label4)
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(192, 8)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(210, 122)
		Me.Frame2.TabIndex = 10
		Me.Frame2.TabStop = False
		Me.Frame2.Text = " Analog Output Setting "
		Me.cbxChannel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.cbxChannel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cbxChannel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbxChannel.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cbxChannel.Location = New System.Drawing.Point(95, 46)
		Me.cbxChannel.Name = "cbxChannel"
		Me.cbxChannel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cbxChannel.Size = New System.Drawing.Size(105, 20)
		Me.cbxChannel.TabIndex = 19
		Me.lblChannel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblChannel.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblChannel.ForeColor = System.Drawing.Color.White
		Me.lblChannel.Location = New System.Drawing.Point(8, 46)
		Me.lblChannel.Name = "lblChannel"
		Me.lblChannel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblChannel.Size = New System.Drawing.Size(65, 17)
		Me.lblChannel.TabIndex = 18
		Me.lblChannel.Text = "Channel No."
		Me.eOut.AcceptsReturn = True
		Me.eOut.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.eOut.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.eOut.ForeColor = System.Drawing.SystemColors.WindowText
		Me.eOut.Location = New System.Drawing.Point(95, 72)
		Me.eOut.MaxLength = 0
		Me.eOut.Name = "eOut"
		Me.eOut.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.eOut.Size = New System.Drawing.Size(41, 22)
		Me.eOut.TabIndex = 15
		Me.eOut.Text = "2.5"
		Me.eOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.cbVoltCur.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.cbVoltCur.Cursor = System.Windows.Forms.Cursors.Default
		Me.cbVoltCur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbVoltCur.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cbVoltCur.Items.AddRange(New Object(){"0: Voltage", "1: Current"})
		Me.cbVoltCur.Location = New System.Drawing.Point(95, 21)
		Me.cbVoltCur.Name = "cbVoltCur"
		Me.cbVoltCur.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cbVoltCur.Size = New System.Drawing.Size(105, 20)
		Me.cbVoltCur.TabIndex = 13
		Me.lDesc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lDesc.Cursor = System.Windows.Forms.Cursors.Default
		Me.lDesc.ForeColor = System.Drawing.Color.White
		Me.lDesc.Location = New System.Drawing.Point(142, 77)
		Me.lDesc.Name = "lDesc"
		Me.lDesc.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lDesc.Size = New System.Drawing.Size(49, 17)
		Me.lDesc.TabIndex = 17
		Me.lDesc.Text = "(+/- 10v)"
		Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.Color.White
		Me.Label5.Location = New System.Drawing.Point(6, 69)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(83, 17)
		Me.Label5.TabIndex = 16
		Me.Label5.Text = "Output Value"
		Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.Color.White
		Me.Label4.Location = New System.Drawing.Point(8, 18)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(81, 17)
		Me.Label4.TabIndex = 14
		Me.Label4.Text = "Voltage/Current"
		Me.Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.Frame1.Controls.Add(tbxBaseAddr)
		Me.Frame1.Controls.Add(Label6)
		Me.Frame1.Controls.Add(cbCardType)
		Me.Frame1.Controls.Add(eSelectBoard)
		Me.Frame1.Controls.Add(vsbActive)
		Me.Frame1.Controls.Add(eTotalBoards)
		Me.Frame1.Controls.Add(Label2)
		Me.Frame1.Controls.Add(Label14)
		Me.Frame1.Controls.Add(Label1)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(8, 8)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(178, 122)
		Me.Frame1.TabIndex = 2
		Me.Frame1.TabStop = False
		Me.Frame1.Text = " Hardware Setting "
		Me.tbxBaseAddr.AcceptsReturn = True
		Me.tbxBaseAddr.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.tbxBaseAddr.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.tbxBaseAddr.Enabled = False
		Me.tbxBaseAddr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.tbxBaseAddr.Location = New System.Drawing.Point(86, 64)
		Me.tbxBaseAddr.MaxLength = 0
		Me.tbxBaseAddr.Name = "tbxBaseAddr"
		Me.tbxBaseAddr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.tbxBaseAddr.Size = New System.Drawing.Size(57, 22)
		Me.tbxBaseAddr.TabIndex = 10
		Me.tbxBaseAddr.Text = "0"
		Me.tbxBaseAddr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.ForeColor = System.Drawing.Color.White
		Me.Label6.Location = New System.Drawing.Point(8, 67)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(79, 17)
		Me.Label6.TabIndex = 11
		Me.Label6.Text = "Board Address"
		Me.cbCardType.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.cbCardType.Cursor = System.Windows.Forms.Cursors.Default
		Me.cbCardType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbCardType.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cbCardType.Items.AddRange(New Object(){"0: PIO-DA4", "1: PIO-DA8", "2: PIO-DA16"})
		Me.cbCardType.Location = New System.Drawing.Point(86, 87)
		Me.cbCardType.Name = "cbCardType"
		Me.cbCardType.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cbCardType.Size = New System.Drawing.Size(85, 20)
		Me.cbCardType.TabIndex = 8
		Me.eSelectBoard.AcceptsReturn = True
		Me.eSelectBoard.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.eSelectBoard.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.eSelectBoard.ForeColor = System.Drawing.SystemColors.WindowText
		Me.eSelectBoard.Location = New System.Drawing.Point(87, 41)
		Me.eSelectBoard.MaxLength = 0
		Me.eSelectBoard.Name = "eSelectBoard"
		Me.eSelectBoard.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.eSelectBoard.Size = New System.Drawing.Size(57, 22)
		Me.eSelectBoard.TabIndex = 6
		Me.eSelectBoard.Text = "0"
		Me.eSelectBoard.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.vsbActive.Cursor = System.Windows.Forms.Cursors.Default
		Me.vsbActive.LargeChange = 1
		Me.vsbActive.Location = New System.Drawing.Point(144, 38)
		Me.vsbActive.Maximum = 32767
		Me.vsbActive.Name = "vsbActive"
		Me.vsbActive.Size = New System.Drawing.Size(17, 25)
		Me.vsbActive.TabIndex = 5
		Me.vsbActive.TabStop = True
		Me.eTotalBoards.AcceptsReturn = True
		Me.eTotalBoards.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.eTotalBoards.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.eTotalBoards.Enabled = False
		Me.eTotalBoards.ForeColor = System.Drawing.SystemColors.WindowText
		Me.eTotalBoards.Location = New System.Drawing.Point(87, 13)
		Me.eTotalBoards.MaxLength = 0
		Me.eTotalBoards.Name = "eTotalBoards"
		Me.eTotalBoards.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.eTotalBoards.Size = New System.Drawing.Size(57, 22)
		Me.eTotalBoards.TabIndex = 3
		Me.eTotalBoards.Text = "0"
		Me.eTotalBoards.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.Color.White
		Me.Label2.Location = New System.Drawing.Point(8, 93)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(73, 17)
		Me.Label2.TabIndex = 9
		Me.Label2.Text = "Card Type Setting "
		Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label14.ForeColor = System.Drawing.Color.White
		Me.Label14.Location = New System.Drawing.Point(8, 41)
		Me.Label14.Name = "Label14"
		Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label14.Size = New System.Drawing.Size(79, 22)
		Me.Label14.TabIndex = 7
		Me.Label14.Text = "Active Board"
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.Color.White
		Me.Label1.Location = New System.Drawing.Point(8, 16)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(73, 17)
		Me.Label1.TabIndex = 4
		Me.Label1.Text = "Total Boards  "
		Me.btnActive.BackColor = System.Drawing.SystemColors.Control
		Me.btnActive.Cursor = System.Windows.Forms.Cursors.Default
		Me.btnActive.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnActive.Location = New System.Drawing.Point(408, 8)
		Me.btnActive.Name = "btnActive"
		Me.btnActive.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.btnActive.Size = New System.Drawing.Size(89, 66)
		Me.btnActive.TabIndex = 1
		Me.btnActive.Text = "Output"
		Me.btnActive.UseVisualStyleBackColor = False
		Me.btnExit.BackColor = System.Drawing.SystemColors.Control
		Me.btnExit.Cursor = System.Windows.Forms.Cursors.Default
		Me.btnExit.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnExit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnExit.Location = New System.Drawing.Point(408, 75)
		Me.btnExit.Name = "btnExit"
		Me.btnExit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.btnExit.Size = New System.Drawing.Size(89, 60)
		Me.btnExit.TabIndex = 0
		Me.btnExit.Text = "&Exit"
		Me.btnExit.UseVisualStyleBackColor = False
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6, 12)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(507, 139)
		Me.Controls.Add(Frame2)
		Me.Controls.Add(Frame1)
		Me.Controls.Add(btnActive)
		Me.Controls.Add(btnExit)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(217, 156)
		Me.Name = "Form1"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "PIO-DA16/DA8/DA4 DA Demo WithCal"
		Me.Frame2.ResumeLayout(False)
		Me.Frame2.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
#End Region
	Public WithEvents cbxChannel As System.Windows.Forms.ComboBox
	Public WithEvents lblChannel As System.Windows.Forms.Label
	Public WithEvents tbxBaseAddr As System.Windows.Forms.TextBox
	Public WithEvents Label6 As System.Windows.Forms.Label
End Class
