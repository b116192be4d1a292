<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ke_calc_form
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
        Me.bt_Cancel = New System.Windows.Forms.Button()
        Me.bt_accept = New System.Windows.Forms.Button()
        Me.t_Motor_speed = New System.Windows.Forms.TextBox()
        Me.lb_rpm = New System.Windows.Forms.Label()
        Me.lb_Motor_speed = New System.Windows.Forms.Label()
        Me.lb_V_5 = New System.Windows.Forms.Label()
        Me.lb_PM_Back_EMF = New System.Windows.Forms.Label()
        Me.t_PM_Back_EMF = New System.Windows.Forms.TextBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lb_Ke = New System.Windows.Forms.Label()
        Me.lb_V_1k = New System.Windows.Forms.Label()
        Me.t_Ke = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'bt_Cancel
        '
        Me.bt_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bt_Cancel.Location = New System.Drawing.Point(24, 137)
        Me.bt_Cancel.Name = "bt_Cancel"
        Me.bt_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.bt_Cancel.TabIndex = 0
        Me.bt_Cancel.Text = "&Cancel"
        Me.bt_Cancel.UseVisualStyleBackColor = True
        '
        'bt_accept
        '
        Me.bt_accept.Location = New System.Drawing.Point(209, 136)
        Me.bt_accept.Name = "bt_accept"
        Me.bt_accept.Size = New System.Drawing.Size(75, 23)
        Me.bt_accept.TabIndex = 1
        Me.bt_accept.Text = "&Accept"
        Me.bt_accept.UseVisualStyleBackColor = True
        '
        't_Motor_speed
        '
        Me.t_Motor_speed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_speed.Location = New System.Drawing.Point(145, 23)
        Me.t_Motor_speed.MaxLength = 12
        Me.t_Motor_speed.Name = "t_Motor_speed"
        Me.t_Motor_speed.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_speed.TabIndex = 1
        Me.t_Motor_speed.Text = "120"
        '
        'lb_rpm
        '
        Me.lb_rpm.AutoSize = True
        Me.lb_rpm.Location = New System.Drawing.Point(251, 26)
        Me.lb_rpm.Name = "lb_rpm"
        Me.lb_rpm.Size = New System.Drawing.Size(24, 13)
        Me.lb_rpm.TabIndex = 26
        Me.lb_rpm.Text = "rpm"
        '
        'lb_Motor_speed
        '
        Me.lb_Motor_speed.AutoSize = True
        Me.lb_Motor_speed.Location = New System.Drawing.Point(9, 26)
        Me.lb_Motor_speed.Name = "lb_Motor_speed"
        Me.lb_Motor_speed.Size = New System.Drawing.Size(93, 13)
        Me.lb_Motor_speed.TabIndex = 25
        Me.lb_Motor_speed.Text = "Motor rated speed"
        '
        'lb_V_5
        '
        Me.lb_V_5.AutoSize = True
        Me.lb_V_5.Location = New System.Drawing.Point(251, 46)
        Me.lb_V_5.Name = "lb_V_5"
        Me.lb_V_5.Size = New System.Drawing.Size(14, 13)
        Me.lb_V_5.TabIndex = 29
        Me.lb_V_5.Text = "V"
        '
        'lb_PM_Back_EMF
        '
        Me.lb_PM_Back_EMF.AutoSize = True
        Me.lb_PM_Back_EMF.Location = New System.Drawing.Point(9, 46)
        Me.lb_PM_Back_EMF.Name = "lb_PM_Back_EMF"
        Me.lb_PM_Back_EMF.Size = New System.Drawing.Size(87, 13)
        Me.lb_PM_Back_EMF.TabIndex = 28
        Me.lb_PM_Back_EMF.Text = "Motor Back EMF"
        '
        't_PM_Back_EMF
        '
        Me.t_PM_Back_EMF.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_PM_Back_EMF.Location = New System.Drawing.Point(145, 43)
        Me.t_PM_Back_EMF.MaxLength = 12
        Me.t_PM_Back_EMF.Name = "t_PM_Back_EMF"
        Me.t_PM_Back_EMF.Size = New System.Drawing.Size(100, 20)
        Me.t_PM_Back_EMF.TabIndex = 2
        Me.t_PM_Back_EMF.Text = "260"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(311, 169)
        Me.ShapeContainer1.TabIndex = 31
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 7
        Me.LineShape1.X2 = 300
        Me.LineShape1.Y1 = 77
        Me.LineShape1.Y2 = 77
        '
        'lb_Ke
        '
        Me.lb_Ke.AutoSize = True
        Me.lb_Ke.Location = New System.Drawing.Point(9, 94)
        Me.lb_Ke.Name = "lb_Ke"
        Me.lb_Ke.Size = New System.Drawing.Size(79, 13)
        Me.lb_Ke.TabIndex = 10319
        Me.lb_Ke.Text = "Motor Ke value"
        '
        'lb_V_1k
        '
        Me.lb_V_1k.AutoSize = True
        Me.lb_V_1k.Location = New System.Drawing.Point(251, 94)
        Me.lb_V_1k.Name = "lb_V_1k"
        Me.lb_V_1k.Size = New System.Drawing.Size(42, 13)
        Me.lb_V_1k.TabIndex = 10320
        Me.lb_V_1k.Text = "V/krpm"
        '
        't_Ke
        '
        Me.t_Ke.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_Ke.Location = New System.Drawing.Point(145, 91)
        Me.t_Ke.Name = "t_Ke"
        Me.t_Ke.ReadOnly = True
        Me.t_Ke.Size = New System.Drawing.Size(100, 20)
        Me.t_Ke.TabIndex = 10323
        Me.t_Ke.Text = "200"
        '
        'Ke_calc_form
        '
        Me.AcceptButton = Me.bt_accept
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.bt_Cancel
        Me.ClientSize = New System.Drawing.Size(311, 169)
        Me.Controls.Add(Me.lb_Ke)
        Me.Controls.Add(Me.lb_V_1k)
        Me.Controls.Add(Me.t_Ke)
        Me.Controls.Add(Me.lb_V_5)
        Me.Controls.Add(Me.lb_PM_Back_EMF)
        Me.Controls.Add(Me.t_PM_Back_EMF)
        Me.Controls.Add(Me.t_Motor_speed)
        Me.Controls.Add(Me.lb_rpm)
        Me.Controls.Add(Me.lb_Motor_speed)
        Me.Controls.Add(Me.bt_accept)
        Me.Controls.Add(Me.bt_Cancel)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "Ke_calc_form"
        Me.Text = "Ke calculation tool"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bt_Cancel As System.Windows.Forms.Button
    Friend WithEvents bt_accept As System.Windows.Forms.Button
    Friend WithEvents t_Motor_speed As System.Windows.Forms.TextBox
    Friend WithEvents lb_rpm As System.Windows.Forms.Label
    Friend WithEvents lb_Motor_speed As System.Windows.Forms.Label
    Friend WithEvents lb_V_5 As System.Windows.Forms.Label
    Friend WithEvents lb_PM_Back_EMF As System.Windows.Forms.Label
    Friend WithEvents t_PM_Back_EMF As System.Windows.Forms.TextBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lb_Ke As System.Windows.Forms.Label
    Friend WithEvents lb_V_1k As System.Windows.Forms.Label
    Friend WithEvents t_Ke As System.Windows.Forms.TextBox
End Class
