<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Me.logBox = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ServerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlayerManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DecodePlayerFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EncodePlayerFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClanManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SovToolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewListOfClansToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MaintainanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupServerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestoreServerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WipeServerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeploymentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContentPatchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenerateUpdatedFLMODToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutomationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.serverRefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.deathIterations = New System.Windows.Forms.Label()
        Me.actedLabel = New System.Windows.Forms.Label()
        Me.ignoredLabel = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'logBox
        '
        Me.logBox.Enabled = False
        Me.logBox.Location = New System.Drawing.Point(12, 312)
        Me.logBox.Multiline = True
        Me.logBox.Name = "logBox"
        Me.logBox.Size = New System.Drawing.Size(398, 48)
        Me.logBox.TabIndex = 0
        Me.logBox.Text = "Waiting for something to happen."
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ServerToolStripMenuItem, Me.DeploymentToolStripMenuItem, Me.OptionsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(418, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ServerToolStripMenuItem
        '
        Me.ServerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlayerManagementToolStripMenuItem, Me.ClanManagementToolStripMenuItem, Me.MaintainanceToolStripMenuItem})
        Me.ServerToolStripMenuItem.Name = "ServerToolStripMenuItem"
        Me.ServerToolStripMenuItem.Size = New System.Drawing.Size(51, 20)
        Me.ServerToolStripMenuItem.Text = "Server"
        '
        'PlayerManagementToolStripMenuItem
        '
        Me.PlayerManagementToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DecodePlayerFilesToolStripMenuItem, Me.EncodePlayerFilesToolStripMenuItem})
        Me.PlayerManagementToolStripMenuItem.Name = "PlayerManagementToolStripMenuItem"
        Me.PlayerManagementToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.PlayerManagementToolStripMenuItem.Text = "Player Management"
        '
        'DecodePlayerFilesToolStripMenuItem
        '
        Me.DecodePlayerFilesToolStripMenuItem.Name = "DecodePlayerFilesToolStripMenuItem"
        Me.DecodePlayerFilesToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.DecodePlayerFilesToolStripMenuItem.Text = "Decode Player Files"
        '
        'EncodePlayerFilesToolStripMenuItem
        '
        Me.EncodePlayerFilesToolStripMenuItem.Name = "EncodePlayerFilesToolStripMenuItem"
        Me.EncodePlayerFilesToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.EncodePlayerFilesToolStripMenuItem.Text = "Encode Player Files"
        '
        'ClanManagementToolStripMenuItem
        '
        Me.ClanManagementToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SovToolToolStripMenuItem, Me.ViewListOfClansToolStripMenuItem})
        Me.ClanManagementToolStripMenuItem.Name = "ClanManagementToolStripMenuItem"
        Me.ClanManagementToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ClanManagementToolStripMenuItem.Text = "Clan Management"
        '
        'SovToolToolStripMenuItem
        '
        Me.SovToolToolStripMenuItem.Name = "SovToolToolStripMenuItem"
        Me.SovToolToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.SovToolToolStripMenuItem.Text = "Sov. Tool"
        '
        'ViewListOfClansToolStripMenuItem
        '
        Me.ViewListOfClansToolStripMenuItem.Name = "ViewListOfClansToolStripMenuItem"
        Me.ViewListOfClansToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.ViewListOfClansToolStripMenuItem.Text = "View List of Clans"
        '
        'MaintainanceToolStripMenuItem
        '
        Me.MaintainanceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackupServerToolStripMenuItem, Me.RestoreServerToolStripMenuItem, Me.WipeServerToolStripMenuItem})
        Me.MaintainanceToolStripMenuItem.Name = "MaintainanceToolStripMenuItem"
        Me.MaintainanceToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.MaintainanceToolStripMenuItem.Text = "Maintainance"
        '
        'BackupServerToolStripMenuItem
        '
        Me.BackupServerToolStripMenuItem.Name = "BackupServerToolStripMenuItem"
        Me.BackupServerToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.BackupServerToolStripMenuItem.Text = "Backup Server"
        '
        'RestoreServerToolStripMenuItem
        '
        Me.RestoreServerToolStripMenuItem.Name = "RestoreServerToolStripMenuItem"
        Me.RestoreServerToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.RestoreServerToolStripMenuItem.Text = "Restore Server"
        '
        'WipeServerToolStripMenuItem
        '
        Me.WipeServerToolStripMenuItem.Name = "WipeServerToolStripMenuItem"
        Me.WipeServerToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.WipeServerToolStripMenuItem.Text = "Wipe Server"
        '
        'DeploymentToolStripMenuItem
        '
        Me.DeploymentToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentPatchToolStripMenuItem})
        Me.DeploymentToolStripMenuItem.Name = "DeploymentToolStripMenuItem"
        Me.DeploymentToolStripMenuItem.Size = New System.Drawing.Size(84, 20)
        Me.DeploymentToolStripMenuItem.Text = "Deployment"
        '
        'ContentPatchToolStripMenuItem
        '
        Me.ContentPatchToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GenerateUpdatedFLMODToolStripMenuItem})
        Me.ContentPatchToolStripMenuItem.Name = "ContentPatchToolStripMenuItem"
        Me.ContentPatchToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.ContentPatchToolStripMenuItem.Text = "Content Patch"
        '
        'GenerateUpdatedFLMODToolStripMenuItem
        '
        Me.GenerateUpdatedFLMODToolStripMenuItem.Name = "GenerateUpdatedFLMODToolStripMenuItem"
        Me.GenerateUpdatedFLMODToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.GenerateUpdatedFLMODToolStripMenuItem.Text = "Generate updated .FLMOD"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreferencesToolStripMenuItem, Me.AutomationToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'PreferencesToolStripMenuItem
        '
        Me.PreferencesToolStripMenuItem.Name = "PreferencesToolStripMenuItem"
        Me.PreferencesToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.PreferencesToolStripMenuItem.Text = "Preferences"
        '
        'AutomationToolStripMenuItem
        '
        Me.AutomationToolStripMenuItem.Name = "AutomationToolStripMenuItem"
        Me.AutomationToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.AutomationToolStripMenuItem.Text = "Automation"
        '
        'serverRefreshTimer
        '
        Me.serverRefreshTimer.Enabled = True
        Me.serverRefreshTimer.Interval = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Real-Time Server Manipulation"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(66, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Death Scanner"
        '
        'deathIterations
        '
        Me.deathIterations.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.deathIterations.Location = New System.Drawing.Point(151, 62)
        Me.deathIterations.Name = "deathIterations"
        Me.deathIterations.Size = New System.Drawing.Size(215, 23)
        Me.deathIterations.TabIndex = 4
        Me.deathIterations.Text = "Not Running"
        Me.deathIterations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'actedLabel
        '
        Me.actedLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.actedLabel.Location = New System.Drawing.Point(151, 85)
        Me.actedLabel.Name = "actedLabel"
        Me.actedLabel.Size = New System.Drawing.Size(215, 23)
        Me.actedLabel.TabIndex = 5
        Me.actedLabel.Text = "Not Running"
        Me.actedLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ignoredLabel
        '
        Me.ignoredLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ignoredLabel.Location = New System.Drawing.Point(151, 108)
        Me.ignoredLabel.Name = "ignoredLabel"
        Me.ignoredLabel.Size = New System.Drawing.Size(215, 23)
        Me.ignoredLabel.TabIndex = 6
        Me.ignoredLabel.Text = "Not Running"
        Me.ignoredLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(418, 372)
        Me.Controls.Add(Me.ignoredLabel)
        Me.Controls.Add(Me.actedLabel)
        Me.Controls.Add(Me.deathIterations)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.logBox)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Green Duck Console -- console-admin@mail.example"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents logBox As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ServerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayerManagementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DecodePlayerFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EncodePlayerFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClanManagementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SovToolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewListOfClansToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MaintainanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupServerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreServerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WipeServerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeploymentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContentPatchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GenerateUpdatedFLMODToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutomationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents serverRefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents deathIterations As System.Windows.Forms.Label
    Friend WithEvents actedLabel As System.Windows.Forms.Label
    Friend WithEvents ignoredLabel As System.Windows.Forms.Label

End Class
