<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExpensesTypeMaster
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
	Public WithEvents fraExp As System.Windows.Forms.GroupBox
	Public WithEvents cmddelexp As System.Windows.Forms.Button
	Public WithEvents cmdCancelExp As System.Windows.Forms.Button
	Public WithEvents cmdAddE As System.Windows.Forms.Button
	Public WithEvents txtExp As System.Windows.Forms.TextBox
	Public WithEvents lstExp As System.Windows.Forms.ListBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.fraExp = New System.Windows.Forms.GroupBox
        Me.cmddelexp = New System.Windows.Forms.Button
        Me.cmdCancelExp = New System.Windows.Forms.Button
        Me.cmdAddE = New System.Windows.Forms.Button
        Me.txtExp = New System.Windows.Forms.TextBox
        Me.lstExp = New System.Windows.Forms.ListBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.fraExp.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraExp
        '
        Me.fraExp.BackColor = System.Drawing.SystemColors.Control
        Me.fraExp.Controls.Add(Me.cmddelexp)
        Me.fraExp.Controls.Add(Me.cmdCancelExp)
        Me.fraExp.Controls.Add(Me.cmdAddE)
        Me.fraExp.Controls.Add(Me.txtExp)
        Me.fraExp.Controls.Add(Me.lstExp)
        Me.fraExp.Controls.Add(Me.Label4)
        Me.fraExp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraExp.Location = New System.Drawing.Point(12, 12)
        Me.fraExp.Name = "fraExp"
        Me.fraExp.Padding = New System.Windows.Forms.Padding(0)
        Me.fraExp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraExp.Size = New System.Drawing.Size(401, 505)
        Me.fraExp.TabIndex = 1
        Me.fraExp.TabStop = False
        '
        'cmddelexp
        '
        Me.cmddelexp.BackColor = System.Drawing.SystemColors.Control
        Me.cmddelexp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmddelexp.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmddelexp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmddelexp.Location = New System.Drawing.Point(288, 176)
        Me.cmddelexp.Name = "cmddelexp"
        Me.cmddelexp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmddelexp.Size = New System.Drawing.Size(97, 33)
        Me.cmddelexp.TabIndex = 6
        Me.cmddelexp.Text = "Delete"
        Me.cmddelexp.UseVisualStyleBackColor = False
        '
        'cmdCancelExp
        '
        Me.cmdCancelExp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancelExp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancelExp.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelExp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancelExp.Location = New System.Drawing.Point(288, 136)
        Me.cmdCancelExp.Name = "cmdCancelExp"
        Me.cmdCancelExp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancelExp.Size = New System.Drawing.Size(97, 33)
        Me.cmdCancelExp.TabIndex = 1
        Me.cmdCancelExp.Text = "Cancel"
        Me.cmdCancelExp.UseVisualStyleBackColor = False
        '
        'cmdAddE
        '
        Me.cmdAddE.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAddE.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAddE.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAddE.Location = New System.Drawing.Point(288, 96)
        Me.cmdAddE.Name = "cmdAddE"
        Me.cmdAddE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAddE.Size = New System.Drawing.Size(97, 33)
        Me.cmdAddE.TabIndex = 2
        Me.cmdAddE.Text = "Add to List"
        Me.cmdAddE.UseVisualStyleBackColor = False
        '
        'txtExp
        '
        Me.txtExp.AcceptsReturn = True
        Me.txtExp.BackColor = System.Drawing.SystemColors.Window
        Me.txtExp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtExp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExp.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtExp.Location = New System.Drawing.Point(8, 40)
        Me.txtExp.MaxLength = 0
        Me.txtExp.Name = "txtExp"
        Me.txtExp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExp.Size = New System.Drawing.Size(385, 23)
        Me.txtExp.TabIndex = 3
        '
        'lstExp
        '
        Me.lstExp.BackColor = System.Drawing.SystemColors.Window
        Me.lstExp.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstExp.Font = New System.Drawing.Font("MS Reference Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstExp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstExp.ItemHeight = 16
        Me.lstExp.Location = New System.Drawing.Point(8, 80)
        Me.lstExp.Name = "lstExp"
        Me.lstExp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstExp.Size = New System.Drawing.Size(273, 404)
        Me.lstExp.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Highlight
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(0, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(401, 25)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Types of Expenses"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ExpensesTypeMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(425, 522)
        Me.Controls.Add(Me.fraExp)
        Me.Name = "ExpensesTypeMaster"
        Me.Text = "Expenses Type Master"
        Me.fraExp.ResumeLayout(False)
        Me.fraExp.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
