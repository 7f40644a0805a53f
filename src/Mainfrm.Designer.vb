<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Mainfrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mainfrm))
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.MasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CollectionInchargesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AreaDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomerDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExpensesMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomerAreaTransferToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TransactionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CollectionEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewMonthsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExpensesEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditAddedSubscriptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CollectionGuideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CashBookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CollectionReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAreawiseCollectionReport = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomerWiseMonthWiseCollectionReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DetailedCollectionReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomerDetailsReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CollectionGuideWithOPBalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UserAccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RestoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SubscriptionUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CompanyDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CD = New System.Windows.Forms.OpenFileDialog
        Me.lblCompanyName = New System.Windows.Forms.ToolStripLabel
        Me.CustomerToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.CollectionToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.CollReportToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.CashBookToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ExpensesToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.StatusStrip.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 523)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(863, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel.Text = "Status"
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MasterToolStripMenuItem, Me.TransactionsToolStripMenuItem, Me.ReportsToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.HelpToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(863, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'MasterToolStripMenuItem
        '
        Me.MasterToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CollectionInchargesToolStripMenuItem, Me.AreaDetailsToolStripMenuItem, Me.CustomerDetailsToolStripMenuItem, Me.ExpensesMasterToolStripMenuItem, Me.CustomerAreaTransferToolStripMenuItem})
        Me.MasterToolStripMenuItem.Name = "MasterToolStripMenuItem"
        Me.MasterToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.MasterToolStripMenuItem.Text = "Master"
        '
        'CollectionInchargesToolStripMenuItem
        '
        Me.CollectionInchargesToolStripMenuItem.Name = "CollectionInchargesToolStripMenuItem"
        Me.CollectionInchargesToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.CollectionInchargesToolStripMenuItem.Text = "Collection Incharges"
        '
        'AreaDetailsToolStripMenuItem
        '
        Me.AreaDetailsToolStripMenuItem.Name = "AreaDetailsToolStripMenuItem"
        Me.AreaDetailsToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.AreaDetailsToolStripMenuItem.Text = "Area Details"
        '
        'CustomerDetailsToolStripMenuItem
        '
        Me.CustomerDetailsToolStripMenuItem.Name = "CustomerDetailsToolStripMenuItem"
        Me.CustomerDetailsToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.CustomerDetailsToolStripMenuItem.Text = "Customer Details"
        '
        'ExpensesMasterToolStripMenuItem
        '
        Me.ExpensesMasterToolStripMenuItem.Name = "ExpensesMasterToolStripMenuItem"
        Me.ExpensesMasterToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.ExpensesMasterToolStripMenuItem.Text = "Expenses Master"
        '
        'CustomerAreaTransferToolStripMenuItem
        '
        Me.CustomerAreaTransferToolStripMenuItem.Name = "CustomerAreaTransferToolStripMenuItem"
        Me.CustomerAreaTransferToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.CustomerAreaTransferToolStripMenuItem.Text = "Customer Area Transfer"
        '
        'TransactionsToolStripMenuItem
        '
        Me.TransactionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CollectionEntryToolStripMenuItem, Me.NewMonthsToolStripMenuItem, Me.ExpensesEntryToolStripMenuItem, Me.EditAddedSubscriptionsToolStripMenuItem})
        Me.TransactionsToolStripMenuItem.Name = "TransactionsToolStripMenuItem"
        Me.TransactionsToolStripMenuItem.Size = New System.Drawing.Size(86, 20)
        Me.TransactionsToolStripMenuItem.Text = "Transactions"
        '
        'CollectionEntryToolStripMenuItem
        '
        Me.CollectionEntryToolStripMenuItem.Name = "CollectionEntryToolStripMenuItem"
        Me.CollectionEntryToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.CollectionEntryToolStripMenuItem.Text = "Collection Entry"
        '
        'NewMonthsToolStripMenuItem
        '
        Me.NewMonthsToolStripMenuItem.Name = "NewMonthsToolStripMenuItem"
        Me.NewMonthsToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.NewMonthsToolStripMenuItem.Text = "New Months"
        '
        'ExpensesEntryToolStripMenuItem
        '
        Me.ExpensesEntryToolStripMenuItem.Name = "ExpensesEntryToolStripMenuItem"
        Me.ExpensesEntryToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.ExpensesEntryToolStripMenuItem.Text = "Expenses Entry"
        '
        'EditAddedSubscriptionsToolStripMenuItem
        '
        Me.EditAddedSubscriptionsToolStripMenuItem.Name = "EditAddedSubscriptionsToolStripMenuItem"
        Me.EditAddedSubscriptionsToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.EditAddedSubscriptionsToolStripMenuItem.Text = "Edit Added Subscriptions"
        '
        'ReportsToolStripMenuItem
        '
        Me.ReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CollectionGuideToolStripMenuItem, Me.mnuAreawiseCollectionReport, Me.CollectionGuideWithOPBalToolStripMenuItem, Me.CashBookToolStripMenuItem, Me.CollectionReportToolStripMenuItem, Me.CustomerWiseMonthWiseCollectionReportToolStripMenuItem, Me.DetailedCollectionReportToolStripMenuItem, Me.CustomerDetailsReportToolStripMenuItem})
        Me.ReportsToolStripMenuItem.Name = "ReportsToolStripMenuItem"
        Me.ReportsToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.ReportsToolStripMenuItem.Text = "Reports"
        '
        'CollectionGuideToolStripMenuItem
        '
        Me.CollectionGuideToolStripMenuItem.Name = "CollectionGuideToolStripMenuItem"
        Me.CollectionGuideToolStripMenuItem.Size = New System.Drawing.Size(312, 22)
        Me.CollectionGuideToolStripMenuItem.Text = "Collection Guide"
        '
        'CashBookToolStripMenuItem
        '
        Me.CashBookToolStripMenuItem.Name = "CashBookToolStripMenuItem"
        Me.CashBookToolStripMenuItem.Size = New System.Drawing.Size(312, 22)
        Me.CashBookToolStripMenuItem.Text = "Cash Book"
        '
        'CollectionReportToolStripMenuItem
        '
        Me.CollectionReportToolStripMenuItem.Name = "CollectionReportToolStripMenuItem"
        Me.CollectionReportToolStripMenuItem.Size = New System.Drawing.Size(312, 22)
        Me.CollectionReportToolStripMenuItem.Text = "Collection Report"
        '
        'mnuAreawiseCollectionReport
        '
        Me.mnuAreawiseCollectionReport.Name = "mnuAreawiseCollectionReport"
        Me.mnuAreawiseCollectionReport.Size = New System.Drawing.Size(312, 22)
        Me.mnuAreawiseCollectionReport.Text = "Area wise Collection Report"
        '
        'CustomerWiseMonthWiseCollectionReportToolStripMenuItem
        '
        Me.CustomerWiseMonthWiseCollectionReportToolStripMenuItem.Name = "CustomerWiseMonthWiseCollectionReportToolStripMenuItem"
        Me.CustomerWiseMonthWiseCollectionReportToolStripMenuItem.Size = New System.Drawing.Size(312, 22)
        Me.CustomerWiseMonthWiseCollectionReportToolStripMenuItem.Text = "Customer wise Month wise Collection Report"
        '
        'DetailedCollectionReportToolStripMenuItem
        '
        Me.DetailedCollectionReportToolStripMenuItem.Name = "DetailedCollectionReportToolStripMenuItem"
        Me.DetailedCollectionReportToolStripMenuItem.Size = New System.Drawing.Size(312, 22)
        Me.DetailedCollectionReportToolStripMenuItem.Text = "Detailed Collection Report"
        '
        'CustomerDetailsReportToolStripMenuItem
        '
        Me.CustomerDetailsReportToolStripMenuItem.Name = "CustomerDetailsReportToolStripMenuItem"
        Me.CustomerDetailsReportToolStripMenuItem.Size = New System.Drawing.Size(312, 22)
        Me.CustomerDetailsReportToolStripMenuItem.Text = "Customer Details "
        '
        'CollectionGuideWithOPBalToolStripMenuItem
        '
        Me.CollectionGuideWithOPBalToolStripMenuItem.Name = "CollectionGuideWithOPBalToolStripMenuItem"
        Me.CollectionGuideWithOPBalToolStripMenuItem.Size = New System.Drawing.Size(312, 22)
        Me.CollectionGuideWithOPBalToolStripMenuItem.Text = "Collection Guide with OP Bal"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserAccountsToolStripMenuItem, Me.BackupToolStripMenuItem, Me.RestoreToolStripMenuItem, Me.SubscriptionUpdateToolStripMenuItem, Me.CompanyDetailsToolStripMenuItem})
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'UserAccountsToolStripMenuItem
        '
        Me.UserAccountsToolStripMenuItem.Name = "UserAccountsToolStripMenuItem"
        Me.UserAccountsToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.UserAccountsToolStripMenuItem.Text = "User Accounts"
        '
        'BackupToolStripMenuItem
        '
        Me.BackupToolStripMenuItem.Name = "BackupToolStripMenuItem"
        Me.BackupToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.BackupToolStripMenuItem.Text = "Backup"
        '
        'RestoreToolStripMenuItem
        '
        Me.RestoreToolStripMenuItem.Name = "RestoreToolStripMenuItem"
        Me.RestoreToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.RestoreToolStripMenuItem.Text = "Restore"
        '
        'SubscriptionUpdateToolStripMenuItem
        '
        Me.SubscriptionUpdateToolStripMenuItem.Name = "SubscriptionUpdateToolStripMenuItem"
        Me.SubscriptionUpdateToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.SubscriptionUpdateToolStripMenuItem.Text = "Subscription Update"
        '
        'CompanyDetailsToolStripMenuItem
        '
        Me.CompanyDetailsToolStripMenuItem.Name = "CompanyDetailsToolStripMenuItem"
        Me.CompanyDetailsToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.CompanyDetailsToolStripMenuItem.Text = "Company Details"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.HelpToolStripMenuItem1})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(107, 22)
        Me.HelpToolStripMenuItem1.Text = "Help"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'CD
        '
        Me.CD.FileName = "OpenFileDialog1"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.Size(0, 22)
        '
        'CustomerToolStripButton
        '
        Me.CustomerToolStripButton.Image = CType(resources.GetObject("CustomerToolStripButton.Image"), System.Drawing.Image)
        Me.CustomerToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CustomerToolStripButton.Name = "CustomerToolStripButton"
        Me.CustomerToolStripButton.Size = New System.Drawing.Size(79, 22)
        Me.CustomerToolStripButton.Text = "Customer"
        '
        'CollectionToolStripButton
        '
        Me.CollectionToolStripButton.Image = CType(resources.GetObject("CollectionToolStripButton.Image"), System.Drawing.Image)
        Me.CollectionToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CollectionToolStripButton.Name = "CollectionToolStripButton"
        Me.CollectionToolStripButton.Size = New System.Drawing.Size(81, 22)
        Me.CollectionToolStripButton.Text = "Collection"
        '
        'CollReportToolStripButton
        '
        Me.CollReportToolStripButton.Image = CType(resources.GetObject("CollReportToolStripButton.Image"), System.Drawing.Image)
        Me.CollReportToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CollReportToolStripButton.Name = "CollReportToolStripButton"
        Me.CollReportToolStripButton.Size = New System.Drawing.Size(86, 22)
        Me.CollReportToolStripButton.Text = "Coll Report"
        '
        'CashBookToolStripButton
        '
        Me.CashBookToolStripButton.Image = CType(resources.GetObject("CashBookToolStripButton.Image"), System.Drawing.Image)
        Me.CashBookToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CashBookToolStripButton.Name = "CashBookToolStripButton"
        Me.CashBookToolStripButton.Size = New System.Drawing.Size(83, 22)
        Me.CashBookToolStripButton.Text = "Cash Book"
        '
        'ExpensesToolStripButton
        '
        Me.ExpensesToolStripButton.Image = CType(resources.GetObject("ExpensesToolStripButton.Image"), System.Drawing.Image)
        Me.ExpensesToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExpensesToolStripButton.Name = "ExpensesToolStripButton"
        Me.ExpensesToolStripButton.Size = New System.Drawing.Size(74, 22)
        Me.ExpensesToolStripButton.Text = "Expenses"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblCompanyName, Me.CustomerToolStripButton, Me.CollectionToolStripButton, Me.CollReportToolStripButton, Me.CashBookToolStripButton, Me.ExpensesToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(863, 25)
        Me.ToolStrip1.TabIndex = 9
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Mainfrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.Cable_TV_Subscription.My.Resources.Resources.proback
        Me.ClientSize = New System.Drawing.Size(863, 545)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "Mainfrm"
        Me.Text = "Collection Soft"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents MasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CollectionInchargesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AreaDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomerDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransactionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CollectionEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewMonthsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CollectionGuideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserAccountsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SubscriptionUpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExpensesMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExpensesEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CashBookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CollectionReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompanyDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomerWiseMonthWiseCollectionReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomerAreaTransferToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetailedCollectionReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomerDetailsReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAreawiseCollectionReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CollectionGuideWithOPBalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditAddedSubscriptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblCompanyName As System.Windows.Forms.ToolStripLabel
    Friend WithEvents CustomerToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CollectionToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CollReportToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CashBookToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ExpensesToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip

End Class
