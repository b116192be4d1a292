<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Phase_current_form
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
        Me.bt_accept = New System.Windows.Forms.Button()
        Me.bt_Cancel = New System.Windows.Forms.Button()
        Me.t_Motor_Amp = New System.Windows.Forms.TextBox()
        Me.lb_A = New System.Windows.Forms.Label()
        Me.lb_Motor_current = New System.Windows.Forms.Label()
        Me.lb_IM_Mag = New System.Windows.Forms.Label()
        Me.t_IM_Mag = New System.Windows.Forms.TextBox()
        Me.lb_A_2 = New System.Windows.Forms.Label()
        Me.lb_A_3 = New System.Windows.Forms.Label()
        Me.lb_Curr_100 = New System.Windows.Forms.Label()
        Me.t_Curr_100 = New System.Windows.Forms.TextBox()
        Me.lb_Des_Torque = New System.Windows.Forms.Label()
        Me.t_Des_Torque = New System.Windows.Forms.TextBox()
        Me.lb_perc_5 = New System.Windows.Forms.Label()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.lb_Phase_Current = New System.Windows.Forms.Label()
        Me.lb_A_6 = New System.Windows.Forms.Label()
        Me.t_Phase_Current = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'bt_accept
        '
        Me.bt_accept.Location = New System.Drawing.Point(197, 191)
        Me.bt_accept.Name = "bt_accept"
        Me.bt_accept.Size = New System.Drawing.Size(75, 23)
        Me.bt_accept.TabIndex = 3
        Me.bt_accept.Text = "&Accept"
        Me.bt_accept.UseVisualStyleBackColor = True
        '
        'bt_Cancel
        '
        Me.bt_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bt_Cancel.Location = New System.Drawing.Point(12, 192)
        Me.bt_Cancel.Name = "bt_Cancel"
        Me.bt_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.bt_Cancel.TabIndex = 2
        Me.bt_Cancel.Text = "&Cancel"
        Me.bt_Cancel.UseVisualStyleBackColor = True
        '
        't_Motor_Amp
        '
        Me.t_Motor_Amp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_Amp.Location = New System.Drawing.Point(148, 19)
        Me.t_Motor_Amp.MaxLength = 12
        Me.t_Motor_Amp.Name = "t_Motor_Amp"
        Me.t_Motor_Amp.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_Amp.TabIndex = 1
        Me.t_Motor_Amp.Text = "8.5"
        '
        'lb_A
        '
        Me.lb_A.AutoSize = True
        Me.lb_A.Location = New System.Drawing.Point(254, 22)
        Me.lb_A.Name = "lb_A"
        Me.lb_A.Size = New System.Drawing.Size(14, 13)
        Me.lb_A.TabIndex = 22
        Me.lb_A.Text = "A"
        '
        'lb_Motor_current
        '
        Me.lb_Motor_current.AutoSize = True
        Me.lb_Motor_current.Location = New System.Drawing.Point(12, 22)
        Me.lb_Motor_current.Name = "lb_Motor_current"
        Me.lb_Motor_current.Size = New System.Drawing.Size(97, 13)
        Me.lb_Motor_current.TabIndex = 21
        Me.lb_Motor_current.Text = "Motor rated current"
        '
        'lb_IM_Mag
        '
        Me.lb_IM_Mag.AutoSize = True
        Me.lb_IM_Mag.Location = New System.Drawing.Point(12, 42)
        Me.lb_IM_Mag.Name = "lb_IM_Mag"
        Me.lb_IM_Mag.Size = New System.Drawing.Size(131, 13)
        Me.lb_IM_Mag.TabIndex = 26
        Me.lb_IM_Mag.Text = "Motor Magnetizing Current"
        '
        't_IM_Mag
        '
        Me.t_IM_Mag.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_IM_Mag.Location = New System.Drawing.Point(148, 39)
        Me.t_IM_Mag.MaxLength = 12
        Me.t_IM_Mag.Name = "t_IM_Mag"
        Me.t_IM_Mag.Size = New System.Drawing.Size(100, 20)
        Me.t_IM_Mag.TabIndex = 2
        Me.t_IM_Mag.Text = "7.2"
        '
        'lb_A_2
        '
        Me.lb_A_2.AutoSize = True
        Me.lb_A_2.Location = New System.Drawing.Point(254, 42)
        Me.lb_A_2.Name = "lb_A_2"
        Me.lb_A_2.Size = New System.Drawing.Size(14, 13)
        Me.lb_A_2.TabIndex = 25
        Me.lb_A_2.Text = "A"
        '
        'lb_A_3
        '
        Me.lb_A_3.AutoSize = True
        Me.lb_A_3.Location = New System.Drawing.Point(254, 68)
        Me.lb_A_3.Name = "lb_A_3"
        Me.lb_A_3.Size = New System.Drawing.Size(14, 13)
        Me.lb_A_3.TabIndex = 29
        Me.lb_A_3.Text = "A"
        '
        'lb_Curr_100
        '
        Me.lb_Curr_100.AutoSize = True
        Me.lb_Curr_100.Location = New System.Drawing.Point(12, 68)
        Me.lb_Curr_100.Name = "lb_Curr_100"
        Me.lb_Curr_100.Size = New System.Drawing.Size(130, 13)
        Me.lb_Curr_100.TabIndex = 28
        Me.lb_Curr_100.Text = "Torque Current 100% load"
        '
        't_Curr_100
        '
        Me.t_Curr_100.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Curr_100.Location = New System.Drawing.Point(148, 65)
        Me.t_Curr_100.Name = "t_Curr_100"
        Me.t_Curr_100.ReadOnly = True
        Me.t_Curr_100.Size = New System.Drawing.Size(100, 20)
        Me.t_Curr_100.TabIndex = 3
        Me.t_Curr_100.Text = "12.47"
        '
        'lb_Des_Torque
        '
        Me.lb_Des_Torque.AutoSize = True
        Me.lb_Des_Torque.Location = New System.Drawing.Point(12, 103)
        Me.lb_Des_Torque.Name = "lb_Des_Torque"
        Me.lb_Des_Torque.Size = New System.Drawing.Size(80, 13)
        Me.lb_Des_Torque.TabIndex = 32
        Me.lb_Des_Torque.Text = "Desired Torque"
        '
        't_Des_Torque
        '
        Me.t_Des_Torque.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Des_Torque.Location = New System.Drawing.Point(148, 100)
        Me.t_Des_Torque.MaxLength = 12
        Me.t_Des_Torque.Name = "t_Des_Torque"
        Me.t_Des_Torque.Size = New System.Drawing.Size(100, 20)
        Me.t_Des_Torque.TabIndex = 4
        Me.t_Des_Torque.Text = "150"
        '
        'lb_perc_5
        '
        Me.lb_perc_5.AutoSize = True
        Me.lb_perc_5.Location = New System.Drawing.Point(254, 103)
        Me.lb_perc_5.Name = "lb_perc_5"
        Me.lb_perc_5.Size = New System.Drawing.Size(15, 13)
        Me.lb_perc_5.TabIndex = 31
        Me.lb_perc_5.Text = "%"
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 5
        Me.LineShape1.X2 = 273
        Me.LineShape1.Y1 = 130
        Me.LineShape1.Y2 = 130
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(284, 224)
        Me.ShapeContainer1.TabIndex = 34
        Me.ShapeContainer1.TabStop = False
        '
        'lb_Phase_Current
        '
        Me.lb_Phase_Current.Location = New System.Drawing.Point(12, 147)
        Me.lb_Phase_Current.Name = "lb_Phase_Current"
        Me.lb_Phase_Current.Size = New System.Drawing.Size(130, 42)
        Me.lb_Phase_Current.TabIndex = 10320
        Me.lb_Phase_Current.Text = "Phase current at " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "desired torque"
        '
        'lb_A_6
        '
        Me.lb_A_6.AutoSize = True
        Me.lb_A_6.Location = New System.Drawing.Point(254, 147)
        Me.lb_A_6.Name = "lb_A_6"
        Me.lb_A_6.Size = New System.Drawing.Size(14, 13)
        Me.lb_A_6.TabIndex = 10319
        Me.lb_A_6.Text = "A"
        '
        't_Phase_Current
        '
        Me.t_Phase_Current.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_Phase_Current.Location = New System.Drawing.Point(148, 144)
        Me.t_Phase_Current.Name = "t_Phase_Current"
        Me.t_Phase_Current.ReadOnly = True
        Me.t_Phase_Current.Size = New System.Drawing.Size(100, 20)
        Me.t_Phase_Current.TabIndex = 5
        Me.t_Phase_Current.Text = "10"
        '
        'Phase_current_form
        '
        Me.AcceptButton = Me.bt_accept
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.bt_Cancel
        Me.ClientSize = New System.Drawing.Size(284, 224)
        Me.Controls.Add(Me.lb_Phase_Current)
        Me.Controls.Add(Me.lb_A_6)
        Me.Controls.Add(Me.t_Phase_Current)
        Me.Controls.Add(Me.lb_Des_Torque)
        Me.Controls.Add(Me.t_Des_Torque)
        Me.Controls.Add(Me.lb_perc_5)
        Me.Controls.Add(Me.lb_A_3)
        Me.Controls.Add(Me.lb_Curr_100)
        Me.Controls.Add(Me.t_Curr_100)
        Me.Controls.Add(Me.lb_IM_Mag)
        Me.Controls.Add(Me.t_IM_Mag)
        Me.Controls.Add(Me.lb_A_2)
        Me.Controls.Add(Me.t_Motor_Amp)
        Me.Controls.Add(Me.lb_A)
        Me.Controls.Add(Me.lb_Motor_current)
        Me.Controls.Add(Me.bt_accept)
        Me.Controls.Add(Me.bt_Cancel)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "Phase_current_form"
        Me.Text = "Phase current calculation tool"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bt_accept As System.Windows.Forms.Button
    Friend WithEvents bt_Cancel As System.Windows.Forms.Button
    Friend WithEvents t_Motor_Amp As System.Windows.Forms.TextBox
    Friend WithEvents lb_A As System.Windows.Forms.Label
    Friend WithEvents lb_Motor_current As System.Windows.Forms.Label
    Friend WithEvents lb_IM_Mag As System.Windows.Forms.Label
    Friend WithEvents t_IM_Mag As System.Windows.Forms.TextBox
    Friend WithEvents lb_A_2 As System.Windows.Forms.Label
    Friend WithEvents lb_A_3 As System.Windows.Forms.Label
    Friend WithEvents lb_Curr_100 As System.Windows.Forms.Label
    Friend WithEvents t_Curr_100 As System.Windows.Forms.TextBox
    Friend WithEvents lb_Des_Torque As System.Windows.Forms.Label
    Friend WithEvents t_Des_Torque As System.Windows.Forms.TextBox
    Friend WithEvents lb_perc_5 As System.Windows.Forms.Label
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lb_Phase_Current As System.Windows.Forms.Label
    Friend WithEvents lb_A_6 As System.Windows.Forms.Label
    Friend WithEvents t_Phase_Current As System.Windows.Forms.TextBox
End Class
