<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.buttonViewTemplates = New System.Windows.Forms.Button
        Me.buttonBrowse = New System.Windows.Forms.Button
        Me.buttonCancel = New System.Windows.Forms.Button
        Me.buttonSave = New System.Windows.Forms.Button
        Me.textboxImportPath = New System.Windows.Forms.TextBox
        Me.textboxEmailTo = New System.Windows.Forms.TextBox
        Me.textboxEmailFrom = New System.Windows.Forms.TextBox
        Me.textboxSMTPServer = New System.Windows.Forms.TextBox
        Me.textboxCompanyID = New System.Windows.Forms.TextBox
        Me.textboxPortNumber = New System.Windows.Forms.TextBox
        Me.textboxHostname = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.labelIntro = New System.Windows.Forms.Label
        Me.buttonGLAccounts = New System.Windows.Forms.Button
        Me.buttonGLTransactions = New System.Windows.Forms.Button
        Me.buttonAPVendors = New System.Windows.Forms.Button
        Me.buttonAPOpenItems = New System.Windows.Forms.Button
        Me.buttonARCustomers = New System.Windows.Forms.Button
        Me.buttonAROpenItems = New System.Windows.Forms.Button
        Me.buttonIMItems = New System.Windows.Forms.Button
        Me.buttonIMCostLayers = New System.Windows.Forms.Button
        Me.buttonIMBillOfMaterials = New System.Windows.Forms.Button
        Me.buttonPREmployees = New System.Windows.Forms.Button
        Me.buttonIMMultiUOM = New System.Windows.Forms.Button
        Me.buttonClose = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.buttonHelpFile = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.textboxAccountingDate = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.textboxAccountingDate)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.buttonViewTemplates)
        Me.GroupBox1.Controls.Add(Me.buttonBrowse)
        Me.GroupBox1.Controls.Add(Me.buttonCancel)
        Me.GroupBox1.Controls.Add(Me.buttonSave)
        Me.GroupBox1.Controls.Add(Me.textboxImportPath)
        Me.GroupBox1.Controls.Add(Me.textboxEmailTo)
        Me.GroupBox1.Controls.Add(Me.textboxEmailFrom)
        Me.GroupBox1.Controls.Add(Me.textboxSMTPServer)
        Me.GroupBox1.Controls.Add(Me.textboxCompanyID)
        Me.GroupBox1.Controls.Add(Me.textboxPortNumber)
        Me.GroupBox1.Controls.Add(Me.textboxHostname)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(31, 96)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(600, 281)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Configuration:"
        '
        'buttonViewTemplates
        '
        Me.buttonViewTemplates.Location = New System.Drawing.Point(466, 241)
        Me.buttonViewTemplates.Name = "buttonViewTemplates"
        Me.buttonViewTemplates.Size = New System.Drawing.Size(116, 23)
        Me.buttonViewTemplates.TabIndex = 18
        Me.buttonViewTemplates.Text = "View Templates"
        Me.buttonViewTemplates.UseVisualStyleBackColor = True
        '
        'buttonBrowse
        '
        Me.buttonBrowse.Location = New System.Drawing.Point(507, 212)
        Me.buttonBrowse.Name = "buttonBrowse"
        Me.buttonBrowse.Size = New System.Drawing.Size(75, 23)
        Me.buttonBrowse.TabIndex = 17
        Me.buttonBrowse.Text = "Browse"
        Me.buttonBrowse.UseVisualStyleBackColor = True
        '
        'buttonCancel
        '
        Me.buttonCancel.Location = New System.Drawing.Point(306, 248)
        Me.buttonCancel.Name = "buttonCancel"
        Me.buttonCancel.Size = New System.Drawing.Size(75, 23)
        Me.buttonCancel.TabIndex = 16
        Me.buttonCancel.Text = "&Cancel"
        Me.buttonCancel.UseVisualStyleBackColor = True
        '
        'buttonSave
        '
        Me.buttonSave.Location = New System.Drawing.Point(185, 248)
        Me.buttonSave.Name = "buttonSave"
        Me.buttonSave.Size = New System.Drawing.Size(75, 23)
        Me.buttonSave.TabIndex = 15
        Me.buttonSave.Text = "&Save"
        Me.buttonSave.UseVisualStyleBackColor = True
        '
        'textboxImportPath
        '
        Me.textboxImportPath.Location = New System.Drawing.Point(187, 212)
        Me.textboxImportPath.Name = "textboxImportPath"
        Me.textboxImportPath.Size = New System.Drawing.Size(300, 20)
        Me.textboxImportPath.TabIndex = 14
        '
        'textboxEmailTo
        '
        Me.textboxEmailTo.Location = New System.Drawing.Point(187, 179)
        Me.textboxEmailTo.Name = "textboxEmailTo"
        Me.textboxEmailTo.Size = New System.Drawing.Size(213, 20)
        Me.textboxEmailTo.TabIndex = 13
        '
        'textboxEmailFrom
        '
        Me.textboxEmailFrom.Location = New System.Drawing.Point(187, 148)
        Me.textboxEmailFrom.Name = "textboxEmailFrom"
        Me.textboxEmailFrom.Size = New System.Drawing.Size(213, 20)
        Me.textboxEmailFrom.TabIndex = 12
        '
        'textboxSMTPServer
        '
        Me.textboxSMTPServer.Location = New System.Drawing.Point(187, 118)
        Me.textboxSMTPServer.Name = "textboxSMTPServer"
        Me.textboxSMTPServer.Size = New System.Drawing.Size(213, 20)
        Me.textboxSMTPServer.TabIndex = 11
        '
        'textboxCompanyID
        '
        Me.textboxCompanyID.Location = New System.Drawing.Point(187, 87)
        Me.textboxCompanyID.Name = "textboxCompanyID"
        Me.textboxCompanyID.Size = New System.Drawing.Size(42, 20)
        Me.textboxCompanyID.TabIndex = 9
        '
        'textboxPortNumber
        '
        Me.textboxPortNumber.Location = New System.Drawing.Point(187, 58)
        Me.textboxPortNumber.Name = "textboxPortNumber"
        Me.textboxPortNumber.Size = New System.Drawing.Size(73, 20)
        Me.textboxPortNumber.TabIndex = 8
        '
        'textboxHostname
        '
        Me.textboxHostname.Location = New System.Drawing.Point(187, 31)
        Me.textboxHostname.Name = "textboxHostname"
        Me.textboxHostname.Size = New System.Drawing.Size(213, 20)
        Me.textboxHostname.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(30, 212)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(129, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Path to Excel Import Files:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(30, 179)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(92, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Email To Address:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(30, 148)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Email From Address:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(30, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(133, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "SMTP Email Server Name:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(30, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Company ID:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(30, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "POWERServer Port Number:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "POWERServer Hostname:"
        '
        'labelIntro
        '
        Me.labelIntro.Location = New System.Drawing.Point(28, 24)
        Me.labelIntro.Name = "labelIntro"
        Me.labelIntro.Size = New System.Drawing.Size(603, 69)
        Me.labelIntro.TabIndex = 2
        '
        'buttonGLAccounts
        '
        Me.buttonGLAccounts.Location = New System.Drawing.Point(31, 414)
        Me.buttonGLAccounts.Name = "buttonGLAccounts"
        Me.buttonGLAccounts.Size = New System.Drawing.Size(229, 23)
        Me.buttonGLAccounts.TabIndex = 3
        Me.buttonGLAccounts.Text = "Import General Ledger Accounts"
        Me.buttonGLAccounts.UseVisualStyleBackColor = True
        '
        'buttonGLTransactions
        '
        Me.buttonGLTransactions.Location = New System.Drawing.Point(31, 443)
        Me.buttonGLTransactions.Name = "buttonGLTransactions"
        Me.buttonGLTransactions.Size = New System.Drawing.Size(229, 23)
        Me.buttonGLTransactions.TabIndex = 4
        Me.buttonGLTransactions.Text = "Import General Ledger Transactions"
        Me.buttonGLTransactions.UseVisualStyleBackColor = True
        '
        'buttonAPVendors
        '
        Me.buttonAPVendors.Location = New System.Drawing.Point(31, 472)
        Me.buttonAPVendors.Name = "buttonAPVendors"
        Me.buttonAPVendors.Size = New System.Drawing.Size(229, 23)
        Me.buttonAPVendors.TabIndex = 5
        Me.buttonAPVendors.Text = "Import Accounts Payable Vendors"
        Me.buttonAPVendors.UseVisualStyleBackColor = True
        '
        'buttonAPOpenItems
        '
        Me.buttonAPOpenItems.Location = New System.Drawing.Point(31, 501)
        Me.buttonAPOpenItems.Name = "buttonAPOpenItems"
        Me.buttonAPOpenItems.Size = New System.Drawing.Size(229, 23)
        Me.buttonAPOpenItems.TabIndex = 6
        Me.buttonAPOpenItems.Text = "Import Accounts Payable Open Items"
        Me.buttonAPOpenItems.UseVisualStyleBackColor = True
        '
        'buttonARCustomers
        '
        Me.buttonARCustomers.Location = New System.Drawing.Point(31, 530)
        Me.buttonARCustomers.Name = "buttonARCustomers"
        Me.buttonARCustomers.Size = New System.Drawing.Size(229, 23)
        Me.buttonARCustomers.TabIndex = 7
        Me.buttonARCustomers.Text = "Import Accounts Receivable Customers"
        Me.buttonARCustomers.UseVisualStyleBackColor = True
        '
        'buttonAROpenItems
        '
        Me.buttonAROpenItems.Location = New System.Drawing.Point(31, 559)
        Me.buttonAROpenItems.Name = "buttonAROpenItems"
        Me.buttonAROpenItems.Size = New System.Drawing.Size(229, 23)
        Me.buttonAROpenItems.TabIndex = 8
        Me.buttonAROpenItems.Text = "Import Accounts Receivable Open Items"
        Me.buttonAROpenItems.UseVisualStyleBackColor = True
        '
        'buttonIMItems
        '
        Me.buttonIMItems.Location = New System.Drawing.Point(384, 414)
        Me.buttonIMItems.Name = "buttonIMItems"
        Me.buttonIMItems.Size = New System.Drawing.Size(247, 23)
        Me.buttonIMItems.TabIndex = 9
        Me.buttonIMItems.Text = "Import Inventory Items"
        Me.buttonIMItems.UseVisualStyleBackColor = True
        '
        'buttonIMCostLayers
        '
        Me.buttonIMCostLayers.Location = New System.Drawing.Point(384, 443)
        Me.buttonIMCostLayers.Name = "buttonIMCostLayers"
        Me.buttonIMCostLayers.Size = New System.Drawing.Size(247, 23)
        Me.buttonIMCostLayers.TabIndex = 10
        Me.buttonIMCostLayers.Text = "Import Inventory Cost Layers"
        Me.buttonIMCostLayers.UseVisualStyleBackColor = True
        '
        'buttonIMBillOfMaterials
        '
        Me.buttonIMBillOfMaterials.Location = New System.Drawing.Point(384, 472)
        Me.buttonIMBillOfMaterials.Name = "buttonIMBillOfMaterials"
        Me.buttonIMBillOfMaterials.Size = New System.Drawing.Size(247, 23)
        Me.buttonIMBillOfMaterials.TabIndex = 11
        Me.buttonIMBillOfMaterials.Text = "Import Inventory Bill Of Materials"
        Me.buttonIMBillOfMaterials.UseVisualStyleBackColor = True
        '
        'buttonPREmployees
        '
        Me.buttonPREmployees.Location = New System.Drawing.Point(384, 530)
        Me.buttonPREmployees.Name = "buttonPREmployees"
        Me.buttonPREmployees.Size = New System.Drawing.Size(247, 23)
        Me.buttonPREmployees.TabIndex = 12
        Me.buttonPREmployees.Text = "Import Payroll Employees"
        Me.buttonPREmployees.UseVisualStyleBackColor = True
        '
        'buttonIMMultiUOM
        '
        Me.buttonIMMultiUOM.Location = New System.Drawing.Point(384, 501)
        Me.buttonIMMultiUOM.Name = "buttonIMMultiUOM"
        Me.buttonIMMultiUOM.Size = New System.Drawing.Size(247, 23)
        Me.buttonIMMultiUOM.TabIndex = 13
        Me.buttonIMMultiUOM.Text = "Import Inventory Multiple UOM"
        Me.buttonIMMultiUOM.UseVisualStyleBackColor = True
        '
        'buttonClose
        '
        Me.buttonClose.Location = New System.Drawing.Point(276, 615)
        Me.buttonClose.Name = "buttonClose"
        Me.buttonClose.Size = New System.Drawing.Size(75, 23)
        Me.buttonClose.TabIndex = 14
        Me.buttonClose.Text = "Close"
        Me.buttonClose.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        '
        'buttonHelpFile
        '
        Me.buttonHelpFile.Location = New System.Drawing.Point(538, 615)
        Me.buttonHelpFile.Name = "buttonHelpFile"
        Me.buttonHelpFile.Size = New System.Drawing.Size(93, 23)
        Me.buttonHelpFile.TabIndex = 15
        Me.buttonHelpFile.Text = "Help File"
        Me.buttonHelpFile.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(262, 87)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Accounting Date:"
        '
        'textboxAccountingDate
        '
        Me.textboxAccountingDate.Location = New System.Drawing.Point(368, 87)
        Me.textboxAccountingDate.Name = "textboxAccountingDate"
        Me.textboxAccountingDate.Size = New System.Drawing.Size(61, 20)
        Me.textboxAccountingDate.TabIndex = 10
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(695, 665)
        Me.Controls.Add(Me.buttonHelpFile)
        Me.Controls.Add(Me.buttonClose)
        Me.Controls.Add(Me.buttonIMMultiUOM)
        Me.Controls.Add(Me.buttonPREmployees)
        Me.Controls.Add(Me.buttonIMBillOfMaterials)
        Me.Controls.Add(Me.buttonIMCostLayers)
        Me.Controls.Add(Me.buttonIMItems)
        Me.Controls.Add(Me.buttonAROpenItems)
        Me.Controls.Add(Me.buttonARCustomers)
        Me.Controls.Add(Me.buttonAPOpenItems)
        Me.Controls.Add(Me.buttonAPVendors)
        Me.Controls.Add(Me.buttonGLTransactions)
        Me.Controls.Add(Me.buttonGLAccounts)
        Me.Controls.Add(Me.labelIntro)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.Text = "DP/Convert"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents buttonCancel As System.Windows.Forms.Button
    Friend WithEvents buttonSave As System.Windows.Forms.Button
    Friend WithEvents textboxImportPath As System.Windows.Forms.TextBox
    Friend WithEvents textboxEmailTo As System.Windows.Forms.TextBox
    Friend WithEvents textboxEmailFrom As System.Windows.Forms.TextBox
    Friend WithEvents textboxSMTPServer As System.Windows.Forms.TextBox
    Friend WithEvents textboxCompanyID As System.Windows.Forms.TextBox
    Friend WithEvents textboxPortNumber As System.Windows.Forms.TextBox
    Friend WithEvents textboxHostname As System.Windows.Forms.TextBox
    Friend WithEvents buttonBrowse As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents labelIntro As System.Windows.Forms.Label
    Friend WithEvents buttonGLAccounts As System.Windows.Forms.Button
    Friend WithEvents buttonGLTransactions As System.Windows.Forms.Button
    Friend WithEvents buttonAPVendors As System.Windows.Forms.Button
    Friend WithEvents buttonAPOpenItems As System.Windows.Forms.Button
    Friend WithEvents buttonARCustomers As System.Windows.Forms.Button
    Friend WithEvents buttonAROpenItems As System.Windows.Forms.Button
    Friend WithEvents buttonIMItems As System.Windows.Forms.Button
    Friend WithEvents buttonIMCostLayers As System.Windows.Forms.Button
    Friend WithEvents buttonIMBillOfMaterials As System.Windows.Forms.Button
    Friend WithEvents buttonPREmployees As System.Windows.Forms.Button
    Friend WithEvents buttonIMMultiUOM As System.Windows.Forms.Button
    Friend WithEvents buttonClose As System.Windows.Forms.Button
    Friend WithEvents buttonViewTemplates As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents buttonHelpFile As System.Windows.Forms.Button
    Friend WithEvents textboxAccountingDate As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label

End Class
