<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class restoreGUI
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.dataBox = New System.Windows.Forms.CheckBox
        Me.saveBox = New System.Windows.Forms.CheckBox
        Me.serverDir = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.dataDir = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.goButton = New System.Windows.Forms.Button
        Me.outputBox = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(159, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select what you want to restore."
        '
        'dataBox
        '
        Me.dataBox.AutoSize = True
        Me.dataBox.Location = New System.Drawing.Point(12, 35)
        Me.dataBox.Name = "dataBox"
        Me.dataBox.Size = New System.Drawing.Size(95, 17)
        Me.dataBox.TabIndex = 1
        Me.dataBox.Text = "Restore DATA"
        Me.dataBox.UseVisualStyleBackColor = True
        '
        'saveBox
        '
        Me.saveBox.AutoSize = True
        Me.saveBox.Location = New System.Drawing.Point(113, 35)
        Me.saveBox.Name = "saveBox"
        Me.saveBox.Size = New System.Drawing.Size(165, 17)
        Me.saveBox.TabIndex = 2
        Me.saveBox.Text = "Restore Player Saved Games"
        Me.saveBox.UseVisualStyleBackColor = True
        '
        'serverDir
        '
        Me.serverDir.Location = New System.Drawing.Point(25, 124)
        Me.serverDir.Name = "serverDir"
        Me.serverDir.Size = New System.Drawing.Size(229, 20)
        Me.serverDir.TabIndex = 17
        Me.serverDir.Text = "C:\Users\belnovan\Documents\My Games\Freelancer\Accts\MultiPlayer"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 108)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(164, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Freelancer Server Save Directory"
        '
        'dataDir
        '
        Me.dataDir.Location = New System.Drawing.Point(25, 81)
        Me.dataDir.Name = "dataDir"
        Me.dataDir.Size = New System.Drawing.Size(229, 20)
        Me.dataDir.TabIndex = 15
        Me.dataDir.Text = "C:\Program Files\Microsoft Games\Freelancer\DATA"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(134, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Freelancer DATA Directory"
        '
        'goButton
        '
        Me.goButton.Location = New System.Drawing.Point(179, 226)
        Me.goButton.Name = "goButton"
        Me.goButton.Size = New System.Drawing.Size(75, 23)
        Me.goButton.TabIndex = 13
        Me.goButton.Text = "Restore"
        Me.goButton.UseVisualStyleBackColor = True
        '
        'outputBox
        '
        Me.outputBox.Location = New System.Drawing.Point(25, 200)
        Me.outputBox.Name = "outputBox"
        Me.outputBox.Size = New System.Drawing.Size(229, 20)
        Me.outputBox.TabIndex = 12
        Me.outputBox.Text = "C:\serverBackup"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 184)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Select a Backup"
        '
        'restoreGUI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(277, 261)
        Me.Controls.Add(Me.serverDir)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dataDir)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.goButton)
        Me.Controls.Add(Me.outputBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.saveBox)
        Me.Controls.Add(Me.dataBox)
        Me.Controls.Add(Me.Label1)
        Me.Name = "restoreGUI"
        Me.Text = "Restore"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dataBox As System.Windows.Forms.CheckBox
    Friend WithEvents saveBox As System.Windows.Forms.CheckBox
    Friend WithEvents serverDir As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dataDir As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents goButton As System.Windows.Forms.Button
    Friend WithEvents outputBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
