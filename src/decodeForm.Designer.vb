<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class decodeForm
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
        Me.inputBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.outBox = New System.Windows.Forms.TextBox()
        Me.decodeButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'inputBox
        '
        Me.inputBox.Location = New System.Drawing.Point(174, 12)
        Me.inputBox.Name = "inputBox"
        Me.inputBox.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.inputBox.Size = New System.Drawing.Size(304, 20)
        Me.inputBox.TabIndex = 0
        Me.inputBox.Text = "C:\Users\sampleuser\Documents\My Games\Freelancer\Accts\MultiPlayer"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(159, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Freelancer Saved Games Folder"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Output Directory"
        '
        'outBox
        '
        Me.outBox.Location = New System.Drawing.Point(174, 46)
        Me.outBox.Name = "outBox"
        Me.outBox.Size = New System.Drawing.Size(304, 20)
        Me.outBox.TabIndex = 3
        Me.outBox.Text = "C:\Users\sampleuser\Documents\out"
        '
        'decodeButton
        '
        Me.decodeButton.Location = New System.Drawing.Point(383, 90)
        Me.decodeButton.Name = "decodeButton"
        Me.decodeButton.Size = New System.Drawing.Size(95, 29)
        Me.decodeButton.TabIndex = 4
        Me.decodeButton.Text = "&Decode"
        Me.decodeButton.UseVisualStyleBackColor = True
        '
        'decodeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(490, 131)
        Me.Controls.Add(Me.decodeButton)
        Me.Controls.Add(Me.outBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.inputBox)
        Me.Name = "decodeForm"
        Me.Text = "Decoder"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents inputBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents outBox As System.Windows.Forms.TextBox
    Friend WithEvents decodeButton As System.Windows.Forms.Button
End Class
