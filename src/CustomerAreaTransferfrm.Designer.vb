<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomerAreaTransferfrm
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents cmbSourceArea As System.Windows.Forms.ComboBox
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents txtDepositCollected As System.Windows.Forms.TextBox
	Public WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPartyName As System.Windows.Forms.TextBox
	Public WithEvents txtMonthlyCharges As System.Windows.Forms.TextBox
	Public WithEvents txtPartyNo As System.Windows.Forms.TextBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents cmbNewArea As System.Windows.Forms.ComboBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Me.cmbSourceArea = New System.Windows.Forms.ComboBox()
		Me.Label10 = New System.Windows.Forms.Label()
		Me.txtDepositCollected = New System.Windows.Forms.TextBox()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.txtPartyName = New System.Windows.Forms.TextBox()
		Me.txtMonthlyCharges = New System.Windows.Forms.TextBox()
		Me.txtPartyNo = New System.Windows.Forms.TextBox()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.cmbNewArea = New System.Windows.Forms.ComboBox()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.cmdSave = New System.Windows.Forms.Button()
		Me.DG = New System.Windows.Forms.DataGridView()
		CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'cmbSourceArea
		'
		Me.cmbSourceArea.BackColor = System.Drawing.SystemColors.Window
		Me.cmbSourceArea.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbSourceArea.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbSourceArea.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbSourceArea.Location = New System.Drawing.Point(219, 37)
		Me.cmbSourceArea.Name = "cmbSourceArea"
		Me.cmbSourceArea.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbSourceArea.Size = New System.Drawing.Size(284, 27)
		Me.cmbSourceArea.TabIndex = 18
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.Color.Blue
		Me.Label10.Location = New System.Drawing.Point(12, 37)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(201, 23)
		Me.Label10.TabIndex = 19
		Me.Label10.Text = "Customer Current Area"
		'
		'txtDepositCollected
		'
		Me.txtDepositCollected.AcceptsReturn = True
		Me.txtDepositCollected.BackColor = System.Drawing.SystemColors.Window
		Me.txtDepositCollected.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDepositCollected.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDepositCollected.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDepositCollected.Location = New System.Drawing.Point(217, 183)
		Me.txtDepositCollected.MaxLength = 0
		Me.txtDepositCollected.Name = "txtDepositCollected"
		Me.txtDepositCollected.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDepositCollected.Size = New System.Drawing.Size(129, 24)
		Me.txtDepositCollected.TabIndex = 45
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.Color.Blue
		Me.Label5.Location = New System.Drawing.Point(92, 184)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(100, 17)
		Me.Label5.TabIndex = 46
		Me.Label5.Text = "Deposit Coll"
		'
		'txtPartyName
		'
		Me.txtPartyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPartyName.Location = New System.Drawing.Point(217, 118)
		Me.txtPartyName.Name = "txtPartyName"
		Me.txtPartyName.Size = New System.Drawing.Size(233, 27)
		Me.txtPartyName.TabIndex = 44
		'
		'txtMonthlyCharges
		'
		Me.txtMonthlyCharges.AcceptsReturn = True
		Me.txtMonthlyCharges.BackColor = System.Drawing.SystemColors.Window
		Me.txtMonthlyCharges.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMonthlyCharges.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMonthlyCharges.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMonthlyCharges.Location = New System.Drawing.Point(217, 153)
		Me.txtMonthlyCharges.MaxLength = 0
		Me.txtMonthlyCharges.Name = "txtMonthlyCharges"
		Me.txtMonthlyCharges.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMonthlyCharges.Size = New System.Drawing.Size(129, 24)
		Me.txtMonthlyCharges.TabIndex = 42
		'
		'txtPartyNo
		'
		Me.txtPartyNo.AcceptsReturn = True
		Me.txtPartyNo.BackColor = System.Drawing.SystemColors.Window
		Me.txtPartyNo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPartyNo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPartyNo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPartyNo.Location = New System.Drawing.Point(219, 82)
		Me.txtPartyNo.MaxLength = 0
		Me.txtPartyNo.Name = "txtPartyNo"
		Me.txtPartyNo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPartyNo.Size = New System.Drawing.Size(231, 26)
		Me.txtPartyNo.TabIndex = 39
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.Color.Blue
		Me.Label4.Location = New System.Drawing.Point(92, 154)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(100, 17)
		Me.Label4.TabIndex = 43
		Me.Label4.Text = "Monthly Subs"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.Blue
		Me.Label1.Location = New System.Drawing.Point(92, 82)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(121, 26)
		Me.Label1.TabIndex = 41
		Me.Label1.Text = "Customer UID"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.Color.Blue
		Me.Label2.Location = New System.Drawing.Point(90, 114)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(100, 17)
		Me.Label2.TabIndex = 40
		Me.Label2.Text = "Name"
		'
		'cmbNewArea
		'
		Me.cmbNewArea.BackColor = System.Drawing.SystemColors.Window
		Me.cmbNewArea.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbNewArea.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbNewArea.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbNewArea.Location = New System.Drawing.Point(217, 229)
		Me.cmbNewArea.Name = "cmbNewArea"
		Me.cmbNewArea.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbNewArea.Size = New System.Drawing.Size(284, 27)
		Me.cmbNewArea.TabIndex = 47
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.Color.Blue
		Me.Label3.Location = New System.Drawing.Point(10, 229)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(201, 23)
		Me.Label3.TabIndex = 48
		Me.Label3.Text = "Select New Area to Transfer"
		'
		'cmdSave
		'
		Me.cmdSave.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSave.Location = New System.Drawing.Point(407, 281)
		Me.cmdSave.Name = "cmdSave"
		Me.cmdSave.Size = New System.Drawing.Size(96, 41)
		Me.cmdSave.TabIndex = 52
		Me.cmdSave.Text = "Save"
		Me.cmdSave.UseVisualStyleBackColor = True
		'
		'DG
		'
		Me.DG.AllowUserToAddRows = False
		Me.DG.AllowUserToDeleteRows = False
		Me.DG.AllowUserToResizeColumns = False
		Me.DG.AllowUserToResizeRows = False
		Me.DG.BackgroundColor = System.Drawing.Color.White
		DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle1.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.DG.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
		Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle2.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.DG.DefaultCellStyle = DataGridViewCellStyle2
		Me.DG.Location = New System.Drawing.Point(523, 12)
		Me.DG.Name = "DG"
		Me.DG.ReadOnly = True
		Me.DG.RowHeadersVisible = False
		Me.DG.Size = New System.Drawing.Size(364, 453)
		Me.DG.TabIndex = 78
		'
		'CustomerAreaTransferfrm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(899, 485)
		Me.Controls.Add(Me.DG)
		Me.Controls.Add(Me.cmdSave)
		Me.Controls.Add(Me.cmbNewArea)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.txtDepositCollected)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.txtPartyName)
		Me.Controls.Add(Me.txtMonthlyCharges)
		Me.Controls.Add(Me.txtPartyNo)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.cmbSourceArea)
		Me.Controls.Add(Me.Label10)
		Me.MaximizeBox = False
		Me.Name = "CustomerAreaTransferfrm"
		Me.Text = "Customer Transfer"
		CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub

    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents DG As System.Windows.Forms.DataGridView
#End Region
End Class
