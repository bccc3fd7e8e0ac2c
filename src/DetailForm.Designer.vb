<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DetailForm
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
        Me.table = New System.Windows.Forms.DataGridView()
        Me.variableColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valueColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.table, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'table
        '
        Me.table.AllowUserToAddRows = False
        Me.table.AllowUserToDeleteRows = False
        Me.table.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.variableColumn, Me.valueColumn})
        Me.table.Dock = System.Windows.Forms.DockStyle.Fill
        Me.table.Name = "table"
        Me.table.ReadOnly = True
        Me.table.RowHeadersVisible = False
        Me.table.TabIndex = 0
        '
        'variableColumn
        '
        Me.variableColumn.HeaderText = "Variable"
        Me.variableColumn.Name = "variableColumn"
        Me.variableColumn.Width = 150
        '
        'valueColumn
        '
        Me.valueColumn.HeaderText = "Value"
        Me.valueColumn.Name = "valueColumn"
        Me.valueColumn.Width = 150
        '
        'DetailForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(320, 400)
        Me.Controls.Add(Me.table)
        Me.Name = "DetailForm"
        Me.ShowInTaskbar = False
        Me.Text = "Detail"
        CType(Me.table, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents table As System.Windows.Forms.DataGridView
    Friend WithEvents variableColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents valueColumn As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
