<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomerDetails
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbArea = New System.Windows.Forms.ComboBox()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtUniqueId = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPartyNo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPartyName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtMonthlyCharges = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtDepositCollected = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtOpeningBalance = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DTPConDate = New System.Windows.Forms.DateTimePicker()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdDisconnect = New System.Windows.Forms.Button()
        Me.cmdReconnect = New System.Windows.Forms.Button()
        Me.cmdChangeDate = New System.Windows.Forms.Button()
        Me.DGCon = New System.Windows.Forms.DataGridView()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGCon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(12, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 20)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Area"
        '
        'cmbArea
        '
        Me.cmbArea.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbArea.Location = New System.Drawing.Point(80, 9)
        Me.cmbArea.Name = "cmbArea"
        Me.cmbArea.Size = New System.Drawing.Size(220, 21)
        Me.cmbArea.TabIndex = 1
        '
        'DG
        '
        Me.DG.AllowUserToAddRows = False
        Me.DG.AllowUserToDeleteRows = False
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.ReadOnly = True
        Me.DG.RowHeadersVisible = False
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DG.Location = New System.Drawing.Point(12, 40)
        Me.DG.Name = "DG"
        Me.DG.Size = New System.Drawing.Size(420, 468)
        Me.DG.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(450, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Unique No"
        '
        'txtUniqueId
        '
        Me.txtUniqueId.ReadOnly = True
        Me.txtUniqueId.Location = New System.Drawing.Point(580, 12)
        Me.txtUniqueId.Name = "txtUniqueId"
        Me.txtUniqueId.Size = New System.Drawing.Size(100, 20)
        Me.txtUniqueId.TabIndex = 4
        Me.txtUniqueId.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(450, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Customer No"
        '
        'txtPartyNo
        '
        Me.txtPartyNo.Location = New System.Drawing.Point(580, 42)
        Me.txtPartyNo.Name = "txtPartyNo"
        Me.txtPartyNo.Size = New System.Drawing.Size(100, 20)
        Me.txtPartyNo.TabIndex = 6
        Me.txtPartyNo.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(450, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 20)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Customer Name"
        '
        'txtPartyName
        '
        Me.txtPartyName.Location = New System.Drawing.Point(580, 72)
        Me.txtPartyName.Name = "txtPartyName"
        Me.txtPartyName.Size = New System.Drawing.Size(300, 20)
        Me.txtPartyName.TabIndex = 8
        Me.txtPartyName.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(450, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 20)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Monthly Charges"
        '
        'txtMonthlyCharges
        '
        Me.txtMonthlyCharges.Location = New System.Drawing.Point(580, 102)
        Me.txtMonthlyCharges.Name = "txtMonthlyCharges"
        Me.txtMonthlyCharges.Size = New System.Drawing.Size(100, 20)
        Me.txtMonthlyCharges.TabIndex = 10
        Me.txtMonthlyCharges.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(450, 135)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 20)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Deposit Collected"
        '
        'txtDepositCollected
        '
        Me.txtDepositCollected.Location = New System.Drawing.Point(580, 132)
        Me.txtDepositCollected.Name = "txtDepositCollected"
        Me.txtDepositCollected.Size = New System.Drawing.Size(100, 20)
        Me.txtDepositCollected.TabIndex = 12
        Me.txtDepositCollected.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(450, 165)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 20)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Opening Balance"
        '
        'txtOpeningBalance
        '
        Me.txtOpeningBalance.Location = New System.Drawing.Point(580, 162)
        Me.txtOpeningBalance.Name = "txtOpeningBalance"
        Me.txtOpeningBalance.Size = New System.Drawing.Size(100, 20)
        Me.txtOpeningBalance.TabIndex = 14
        Me.txtOpeningBalance.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(450, 195)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 20)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Date"
        '
        'DTPConDate
        '
        Me.DTPConDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPConDate.CustomFormat = "dd-MMM-yyyy"
        Me.DTPConDate.Location = New System.Drawing.Point(580, 192)
        Me.DTPConDate.Name = "DTPConDate"
        Me.DTPConDate.Size = New System.Drawing.Size(120, 20)
        Me.DTPConDate.TabIndex = 16
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(450, 225)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(100, 30)
        Me.cmdNew.TabIndex = 17
        Me.cmdNew.Text = "&New"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Enabled = False
        Me.cmdSave.Location = New System.Drawing.Point(560, 225)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(100, 30)
        Me.cmdSave.TabIndex = 18
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdDisconnect
        '
        Me.cmdDisconnect.Location = New System.Drawing.Point(450, 262)
        Me.cmdDisconnect.Name = "cmdDisconnect"
        Me.cmdDisconnect.Size = New System.Drawing.Size(100, 30)
        Me.cmdDisconnect.TabIndex = 19
        Me.cmdDisconnect.Text = "&Disconnect"
        Me.cmdDisconnect.UseVisualStyleBackColor = True
        '
        'cmdReconnect
        '
        Me.cmdReconnect.Location = New System.Drawing.Point(560, 262)
        Me.cmdReconnect.Name = "cmdReconnect"
        Me.cmdReconnect.Size = New System.Drawing.Size(100, 30)
        Me.cmdReconnect.TabIndex = 20
        Me.cmdReconnect.Text = "&Reconnect"
        Me.cmdReconnect.UseVisualStyleBackColor = True
        '
        'cmdChangeDate
        '
        Me.cmdChangeDate.Location = New System.Drawing.Point(670, 262)
        Me.cmdChangeDate.Name = "cmdChangeDate"
        Me.cmdChangeDate.Size = New System.Drawing.Size(120, 30)
        Me.cmdChangeDate.TabIndex = 21
        Me.cmdChangeDate.Text = "C&hange Date"
        Me.cmdChangeDate.UseVisualStyleBackColor = True
        '
        'DGCon
        '
        Me.DGCon.AllowUserToAddRows = False
        Me.DGCon.AllowUserToDeleteRows = False
        Me.DGCon.BackgroundColor = System.Drawing.Color.White
        Me.DGCon.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGCon.ReadOnly = True
        Me.DGCon.RowHeadersVisible = False
        Me.DGCon.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGCon.Location = New System.Drawing.Point(450, 300)
        Me.DGCon.Name = "DGCon"
        Me.DGCon.Size = New System.Drawing.Size(438, 208)
        Me.DGCon.TabIndex = 22
        '
        'CustomerDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 520)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cmbArea)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtUniqueId)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPartyNo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtPartyName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtMonthlyCharges)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtDepositCollected)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtOpeningBalance)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.DTPConDate)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdDisconnect)
        Me.Controls.Add(Me.cmdReconnect)
        Me.Controls.Add(Me.cmdChangeDate)
        Me.Controls.Add(Me.DGCon)
        Me.Name = "CustomerDetails"
        Me.Text = "Customer Details"
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGCon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbArea As System.Windows.Forms.ComboBox
    Friend WithEvents DG As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtUniqueId As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPartyNo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPartyName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtMonthlyCharges As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtDepositCollected As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtOpeningBalance As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DTPConDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdDisconnect As System.Windows.Forms.Button
    Friend WithEvents cmdReconnect As System.Windows.Forms.Button
    Friend WithEvents cmdChangeDate As System.Windows.Forms.Button
    Friend WithEvents DGCon As System.Windows.Forms.DataGridView
End Class
