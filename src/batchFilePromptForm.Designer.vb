<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class batchFilePromptForm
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
        Me.backGroupBox = New System.Windows.Forms.GroupBox()
        Me.corrFacGroupBox = New System.Windows.Forms.GroupBox()
        Me.multiplierButton = New System.Windows.Forms.RadioButton()
        Me.divisorButton = New System.Windows.Forms.RadioButton()
        Me.OK = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.corrFacGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'backGroupBox
        '
        Me.backGroupBox.Location = New System.Drawing.Point(12, 12)
        Me.backGroupBox.Name = "backGroupBox"
        Me.backGroupBox.Size = New System.Drawing.Size(575, 55)
        Me.backGroupBox.TabIndex = 0
        Me.backGroupBox.TabStop = False
        Me.backGroupBox.Text = "Background Values"
        '
        'corrFacGroupBox
        '
        Me.corrFacGroupBox.Controls.Add(Me.multiplierButton)
        Me.corrFacGroupBox.Controls.Add(Me.divisorButton)
        Me.corrFacGroupBox.Location = New System.Drawing.Point(12, 75)
        Me.corrFacGroupBox.Name = "corrFacGroupBox"
        Me.corrFacGroupBox.Size = New System.Drawing.Size(575, 75)
        Me.corrFacGroupBox.TabIndex = 1
        Me.corrFacGroupBox.TabStop = False
        Me.corrFacGroupBox.Text = "Correction Factors"
        '
        'multiplierButton
        '
        Me.multiplierButton.AutoSize = True
        Me.multiplierButton.Checked = True
        Me.multiplierButton.Location = New System.Drawing.Point(120, 48)
        Me.multiplierButton.Name = "multiplierButton"
        Me.multiplierButton.Size = New System.Drawing.Size(66, 17)
        Me.multiplierButton.TabIndex = 0
        Me.multiplierButton.TabStop = True
        Me.multiplierButton.Text = "Multiplier"
        Me.multiplierButton.UseVisualStyleBackColor = True
        '
        'divisorButton
        '
        Me.divisorButton.AutoSize = True
        Me.divisorButton.Location = New System.Drawing.Point(320, 48)
        Me.divisorButton.Name = "divisorButton"
        Me.divisorButton.Size = New System.Drawing.Size(57, 17)
        Me.divisorButton.TabIndex = 1
        Me.divisorButton.Text = "Divisor"
        Me.divisorButton.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Location = New System.Drawing.Point(431, 160)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(75, 23)
        Me.OK.TabIndex = 2
        Me.OK.Text = "&OK"
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(512, 160)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(75, 23)
        Me.Cancel.TabIndex = 3
        Me.Cancel.Text = "Cancel"
        '
        'batchFilePromptForm
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(600, 195)
        Me.Controls.Add(Me.backGroupBox)
        Me.Controls.Add(Me.corrFacGroupBox)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.Cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "batchFilePromptForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Background Values and Correction Factors"
        Me.corrFacGroupBox.ResumeLayout(False)
        Me.corrFacGroupBox.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents backGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents corrFacGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents multiplierButton As System.Windows.Forms.RadioButton
    Friend WithEvents divisorButton As System.Windows.Forms.RadioButton
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button

End Class
