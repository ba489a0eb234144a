<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class backupGUI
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dataCheck = New System.Windows.Forms.CheckBox()
        Me.playerCheck = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.outputBox = New System.Windows.Forms.TextBox()
        Me.goButton = New System.Windows.Forms.Button()
        Me.dataDir = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.serverDir = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(163, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select what you want to back up"
        '
        'dataCheck
        '
        Me.dataCheck.AutoSize = True
        Me.dataCheck.Location = New System.Drawing.Point(22, 40)
        Me.dataCheck.Name = "dataCheck"
        Me.dataCheck.Size = New System.Drawing.Size(79, 17)
        Me.dataCheck.TabIndex = 1
        Me.dataCheck.Text = "DATA Files"
        Me.dataCheck.UseVisualStyleBackColor = True
        '
        'playerCheck
        '
        Me.playerCheck.AutoSize = True
        Me.playerCheck.Location = New System.Drawing.Point(107, 40)
        Me.playerCheck.Name = "playerCheck"
        Me.playerCheck.Size = New System.Drawing.Size(144, 17)
        Me.playerCheck.TabIndex = 2
        Me.playerCheck.Text = "Player Saved Game Files"
        Me.playerCheck.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 183)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Select an Output"
        '
        'outputBox
        '
        Me.outputBox.Location = New System.Drawing.Point(22, 199)
        Me.outputBox.Name = "outputBox"
        Me.outputBox.Size = New System.Drawing.Size(229, 20)
        Me.outputBox.TabIndex = 4
        Me.outputBox.Text = "C:\serverBackup"
        '
        'goButton
        '
        Me.goButton.Location = New System.Drawing.Point(176, 225)
        Me.goButton.Name = "goButton"
        Me.goButton.Size = New System.Drawing.Size(75, 23)
        Me.goButton.TabIndex = 6
        Me.goButton.Text = "Backup"
        Me.goButton.UseVisualStyleBackColor = True
        '
        'dataDir
        '
        Me.dataDir.Location = New System.Drawing.Point(22, 80)
        Me.dataDir.Name = "dataDir"
        Me.dataDir.Size = New System.Drawing.Size(229, 20)
        Me.dataDir.TabIndex = 8
        Me.dataDir.Text = "C:\Program Files\Microsoft Games\Freelancer\DATA"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(134, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Freelancer DATA Directory"
        '
        'serverDir
        '
        Me.serverDir.Location = New System.Drawing.Point(22, 123)
        Me.serverDir.Name = "serverDir"
        Me.serverDir.Size = New System.Drawing.Size(229, 20)
        Me.serverDir.TabIndex = 10
        Me.serverDir.Text = "C:\Users\sampleuser\Documents\My Games\Freelancer\Accts\MultiPlayer"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 107)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(164, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Freelancer Server Save Directory"
        '
        'backupGUI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 258)
        Me.Controls.Add(Me.serverDir)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dataDir)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.goButton)
        Me.Controls.Add(Me.outputBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.playerCheck)
        Me.Controls.Add(Me.dataCheck)
        Me.Controls.Add(Me.Label1)
        Me.Name = "backupGUI"
        Me.Text = "Server Backup"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dataCheck As System.Windows.Forms.CheckBox
    Friend WithEvents playerCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents outputBox As System.Windows.Forms.TextBox
    Friend WithEvents goButton As System.Windows.Forms.Button
    Friend WithEvents dataDir As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents serverDir As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
