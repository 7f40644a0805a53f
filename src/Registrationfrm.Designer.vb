<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Registrationfrm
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
	Public WithEvents cmdContTrail As System.Windows.Forms.Button
	Public WithEvents txtCompanyName As System.Windows.Forms.TextBox
	Public WithEvents txtUserName As System.Windows.Forms.TextBox
	Public WithEvents cmdCancelNew As System.Windows.Forms.Button
	Public WithEvents cmdRegisterSoft As System.Windows.Forms.Button
	Public WithEvents Text4 As System.Windows.Forms.TextBox
	Public WithEvents Text3 As System.Windows.Forms.TextBox
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents fraSample3 As System.Windows.Forms.GroupBox
	Public WithEvents _picOptions_2 As System.Windows.Forms.Panel
	Public WithEvents fraSample2 As System.Windows.Forms.GroupBox
	Public WithEvents _picOptions_1 As System.Windows.Forms.Panel
	Public WithEvents cmdPrepareRegKey As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents txtSystemId As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.cmdContTrail = New System.Windows.Forms.Button
		Me.txtCompanyName = New System.Windows.Forms.TextBox
		Me.txtUserName = New System.Windows.Forms.TextBox
		Me.cmdCancelNew = New System.Windows.Forms.Button
		Me.cmdRegisterSoft = New System.Windows.Forms.Button
		Me.Text4 = New System.Windows.Forms.TextBox
		Me.Text3 = New System.Windows.Forms.TextBox
		Me.Text2 = New System.Windows.Forms.TextBox
		Me._picOptions_2 = New System.Windows.Forms.Panel
		Me.fraSample3 = New System.Windows.Forms.GroupBox
		Me._picOptions_1 = New System.Windows.Forms.Panel
		Me.fraSample2 = New System.Windows.Forms.GroupBox
		Me.cmdPrepareRegKey = New System.Windows.Forms.Button
		Me.cmdOK = New System.Windows.Forms.Button
		Me.txtSystemId = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label = New System.Windows.Forms.Label
		Me.PictureBox1 = New System.Windows.Forms.PictureBox
		Me._picOptions_2.SuspendLayout()
		Me._picOptions_1.SuspendLayout()
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'cmdContTrail
		'
		Me.cmdContTrail.BackColor = System.Drawing.SystemColors.Control
		Me.cmdContTrail.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdContTrail.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.cmdContTrail.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdContTrail.Location = New System.Drawing.Point(360, 284)
		Me.cmdContTrail.Name = "cmdContTrail"
		Me.cmdContTrail.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdContTrail.Size = New System.Drawing.Size(113, 41)
		Me.cmdContTrail.TabIndex = 20
		Me.cmdContTrail.Text = "Continue &Trial"
		Me.cmdContTrail.UseVisualStyleBackColor = False
		'
		'txtCompanyName
		'
		Me.txtCompanyName.AcceptsReturn = True
		Me.txtCompanyName.BackColor = System.Drawing.SystemColors.Window
		Me.txtCompanyName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtCompanyName.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.txtCompanyName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCompanyName.Location = New System.Drawing.Point(456, 36)
		Me.txtCompanyName.MaxLength = 0
		Me.txtCompanyName.Name = "txtCompanyName"
		Me.txtCompanyName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtCompanyName.Size = New System.Drawing.Size(257, 23)
		Me.txtCompanyName.TabIndex = 17
		'
		'txtUserName
		'
		Me.txtUserName.AcceptsReturn = True
		Me.txtUserName.BackColor = System.Drawing.SystemColors.Window
		Me.txtUserName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtUserName.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.txtUserName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtUserName.Location = New System.Drawing.Point(456, 4)
		Me.txtUserName.MaxLength = 0
		Me.txtUserName.Name = "txtUserName"
		Me.txtUserName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtUserName.Size = New System.Drawing.Size(257, 23)
		Me.txtUserName.TabIndex = 16
		'
		'cmdCancelNew
		'
		Me.cmdCancelNew.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancelNew.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancelNew.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.cmdCancelNew.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancelNew.Location = New System.Drawing.Point(480, 284)
		Me.cmdCancelNew.Name = "cmdCancelNew"
		Me.cmdCancelNew.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancelNew.Size = New System.Drawing.Size(113, 41)
		Me.cmdCancelNew.TabIndex = 15
		Me.cmdCancelNew.Text = "&Cancel"
		Me.cmdCancelNew.UseVisualStyleBackColor = False
		'
		'cmdRegisterSoft
		'
		Me.cmdRegisterSoft.BackColor = System.Drawing.SystemColors.Control
		Me.cmdRegisterSoft.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdRegisterSoft.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.cmdRegisterSoft.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdRegisterSoft.Location = New System.Drawing.Point(600, 284)
		Me.cmdRegisterSoft.Name = "cmdRegisterSoft"
		Me.cmdRegisterSoft.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdRegisterSoft.Size = New System.Drawing.Size(113, 41)
		Me.cmdRegisterSoft.TabIndex = 13
		Me.cmdRegisterSoft.Text = "Register"
		Me.cmdRegisterSoft.UseVisualStyleBackColor = False
		'
		'Text4
		'
		Me.Text4.AcceptsReturn = True
		Me.Text4.BackColor = System.Drawing.SystemColors.Window
		Me.Text4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text4.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Text4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text4.Location = New System.Drawing.Point(352, 196)
		Me.Text4.MaxLength = 0
		Me.Text4.Multiline = True
		Me.Text4.Name = "Text4"
		Me.Text4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text4.Size = New System.Drawing.Size(361, 81)
		Me.Text4.TabIndex = 12
		'
		'Text3
		'
		Me.Text3.AcceptsReturn = True
		Me.Text3.BackColor = System.Drawing.SystemColors.Window
		Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text3.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Text3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text3.Location = New System.Drawing.Point(8, 368)
		Me.Text3.MaxLength = 0
		Me.Text3.Name = "Text3"
		Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text3.Size = New System.Drawing.Size(697, 23)
		Me.Text3.TabIndex = 11
		Me.Text3.Visible = False
		'
		'Text2
		'
		Me.Text2.AcceptsReturn = True
		Me.Text2.BackColor = System.Drawing.SystemColors.Window
		Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text2.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text2.Location = New System.Drawing.Point(8, 416)
		Me.Text2.MaxLength = 0
		Me.Text2.Name = "Text2"
		Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text2.Size = New System.Drawing.Size(697, 23)
		Me.Text2.TabIndex = 10
		Me.Text2.Visible = False
		'
		'_picOptions_2
		'
		Me._picOptions_2.BackColor = System.Drawing.SystemColors.Control
		Me._picOptions_2.Controls.Add(Me.fraSample3)
		Me._picOptions_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._picOptions_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._picOptions_2.Location = New System.Drawing.Point(-1333, -16)
		Me._picOptions_2.Name = "_picOptions_2"
		Me._picOptions_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picOptions_2.Size = New System.Drawing.Size(379, 252)
		Me._picOptions_2.TabIndex = 3
		'
		'fraSample3
		'
		Me.fraSample3.BackColor = System.Drawing.SystemColors.Control
		Me.fraSample3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraSample3.Location = New System.Drawing.Point(103, 45)
		Me.fraSample3.Name = "fraSample3"
		Me.fraSample3.Padding = New System.Windows.Forms.Padding(0)
		Me.fraSample3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraSample3.Size = New System.Drawing.Size(137, 119)
		Me.fraSample3.TabIndex = 6
		Me.fraSample3.TabStop = False
		Me.fraSample3.Text = "Sample 3"
		'
		'_picOptions_1
		'
		Me._picOptions_1.BackColor = System.Drawing.SystemColors.Control
		Me._picOptions_1.Controls.Add(Me.fraSample2)
		Me._picOptions_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._picOptions_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._picOptions_1.Location = New System.Drawing.Point(-1333, -16)
		Me._picOptions_1.Name = "_picOptions_1"
		Me._picOptions_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._picOptions_1.Size = New System.Drawing.Size(379, 252)
		Me._picOptions_1.TabIndex = 2
		'
		'fraSample2
		'
		Me.fraSample2.BackColor = System.Drawing.SystemColors.Control
		Me.fraSample2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraSample2.Location = New System.Drawing.Point(43, 20)
		Me.fraSample2.Name = "fraSample2"
		Me.fraSample2.Padding = New System.Windows.Forms.Padding(0)
		Me.fraSample2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraSample2.Size = New System.Drawing.Size(137, 119)
		Me.fraSample2.TabIndex = 5
		Me.fraSample2.TabStop = False
		Me.fraSample2.Text = "Sample 2"
		'
		'cmdPrepareRegKey
		'
		Me.cmdPrepareRegKey.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPrepareRegKey.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPrepareRegKey.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdPrepareRegKey.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.cmdPrepareRegKey.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPrepareRegKey.Location = New System.Drawing.Point(576, 464)
		Me.cmdPrepareRegKey.Name = "cmdPrepareRegKey"
		Me.cmdPrepareRegKey.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPrepareRegKey.Size = New System.Drawing.Size(129, 25)
		Me.cmdPrepareRegKey.TabIndex = 1
		Me.cmdPrepareRegKey.Text = "Prepare Reg Key"
		Me.cmdPrepareRegKey.UseVisualStyleBackColor = False
		Me.cmdPrepareRegKey.Visible = False
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(496, 464)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(73, 25)
		Me.cmdOK.TabIndex = 0
		Me.cmdOK.Text = "Register"
		Me.cmdOK.UseVisualStyleBackColor = False
		Me.cmdOK.Visible = False
		'
		'txtSystemId
		'
		Me.txtSystemId.AcceptsReturn = True
		Me.txtSystemId.BackColor = System.Drawing.SystemColors.Window
		Me.txtSystemId.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSystemId.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.txtSystemId.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSystemId.Location = New System.Drawing.Point(352, 92)
		Me.txtSystemId.MaxLength = 0
		Me.txtSystemId.Multiline = True
		Me.txtSystemId.Name = "txtSystemId"
		Me.txtSystemId.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSystemId.Size = New System.Drawing.Size(361, 81)
		Me.txtSystemId.TabIndex = 8
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(344, 36)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(105, 25)
		Me.Label3.TabIndex = 19
		Me.Label3.Text = "Company Name"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(344, 4)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(97, 25)
		Me.Label2.TabIndex = 18
		Me.Label2.Text = "User Name"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("MS Reference Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(568, 172)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(145, 25)
		Me.Label1.TabIndex = 14
		Me.Label1.Text = "Registration Key"
		'
		'Label
		'
		Me.Label.BackColor = System.Drawing.Color.Transparent
		Me.Label.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label.Font = New System.Drawing.Font("MS Reference Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.Label.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label.Location = New System.Drawing.Point(542, 68)
		Me.Label.Name = "Label"
		Me.Label.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label.Size = New System.Drawing.Size(171, 21)
		Me.Label.TabIndex = 9
		Me.Label.Text = "Your System Id "
		'
		'PictureBox1
		'
		Me.PictureBox1.Image = My.Resources.Resources.Register_Now
		Me.PictureBox1.Location = New System.Drawing.Point(-1, 4)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(339, 323)
		Me.PictureBox1.TabIndex = 21
		Me.PictureBox1.TabStop = False
		'
		'Registrationfrm
		'
		Me.AcceptButton = Me.cmdOK
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.CancelButton = Me.cmdPrepareRegKey
		Me.ClientSize = New System.Drawing.Size(715, 334)
		Me.ControlBox = False
		Me.Controls.Add(Me.cmdContTrail)
		Me.Controls.Add(Me.txtCompanyName)
		Me.Controls.Add(Me.txtUserName)
		Me.Controls.Add(Me.cmdCancelNew)
		Me.Controls.Add(Me.cmdRegisterSoft)
		Me.Controls.Add(Me.Text4)
		Me.Controls.Add(Me.Text3)
		Me.Controls.Add(Me.Text2)
		Me.Controls.Add(Me._picOptions_2)
		Me.Controls.Add(Me._picOptions_1)
		Me.Controls.Add(Me.cmdPrepareRegKey)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.txtSystemId)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label)
		Me.Controls.Add(Me.PictureBox1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(171, 100)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Registrationfrm"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Registration"
		Me._picOptions_2.ResumeLayout(False)
		Me._picOptions_1.ResumeLayout(False)
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
#End Region 
End Class
