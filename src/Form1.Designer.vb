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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LogDetail10 = New System.Windows.Forms.RadioButton
        Me.LogDetail5 = New System.Windows.Forms.RadioButton
        Me.LogDetail0 = New System.Windows.Forms.RadioButton
        Me.OKBut = New System.Windows.Forms.Button
        Me.CancelBut = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LogDetail10)
        Me.GroupBox1.Controls.Add(Me.LogDetail5)
        Me.GroupBox1.Controls.Add(Me.LogDetail0)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(177, 98)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Log Detail"
        '
        'LogDetail10
        '
        Me.LogDetail10.AutoSize = True
        Me.LogDetail10.Location = New System.Drawing.Point(19, 65)
        Me.LogDetail10.Name = "LogDetail10"
        Me.LogDetail10.Size = New System.Drawing.Size(121, 17)
        Me.LogDetail10.TabIndex = 0
        Me.LogDetail10.TabStop = True
        Me.LogDetail10.Tag = "10"
        Me.LogDetail10.Text = "Only Critical Logging"
        Me.LogDetail10.UseVisualStyleBackColor = True
        '
        'LogDetail5
        '
        Me.LogDetail5.AutoSize = True
        Me.LogDetail5.Location = New System.Drawing.Point(19, 42)
        Me.LogDetail5.Name = "LogDetail5"
        Me.LogDetail5.Size = New System.Drawing.Size(101, 17)
        Me.LogDetail5.TabIndex = 0
        Me.LogDetail5.TabStop = True
        Me.LogDetail5.Tag = "5"
        Me.LogDetail5.Text = "Minimal Logging"
        Me.LogDetail5.UseVisualStyleBackColor = True
        '
        'LogDetail0
        '
        Me.LogDetail0.AutoSize = True
        Me.LogDetail0.Location = New System.Drawing.Point(19, 19)
        Me.LogDetail0.Name = "LogDetail0"
        Me.LogDetail0.Size = New System.Drawing.Size(109, 17)
        Me.LogDetail0.TabIndex = 0
        Me.LogDetail0.TabStop = True
        Me.LogDetail0.Tag = "0"
        Me.LogDetail0.Text = "Standard Logging"
        Me.LogDetail0.UseVisualStyleBackColor = True
        '
        'OKBut
        '
        Me.OKBut.Location = New System.Drawing.Point(114, 129)
        Me.OKBut.Name = "OKBut"
        Me.OKBut.Size = New System.Drawing.Size(75, 23)
        Me.OKBut.TabIndex = 1
        Me.OKBut.Text = "OK"
        Me.OKBut.UseVisualStyleBackColor = True
        '
        'CancelBut
        '
        Me.CancelBut.Location = New System.Drawing.Point(12, 129)
        Me.CancelBut.Name = "CancelBut"
        Me.CancelBut.Size = New System.Drawing.Size(75, 23)
        Me.CancelBut.TabIndex = 1
        Me.CancelBut.Text = "Cancel"
        Me.CancelBut.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSlateGray
        Me.ClientSize = New System.Drawing.Size(213, 164)
        Me.Controls.Add(Me.CancelBut)
        Me.Controls.Add(Me.OKBut)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Text = "HC Reg Tweak"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LogDetail10 As System.Windows.Forms.RadioButton
    Friend WithEvents LogDetail5 As System.Windows.Forms.RadioButton
    Friend WithEvents LogDetail0 As System.Windows.Forms.RadioButton
    Friend WithEvents OKBut As System.Windows.Forms.Button
    Friend WithEvents CancelBut As System.Windows.Forms.Button

End Class
