<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangeConDate
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DTPCON = New System.Windows.Forms.DateTimePicker
        Me.cmdConDis = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'DTPCON
        '
        Me.DTPCON.CalendarFont = New System.Drawing.Font("MS Reference Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPCON.CustomFormat = "dd-MM-yyyy"
        Me.DTPCON.Font = New System.Drawing.Font("MS Reference Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPCON.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPCON.Location = New System.Drawing.Point(12, 4)
        Me.DTPCON.Name = "DTPCON"
        Me.DTPCON.Size = New System.Drawing.Size(141, 31)
        Me.DTPCON.TabIndex = 29
        '
        'cmdConDis
        '
        Me.cmdConDis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdConDis.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdConDis.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConDis.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdConDis.Location = New System.Drawing.Point(39, 41)
        Me.cmdConDis.Name = "cmdConDis"
        Me.cmdConDis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdConDis.Size = New System.Drawing.Size(80, 37)
        Me.cmdConDis.TabIndex = 30
        Me.cmdConDis.Tag = "1"
        Me.cmdConDis.Text = "OK"
        Me.cmdConDis.UseVisualStyleBackColor = False
        '
        'ChangeConDate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(165, 87)
        Me.Controls.Add(Me.cmdConDis)
        Me.Controls.Add(Me.DTPCON)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(181, 125)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(181, 125)
        Me.Name = "ChangeConDate"
        Me.Text = "Change Con Date"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DTPCON As System.Windows.Forms.DateTimePicker
    Public WithEvents cmdConDis As System.Windows.Forms.Button
End Class
