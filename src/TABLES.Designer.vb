<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TABLES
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
        Me.Dtgv1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtgv2 = New System.Windows.Forms.DataGridView()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Gzmaxlbl = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Gzanglelbl = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Dynmaxlbl = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Dynanglelbl = New System.Windows.Forms.Label()
        CType(Me.Dtgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgv2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Dtgv1
        '
        Me.Dtgv1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        Me.Dtgv1.AllowUserToAddRows = False
        Me.Dtgv1.ReadOnly = True
        Me.Dtgv1.RowHeadersVisible = False
        Me.Dtgv1.Location = New System.Drawing.Point(12, 12)
        Me.Dtgv1.Size = New System.Drawing.Size(310, 400)
        Me.Dtgv1.Name = "Dtgv1"
        '
        'Column1
        '
        Me.Column1.HeaderText = "Heel angle"
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        Me.Column2.HeaderText = "GZ"
        Me.Column2.Name = "Column2"
        '
        'Column3
        '
        Me.Column3.HeaderText = "Dynamic stability"
        Me.Column3.Name = "Column3"
        '
        'dtgv2
        '
        Me.dtgv2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column4, Me.Column5, Me.Column6, Me.Column7})
        Me.dtgv2.AllowUserToAddRows = False
        Me.dtgv2.ReadOnly = True
        Me.dtgv2.RowHeadersVisible = False
        Me.dtgv2.Location = New System.Drawing.Point(334, 12)
        Me.dtgv2.Size = New System.Drawing.Size(410, 400)
        Me.dtgv2.Name = "dtgv2"
        '
        'Column4
        '
        Me.Column4.HeaderText = "LCG"
        Me.Column4.Name = "Column4"
        '
        'Column5
        '
        Me.Column5.HeaderText = "Net F"
        Me.Column5.Name = "Column5"
        '
        'Column6
        '
        Me.Column6.HeaderText = "Shear"
        Me.Column6.Name = "Column6"
        '
        'Column7
        '
        Me.Column7.HeaderText = "Bending"
        Me.Column7.Name = "Column7"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 425)
        Me.Label1.Text = "GZ max"
        Me.Label1.Name = "Label1"
        '
        'Gzmaxlbl
        '
        Me.Gzmaxlbl.AutoSize = True
        Me.Gzmaxlbl.Location = New System.Drawing.Point(160, 425)
        Me.Gzmaxlbl.Text = "0"
        Me.Gzmaxlbl.Name = "Gzmaxlbl"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 448)
        Me.Label2.Text = "at heel angle"
        Me.Label2.Name = "Label2"
        '
        'Gzanglelbl
        '
        Me.Gzanglelbl.AutoSize = True
        Me.Gzanglelbl.Location = New System.Drawing.Point(160, 448)
        Me.Gzanglelbl.Text = "0"
        Me.Gzanglelbl.Name = "Gzanglelbl"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(334, 425)
        Me.Label3.Text = "Max dynamic stability"
        Me.Label3.Name = "Label3"
        '
        'Dynmaxlbl
        '
        Me.Dynmaxlbl.AutoSize = True
        Me.Dynmaxlbl.Location = New System.Drawing.Point(490, 425)
        Me.Dynmaxlbl.Text = "0"
        Me.Dynmaxlbl.Name = "Dynmaxlbl"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(334, 448)
        Me.Label6.Text = "at heel angle"
        Me.Label6.Name = "Label6"
        '
        'Dynanglelbl
        '
        Me.Dynanglelbl.AutoSize = True
        Me.Dynanglelbl.Location = New System.Drawing.Point(490, 448)
        Me.Dynanglelbl.Text = "0"
        Me.Dynanglelbl.Name = "Dynanglelbl"
        '
        'TABLES
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(756, 476)
        Me.Controls.Add(Me.Dynanglelbl)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Dynmaxlbl)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Gzanglelbl)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Gzmaxlbl)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtgv2)
        Me.Controls.Add(Me.Dtgv1)
        Me.Name = "TABLES"
        Me.Text = "Tabulated Output Data"
        CType(Me.Dtgv1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgv2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Dtgv1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtgv2 As System.Windows.Forms.DataGridView
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Gzmaxlbl As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Gzanglelbl As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Dynmaxlbl As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Dynanglelbl As System.Windows.Forms.Label

End Class
