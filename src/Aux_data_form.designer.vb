<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Aux_data_form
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.Motor_Tab = New System.Windows.Forms.TabPage
        Me.DG_motors = New System.Windows.Forms.DataGridView
        Me.Brand = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Model = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.IM = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Motor_Cap = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Motor_volt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Motor_current = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cos_phi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Motor_inertia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Motor_eff = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Motor_speed = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bt_motor_save = New System.Windows.Forms.Button
        Me.Op_PMSM = New System.Windows.Forms.RadioButton
        Me.Op_IM = New System.Windows.Forms.RadioButton
        Me.t_Motor_Cos_phi = New System.Windows.Forms.TextBox
        Me.t_Motor_Eff = New System.Windows.Forms.TextBox
        Me.t_type = New System.Windows.Forms.TextBox
        Me.t_Motor_Volt = New System.Windows.Forms.TextBox
        Me.t_Motor_speed = New System.Windows.Forms.TextBox
        Me.t_Motor_Amp = New System.Windows.Forms.TextBox
        Me.t_Motor_inertia = New System.Windows.Forms.TextBox
        Me.t_brand = New System.Windows.Forms.TextBox
        Me.t_Motor_Cap = New System.Windows.Forms.TextBox
        Me.lb_V = New System.Windows.Forms.Label
        Me.lb_Motor_Eff = New System.Windows.Forms.Label
        Me.lb_Motor_Cos_phi = New System.Windows.Forms.Label
        Me.lb_rpm = New System.Windows.Forms.Label
        Me.lb_type = New System.Windows.Forms.Label
        Me.lb_Motor_Voltage = New System.Windows.Forms.Label
        Me.lb_kgm2 = New System.Windows.Forms.Label
        Me.lb_A = New System.Windows.Forms.Label
        Me.lb_Motor_speed = New System.Windows.Forms.Label
        Me.lb_kW = New System.Windows.Forms.Label
        Me.lb_Motor_inertia = New System.Windows.Forms.Label
        Me.lb_Motor_current = New System.Windows.Forms.Label
        Me.lb_brand = New System.Windows.Forms.Label
        Me.lb_Motor_Cap = New System.Windows.Forms.Label
        Me.Rope_tab = New System.Windows.Forms.TabPage
        Me.Edit_group = New System.Windows.Forms.GroupBox
        Me.bt_delete = New System.Windows.Forms.Button
        Me.dg_ropes = New System.Windows.Forms.DataGridView
        Me.Diameter = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Weight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cb_group_sel = New System.Windows.Forms.ComboBox
        Me.Add_group = New System.Windows.Forms.GroupBox
        Me.bt_add = New System.Windows.Forms.Button
        Me.t_add = New System.Windows.Forms.TextBox
        Me.Sheave_tab = New System.Windows.Forms.TabPage
        Me.Edit_sh_group = New System.Windows.Forms.GroupBox
        Me.bt_sh_delete = New System.Windows.Forms.Button
        Me.dg_sheaves = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cb_sh_group_sel = New System.Windows.Forms.ComboBox
        Me.add_sh_group = New System.Windows.Forms.GroupBox
        Me.bt_sh_add = New System.Windows.Forms.Button
        Me.t_sh_add = New System.Windows.Forms.TextBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.Motor_Tab.SuspendLayout()
        CType(Me.DG_motors, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Rope_tab.SuspendLayout()
        Me.Edit_group.SuspendLayout()
        CType(Me.dg_ropes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_group.SuspendLayout()
        Me.Sheave_tab.SuspendLayout()
        Me.Edit_sh_group.SuspendLayout()
        CType(Me.dg_sheaves, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.add_sh_group.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.Motor_Tab)
        Me.TabControl1.Controls.Add(Me.Rope_tab)
        Me.TabControl1.Controls.Add(Me.Sheave_tab)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(572, 504)
        Me.TabControl1.TabIndex = 0
        '
        'Motor_Tab
        '
        Me.Motor_Tab.Controls.Add(Me.DG_motors)
        Me.Motor_Tab.Controls.Add(Me.bt_motor_save)
        Me.Motor_Tab.Controls.Add(Me.Op_PMSM)
        Me.Motor_Tab.Controls.Add(Me.Op_IM)
        Me.Motor_Tab.Controls.Add(Me.t_Motor_Cos_phi)
        Me.Motor_Tab.Controls.Add(Me.t_Motor_Eff)
        Me.Motor_Tab.Controls.Add(Me.t_type)
        Me.Motor_Tab.Controls.Add(Me.t_Motor_Volt)
        Me.Motor_Tab.Controls.Add(Me.t_Motor_speed)
        Me.Motor_Tab.Controls.Add(Me.t_Motor_Amp)
        Me.Motor_Tab.Controls.Add(Me.t_Motor_inertia)
        Me.Motor_Tab.Controls.Add(Me.t_brand)
        Me.Motor_Tab.Controls.Add(Me.t_Motor_Cap)
        Me.Motor_Tab.Controls.Add(Me.lb_V)
        Me.Motor_Tab.Controls.Add(Me.lb_Motor_Eff)
        Me.Motor_Tab.Controls.Add(Me.lb_Motor_Cos_phi)
        Me.Motor_Tab.Controls.Add(Me.lb_rpm)
        Me.Motor_Tab.Controls.Add(Me.lb_type)
        Me.Motor_Tab.Controls.Add(Me.lb_Motor_Voltage)
        Me.Motor_Tab.Controls.Add(Me.lb_kgm2)
        Me.Motor_Tab.Controls.Add(Me.lb_A)
        Me.Motor_Tab.Controls.Add(Me.lb_Motor_speed)
        Me.Motor_Tab.Controls.Add(Me.lb_kW)
        Me.Motor_Tab.Controls.Add(Me.lb_Motor_inertia)
        Me.Motor_Tab.Controls.Add(Me.lb_Motor_current)
        Me.Motor_Tab.Controls.Add(Me.lb_brand)
        Me.Motor_Tab.Controls.Add(Me.lb_Motor_Cap)
        Me.Motor_Tab.Location = New System.Drawing.Point(4, 22)
        Me.Motor_Tab.Name = "Motor_Tab"
        Me.Motor_Tab.Size = New System.Drawing.Size(564, 478)
        Me.Motor_Tab.TabIndex = 2
        Me.Motor_Tab.Text = "Motors Data"
        Me.Motor_Tab.UseVisualStyleBackColor = True
        '
        'DG_motors
        '
        Me.DG_motors.AllowUserToAddRows = False
        Me.DG_motors.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DG_motors.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_motors.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Brand, Me.Model, Me.IM, Me.Motor_Cap, Me.Motor_volt, Me.Motor_current, Me.cos_phi, Me.Motor_inertia, Me.Motor_eff, Me.Motor_speed})
        Me.DG_motors.Location = New System.Drawing.Point(8, 257)
        Me.DG_motors.Name = "DG_motors"
        Me.DG_motors.ReadOnly = True
        Me.DG_motors.Size = New System.Drawing.Size(548, 194)
        Me.DG_motors.TabIndex = 10341
        '
        'Brand
        '
        Me.Brand.HeaderText = "Motor Brand"
        Me.Brand.Name = "Brand"
        Me.Brand.ReadOnly = True
        Me.Brand.Width = 120
        '
        'Model
        '
        Me.Model.HeaderText = "Motor Model"
        Me.Model.Name = "Model"
        Me.Model.ReadOnly = True
        Me.Model.Width = 120
        '
        'IM
        '
        Me.IM.HeaderText = "Induction Motor"
        Me.IM.Name = "IM"
        Me.IM.ReadOnly = True
        '
        'Motor_Cap
        '
        Me.Motor_Cap.HeaderText = "Motor Capacity"
        Me.Motor_Cap.Name = "Motor_Cap"
        Me.Motor_Cap.ReadOnly = True
        '
        'Motor_volt
        '
        Me.Motor_volt.HeaderText = "Motor rated voltage"
        Me.Motor_volt.Name = "Motor_volt"
        Me.Motor_volt.ReadOnly = True
        '
        'Motor_current
        '
        Me.Motor_current.HeaderText = "Motor rated current"
        Me.Motor_current.Name = "Motor_current"
        Me.Motor_current.ReadOnly = True
        '
        'cos_phi
        '
        Me.cos_phi.HeaderText = "Motor cos phi"
        Me.cos_phi.Name = "cos_phi"
        Me.cos_phi.ReadOnly = True
        '
        'Motor_inertia
        '
        Me.Motor_inertia.HeaderText = "Motor inertia"
        Me.Motor_inertia.Name = "Motor_inertia"
        Me.Motor_inertia.ReadOnly = True
        '
        'Motor_eff
        '
        Me.Motor_eff.HeaderText = "Motor efficiency"
        Me.Motor_eff.Name = "Motor_eff"
        Me.Motor_eff.ReadOnly = True
        '
        'Motor_speed
        '
        Me.Motor_speed.HeaderText = "Motor rated speed"
        Me.Motor_speed.Name = "Motor_speed"
        Me.Motor_speed.ReadOnly = True
        '
        'bt_motor_save
        '
        Me.bt_motor_save.Location = New System.Drawing.Point(349, 198)
        Me.bt_motor_save.Name = "bt_motor_save"
        Me.bt_motor_save.Size = New System.Drawing.Size(124, 39)
        Me.bt_motor_save.TabIndex = 10340
        Me.bt_motor_save.Text = "Add"
        Me.bt_motor_save.UseVisualStyleBackColor = True
        '
        'Op_PMSM
        '
        Me.Op_PMSM.AutoSize = True
        Me.Op_PMSM.Checked = True
        Me.Op_PMSM.Location = New System.Drawing.Point(8, 89)
        Me.Op_PMSM.Name = "Op_PMSM"
        Me.Op_PMSM.Size = New System.Drawing.Size(206, 17)
        Me.Op_PMSM.TabIndex = 10332
        Me.Op_PMSM.TabStop = True
        Me.Op_PMSM.Text = "Permanent magnet synchronous motor"
        Me.Op_PMSM.UseVisualStyleBackColor = True
        '
        'Op_IM
        '
        Me.Op_IM.AutoSize = True
        Me.Op_IM.Location = New System.Drawing.Point(8, 71)
        Me.Op_IM.Name = "Op_IM"
        Me.Op_IM.Size = New System.Drawing.Size(99, 17)
        Me.Op_IM.TabIndex = 10331
        Me.Op_IM.Text = "Induction Motor"
        Me.Op_IM.UseVisualStyleBackColor = True
        '
        't_Motor_Cos_phi
        '
        Me.t_Motor_Cos_phi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_Cos_phi.Location = New System.Drawing.Point(141, 183)
        Me.t_Motor_Cos_phi.MaxLength = 12
        Me.t_Motor_Cos_phi.Name = "t_Motor_Cos_phi"
        Me.t_Motor_Cos_phi.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_Cos_phi.TabIndex = 10335
        '
        't_Motor_Eff
        '
        Me.t_Motor_Eff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_Eff.Location = New System.Drawing.Point(413, 143)
        Me.t_Motor_Eff.MaxLength = 12
        Me.t_Motor_Eff.Name = "t_Motor_Eff"
        Me.t_Motor_Eff.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_Eff.TabIndex = 10337
        '
        't_type
        '
        Me.t_type.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_type.Location = New System.Drawing.Point(141, 41)
        Me.t_type.Name = "t_type"
        Me.t_type.Size = New System.Drawing.Size(201, 20)
        Me.t_type.TabIndex = 10333
        '
        't_Motor_Volt
        '
        Me.t_Motor_Volt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_Volt.Location = New System.Drawing.Point(141, 143)
        Me.t_Motor_Volt.MaxLength = 12
        Me.t_Motor_Volt.Name = "t_Motor_Volt"
        Me.t_Motor_Volt.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_Volt.TabIndex = 10333
        '
        't_Motor_speed
        '
        Me.t_Motor_speed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_speed.Location = New System.Drawing.Point(413, 163)
        Me.t_Motor_speed.MaxLength = 12
        Me.t_Motor_speed.Name = "t_Motor_speed"
        Me.t_Motor_speed.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_speed.TabIndex = 10338
        '
        't_Motor_Amp
        '
        Me.t_Motor_Amp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_Amp.Location = New System.Drawing.Point(141, 163)
        Me.t_Motor_Amp.MaxLength = 12
        Me.t_Motor_Amp.Name = "t_Motor_Amp"
        Me.t_Motor_Amp.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_Amp.TabIndex = 10334
        '
        't_Motor_inertia
        '
        Me.t_Motor_inertia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_inertia.Location = New System.Drawing.Point(413, 123)
        Me.t_Motor_inertia.MaxLength = 12
        Me.t_Motor_inertia.Name = "t_Motor_inertia"
        Me.t_Motor_inertia.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_inertia.TabIndex = 10336
        '
        't_brand
        '
        Me.t_brand.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_brand.Location = New System.Drawing.Point(141, 21)
        Me.t_brand.Name = "t_brand"
        Me.t_brand.Size = New System.Drawing.Size(201, 20)
        Me.t_brand.TabIndex = 10339
        '
        't_Motor_Cap
        '
        Me.t_Motor_Cap.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_Cap.Location = New System.Drawing.Point(141, 123)
        Me.t_Motor_Cap.MaxLength = 12
        Me.t_Motor_Cap.Name = "t_Motor_Cap"
        Me.t_Motor_Cap.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_Cap.TabIndex = 10339
        '
        'lb_V
        '
        Me.lb_V.AutoSize = True
        Me.lb_V.Location = New System.Drawing.Point(247, 146)
        Me.lb_V.Name = "lb_V"
        Me.lb_V.Size = New System.Drawing.Size(14, 13)
        Me.lb_V.TabIndex = 10330
        Me.lb_V.Text = "V"
        '
        'lb_Motor_Eff
        '
        Me.lb_Motor_Eff.AutoSize = True
        Me.lb_Motor_Eff.Location = New System.Drawing.Point(277, 146)
        Me.lb_Motor_Eff.Name = "lb_Motor_Eff"
        Me.lb_Motor_Eff.Size = New System.Drawing.Size(82, 13)
        Me.lb_Motor_Eff.TabIndex = 10329
        Me.lb_Motor_Eff.Text = "Motor efficiency"
        '
        'lb_Motor_Cos_phi
        '
        Me.lb_Motor_Cos_phi.AutoSize = True
        Me.lb_Motor_Cos_phi.Location = New System.Drawing.Point(5, 186)
        Me.lb_Motor_Cos_phi.Name = "lb_Motor_Cos_phi"
        Me.lb_Motor_Cos_phi.Size = New System.Drawing.Size(71, 13)
        Me.lb_Motor_Cos_phi.TabIndex = 10323
        Me.lb_Motor_Cos_phi.Text = "Motor cos phi"
        '
        'lb_rpm
        '
        Me.lb_rpm.AutoSize = True
        Me.lb_rpm.Location = New System.Drawing.Point(519, 166)
        Me.lb_rpm.Name = "lb_rpm"
        Me.lb_rpm.Size = New System.Drawing.Size(24, 13)
        Me.lb_rpm.TabIndex = 10321
        Me.lb_rpm.Text = "rpm"
        '
        'lb_type
        '
        Me.lb_type.AutoSize = True
        Me.lb_type.Location = New System.Drawing.Point(5, 44)
        Me.lb_type.Name = "lb_type"
        Me.lb_type.Size = New System.Drawing.Size(61, 13)
        Me.lb_type.TabIndex = 10319
        Me.lb_type.Text = "Motor Type"
        '
        'lb_Motor_Voltage
        '
        Me.lb_Motor_Voltage.AutoSize = True
        Me.lb_Motor_Voltage.Location = New System.Drawing.Point(5, 146)
        Me.lb_Motor_Voltage.Name = "lb_Motor_Voltage"
        Me.lb_Motor_Voltage.Size = New System.Drawing.Size(99, 13)
        Me.lb_Motor_Voltage.TabIndex = 10319
        Me.lb_Motor_Voltage.Text = "Motor rated voltage"
        '
        'lb_kgm2
        '
        Me.lb_kgm2.AutoSize = True
        Me.lb_kgm2.Location = New System.Drawing.Point(519, 126)
        Me.lb_kgm2.Name = "lb_kgm2"
        Me.lb_kgm2.Size = New System.Drawing.Size(33, 13)
        Me.lb_kgm2.TabIndex = 10320
        Me.lb_kgm2.Text = "kgm2"
        '
        'lb_A
        '
        Me.lb_A.AutoSize = True
        Me.lb_A.Location = New System.Drawing.Point(247, 166)
        Me.lb_A.Name = "lb_A"
        Me.lb_A.Size = New System.Drawing.Size(14, 13)
        Me.lb_A.TabIndex = 10327
        Me.lb_A.Text = "A"
        '
        'lb_Motor_speed
        '
        Me.lb_Motor_speed.AutoSize = True
        Me.lb_Motor_speed.Location = New System.Drawing.Point(277, 166)
        Me.lb_Motor_speed.Name = "lb_Motor_speed"
        Me.lb_Motor_speed.Size = New System.Drawing.Size(93, 13)
        Me.lb_Motor_speed.TabIndex = 10328
        Me.lb_Motor_speed.Text = "Motor rated speed"
        '
        'lb_kW
        '
        Me.lb_kW.AutoSize = True
        Me.lb_kW.Location = New System.Drawing.Point(247, 126)
        Me.lb_kW.Name = "lb_kW"
        Me.lb_kW.Size = New System.Drawing.Size(24, 13)
        Me.lb_kW.TabIndex = 10326
        Me.lb_kW.Text = "kW"
        '
        'lb_Motor_inertia
        '
        Me.lb_Motor_inertia.AutoSize = True
        Me.lb_Motor_inertia.Location = New System.Drawing.Point(277, 126)
        Me.lb_Motor_inertia.Name = "lb_Motor_inertia"
        Me.lb_Motor_inertia.Size = New System.Drawing.Size(65, 13)
        Me.lb_Motor_inertia.TabIndex = 10324
        Me.lb_Motor_inertia.Text = "Motor inertia"
        '
        'lb_Motor_current
        '
        Me.lb_Motor_current.AutoSize = True
        Me.lb_Motor_current.Location = New System.Drawing.Point(5, 166)
        Me.lb_Motor_current.Name = "lb_Motor_current"
        Me.lb_Motor_current.Size = New System.Drawing.Size(97, 13)
        Me.lb_Motor_current.TabIndex = 10325
        Me.lb_Motor_current.Text = "Motor rated current"
        '
        'lb_brand
        '
        Me.lb_brand.AutoSize = True
        Me.lb_brand.Location = New System.Drawing.Point(5, 24)
        Me.lb_brand.Name = "lb_brand"
        Me.lb_brand.Size = New System.Drawing.Size(64, 13)
        Me.lb_brand.TabIndex = 10322
        Me.lb_brand.Text = "Motor brand"
        '
        'lb_Motor_Cap
        '
        Me.lb_Motor_Cap.AutoSize = True
        Me.lb_Motor_Cap.Location = New System.Drawing.Point(5, 126)
        Me.lb_Motor_Cap.Name = "lb_Motor_Cap"
        Me.lb_Motor_Cap.Size = New System.Drawing.Size(77, 13)
        Me.lb_Motor_Cap.TabIndex = 10322
        Me.lb_Motor_Cap.Text = "Motor capacity"
        '
        'Rope_tab
        '
        Me.Rope_tab.Controls.Add(Me.Edit_group)
        Me.Rope_tab.Controls.Add(Me.Add_group)
        Me.Rope_tab.Location = New System.Drawing.Point(4, 22)
        Me.Rope_tab.Name = "Rope_tab"
        Me.Rope_tab.Padding = New System.Windows.Forms.Padding(3)
        Me.Rope_tab.Size = New System.Drawing.Size(564, 478)
        Me.Rope_tab.TabIndex = 0
        Me.Rope_tab.Text = "Ropes data"
        Me.Rope_tab.UseVisualStyleBackColor = True
        '
        'Edit_group
        '
        Me.Edit_group.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Edit_group.Controls.Add(Me.bt_delete)
        Me.Edit_group.Controls.Add(Me.dg_ropes)
        Me.Edit_group.Controls.Add(Me.cb_group_sel)
        Me.Edit_group.Location = New System.Drawing.Point(8, 60)
        Me.Edit_group.Name = "Edit_group"
        Me.Edit_group.Size = New System.Drawing.Size(545, 412)
        Me.Edit_group.TabIndex = 1
        Me.Edit_group.TabStop = False
        Me.Edit_group.Text = "Edit ropes type"
        '
        'bt_delete
        '
        Me.bt_delete.Location = New System.Drawing.Point(362, 16)
        Me.bt_delete.Name = "bt_delete"
        Me.bt_delete.Size = New System.Drawing.Size(169, 25)
        Me.bt_delete.TabIndex = 1
        Me.bt_delete.Text = "Delete..."
        Me.bt_delete.UseVisualStyleBackColor = True
        '
        'dg_ropes
        '
        Me.dg_ropes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg_ropes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Diameter, Me.Weight})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg_ropes.DefaultCellStyle = DataGridViewCellStyle1
        Me.dg_ropes.Location = New System.Drawing.Point(6, 59)
        Me.dg_ropes.Name = "dg_ropes"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dg_ropes.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dg_ropes.Size = New System.Drawing.Size(350, 347)
        Me.dg_ropes.TabIndex = 2
        '
        'Diameter
        '
        Me.Diameter.HeaderText = "Diameter (mm)"
        Me.Diameter.Name = "Diameter"
        Me.Diameter.Width = 150
        '
        'Weight
        '
        Me.Weight.HeaderText = "Weight (kg/m)"
        Me.Weight.Name = "Weight"
        Me.Weight.Width = 150
        '
        'cb_group_sel
        '
        Me.cb_group_sel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cb_group_sel.FormattingEnabled = True
        Me.cb_group_sel.Location = New System.Drawing.Point(6, 19)
        Me.cb_group_sel.Name = "cb_group_sel"
        Me.cb_group_sel.Size = New System.Drawing.Size(331, 21)
        Me.cb_group_sel.TabIndex = 0
        '
        'Add_group
        '
        Me.Add_group.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Add_group.Controls.Add(Me.bt_add)
        Me.Add_group.Controls.Add(Me.t_add)
        Me.Add_group.Location = New System.Drawing.Point(8, 6)
        Me.Add_group.Name = "Add_group"
        Me.Add_group.Size = New System.Drawing.Size(548, 48)
        Me.Add_group.TabIndex = 0
        Me.Add_group.TabStop = False
        Me.Add_group.Text = "Add ropes type"
        '
        'bt_add
        '
        Me.bt_add.Location = New System.Drawing.Point(362, 18)
        Me.bt_add.Name = "bt_add"
        Me.bt_add.Size = New System.Drawing.Size(169, 25)
        Me.bt_add.TabIndex = 1
        Me.bt_add.Text = "Add..."
        Me.bt_add.UseVisualStyleBackColor = True
        '
        't_add
        '
        Me.t_add.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_add.Location = New System.Drawing.Point(6, 22)
        Me.t_add.Name = "t_add"
        Me.t_add.Size = New System.Drawing.Size(331, 20)
        Me.t_add.TabIndex = 0
        '
        'Sheave_tab
        '
        Me.Sheave_tab.Controls.Add(Me.Edit_sh_group)
        Me.Sheave_tab.Controls.Add(Me.add_sh_group)
        Me.Sheave_tab.Location = New System.Drawing.Point(4, 22)
        Me.Sheave_tab.Name = "Sheave_tab"
        Me.Sheave_tab.Padding = New System.Windows.Forms.Padding(3)
        Me.Sheave_tab.Size = New System.Drawing.Size(564, 478)
        Me.Sheave_tab.TabIndex = 1
        Me.Sheave_tab.Text = "Sheaves data"
        Me.Sheave_tab.UseVisualStyleBackColor = True
        '
        'Edit_sh_group
        '
        Me.Edit_sh_group.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Edit_sh_group.Controls.Add(Me.bt_sh_delete)
        Me.Edit_sh_group.Controls.Add(Me.dg_sheaves)
        Me.Edit_sh_group.Controls.Add(Me.cb_sh_group_sel)
        Me.Edit_sh_group.Location = New System.Drawing.Point(8, 60)
        Me.Edit_sh_group.Name = "Edit_sh_group"
        Me.Edit_sh_group.Size = New System.Drawing.Size(545, 412)
        Me.Edit_sh_group.TabIndex = 3
        Me.Edit_sh_group.TabStop = False
        Me.Edit_sh_group.Text = "Edit sheaves type"
        '
        'bt_sh_delete
        '
        Me.bt_sh_delete.Location = New System.Drawing.Point(362, 16)
        Me.bt_sh_delete.Name = "bt_sh_delete"
        Me.bt_sh_delete.Size = New System.Drawing.Size(169, 25)
        Me.bt_sh_delete.TabIndex = 1
        Me.bt_sh_delete.Text = "Delete..."
        Me.bt_sh_delete.UseVisualStyleBackColor = True
        '
        'dg_sheaves
        '
        Me.dg_sheaves.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg_sheaves.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg_sheaves.DefaultCellStyle = DataGridViewCellStyle3
        Me.dg_sheaves.Location = New System.Drawing.Point(6, 59)
        Me.dg_sheaves.Name = "dg_sheaves"
        Me.dg_sheaves.Size = New System.Drawing.Size(350, 347)
        Me.dg_sheaves.TabIndex = 2
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Diameter (mm)"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 150
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Inertia (kgm^2)"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 150
        '
        'cb_sh_group_sel
        '
        Me.cb_sh_group_sel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cb_sh_group_sel.FormattingEnabled = True
        Me.cb_sh_group_sel.Location = New System.Drawing.Point(6, 19)
        Me.cb_sh_group_sel.Name = "cb_sh_group_sel"
        Me.cb_sh_group_sel.Size = New System.Drawing.Size(331, 21)
        Me.cb_sh_group_sel.TabIndex = 0
        '
        'add_sh_group
        '
        Me.add_sh_group.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.add_sh_group.Controls.Add(Me.bt_sh_add)
        Me.add_sh_group.Controls.Add(Me.t_sh_add)
        Me.add_sh_group.Location = New System.Drawing.Point(8, 6)
        Me.add_sh_group.Name = "add_sh_group"
        Me.add_sh_group.Size = New System.Drawing.Size(548, 48)
        Me.add_sh_group.TabIndex = 2
        Me.add_sh_group.TabStop = False
        Me.add_sh_group.Text = "Add sheave type"
        '
        'bt_sh_add
        '
        Me.bt_sh_add.Location = New System.Drawing.Point(362, 18)
        Me.bt_sh_add.Name = "bt_sh_add"
        Me.bt_sh_add.Size = New System.Drawing.Size(169, 25)
        Me.bt_sh_add.TabIndex = 1
        Me.bt_sh_add.Text = "Add..."
        Me.bt_sh_add.UseVisualStyleBackColor = True
        '
        't_sh_add
        '
        Me.t_sh_add.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_sh_add.Location = New System.Drawing.Point(6, 22)
        Me.t_sh_add.Name = "t_sh_add"
        Me.t_sh_add.Size = New System.Drawing.Size(331, 20)
        Me.t_sh_add.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(414, 510)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 1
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
        'Aux_data_form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(572, 544)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "Aux_data_form"
        Me.Text = "Auxilliary data input form"
        Me.TabControl1.ResumeLayout(False)
        Me.Motor_Tab.ResumeLayout(False)
        Me.Motor_Tab.PerformLayout()
        CType(Me.DG_motors, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Rope_tab.ResumeLayout(False)
        Me.Edit_group.ResumeLayout(False)
        CType(Me.dg_ropes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_group.ResumeLayout(False)
        Me.Add_group.PerformLayout()
        Me.Sheave_tab.ResumeLayout(False)
        Me.Edit_sh_group.ResumeLayout(False)
        CType(Me.dg_sheaves, System.ComponentModel.ISupportInitialize).EndInit()
        Me.add_sh_group.ResumeLayout(False)
        Me.add_sh_group.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Motor_Tab As System.Windows.Forms.TabPage
    Friend WithEvents Rope_tab As System.Windows.Forms.TabPage
    Friend WithEvents Sheave_tab As System.Windows.Forms.TabPage
    Public WithEvents Op_PMSM As System.Windows.Forms.RadioButton
    Public WithEvents Op_IM As System.Windows.Forms.RadioButton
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
    Public WithEvents t_type As System.Windows.Forms.TextBox
    Public WithEvents t_brand As System.Windows.Forms.TextBox
    Friend WithEvents lb_type As System.Windows.Forms.Label
    Friend WithEvents lb_brand As System.Windows.Forms.Label
    Friend WithEvents bt_motor_save As System.Windows.Forms.Button
    Friend WithEvents DG_motors As System.Windows.Forms.DataGridView
    Friend WithEvents Brand As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Model As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IM As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Motor_Cap As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Motor_volt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Motor_current As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cos_phi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Motor_inertia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Motor_eff As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Motor_speed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Edit_group As System.Windows.Forms.GroupBox
    Friend WithEvents dg_ropes As System.Windows.Forms.DataGridView
    Friend WithEvents Diameter As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cb_group_sel As System.Windows.Forms.ComboBox
    Friend WithEvents Add_group As System.Windows.Forms.GroupBox
    Friend WithEvents bt_add As System.Windows.Forms.Button
    Friend WithEvents t_add As System.Windows.Forms.TextBox
    Friend WithEvents bt_delete As System.Windows.Forms.Button
    Friend WithEvents Edit_sh_group As System.Windows.Forms.GroupBox
    Friend WithEvents bt_sh_delete As System.Windows.Forms.Button
    Friend WithEvents dg_sheaves As System.Windows.Forms.DataGridView
    Friend WithEvents cb_sh_group_sel As System.Windows.Forms.ComboBox
    Friend WithEvents add_sh_group As System.Windows.Forms.GroupBox
    Friend WithEvents bt_sh_add As System.Windows.Forms.Button
    Friend WithEvents t_sh_add As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
