<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.label5 = New System.Windows.Forms.Label
        Me.axesTxt = New System.Windows.Forms.TextBox
        Me.versionTxt = New System.Windows.Forms.TextBox
        Me.serialTxt = New System.Windows.Forms.TextBox
        Me.nameTxt = New System.Windows.Forms.TextBox
        Me.label6 = New System.Windows.Forms.Label
        Me.attachedTxt = New System.Windows.Forms.TextBox
        Me.label4 = New System.Windows.Forms.Label
        Me.label3 = New System.Windows.Forms.Label
        Me.label2 = New System.Windows.Forms.Label
        Me.sensitivity1Txt = New System.Windows.Forms.TextBox
        Me.label1 = New System.Windows.Forms.Label
        Me.label8 = New System.Windows.Forms.Label
        Me.acceleration3Txt = New System.Windows.Forms.TextBox
        Me.acceleration2Txt = New System.Windows.Forms.TextBox
        Me.label11 = New System.Windows.Forms.Label
        Me.sensitivity3Txt = New System.Windows.Forms.TextBox
        Me.groupBox2 = New System.Windows.Forms.GroupBox
        Me.groupBox4 = New System.Windows.Forms.GroupBox
        Me.label10 = New System.Windows.Forms.Label
        Me.label7 = New System.Windows.Forms.Label
        Me.acceleration1Txt = New System.Windows.Forms.TextBox
        Me.groupBox3 = New System.Windows.Forms.GroupBox
        Me.sensitivity2Txt = New System.Windows.Forms.TextBox
        Me.label9 = New System.Windows.Forms.Label
        Me.groupBox1 = New System.Windows.Forms.GroupBox
        Me.groupBox2.SuspendLayout()
        Me.groupBox4.SuspendLayout()
        Me.groupBox3.SuspendLayout()
        Me.groupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Location = New System.Drawing.Point(6, 183)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(33, 13)
        Me.label5.TabIndex = 9
        Me.label5.Text = "Axes:"
        '
        'axesTxt
        '
        Me.axesTxt.Location = New System.Drawing.Point(68, 180)
        Me.axesTxt.Name = "axesTxt"
        Me.axesTxt.ReadOnly = True
        Me.axesTxt.Size = New System.Drawing.Size(100, 20)
        Me.axesTxt.TabIndex = 8
        '
        'versionTxt
        '
        Me.versionTxt.Location = New System.Drawing.Point(68, 142)
        Me.versionTxt.Name = "versionTxt"
        Me.versionTxt.ReadOnly = True
        Me.versionTxt.Size = New System.Drawing.Size(100, 20)
        Me.versionTxt.TabIndex = 7
        '
        'serialTxt
        '
        Me.serialTxt.Location = New System.Drawing.Point(68, 105)
        Me.serialTxt.Name = "serialTxt"
        Me.serialTxt.ReadOnly = True
        Me.serialTxt.Size = New System.Drawing.Size(100, 20)
        Me.serialTxt.TabIndex = 6
        '
        'nameTxt
        '
        Me.nameTxt.Location = New System.Drawing.Point(68, 69)
        Me.nameTxt.Name = "nameTxt"
        Me.nameTxt.ReadOnly = True
        Me.nameTxt.Size = New System.Drawing.Size(100, 20)
        Me.nameTxt.TabIndex = 5
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Location = New System.Drawing.Point(6, 20)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(38, 13)
        Me.label6.TabIndex = 0
        Me.label6.Text = "Axis 1:"
        '
        'attachedTxt
        '
        Me.attachedTxt.Location = New System.Drawing.Point(68, 32)
        Me.attachedTxt.Name = "attachedTxt"
        Me.attachedTxt.ReadOnly = True
        Me.attachedTxt.Size = New System.Drawing.Size(100, 20)
        Me.attachedTxt.TabIndex = 4
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Location = New System.Drawing.Point(6, 145)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(45, 13)
        Me.label4.TabIndex = 3
        Me.label4.Text = "Version:"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(6, 108)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(56, 13)
        Me.label3.TabIndex = 2
        Me.label3.Text = "Serial No.:"
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(6, 72)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(38, 13)
        Me.label2.TabIndex = 1
        Me.label2.Text = "Name:"
        '
        'sensitivity1Txt
        '
        Me.sensitivity1Txt.Location = New System.Drawing.Point(50, 15)
        Me.sensitivity1Txt.Name = "sensitivity1Txt"
        Me.sensitivity1Txt.Size = New System.Drawing.Size(100, 20)
        Me.sensitivity1Txt.TabIndex = 1
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(6, 35)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(53, 13)
        Me.label1.TabIndex = 0
        Me.label1.Text = "Attached:"
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Location = New System.Drawing.Point(6, 53)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(38, 13)
        Me.label8.TabIndex = 2
        Me.label8.Text = "Axis 2:"
        '
        'acceleration3Txt
        '
        Me.acceleration3Txt.Location = New System.Drawing.Point(50, 88)
        Me.acceleration3Txt.Name = "acceleration3Txt"
        Me.acceleration3Txt.ReadOnly = True
        Me.acceleration3Txt.Size = New System.Drawing.Size(100, 20)
        Me.acceleration3Txt.TabIndex = 7
        '
        'acceleration2Txt
        '
        Me.acceleration2Txt.Location = New System.Drawing.Point(50, 56)
        Me.acceleration2Txt.Name = "acceleration2Txt"
        Me.acceleration2Txt.ReadOnly = True
        Me.acceleration2Txt.Size = New System.Drawing.Size(100, 20)
        Me.acceleration2Txt.TabIndex = 6
        '
        'label11
        '
        Me.label11.AutoSize = True
        Me.label11.Location = New System.Drawing.Point(6, 91)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(38, 13)
        Me.label11.TabIndex = 5
        Me.label11.Text = "Axis 3:"
        '
        'sensitivity3Txt
        '
        Me.sensitivity3Txt.Location = New System.Drawing.Point(50, 86)
        Me.sensitivity3Txt.Name = "sensitivity3Txt"
        Me.sensitivity3Txt.Size = New System.Drawing.Size(100, 20)
        Me.sensitivity3Txt.TabIndex = 5
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.groupBox4)
        Me.groupBox2.Controls.Add(Me.groupBox3)
        Me.groupBox2.Location = New System.Drawing.Point(287, -1)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(281, 269)
        Me.groupBox2.TabIndex = 5
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Accelerometer Data"
        '
        'groupBox4
        '
        Me.groupBox4.Controls.Add(Me.acceleration3Txt)
        Me.groupBox4.Controls.Add(Me.acceleration2Txt)
        Me.groupBox4.Controls.Add(Me.label11)
        Me.groupBox4.Controls.Add(Me.label10)
        Me.groupBox4.Controls.Add(Me.label7)
        Me.groupBox4.Controls.Add(Me.acceleration1Txt)
        Me.groupBox4.Location = New System.Drawing.Point(9, 140)
        Me.groupBox4.Name = "groupBox4"
        Me.groupBox4.Size = New System.Drawing.Size(266, 123)
        Me.groupBox4.TabIndex = 5
        Me.groupBox4.TabStop = False
        Me.groupBox4.Text = "Acceleration Data"
        '
        'label10
        '
        Me.label10.AutoSize = True
        Me.label10.Location = New System.Drawing.Point(6, 59)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(38, 13)
        Me.label10.TabIndex = 4
        Me.label10.Text = "Axis 2:"
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Location = New System.Drawing.Point(6, 25)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(38, 13)
        Me.label7.TabIndex = 3
        Me.label7.Text = "Axis 1:"
        '
        'acceleration1Txt
        '
        Me.acceleration1Txt.Location = New System.Drawing.Point(50, 22)
        Me.acceleration1Txt.Name = "acceleration1Txt"
        Me.acceleration1Txt.ReadOnly = True
        Me.acceleration1Txt.Size = New System.Drawing.Size(100, 20)
        Me.acceleration1Txt.TabIndex = 2
        '
        'groupBox3
        '
        Me.groupBox3.Controls.Add(Me.sensitivity3Txt)
        Me.groupBox3.Controls.Add(Me.sensitivity2Txt)
        Me.groupBox3.Controls.Add(Me.label9)
        Me.groupBox3.Controls.Add(Me.label8)
        Me.groupBox3.Controls.Add(Me.label6)
        Me.groupBox3.Controls.Add(Me.sensitivity1Txt)
        Me.groupBox3.Location = New System.Drawing.Point(9, 19)
        Me.groupBox3.Name = "groupBox3"
        Me.groupBox3.Size = New System.Drawing.Size(266, 117)
        Me.groupBox3.TabIndex = 4
        Me.groupBox3.TabStop = False
        Me.groupBox3.Text = "Sensitivity Settings"
        '
        'sensitivity2Txt
        '
        Me.sensitivity2Txt.Location = New System.Drawing.Point(50, 50)
        Me.sensitivity2Txt.Name = "sensitivity2Txt"
        Me.sensitivity2Txt.Size = New System.Drawing.Size(100, 20)
        Me.sensitivity2Txt.TabIndex = 4
        '
        'label9
        '
        Me.label9.AutoSize = True
        Me.label9.Location = New System.Drawing.Point(6, 89)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(38, 13)
        Me.label9.TabIndex = 3
        Me.label9.Text = "Axis 3:"
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.label5)
        Me.groupBox1.Controls.Add(Me.axesTxt)
        Me.groupBox1.Controls.Add(Me.versionTxt)
        Me.groupBox1.Controls.Add(Me.serialTxt)
        Me.groupBox1.Controls.Add(Me.nameTxt)
        Me.groupBox1.Controls.Add(Me.attachedTxt)
        Me.groupBox1.Controls.Add(Me.label4)
        Me.groupBox1.Controls.Add(Me.label3)
        Me.groupBox1.Controls.Add(Me.label2)
        Me.groupBox1.Controls.Add(Me.label1)
        Me.groupBox1.Location = New System.Drawing.Point(7, -1)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(268, 269)
        Me.groupBox1.TabIndex = 4
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Accelerometer Info"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(574, 276)
        Me.Controls.Add(Me.groupBox2)
        Me.Controls.Add(Me.groupBox1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox4.ResumeLayout(False)
        Me.groupBox4.PerformLayout()
        Me.groupBox3.ResumeLayout(False)
        Me.groupBox3.PerformLayout()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents axesTxt As System.Windows.Forms.TextBox
    Private WithEvents versionTxt As System.Windows.Forms.TextBox
    Private WithEvents serialTxt As System.Windows.Forms.TextBox
    Private WithEvents nameTxt As System.Windows.Forms.TextBox
    Private WithEvents label6 As System.Windows.Forms.Label
    Private WithEvents attachedTxt As System.Windows.Forms.TextBox
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents sensitivity1Txt As System.Windows.Forms.TextBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents acceleration3Txt As System.Windows.Forms.TextBox
    Private WithEvents acceleration2Txt As System.Windows.Forms.TextBox
    Private WithEvents label11 As System.Windows.Forms.Label
    Private WithEvents sensitivity3Txt As System.Windows.Forms.TextBox
    Private WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents groupBox4 As System.Windows.Forms.GroupBox
    Private WithEvents label10 As System.Windows.Forms.Label
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents acceleration1Txt As System.Windows.Forms.TextBox
    Private WithEvents groupBox3 As System.Windows.Forms.GroupBox
    Private WithEvents sensitivity2Txt As System.Windows.Forms.TextBox
    Private WithEvents label9 As System.Windows.Forms.Label
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox

End Class
