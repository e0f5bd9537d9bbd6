<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IntermediatesForm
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IntermediatesForm))
    Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Me.lblUnits = New System.Windows.Forms.Label()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.cmdClose = New System.Windows.Forms.Button()
    Me.cmdPrint = New System.Windows.Forms.Button()
    Me.Label75 = New System.Windows.Forms.Label()
    Me.gridIntermediates = New System.Windows.Forms.DataGridView()
    Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    CType(Me.gridIntermediates, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'lblUnits
    '
    Me.lblUnits.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(208, Byte), Integer))
    Me.lblUnits.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.lblUnits.ForeColor = System.Drawing.Color.Black
    Me.lblUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.lblUnits.Location = New System.Drawing.Point(95, 511)
    Me.lblUnits.Name = "lblUnits"
    Me.lblUnits.Size = New System.Drawing.Size(65, 18)
    Me.lblUnits.TabIndex = 99
    Me.lblUnits.Text = "in"
    '
    'Label1
    '
    Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(208, Byte), Integer))
    Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label1.ForeColor = System.Drawing.Color.Black
    Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label1.Location = New System.Drawing.Point(163, 511)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(607, 53)
    Me.Label1.TabIndex = 98
    Me.Label1.Text = resources.GetString("Label1.Text")
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'cmdClose
    '
    Me.cmdClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.cmdClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.cmdClose.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.cmdClose.Location = New System.Drawing.Point(776, 511)
    Me.cmdClose.Name = "cmdClose"
    Me.cmdClose.Size = New System.Drawing.Size(155, 53)
    Me.cmdClose.TabIndex = 97
    Me.cmdClose.Text = "Close"
    Me.cmdClose.UseVisualStyleBackColor = False
    '
    'cmdPrint
    '
    Me.cmdPrint.BackColor = System.Drawing.Color.LightBlue
    Me.cmdPrint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.cmdPrint.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.cmdPrint.Location = New System.Drawing.Point(2, 534)
    Me.cmdPrint.Name = "cmdPrint"
    Me.cmdPrint.Size = New System.Drawing.Size(158, 30)
    Me.cmdPrint.TabIndex = 96
    Me.cmdPrint.Text = "Print List"
    Me.cmdPrint.UseVisualStyleBackColor = False
    '
    'Label75
    '
    Me.Label75.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(208, Byte), Integer))
    Me.Label75.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.Label75.ForeColor = System.Drawing.Color.Black
    Me.Label75.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.Label75.Location = New System.Drawing.Point(4, 511)
    Me.Label75.Name = "Label75"
    Me.Label75.Size = New System.Drawing.Size(99, 18)
    Me.Label75.TabIndex = 95
    Me.Label75.Text = "Stroke, Bore ="
    '
    'gridIntermediates
    '
    Me.gridIntermediates.AllowUserToAddRows = False
    Me.gridIntermediates.AllowUserToDeleteRows = False
    Me.gridIntermediates.AllowUserToResizeRows = False
    DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
    DataGridViewCellStyle1.BackColor = System.Drawing.Color.Silver
    DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.gridIntermediates.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
    Me.gridIntermediates.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12})
    DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
    DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.gridIntermediates.DefaultCellStyle = DataGridViewCellStyle2
    Me.gridIntermediates.EnableHeadersVisualStyles = False
    Me.gridIntermediates.Location = New System.Drawing.Point(2, 2)
    Me.gridIntermediates.Name = "gridIntermediates"
    Me.gridIntermediates.RowHeadersVisible = False
    Me.gridIntermediates.Size = New System.Drawing.Size(929, 506)
    Me.gridIntermediates.TabIndex = 94
    '
    'Column1
    '
    Me.Column1.HeaderText = "ID #"
    Me.Column1.Name = "Column1"
    Me.Column1.ReadOnly = True
    Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'Column2
    '
    DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
    Me.Column2.DefaultCellStyle = DataGridViewCellStyle3
    Me.Column2.HeaderText = "Frame"
    Me.Column2.Name = "Column2"
    Me.Column2.ReadOnly = True
    Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'Column3
    '
    DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
    Me.Column3.DefaultCellStyle = DataGridViewCellStyle4
    Me.Column3.HeaderText = "Stroke"
    Me.Column3.Name = "Column3"
    Me.Column3.ReadOnly = True
    Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'Column4
    '
    DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
    Me.Column4.DefaultCellStyle = DataGridViewCellStyle5
    Me.Column4.HeaderText = "rRPM"
    Me.Column4.Name = "Column4"
    Me.Column4.ReadOnly = True
    Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'Column5
    '
    Me.Column5.HeaderText = "Throws"
    Me.Column5.Name = "Column5"
    Me.Column5.ReadOnly = True
    Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'Column6
    '
    Me.Column6.HeaderText = "Layout"
    Me.Column6.Name = "Column6"
    Me.Column6.ReadOnly = True
    Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'Column7
    '
    Me.Column7.HeaderText = "Stg 1 Bore"
    Me.Column7.Name = "Column7"
    Me.Column7.ReadOnly = True
    Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'Column8
    '
    Me.Column8.HeaderText = "Stg 2 Bore"
    Me.Column8.Name = "Column8"
    Me.Column8.ReadOnly = True
    Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'Column9
    '
    Me.Column9.HeaderText = "Stg 3 Bore"
    Me.Column9.Name = "Column9"
    Me.Column9.ReadOnly = True
    Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'Column10
    '
    Me.Column10.HeaderText = "Stg 4 Bore"
    Me.Column10.Name = "Column10"
    Me.Column10.ReadOnly = True
    Me.Column10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'Column11
    '
    Me.Column11.HeaderText = "Stg 5 Bore"
    Me.Column11.Name = "Column11"
    Me.Column11.ReadOnly = True
    Me.Column11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'Column12
    '
    Me.Column12.HeaderText = "Stg 6 Bore"
    Me.Column12.Name = "Column12"
    Me.Column12.ReadOnly = True
    Me.Column12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'frmShowIntermediates
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.AutoSize = True
    Me.BackColor = System.Drawing.Color.Gainsboro
    Me.ClientSize = New System.Drawing.Size(939, 571)
    Me.Controls.Add(Me.lblUnits)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.cmdClose)
    Me.Controls.Add(Me.cmdPrint)
    Me.Controls.Add(Me.Label75)
    Me.Controls.Add(Me.gridIntermediates)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmShowIntermediates"
    Me.ShowInTaskbar = False
    Me.Text = "Auto-Sizing: Estimates of Bore Sizes per Stage, for Various Hardware Arrangeme" &
    "nts Considered During Auto-Size"
    CType(Me.gridIntermediates, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
    Friend WithEvents lblUnits As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents gridIntermediates As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
