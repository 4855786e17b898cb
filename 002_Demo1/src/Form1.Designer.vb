<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
	Public WithEvents List1 As System.Windows.Forms.ListBox
	Public WithEvents btnExit As System.Windows.Forms.Button
	Public WithEvents btnActive As System.Windows.Forms.Button
	Public WithEvents eTotalBoards As System.Windows.Forms.TextBox
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.List1 = New System.Windows.Forms.ListBox
		Me.btnExit = New System.Windows.Forms.Button
		Me.btnActive = New System.Windows.Forms.Button
		Me.eTotalBoards = New System.Windows.Forms.TextBox
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.nudActive = New System.Windows.Forms.NumericUpDown
		CType(Me.nudActive, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.List1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.List1.Cursor = System.Windows.Forms.Cursors.Default
		Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.List1.ItemHeight = 12
		Me.List1.Items.AddRange(New Object(){"This demo program uses the Timer/Counter ", "to generate  the Interrupt-Signal"})
		Me.List1.Location = New System.Drawing.Point(8, 48)
		Me.List1.Name = "List1"
		Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.List1.Size = New System.Drawing.Size(441, 256)
		Me.List1.TabIndex = 7
		Me.btnExit.BackColor = System.Drawing.SystemColors.Control
		Me.btnExit.Cursor = System.Windows.Forms.Cursors.Default
		Me.btnExit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnExit.Location = New System.Drawing.Point(328, 312)
		Me.btnExit.Name = "btnExit"
		Me.btnExit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.btnExit.Size = New System.Drawing.Size(121, 33)
		Me.btnExit.TabIndex = 6
		Me.btnExit.Text = "Exit"
		Me.btnExit.UseVisualStyleBackColor = False
		Me.btnActive.BackColor = System.Drawing.SystemColors.Control
		Me.btnActive.Cursor = System.Windows.Forms.Cursors.Default
		Me.btnActive.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnActive.Location = New System.Drawing.Point(8, 312)
		Me.btnActive.Name = "btnActive"
		Me.btnActive.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.btnActive.Size = New System.Drawing.Size(121, 33)
		Me.btnActive.TabIndex = 3
		Me.btnActive.Text = "Active"
		Me.btnActive.UseVisualStyleBackColor = False
		Me.eTotalBoards.AcceptsReturn = True
		Me.eTotalBoards.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.eTotalBoards.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.eTotalBoards.Enabled = False
		Me.eTotalBoards.ForeColor = System.Drawing.SystemColors.WindowText
		Me.eTotalBoards.Location = New System.Drawing.Point(120, 16)
		Me.eTotalBoards.MaxLength = 0
		Me.eTotalBoards.Name = "eTotalBoards"
		Me.eTotalBoards.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.eTotalBoards.Size = New System.Drawing.Size(65, 22)
		Me.eTotalBoards.TabIndex = 2
		Me.eTotalBoards.Text = "0"
		Me.eTotalBoards.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label14.ForeColor = System.Drawing.Color.White
		Me.Label14.Location = New System.Drawing.Point(272, 16)
		Me.Label14.Name = "Label14"
		Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label14.Size = New System.Drawing.Size(89, 25)
		Me.Label14.TabIndex = 5
		Me.Label14.Text = "Choose a Board Number to Active"
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.Color.White
		Me.Label1.Location = New System.Drawing.Point(40, 16)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(73, 17)
		Me.Label1.TabIndex = 4
		Me.Label1.Text = "Total Boards : "
		Me.nudActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.nudActive.Location = New System.Drawing.Point(367, 16)
		Me.nudActive.Name = "nudActive"
		Me.nudActive.Size = New System.Drawing.Size(67, 22)
		Me.nudActive.TabIndex = 8
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(460, 354)
		Me.Controls.Add(nudActive)
		Me.Controls.Add(List1)
		Me.Controls.Add(btnExit)
		Me.Controls.Add(btnActive)
		Me.Controls.Add(eTotalBoards)
		Me.Controls.Add(Label14)
		Me.Controls.Add(Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(146, 159)
		Me.Name = "Form1"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Interrupt Demo for PIO-DA16/DA8/DA4"
		CType(Me.nudActive, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
	Friend WithEvents nudActive As System.Windows.Forms.NumericUpDown
#End Region
End Class
