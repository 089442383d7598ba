<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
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
        Me.Septxt = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Sep2txt = New System.Windows.Forms.TextBox()
        Me.Dynchk = New System.Windows.Forms.CheckBox()
        Me.dynlbl = New System.Windows.Forms.Label()
        Me.Bendchk = New System.Windows.Forms.CheckBox()
        Me.bendlbl = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Iterationrb = New System.Windows.Forms.RadioButton()
        Me.Differentialrb = New System.Windows.Forms.RadioButton()
        Me.methodlbl = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Newtonsrb = New System.Windows.Forms.RadioButton()
        Me.Tonnesrb = New System.Windows.Forms.RadioButton()
        Me.Unitlbl = New System.Windows.Forms.Label()
        Me.Relchk = New System.Windows.Forms.CheckBox()
        Me.Reltxt = New System.Windows.Forms.TextBox()
        Me.Abschk = New System.Windows.Forms.CheckBox()
        Me.Abstxt = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Itlimittxt = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Text = "Cargo file separator"
        Me.Label1.Name = "Label1"
        '
        'Septxt
        '
        Me.Septxt.Location = New System.Drawing.Point(170, 12)
        Me.Septxt.Size = New System.Drawing.Size(30, 20)
        Me.Septxt.Text = ";"
        Me.Septxt.Name = "Septxt"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Text = "Stress output separator"
        Me.Label2.Name = "Label2"
        '
        'Sep2txt
        '
        Me.Sep2txt.Location = New System.Drawing.Point(170, 38)
        Me.Sep2txt.Size = New System.Drawing.Size(30, 20)
        Me.Sep2txt.Text = ";"
        Me.Sep2txt.Name = "Sep2txt"
        '
        'Dynchk
        '
        Me.Dynchk.AutoSize = True
        Me.Dynchk.Location = New System.Drawing.Point(12, 68)
        Me.Dynchk.Text = "Wave dynamics"
        Me.Dynchk.Name = "Dynchk"
        '
        'dynlbl
        '
        Me.dynlbl.AutoSize = True
        Me.dynlbl.Location = New System.Drawing.Point(170, 69)
        Me.dynlbl.Text = "no"
        Me.dynlbl.Name = "dynlbl"
        '
        'Bendchk
        '
        Me.Bendchk.AutoSize = True
        Me.Bendchk.Location = New System.Drawing.Point(12, 92)
        Me.Bendchk.Text = "Bending and twist (second phase)"
        Me.Bendchk.Name = "Bendchk"
        '
        'bendlbl
        '
        Me.bendlbl.AutoSize = True
        Me.bendlbl.Location = New System.Drawing.Point(230, 93)
        Me.bendlbl.Text = "no"
        Me.bendlbl.Name = "bendlbl"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Iterationrb)
        Me.GroupBox1.Controls.Add(Me.Differentialrb)
        Me.GroupBox1.Controls.Add(Me.methodlbl)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 118)
        Me.GroupBox1.Size = New System.Drawing.Size(250, 70)
        Me.GroupBox1.Text = "Balance on wave"
        Me.GroupBox1.Name = "GroupBox1"
        '
        'Iterationrb
        '
        Me.Iterationrb.AutoSize = True
        Me.Iterationrb.Location = New System.Drawing.Point(10, 20)
        Me.Iterationrb.Text = "Iteration"
        Me.Iterationrb.Name = "Iterationrb"
        '
        'Differentialrb
        '
        Me.Differentialrb.AutoSize = True
        Me.Differentialrb.Location = New System.Drawing.Point(10, 43)
        Me.Differentialrb.Checked = True
        Me.Differentialrb.Text = "Differential"
        Me.Differentialrb.Name = "Differentialrb"
        '
        'methodlbl
        '
        Me.methodlbl.AutoSize = True
        Me.methodlbl.Location = New System.Drawing.Point(150, 32)
        Me.methodlbl.Text = "differential"
        Me.methodlbl.Name = "methodlbl"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Newtonsrb)
        Me.GroupBox2.Controls.Add(Me.Tonnesrb)
        Me.GroupBox2.Controls.Add(Me.Unitlbl)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 194)
        Me.GroupBox2.Size = New System.Drawing.Size(250, 70)
        Me.GroupBox2.Text = "Force units"
        Me.GroupBox2.Name = "GroupBox2"
        '
        'Newtonsrb
        '
        Me.Newtonsrb.AutoSize = True
        Me.Newtonsrb.Location = New System.Drawing.Point(10, 20)
        Me.Newtonsrb.Text = "Newtons"
        Me.Newtonsrb.Name = "Newtonsrb"
        '
        'Tonnesrb
        '
        Me.Tonnesrb.AutoSize = True
        Me.Tonnesrb.Location = New System.Drawing.Point(10, 43)
        Me.Tonnesrb.Checked = True
        Me.Tonnesrb.Text = "Tonnes"
        Me.Tonnesrb.Name = "Tonnesrb"
        '
        'Unitlbl
        '
        Me.Unitlbl.AutoSize = True
        Me.Unitlbl.Location = New System.Drawing.Point(150, 32)
        Me.Unitlbl.Text = "Tonnes"
        Me.Unitlbl.Name = "Unitlbl"
        '
        'Relchk
        '
        Me.Relchk.AutoSize = True
        Me.Relchk.Location = New System.Drawing.Point(12, 274)
        Me.Relchk.Text = "Relative tolerance (%)"
        Me.Relchk.Name = "Relchk"
        '
        'Reltxt
        '
        Me.Reltxt.Location = New System.Drawing.Point(170, 272)
        Me.Reltxt.Size = New System.Drawing.Size(60, 20)
        Me.Reltxt.Name = "Reltxt"
        '
        'Abschk
        '
        Me.Abschk.AutoSize = True
        Me.Abschk.Location = New System.Drawing.Point(12, 300)
        Me.Abschk.Text = "Absolute tolerance"
        Me.Abschk.Name = "Abschk"
        '
        'Abstxt
        '
        Me.Abstxt.Location = New System.Drawing.Point(170, 298)
        Me.Abstxt.Size = New System.Drawing.Size(60, 20)
        Me.Abstxt.Name = "Abstxt"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 327)
        Me.Label3.Text = "Iteration limit"
        Me.Label3.Name = "Label3"
        '
        'Itlimittxt
        '
        Me.Itlimittxt.Location = New System.Drawing.Point(170, 324)
        Me.Itlimittxt.Size = New System.Drawing.Size(60, 20)
        Me.Itlimittxt.Name = "Itlimittxt"
        '
        'Options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(280, 360)
        Me.Controls.Add(Me.Itlimittxt)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Abstxt)
        Me.Controls.Add(Me.Abschk)
        Me.Controls.Add(Me.Reltxt)
        Me.Controls.Add(Me.Relchk)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.bendlbl)
        Me.Controls.Add(Me.Bendchk)
        Me.Controls.Add(Me.dynlbl)
        Me.Controls.Add(Me.Dynchk)
        Me.Controls.Add(Me.Sep2txt)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Septxt)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Options"
        Me.Text = "Options"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Septxt As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Sep2txt As System.Windows.Forms.TextBox
    Friend WithEvents Dynchk As System.Windows.Forms.CheckBox
    Friend WithEvents dynlbl As System.Windows.Forms.Label
    Friend WithEvents Bendchk As System.Windows.Forms.CheckBox
    Friend WithEvents bendlbl As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Iterationrb As System.Windows.Forms.RadioButton
    Friend WithEvents Differentialrb As System.Windows.Forms.RadioButton
    Friend WithEvents methodlbl As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Newtonsrb As System.Windows.Forms.RadioButton
    Friend WithEvents Tonnesrb As System.Windows.Forms.RadioButton
    Friend WithEvents Unitlbl As System.Windows.Forms.Label
    Friend WithEvents Relchk As System.Windows.Forms.CheckBox
    Friend WithEvents Reltxt As System.Windows.Forms.TextBox
    Friend WithEvents Abschk As System.Windows.Forms.CheckBox
    Friend WithEvents Abstxt As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Itlimittxt As System.Windows.Forms.TextBox

End Class
