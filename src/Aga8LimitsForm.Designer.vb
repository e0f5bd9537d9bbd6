<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Aga8LimitsForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents gridLimits As System.Windows.Forms.DataGridView
    Friend WithEvents colComponent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMinimum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMaximum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdClose As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gridLimits = New System.Windows.Forms.DataGridView
        Me.colComponent = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colMinimum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colMaximum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdClose = New System.Windows.Forms.Button
        CType(Me.gridLimits, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gridLimits
        '
        Me.gridLimits.AllowUserToAddRows = False
        Me.gridLimits.AllowUserToDeleteRows = False
        Me.gridLimits.ReadOnly = True
        Me.gridLimits.RowHeadersVisible = False
        Me.gridLimits.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colComponent, Me.colMinimum, Me.colMaximum})
        Me.gridLimits.Location = New System.Drawing.Point(12, 12)
        Me.gridLimits.Name = "gridLimits"
        Me.gridLimits.Size = New System.Drawing.Size(360, 380)
        Me.gridLimits.TabIndex = 0
        '
        'colComponent
        '
        Me.colComponent.HeaderText = "Component"
        Me.colComponent.Name = "colComponent"
        Me.colComponent.Width = 150
        '
        'colMinimum
        '
        Me.colMinimum.HeaderText = "Min. mole %"
        Me.colMinimum.Name = "colMinimum"
        '
        'colMaximum
        '
        Me.colMaximum.HeaderText = "Max. mole %"
        Me.colMaximum.Name = "colMaximum"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(297, 400)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 1
        Me.cmdClose.Text = "Close"
        '
        'Aga8LimitsForm
        '
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(384, 435)
        Me.Controls.Add(Me.gridLimits)
        Me.Controls.Add(Me.cmdClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Aga8LimitsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "AGA-8 Composition Limits"
        CType(Me.gridLimits, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
End Class
