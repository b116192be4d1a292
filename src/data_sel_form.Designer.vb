<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class data_sel_form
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
        Me.Motor_group = New System.Windows.Forms.GroupBox()
        Me.cb_type = New System.Windows.Forms.ComboBox()
        Me.cb_manu = New System.Windows.Forms.ComboBox()
        Me.t_Motor_Cos_phi = New System.Windows.Forms.TextBox()
        Me.t_Motor_Eff = New System.Windows.Forms.TextBox()
        Me.t_Motor_Volt = New System.Windows.Forms.TextBox()
        Me.t_Motor_speed = New System.Windows.Forms.TextBox()
        Me.t_Motor_Amp = New System.Windows.Forms.TextBox()
        Me.t_Motor_inertia = New System.Windows.Forms.TextBox()
        Me.t_Motor_Cap = New System.Windows.Forms.TextBox()
        Me.lb_V = New System.Windows.Forms.Label()
        Me.lb_Motor_Eff = New System.Windows.Forms.Label()
        Me.lb_Motor_Cos_phi = New System.Windows.Forms.Label()
        Me.lb_rpm = New System.Windows.Forms.Label()
        Me.lb_Motor_Voltage = New System.Windows.Forms.Label()
        Me.lb_kgm2 = New System.Windows.Forms.Label()
        Me.lb_A = New System.Windows.Forms.Label()
        Me.lb_Motor_speed = New System.Windows.Forms.Label()
        Me.lb_kW = New System.Windows.Forms.Label()
        Me.lb_Motor_inertia = New System.Windows.Forms.Label()
        Me.lb_type = New System.Windows.Forms.Label()
        Me.lb_Motor_current = New System.Windows.Forms.Label()
        Me.lb_manu = New System.Windows.Forms.Label()
        Me.lb_motor_type = New System.Windows.Forms.Label()
        Me.lb_Motor_Cap = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.data_group = New System.Windows.Forms.GroupBox()
        Me.dg_sheaves = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lb_fam = New System.Windows.Forms.Label()
        Me.cb_fam = New System.Windows.Forms.ComboBox()
        Me.Motor_group.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.data_group.SuspendLayout()
        CType(Me.dg_sheaves, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Motor_group
        '
        Me.Motor_group.Controls.Add(Me.cb_type)
        Me.Motor_group.Controls.Add(Me.cb_manu)
        Me.Motor_group.Controls.Add(Me.t_Motor_Cos_phi)
        Me.Motor_group.Controls.Add(Me.t_Motor_Eff)
        Me.Motor_group.Controls.Add(Me.t_Motor_Volt)
        Me.Motor_group.Controls.Add(Me.t_Motor_speed)
        Me.Motor_group.Controls.Add(Me.t_Motor_Amp)
        Me.Motor_group.Controls.Add(Me.t_Motor_inertia)
        Me.Motor_group.Controls.Add(Me.t_Motor_Cap)
        Me.Motor_group.Controls.Add(Me.lb_V)
        Me.Motor_group.Controls.Add(Me.lb_Motor_Eff)
        Me.Motor_group.Controls.Add(Me.lb_Motor_Cos_phi)
        Me.Motor_group.Controls.Add(Me.lb_rpm)
        Me.Motor_group.Controls.Add(Me.lb_Motor_Voltage)
        Me.Motor_group.Controls.Add(Me.lb_kgm2)
        Me.Motor_group.Controls.Add(Me.lb_A)
        Me.Motor_group.Controls.Add(Me.lb_Motor_speed)
        Me.Motor_group.Controls.Add(Me.lb_kW)
        Me.Motor_group.Controls.Add(Me.lb_Motor_inertia)
        Me.Motor_group.Controls.Add(Me.lb_type)
        Me.Motor_group.Controls.Add(Me.lb_Motor_current)
        Me.Motor_group.Controls.Add(Me.lb_manu)
        Me.Motor_group.Controls.Add(Me.lb_motor_type)
        Me.Motor_group.Controls.Add(Me.lb_Motor_Cap)
        Me.Motor_group.Location = New System.Drawing.Point(12, 12)
        Me.Motor_group.Name = "Motor_group"
        Me.Motor_group.Size = New System.Drawing.Size(286, 271)
        Me.Motor_group.TabIndex = 1
        Me.Motor_group.TabStop = False
        Me.Motor_group.Text = "Motor Characteristics"
        '
        'cb_type
        '
        Me.cb_type.FormattingEnabled = True
        Me.cb_type.Location = New System.Drawing.Point(159, 59)
        Me.cb_type.Name = "cb_type"
        Me.cb_type.Size = New System.Drawing.Size(121, 21)
        Me.cb_type.TabIndex = 10319
        '
        'cb_manu
        '
        Me.cb_manu.FormattingEnabled = True
        Me.cb_manu.Location = New System.Drawing.Point(159, 38)
        Me.cb_manu.Name = "cb_manu"
        Me.cb_manu.Size = New System.Drawing.Size(121, 21)
        Me.cb_manu.TabIndex = 10319
        '
        't_Motor_Cos_phi
        '
        Me.t_Motor_Cos_phi.BackColor = System.Drawing.SystemColors.Window
        Me.t_Motor_Cos_phi.Location = New System.Drawing.Point(139, 185)
        Me.t_Motor_Cos_phi.Name = "t_Motor_Cos_phi"
        Me.t_Motor_Cos_phi.ReadOnly = True
        Me.t_Motor_Cos_phi.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_Cos_phi.TabIndex = 21
        Me.t_Motor_Cos_phi.TabStop = False
        '
        't_Motor_Eff
        '
        Me.t_Motor_Eff.BackColor = System.Drawing.SystemColors.Window
        Me.t_Motor_Eff.Location = New System.Drawing.Point(139, 225)
        Me.t_Motor_Eff.Name = "t_Motor_Eff"
        Me.t_Motor_Eff.ReadOnly = True
        Me.t_Motor_Eff.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_Eff.TabIndex = 23
        Me.t_Motor_Eff.TabStop = False
        '
        't_Motor_Volt
        '
        Me.t_Motor_Volt.BackColor = System.Drawing.SystemColors.Window
        Me.t_Motor_Volt.Location = New System.Drawing.Point(139, 145)
        Me.t_Motor_Volt.Name = "t_Motor_Volt"
        Me.t_Motor_Volt.ReadOnly = True
        Me.t_Motor_Volt.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_Volt.TabIndex = 19
        Me.t_Motor_Volt.TabStop = False
        '
        't_Motor_speed
        '
        Me.t_Motor_speed.BackColor = System.Drawing.SystemColors.Window
        Me.t_Motor_speed.Location = New System.Drawing.Point(139, 245)
        Me.t_Motor_speed.Name = "t_Motor_speed"
        Me.t_Motor_speed.ReadOnly = True
        Me.t_Motor_speed.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_speed.TabIndex = 24
        Me.t_Motor_speed.TabStop = False
        '
        't_Motor_Amp
        '
        Me.t_Motor_Amp.BackColor = System.Drawing.SystemColors.Window
        Me.t_Motor_Amp.Location = New System.Drawing.Point(139, 165)
        Me.t_Motor_Amp.Name = "t_Motor_Amp"
        Me.t_Motor_Amp.ReadOnly = True
        Me.t_Motor_Amp.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_Amp.TabIndex = 20
        Me.t_Motor_Amp.TabStop = False
        '
        't_Motor_inertia
        '
        Me.t_Motor_inertia.BackColor = System.Drawing.SystemColors.Window
        Me.t_Motor_inertia.Location = New System.Drawing.Point(139, 205)
        Me.t_Motor_inertia.Name = "t_Motor_inertia"
        Me.t_Motor_inertia.ReadOnly = True
        Me.t_Motor_inertia.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_inertia.TabIndex = 22
        Me.t_Motor_inertia.TabStop = False
        '
        't_Motor_Cap
        '
        Me.t_Motor_Cap.BackColor = System.Drawing.SystemColors.Window
        Me.t_Motor_Cap.Location = New System.Drawing.Point(139, 125)
        Me.t_Motor_Cap.Name = "t_Motor_Cap"
        Me.t_Motor_Cap.ReadOnly = True
        Me.t_Motor_Cap.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_Cap.TabIndex = 10318
        Me.t_Motor_Cap.TabStop = False
        '
        'lb_V
        '
        Me.lb_V.AutoSize = True
        Me.lb_V.Location = New System.Drawing.Point(245, 148)
        Me.lb_V.Name = "lb_V"
        Me.lb_V.Size = New System.Drawing.Size(14, 13)
        Me.lb_V.TabIndex = 1
        Me.lb_V.Text = "V"
        '
        'lb_Motor_Eff
        '
        Me.lb_Motor_Eff.AutoSize = True
        Me.lb_Motor_Eff.Location = New System.Drawing.Point(3, 228)
        Me.lb_Motor_Eff.Name = "lb_Motor_Eff"
        Me.lb_Motor_Eff.Size = New System.Drawing.Size(82, 13)
        Me.lb_Motor_Eff.TabIndex = 1
        Me.lb_Motor_Eff.Text = "Motor efficiency"
        '
        'lb_Motor_Cos_phi
        '
        Me.lb_Motor_Cos_phi.AutoSize = True
        Me.lb_Motor_Cos_phi.Location = New System.Drawing.Point(3, 188)
        Me.lb_Motor_Cos_phi.Name = "lb_Motor_Cos_phi"
        Me.lb_Motor_Cos_phi.Size = New System.Drawing.Size(71, 13)
        Me.lb_Motor_Cos_phi.TabIndex = 1
        Me.lb_Motor_Cos_phi.Text = "Motor cos phi"
        '
        'lb_rpm
        '
        Me.lb_rpm.AutoSize = True
        Me.lb_rpm.Location = New System.Drawing.Point(245, 248)
        Me.lb_rpm.Name = "lb_rpm"
        Me.lb_rpm.Size = New System.Drawing.Size(24, 13)
        Me.lb_rpm.TabIndex = 1
        Me.lb_rpm.Text = "rpm"
        '
        'lb_Motor_Voltage
        '
        Me.lb_Motor_Voltage.AutoSize = True
        Me.lb_Motor_Voltage.Location = New System.Drawing.Point(3, 148)
        Me.lb_Motor_Voltage.Name = "lb_Motor_Voltage"
        Me.lb_Motor_Voltage.Size = New System.Drawing.Size(99, 13)
        Me.lb_Motor_Voltage.TabIndex = 1
        Me.lb_Motor_Voltage.Text = "Motor rated voltage"
        '
        'lb_kgm2
        '
        Me.lb_kgm2.AutoSize = True
        Me.lb_kgm2.Location = New System.Drawing.Point(245, 208)
        Me.lb_kgm2.Name = "lb_kgm2"
        Me.lb_kgm2.Size = New System.Drawing.Size(33, 13)
        Me.lb_kgm2.TabIndex = 1
        Me.lb_kgm2.Text = "kgm2"
        '
        'lb_A
        '
        Me.lb_A.AutoSize = True
        Me.lb_A.Location = New System.Drawing.Point(245, 168)
        Me.lb_A.Name = "lb_A"
        Me.lb_A.Size = New System.Drawing.Size(14, 13)
        Me.lb_A.TabIndex = 1
        Me.lb_A.Text = "A"
        '
        'lb_Motor_speed
        '
        Me.lb_Motor_speed.AutoSize = True
        Me.lb_Motor_speed.Location = New System.Drawing.Point(3, 248)
        Me.lb_Motor_speed.Name = "lb_Motor_speed"
        Me.lb_Motor_speed.Size = New System.Drawing.Size(93, 13)
        Me.lb_Motor_speed.TabIndex = 1
        Me.lb_Motor_speed.Text = "Motor rated speed"
        '
        'lb_kW
        '
        Me.lb_kW.AutoSize = True
        Me.lb_kW.Location = New System.Drawing.Point(245, 128)
        Me.lb_kW.Name = "lb_kW"
        Me.lb_kW.Size = New System.Drawing.Size(24, 13)
        Me.lb_kW.TabIndex = 1
        Me.lb_kW.Text = "kW"
        '
        'lb_Motor_inertia
        '
        Me.lb_Motor_inertia.AutoSize = True
        Me.lb_Motor_inertia.Location = New System.Drawing.Point(3, 208)
        Me.lb_Motor_inertia.Name = "lb_Motor_inertia"
        Me.lb_Motor_inertia.Size = New System.Drawing.Size(65, 13)
        Me.lb_Motor_inertia.TabIndex = 1
        Me.lb_Motor_inertia.Text = "Motor inertia"
        '
        'lb_type
        '
        Me.lb_type.AutoSize = True
        Me.lb_type.Location = New System.Drawing.Point(5, 62)
        Me.lb_type.Name = "lb_type"
        Me.lb_type.Size = New System.Drawing.Size(64, 13)
        Me.lb_type.TabIndex = 1
        Me.lb_type.Text = "Motor Type:"
        '
        'lb_Motor_current
        '
        Me.lb_Motor_current.AutoSize = True
        Me.lb_Motor_current.Location = New System.Drawing.Point(3, 168)
        Me.lb_Motor_current.Name = "lb_Motor_current"
        Me.lb_Motor_current.Size = New System.Drawing.Size(97, 13)
        Me.lb_Motor_current.TabIndex = 1
        Me.lb_Motor_current.Text = "Motor rated current"
        '
        'lb_manu
        '
        Me.lb_manu.AutoSize = True
        Me.lb_manu.Location = New System.Drawing.Point(5, 41)
        Me.lb_manu.Name = "lb_manu"
        Me.lb_manu.Size = New System.Drawing.Size(73, 13)
        Me.lb_manu.TabIndex = 1
        Me.lb_manu.Text = "Manufacturer:"
        '
        'lb_motor_type
        '
        Me.lb_motor_type.AutoSize = True
        Me.lb_motor_type.Location = New System.Drawing.Point(3, 100)
        Me.lb_motor_type.Name = "lb_motor_type"
        Me.lb_motor_type.Size = New System.Drawing.Size(10, 13)
        Me.lb_motor_type.TabIndex = 1
        Me.lb_motor_type.Text = "-"
        '
        'lb_Motor_Cap
        '
        Me.lb_Motor_Cap.AutoSize = True
        Me.lb_Motor_Cap.Location = New System.Drawing.Point(3, 128)
        Me.lb_Motor_Cap.Name = "lb_Motor_Cap"
        Me.lb_Motor_Cap.Size = New System.Drawing.Size(77, 13)
        Me.lb_Motor_Cap.TabIndex = 1
        Me.lb_Motor_Cap.Text = "Motor capacity"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(164, 297)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 2
        Me.OK_Button.Text = "Accept"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 3
        Me.Cancel_Button.Text = "Cancel"
        '
        'data_group
        '
        Me.data_group.Controls.Add(Me.dg_sheaves)
        Me.data_group.Controls.Add(Me.lb_fam)
        Me.data_group.Controls.Add(Me.cb_fam)
        Me.data_group.Location = New System.Drawing.Point(12, 12)
        Me.data_group.Name = "data_group"
        Me.data_group.Size = New System.Drawing.Size(286, 271)
        Me.data_group.TabIndex = 3
        Me.data_group.TabStop = False
        Me.data_group.Text = "Input data"
        '
        'dg_sheaves
        '
        Me.dg_sheaves.AllowUserToAddRows = False
        Me.dg_sheaves.AllowUserToDeleteRows = False
        Me.dg_sheaves.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg_sheaves.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.dg_sheaves.Location = New System.Drawing.Point(6, 78)
        Me.dg_sheaves.Name = "dg_sheaves"
        Me.dg_sheaves.ReadOnly = True
        Me.dg_sheaves.Size = New System.Drawing.Size(264, 183)
        Me.dg_sheaves.TabIndex = 3
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Diameter (mm)"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Inertia (kgm^2)"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'lb_fam
        '
        Me.lb_fam.AutoSize = True
        Me.lb_fam.Location = New System.Drawing.Point(5, 37)
        Me.lb_fam.Name = "lb_fam"
        Me.lb_fam.Size = New System.Drawing.Size(66, 13)
        Me.lb_fam.TabIndex = 1
        Me.lb_fam.Text = "Select family"
        '
        'cb_fam
        '
        Me.cb_fam.FormattingEnabled = True
        Me.cb_fam.Location = New System.Drawing.Point(139, 34)
        Me.cb_fam.Name = "cb_fam"
        Me.cb_fam.Size = New System.Drawing.Size(131, 21)
        Me.cb_fam.TabIndex = 0
        '
        'data_sel_form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(322, 338)
        Me.Controls.Add(Me.data_group)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Motor_group)
        Me.Name = "data_sel_form"
        Me.Text = "External data selection"
        Me.Motor_group.ResumeLayout(False)
        Me.Motor_group.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.data_group.ResumeLayout(False)
        Me.data_group.PerformLayout()
        CType(Me.dg_sheaves, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Motor_group As System.Windows.Forms.GroupBox
    Public WithEvents t_Motor_Cos_phi As System.Windows.Forms.TextBox
    Public WithEvents t_Motor_Eff As System.Windows.Forms.TextBox
    Public WithEvents t_Motor_Volt As System.Windows.Forms.TextBox
    Public WithEvents t_Motor_speed As System.Windows.Forms.TextBox
    Public WithEvents t_Motor_Amp As System.Windows.Forms.TextBox
    Public WithEvents t_Motor_inertia As System.Windows.Forms.TextBox
    Public WithEvents t_Motor_Cap As System.Windows.Forms.TextBox
    Friend WithEvents lb_V As System.Windows.Forms.Label
    Friend WithEvents lb_Motor_Eff As System.Windows.Forms.Label
    Friend WithEvents lb_Motor_Cos_phi As System.Windows.Forms.Label
    Friend WithEvents lb_rpm As System.Windows.Forms.Label
    Friend WithEvents lb_Motor_Voltage As System.Windows.Forms.Label
    Friend WithEvents lb_kgm2 As System.Windows.Forms.Label
    Friend WithEvents lb_A As System.Windows.Forms.Label
    Friend WithEvents lb_Motor_speed As System.Windows.Forms.Label
    Friend WithEvents lb_kW As System.Windows.Forms.Label
    Friend WithEvents lb_Motor_inertia As System.Windows.Forms.Label
    Friend WithEvents lb_Motor_current As System.Windows.Forms.Label
    Friend WithEvents lb_Motor_Cap As System.Windows.Forms.Label
    Friend WithEvents cb_manu As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents lb_manu As System.Windows.Forms.Label
    Friend WithEvents cb_type As System.Windows.Forms.ComboBox
    Friend WithEvents lb_type As System.Windows.Forms.Label
    Friend WithEvents lb_motor_type As System.Windows.Forms.Label
    Friend WithEvents data_group As System.Windows.Forms.GroupBox
    Friend WithEvents lb_fam As System.Windows.Forms.Label
    Friend WithEvents cb_fam As System.Windows.Forms.ComboBox
    Friend WithEvents dg_sheaves As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
