Partial Class Batt_form
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Batt_form))
        Me.project_group = New System.Windows.Forms.GroupBox()
        Me.t_date = New System.Windows.Forms.DateTimePicker()
        Me.lb_customer = New System.Windows.Forms.Label()
        Me.t_customer = New System.Windows.Forms.TextBox()
        Me.lb_comments = New System.Windows.Forms.Label()
        Me.lb_project = New System.Windows.Forms.Label()
        Me.t_comments = New System.Windows.Forms.TextBox()
        Me.t_project = New System.Windows.Forms.TextBox()
        Me.group_calc = New System.Windows.Forms.GroupBox()
        Me.t_Des_Speed = New System.Windows.Forms.TextBox()
        Me.t_DC_Bus = New System.Windows.Forms.TextBox()
        Me.lb_rpm_1 = New System.Windows.Forms.Label()
        Me.lb_V_1 = New System.Windows.Forms.Label()
        Me.lb_Des_Speed = New System.Windows.Forms.Label()
        Me.lb_DC_Bus = New System.Windows.Forms.Label()
        Me.ch_sizing = New System.Windows.Forms.CheckBox()
        Me.rb_DC_voltage = New System.Windows.Forms.RadioButton()
        Me.rb_Max_Speed = New System.Windows.Forms.RadioButton()
        Me.Motor_group = New System.Windows.Forms.GroupBox()
        Me.bt_saved_button = New System.Windows.Forms.Button()
        Me.lb_Phase_Current = New System.Windows.Forms.Label()
        Me.lb_A_6 = New System.Windows.Forms.Label()
        Me.lb_Ke = New System.Windows.Forms.Label()
        Me.lb_V_1k = New System.Windows.Forms.Label()
        Me.t_Phase_Current = New System.Windows.Forms.TextBox()
        Me.t_Ke = New System.Windows.Forms.TextBox()
        Me.lb_PM_poles = New System.Windows.Forms.Label()
        Me.lb_A_4 = New System.Windows.Forms.Label()
        Me.lb_PM_Stat_res = New System.Windows.Forms.Label()
        Me.t_PM_Stat_Res = New System.Windows.Forms.TextBox()
        Me.lb_PM_Des_Torque = New System.Windows.Forms.Label()
        Me.lb_V_5 = New System.Windows.Forms.Label()
        Me.lb_PM_Curr_Torque = New System.Windows.Forms.Label()
        Me.t_PM_Curr_Torque = New System.Windows.Forms.TextBox()
        Me.lb_PM_Current = New System.Windows.Forms.Label()
        Me.lb_Ohm_2 = New System.Windows.Forms.Label()
        Me.t_PM_Des_Torque = New System.Windows.Forms.TextBox()
        Me.t_PM_poles = New System.Windows.Forms.TextBox()
        Me.lb_A_5 = New System.Windows.Forms.Label()
        Me.lb_PM_Back_EMF = New System.Windows.Forms.Label()
        Me.t_PM_Back_EMF = New System.Windows.Forms.TextBox()
        Me.t_PM_Current = New System.Windows.Forms.TextBox()
        Me.lb_perc_5 = New System.Windows.Forms.Label()
        Me.lb_A_3 = New System.Windows.Forms.Label()
        Me.lb_IM_Curr_100 = New System.Windows.Forms.Label()
        Me.lb_IM_Stat_res = New System.Windows.Forms.Label()
        Me.lb_IM_Freq = New System.Windows.Forms.Label()
        Me.lb_IM_Volt = New System.Windows.Forms.Label()
        Me.t_IM_Curr_100 = New System.Windows.Forms.TextBox()
        Me.lb_Ohm = New System.Windows.Forms.Label()
        Me.t_IM_poles = New System.Windows.Forms.TextBox()
        Me.lb_IM_Mag = New System.Windows.Forms.Label()
        Me.t_IM_Speed = New System.Windows.Forms.TextBox()
        Me.lb_Hz = New System.Windows.Forms.Label()
        Me.t_IM_Mag = New System.Windows.Forms.TextBox()
        Me.lb_V_2 = New System.Windows.Forms.Label()
        Me.t_IM_Freq = New System.Windows.Forms.TextBox()
        Me.lb_IM_Speed = New System.Windows.Forms.Label()
        Me.t_IM_Volt = New System.Windows.Forms.TextBox()
        Me.lb_A_2 = New System.Windows.Forms.Label()
        Me.t_IM_Stat_Res = New System.Windows.Forms.TextBox()
        Me.lb_IM_poles = New System.Windows.Forms.Label()
        Me.lb_rpm_2 = New System.Windows.Forms.Label()
        Me.bt_calculate = New System.Windows.Forms.Button()
        Me.Op_PMSM = New System.Windows.Forms.RadioButton()
        Me.Op_IM = New System.Windows.Forms.RadioButton()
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
        Me.lb_Motor_current = New System.Windows.Forms.Label()
        Me.lb_Motor_Cap = New System.Windows.Forms.Label()
        Me.External_group = New System.Windows.Forms.GroupBox()
        Me.lb_s = New System.Windows.Forms.Label()
        Me.lb_W_5 = New System.Windows.Forms.Label()
        Me.lb_W_4 = New System.Windows.Forms.Label()
        Me.t_working_time = New System.Windows.Forms.TextBox()
        Me.lb_working_time = New System.Windows.Forms.Label()
        Me.t_active_op = New System.Windows.Forms.TextBox()
        Me.lb_Active_ext = New System.Windows.Forms.Label()
        Me.t_brake_op = New System.Windows.Forms.TextBox()
        Me.t_controller_op = New System.Windows.Forms.TextBox()
        Me.t_door_drives_op = New System.Windows.Forms.TextBox()
        Me.t_light_op = New System.Windows.Forms.TextBox()
        Me.lb_W_2 = New System.Windows.Forms.Label()
        Me.lb_brake = New System.Windows.Forms.Label()
        Me.lb_controller = New System.Windows.Forms.Label()
        Me.lb_W_3 = New System.Windows.Forms.Label()
        Me.lb_w_1 = New System.Windows.Forms.Label()
        Me.lb_door_drives = New System.Windows.Forms.Label()
        Me.lb_light = New System.Windows.Forms.Label()
        Me.Inv_group = New System.Windows.Forms.GroupBox()
        Me.cb_series = New System.Windows.Forms.ComboBox()
        Me.lb_A_20 = New System.Windows.Forms.Label()
        Me.lb_series = New System.Windows.Forms.Label()
        Me.t_full_current = New System.Windows.Forms.TextBox()
        Me.lb_Full_current = New System.Windows.Forms.Label()
        Me.cb_Inv = New System.Windows.Forms.ComboBox()
        Me.lb_W_21 = New System.Windows.Forms.Label()
        Me.t_full_losses = New System.Windows.Forms.TextBox()
        Me.t_stby_losses = New System.Windows.Forms.TextBox()
        Me.lb_full_losses = New System.Windows.Forms.Label()
        Me.lb_W_20 = New System.Windows.Forms.Label()
        Me.lb_stby_losses = New System.Windows.Forms.Label()
        Me.group_Misc = New System.Windows.Forms.GroupBox()
        Me.lb_m_60 = New System.Windows.Forms.Label()
        Me.t_floor_dist = New System.Windows.Forms.TextBox()
        Me.t_lift_acc = New System.Windows.Forms.TextBox()
        Me.lb_floor_dist = New System.Windows.Forms.Label()
        Me.lb_acc_30 = New System.Windows.Forms.Label()
        Me.lb_lift_acc = New System.Windows.Forms.Label()
        Me.Weight_group = New System.Windows.Forms.GroupBox()
        Me.bt_sheave_saved_button = New System.Windows.Forms.Button()
        Me.check_gearless = New System.Windows.Forms.CheckBox()
        Me.t_gear_car = New System.Windows.Forms.TextBox()
        Me.t_Sheave_inertia = New System.Windows.Forms.TextBox()
        Me.t_Gear_eff = New System.Windows.Forms.TextBox()
        Me.t_Gear_motor = New System.Windows.Forms.TextBox()
        Me.t_Sheave_diam = New System.Windows.Forms.TextBox()
        Me.t_gear_inertia = New System.Windows.Forms.TextBox()
        Me.lb_sheave_inertia = New System.Windows.Forms.Label()
        Me.lb_gear_car = New System.Windows.Forms.Label()
        Me.lb_gear_eff = New System.Windows.Forms.Label()
        Me.lb_kgm23 = New System.Windows.Forms.Label()
        Me.lb_mm2 = New System.Windows.Forms.Label()
        Me.lb_kgm22 = New System.Windows.Forms.Label()
        Me.lb_sheave_diam = New System.Windows.Forms.Label()
        Me.lb_Gear_motor = New System.Windows.Forms.Label()
        Me.lb_Gear_Inertia = New System.Windows.Forms.Label()
        Me.cb_roping = New System.Windows.Forms.ComboBox()
        Me.t_Shaft_eff = New System.Windows.Forms.TextBox()
        Me.lb_roping = New System.Windows.Forms.Label()
        Me.lb_Shaft_eff = New System.Windows.Forms.Label()
        Me.lb_perc_90 = New System.Windows.Forms.Label()
        Me.lb_kg_92 = New System.Windows.Forms.Label()
        Me.t_ropes_comp = New System.Windows.Forms.TextBox()
        Me.t_rope_mass = New System.Windows.Forms.TextBox()
        Me.lb_ropes_comp = New System.Windows.Forms.Label()
        Me.lb_rope_mass = New System.Windows.Forms.Label()
        Me.lb_kg_93 = New System.Windows.Forms.Label()
        Me.lb_kg_91 = New System.Windows.Forms.Label()
        Me.t_counter_mass = New System.Windows.Forms.TextBox()
        Me.t_car_mass = New System.Windows.Forms.TextBox()
        Me.t_load_mass = New System.Windows.Forms.TextBox()
        Me.lb_counter_mass = New System.Windows.Forms.Label()
        Me.lb_car_mass = New System.Windows.Forms.Label()
        Me.lb_kg_90 = New System.Windows.Forms.Label()
        Me.lb_load_mass = New System.Windows.Forms.Label()
        Me.Results_group = New System.Windows.Forms.GroupBox()
        Me.lb_VAC = New System.Windows.Forms.Label()
        Me.t_peak_batt = New System.Windows.Forms.TextBox()
        Me.t_mod_branch = New System.Windows.Forms.TextBox()
        Me.t_batt_cap = New System.Windows.Forms.TextBox()
        Me.t_needed_cap = New System.Windows.Forms.TextBox()
        Me.t_RMS_Curr = New System.Windows.Forms.TextBox()
        Me.t_min_AC = New System.Windows.Forms.TextBox()
        Me.t_num_branch = New System.Windows.Forms.TextBox()
        Me.t_Max_out_Freq = New System.Windows.Forms.TextBox()
        Me.t_mech_energy = New System.Windows.Forms.TextBox()
        Me.t_peak_curr = New System.Windows.Forms.TextBox()
        Me.t_rescue_time = New System.Windows.Forms.TextBox()
        Me.t_Max_out_Speed = New System.Windows.Forms.TextBox()
        Me.t_min_DC = New System.Windows.Forms.TextBox()
        Me.t_max_out_V = New System.Windows.Forms.TextBox()
        Me.lb_peak_batt = New System.Windows.Forms.Label()
        Me.lb_Hz_40 = New System.Windows.Forms.Label()
        Me.lb_mod_branch = New System.Windows.Forms.Label()
        Me.lb_A_42 = New System.Windows.Forms.Label()
        Me.lb_min_AC = New System.Windows.Forms.Label()
        Me.lb_needed_cap = New System.Windows.Forms.Label()
        Me.lb_batt_cap = New System.Windows.Forms.Label()
        Me.lb_Ah_40 = New System.Windows.Forms.Label()
        Me.lb_RMS_curr = New System.Windows.Forms.Label()
        Me.lb_Ah_41 = New System.Windows.Forms.Label()
        Me.lb_A_41 = New System.Windows.Forms.Label()
        Me.lb_kJ_40 = New System.Windows.Forms.Label()
        Me.lb_A_40 = New System.Windows.Forms.Label()
        Me.lb_s_40 = New System.Windows.Forms.Label()
        Me.lb_Max_out_Freq = New System.Windows.Forms.Label()
        Me.lb_num_branch = New System.Windows.Forms.Label()
        Me.lb_VDC = New System.Windows.Forms.Label()
        Me.lb_peak_curr = New System.Windows.Forms.Label()
        Me.lb_mech_energy = New System.Windows.Forms.Label()
        Me.lb_rpm_40 = New System.Windows.Forms.Label()
        Me.lb_rescue_time = New System.Windows.Forms.Label()
        Me.lb_V_40 = New System.Windows.Forms.Label()
        Me.lb_min_DC = New System.Windows.Forms.Label()
        Me.lb_Max_out_speed = New System.Windows.Forms.Label()
        Me.lb_max_out_V = New System.Windows.Forms.Label()
        Me.bt_calc = New System.Windows.Forms.Button()
        Me.PrintDoc = New System.Drawing.Printing.PrintDocument()
        Me.Green_timer = New System.Windows.Forms.Timer(Me.components)
        Me.project_group.SuspendLayout()
        Me.group_calc.SuspendLayout()
        Me.Motor_group.SuspendLayout()
        Me.External_group.SuspendLayout()
        Me.Inv_group.SuspendLayout()
        Me.group_Misc.SuspendLayout()
        Me.Weight_group.SuspendLayout()
        Me.Results_group.SuspendLayout()
        Me.SuspendLayout()
        '
        'project_group
        '
        Me.project_group.Controls.Add(Me.t_date)
        Me.project_group.Controls.Add(Me.lb_customer)
        Me.project_group.Controls.Add(Me.t_customer)
        Me.project_group.Controls.Add(Me.lb_comments)
        Me.project_group.Controls.Add(Me.lb_project)
        Me.project_group.Controls.Add(Me.t_comments)
        Me.project_group.Controls.Add(Me.t_project)
        Me.project_group.Location = New System.Drawing.Point(12, 5)
        Me.project_group.Name = "project_group"
        Me.project_group.Size = New System.Drawing.Size(909, 73)
        Me.project_group.TabIndex = 1000
        Me.project_group.TabStop = False
        Me.project_group.Text = "Project Information"
        '
        't_date
        '
        Me.t_date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.t_date.Location = New System.Drawing.Point(788, 18)
        Me.t_date.Name = "t_date"
        Me.t_date.Size = New System.Drawing.Size(108, 20)
        Me.t_date.TabIndex = 3
        '
        'lb_customer
        '
        Me.lb_customer.AutoSize = True
        Me.lb_customer.Location = New System.Drawing.Point(407, 21)
        Me.lb_customer.Name = "lb_customer"
        Me.lb_customer.Size = New System.Drawing.Size(51, 13)
        Me.lb_customer.TabIndex = 1
        Me.lb_customer.Text = "Customer"
        '
        't_customer
        '
        Me.t_customer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_customer.Location = New System.Drawing.Point(485, 18)
        Me.t_customer.Name = "t_customer"
        Me.t_customer.Size = New System.Drawing.Size(253, 20)
        Me.t_customer.TabIndex = 2
        '
        'lb_comments
        '
        Me.lb_comments.AutoSize = True
        Me.lb_comments.Location = New System.Drawing.Point(12, 43)
        Me.lb_comments.Name = "lb_comments"
        Me.lb_comments.Size = New System.Drawing.Size(56, 13)
        Me.lb_comments.TabIndex = 1
        Me.lb_comments.Text = "Comments"
        '
        'lb_project
        '
        Me.lb_project.AutoSize = True
        Me.lb_project.Location = New System.Drawing.Point(12, 21)
        Me.lb_project.Name = "lb_project"
        Me.lb_project.Size = New System.Drawing.Size(40, 13)
        Me.lb_project.TabIndex = 1
        Me.lb_project.Text = "Project"
        '
        't_comments
        '
        Me.t_comments.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_comments.Location = New System.Drawing.Point(86, 40)
        Me.t_comments.Name = "t_comments"
        Me.t_comments.Size = New System.Drawing.Size(811, 20)
        Me.t_comments.TabIndex = 4
        '
        't_project
        '
        Me.t_project.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_project.Location = New System.Drawing.Point(86, 18)
        Me.t_project.Name = "t_project"
        Me.t_project.Size = New System.Drawing.Size(305, 20)
        Me.t_project.TabIndex = 1
        '
        'group_calc
        '
        Me.group_calc.Controls.Add(Me.t_Des_Speed)
        Me.group_calc.Controls.Add(Me.t_DC_Bus)
        Me.group_calc.Controls.Add(Me.lb_rpm_1)
        Me.group_calc.Controls.Add(Me.lb_V_1)
        Me.group_calc.Controls.Add(Me.lb_Des_Speed)
        Me.group_calc.Controls.Add(Me.lb_DC_Bus)
        Me.group_calc.Controls.Add(Me.ch_sizing)
        Me.group_calc.Controls.Add(Me.rb_DC_voltage)
        Me.group_calc.Controls.Add(Me.rb_Max_Speed)
        Me.group_calc.Location = New System.Drawing.Point(12, 83)
        Me.group_calc.Name = "group_calc"
        Me.group_calc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.group_calc.Size = New System.Drawing.Size(286, 113)
        Me.group_calc.TabIndex = 10001
        Me.group_calc.TabStop = False
        Me.group_calc.Text = "Desired Calculation"
        '
        't_Des_Speed
        '
        Me.t_Des_Speed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Des_Speed.Location = New System.Drawing.Point(145, 99)
        Me.t_Des_Speed.MaxLength = 12
        Me.t_Des_Speed.Name = "t_Des_Speed"
        Me.t_Des_Speed.Size = New System.Drawing.Size(100, 20)
        Me.t_Des_Speed.TabIndex = 8
        Me.t_Des_Speed.Text = "99"
        '
        't_DC_Bus
        '
        Me.t_DC_Bus.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_DC_Bus.Location = New System.Drawing.Point(145, 86)
        Me.t_DC_Bus.MaxLength = 12
        Me.t_DC_Bus.Name = "t_DC_Bus"
        Me.t_DC_Bus.Size = New System.Drawing.Size(100, 20)
        Me.t_DC_Bus.TabIndex = 8
        Me.t_DC_Bus.Text = "72.0"
        '
        'lb_rpm_1
        '
        Me.lb_rpm_1.AutoSize = True
        Me.lb_rpm_1.Location = New System.Drawing.Point(251, 102)
        Me.lb_rpm_1.Name = "lb_rpm_1"
        Me.lb_rpm_1.Size = New System.Drawing.Size(24, 13)
        Me.lb_rpm_1.TabIndex = 40
        Me.lb_rpm_1.Text = "rpm"
        '
        'lb_V_1
        '
        Me.lb_V_1.AutoSize = True
        Me.lb_V_1.Location = New System.Drawing.Point(251, 89)
        Me.lb_V_1.Name = "lb_V_1"
        Me.lb_V_1.Size = New System.Drawing.Size(14, 13)
        Me.lb_V_1.TabIndex = 40
        Me.lb_V_1.Text = "V"
        '
        'lb_Des_Speed
        '
        Me.lb_Des_Speed.AutoSize = True
        Me.lb_Des_Speed.Location = New System.Drawing.Point(9, 102)
        Me.lb_Des_Speed.Name = "lb_Des_Speed"
        Me.lb_Des_Speed.Size = New System.Drawing.Size(77, 13)
        Me.lb_Des_Speed.TabIndex = 39
        Me.lb_Des_Speed.Text = "Desired Speed"
        '
        'lb_DC_Bus
        '
        Me.lb_DC_Bus.AutoSize = True
        Me.lb_DC_Bus.Location = New System.Drawing.Point(9, 89)
        Me.lb_DC_Bus.Name = "lb_DC_Bus"
        Me.lb_DC_Bus.Size = New System.Drawing.Size(82, 13)
        Me.lb_DC_Bus.TabIndex = 39
        Me.lb_DC_Bus.Text = "DC Bus Voltage"
        '
        'ch_sizing
        '
        Me.ch_sizing.AutoSize = True
        Me.ch_sizing.Location = New System.Drawing.Point(32, 63)
        Me.ch_sizing.Name = "ch_sizing"
        Me.ch_sizing.Size = New System.Drawing.Size(155, 17)
        Me.ch_sizing.TabIndex = 7
        Me.ch_sizing.Text = "Batteries sizing calculations"
        Me.ch_sizing.UseVisualStyleBackColor = True
        '
        'rb_DC_voltage
        '
        Me.rb_DC_voltage.AutoSize = True
        Me.rb_DC_voltage.Location = New System.Drawing.Point(9, 40)
        Me.rb_DC_voltage.Name = "rb_DC_voltage"
        Me.rb_DC_voltage.Size = New System.Drawing.Size(122, 17)
        Me.rb_DC_voltage.TabIndex = 6
        Me.rb_DC_voltage.Text = "DC Voltage f(Speed)"
        Me.rb_DC_voltage.UseVisualStyleBackColor = True
        '
        'rb_Max_Speed
        '
        Me.rb_Max_Speed.AutoSize = True
        Me.rb_Max_Speed.Checked = True
        Me.rb_Max_Speed.Location = New System.Drawing.Point(9, 20)
        Me.rb_Max_Speed.Name = "rb_Max_Speed"
        Me.rb_Max_Speed.Size = New System.Drawing.Size(145, 17)
        Me.rb_Max_Speed.TabIndex = 5
        Me.rb_Max_Speed.TabStop = True
        Me.rb_Max_Speed.Text = "Max Speed f(DC Voltage)"
        Me.rb_Max_Speed.UseVisualStyleBackColor = True
        '
        'Motor_group
        '
        Me.Motor_group.Controls.Add(Me.bt_saved_button)
        Me.Motor_group.Controls.Add(Me.lb_Phase_Current)
        Me.Motor_group.Controls.Add(Me.lb_A_6)
        Me.Motor_group.Controls.Add(Me.lb_Ke)
        Me.Motor_group.Controls.Add(Me.lb_V_1k)
        Me.Motor_group.Controls.Add(Me.t_Phase_Current)
        Me.Motor_group.Controls.Add(Me.t_Ke)
        Me.Motor_group.Controls.Add(Me.lb_PM_poles)
        Me.Motor_group.Controls.Add(Me.lb_A_4)
        Me.Motor_group.Controls.Add(Me.lb_PM_Stat_res)
        Me.Motor_group.Controls.Add(Me.t_PM_Stat_Res)
        Me.Motor_group.Controls.Add(Me.lb_PM_Des_Torque)
        Me.Motor_group.Controls.Add(Me.lb_V_5)
        Me.Motor_group.Controls.Add(Me.lb_PM_Curr_Torque)
        Me.Motor_group.Controls.Add(Me.t_PM_Curr_Torque)
        Me.Motor_group.Controls.Add(Me.lb_PM_Current)
        Me.Motor_group.Controls.Add(Me.lb_Ohm_2)
        Me.Motor_group.Controls.Add(Me.t_PM_Des_Torque)
        Me.Motor_group.Controls.Add(Me.t_PM_poles)
        Me.Motor_group.Controls.Add(Me.lb_A_5)
        Me.Motor_group.Controls.Add(Me.lb_PM_Back_EMF)
        Me.Motor_group.Controls.Add(Me.t_PM_Back_EMF)
        Me.Motor_group.Controls.Add(Me.t_PM_Current)
        Me.Motor_group.Controls.Add(Me.lb_perc_5)
        Me.Motor_group.Controls.Add(Me.lb_A_3)
        Me.Motor_group.Controls.Add(Me.lb_IM_Curr_100)
        Me.Motor_group.Controls.Add(Me.lb_IM_Stat_res)
        Me.Motor_group.Controls.Add(Me.lb_IM_Freq)
        Me.Motor_group.Controls.Add(Me.lb_IM_Volt)
        Me.Motor_group.Controls.Add(Me.t_IM_Curr_100)
        Me.Motor_group.Controls.Add(Me.lb_Ohm)
        Me.Motor_group.Controls.Add(Me.t_IM_poles)
        Me.Motor_group.Controls.Add(Me.lb_IM_Mag)
        Me.Motor_group.Controls.Add(Me.t_IM_Speed)
        Me.Motor_group.Controls.Add(Me.lb_Hz)
        Me.Motor_group.Controls.Add(Me.t_IM_Mag)
        Me.Motor_group.Controls.Add(Me.lb_V_2)
        Me.Motor_group.Controls.Add(Me.t_IM_Freq)
        Me.Motor_group.Controls.Add(Me.lb_IM_Speed)
        Me.Motor_group.Controls.Add(Me.t_IM_Volt)
        Me.Motor_group.Controls.Add(Me.lb_A_2)
        Me.Motor_group.Controls.Add(Me.t_IM_Stat_Res)
        Me.Motor_group.Controls.Add(Me.lb_IM_poles)
        Me.Motor_group.Controls.Add(Me.lb_rpm_2)
        Me.Motor_group.Controls.Add(Me.bt_calculate)
        Me.Motor_group.Controls.Add(Me.Op_PMSM)
        Me.Motor_group.Controls.Add(Me.Op_IM)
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
        Me.Motor_group.Controls.Add(Me.lb_Motor_current)
        Me.Motor_group.Controls.Add(Me.lb_Motor_Cap)
        Me.Motor_group.Location = New System.Drawing.Point(12, 202)
        Me.Motor_group.Name = "Motor_group"
        Me.Motor_group.Size = New System.Drawing.Size(286, 415)
        Me.Motor_group.TabIndex = 1002
        Me.Motor_group.TabStop = False
        Me.Motor_group.Text = "Motor Characteristics"
        '
        'bt_saved_button
        '
        Me.bt_saved_button.Location = New System.Drawing.Point(214, 15)
        Me.bt_saved_button.Name = "bt_saved_button"
        Me.bt_saved_button.Size = New System.Drawing.Size(64, 45)
        Me.bt_saved_button.TabIndex = 78
        Me.bt_saved_button.TabStop = False
        Me.bt_saved_button.Text = "Saved Data"
        Me.bt_saved_button.UseVisualStyleBackColor = True
        '
        'lb_Phase_Current
        '
        Me.lb_Phase_Current.Location = New System.Drawing.Point(6, 80)
        Me.lb_Phase_Current.Name = "lb_Phase_Current"
        Me.lb_Phase_Current.Size = New System.Drawing.Size(130, 30)
        Me.lb_Phase_Current.TabIndex = 1
        Me.lb_Phase_Current.Text = "Phase current at " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "desired torque"
        '
        'lb_A_6
        '
        Me.lb_A_6.AutoSize = True
        Me.lb_A_6.Location = New System.Drawing.Point(248, 80)
        Me.lb_A_6.Name = "lb_A_6"
        Me.lb_A_6.Size = New System.Drawing.Size(14, 13)
        Me.lb_A_6.TabIndex = 1
        Me.lb_A_6.Text = "A"
        '
        'lb_Ke
        '
        Me.lb_Ke.AutoSize = True
        Me.lb_Ke.Location = New System.Drawing.Point(5, 80)
        Me.lb_Ke.Name = "lb_Ke"
        Me.lb_Ke.Size = New System.Drawing.Size(79, 13)
        Me.lb_Ke.TabIndex = 1
        Me.lb_Ke.Text = "Motor Ke value"
        '
        'lb_V_1k
        '
        Me.lb_V_1k.AutoSize = True
        Me.lb_V_1k.Location = New System.Drawing.Point(247, 80)
        Me.lb_V_1k.Name = "lb_V_1k"
        Me.lb_V_1k.Size = New System.Drawing.Size(42, 13)
        Me.lb_V_1k.TabIndex = 1
        Me.lb_V_1k.Text = "V/krpm"
        '
        't_Phase_Current
        '
        Me.t_Phase_Current.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Phase_Current.Location = New System.Drawing.Point(142, 77)
        Me.t_Phase_Current.MaxLength = 12
        Me.t_Phase_Current.Name = "t_Phase_Current"
        Me.t_Phase_Current.Size = New System.Drawing.Size(100, 20)
        Me.t_Phase_Current.TabIndex = 10
        Me.t_Phase_Current.Text = "10"
        '
        't_Ke
        '
        Me.t_Ke.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Ke.Location = New System.Drawing.Point(142, 77)
        Me.t_Ke.Name = "t_Ke"
        Me.t_Ke.Size = New System.Drawing.Size(100, 20)
        Me.t_Ke.TabIndex = 13
        Me.t_Ke.Text = "200"
        '
        'lb_PM_poles
        '
        Me.lb_PM_poles.AutoSize = True
        Me.lb_PM_poles.Location = New System.Drawing.Point(15, 362)
        Me.lb_PM_poles.Name = "lb_PM_poles"
        Me.lb_PM_poles.Size = New System.Drawing.Size(112, 13)
        Me.lb_PM_poles.TabIndex = 1
        Me.lb_PM_poles.Text = "Motor number of poles"
        '
        'lb_A_4
        '
        Me.lb_A_4.AutoSize = True
        Me.lb_A_4.Location = New System.Drawing.Point(257, 302)
        Me.lb_A_4.Name = "lb_A_4"
        Me.lb_A_4.Size = New System.Drawing.Size(14, 13)
        Me.lb_A_4.TabIndex = 1
        Me.lb_A_4.Text = "A"
        '
        'lb_PM_Stat_res
        '
        Me.lb_PM_Stat_res.AutoSize = True
        Me.lb_PM_Stat_res.Location = New System.Drawing.Point(15, 282)
        Me.lb_PM_Stat_res.Name = "lb_PM_Stat_res"
        Me.lb_PM_Stat_res.Size = New System.Drawing.Size(91, 13)
        Me.lb_PM_Stat_res.TabIndex = 1
        Me.lb_PM_Stat_res.Text = "Stator Resistance"
        '
        't_PM_Stat_Res
        '
        Me.t_PM_Stat_Res.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_PM_Stat_Res.Location = New System.Drawing.Point(151, 279)
        Me.t_PM_Stat_Res.MaxLength = 12
        Me.t_PM_Stat_Res.Name = "t_PM_Stat_Res"
        Me.t_PM_Stat_Res.Size = New System.Drawing.Size(100, 20)
        Me.t_PM_Stat_Res.TabIndex = 37
        Me.t_PM_Stat_Res.Text = "1"
        '
        'lb_PM_Des_Torque
        '
        Me.lb_PM_Des_Torque.AutoSize = True
        Me.lb_PM_Des_Torque.Location = New System.Drawing.Point(15, 322)
        Me.lb_PM_Des_Torque.Name = "lb_PM_Des_Torque"
        Me.lb_PM_Des_Torque.Size = New System.Drawing.Size(80, 13)
        Me.lb_PM_Des_Torque.TabIndex = 1
        Me.lb_PM_Des_Torque.Text = "Desired Torque"
        '
        'lb_V_5
        '
        Me.lb_V_5.AutoSize = True
        Me.lb_V_5.Location = New System.Drawing.Point(257, 382)
        Me.lb_V_5.Name = "lb_V_5"
        Me.lb_V_5.Size = New System.Drawing.Size(14, 13)
        Me.lb_V_5.TabIndex = 1
        Me.lb_V_5.Text = "V"
        '
        'lb_PM_Curr_Torque
        '
        Me.lb_PM_Curr_Torque.AutoSize = True
        Me.lb_PM_Curr_Torque.Location = New System.Drawing.Point(15, 342)
        Me.lb_PM_Curr_Torque.Name = "lb_PM_Curr_Torque"
        Me.lb_PM_Curr_Torque.Size = New System.Drawing.Size(115, 13)
        Me.lb_PM_Curr_Torque.TabIndex = 1
        Me.lb_PM_Curr_Torque.Text = "Current at Des. Torque"
        '
        't_PM_Curr_Torque
        '
        Me.t_PM_Curr_Torque.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_PM_Curr_Torque.Location = New System.Drawing.Point(151, 339)
        Me.t_PM_Curr_Torque.Name = "t_PM_Curr_Torque"
        Me.t_PM_Curr_Torque.Size = New System.Drawing.Size(100, 20)
        Me.t_PM_Curr_Torque.TabIndex = 40
        Me.t_PM_Curr_Torque.Text = "15.9"
        '
        'lb_PM_Current
        '
        Me.lb_PM_Current.AutoSize = True
        Me.lb_PM_Current.Location = New System.Drawing.Point(15, 302)
        Me.lb_PM_Current.Name = "lb_PM_Current"
        Me.lb_PM_Current.Size = New System.Drawing.Size(103, 13)
        Me.lb_PM_Current.TabIndex = 1
        Me.lb_PM_Current.Text = "Motor Rated Current"
        '
        'lb_Ohm_2
        '
        Me.lb_Ohm_2.AutoSize = True
        Me.lb_Ohm_2.Location = New System.Drawing.Point(257, 282)
        Me.lb_Ohm_2.Name = "lb_Ohm_2"
        Me.lb_Ohm_2.Size = New System.Drawing.Size(29, 13)
        Me.lb_Ohm_2.TabIndex = 1
        Me.lb_Ohm_2.Text = "Ohm"
        '
        't_PM_Des_Torque
        '
        Me.t_PM_Des_Torque.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_PM_Des_Torque.Location = New System.Drawing.Point(151, 319)
        Me.t_PM_Des_Torque.MaxLength = 12
        Me.t_PM_Des_Torque.Name = "t_PM_Des_Torque"
        Me.t_PM_Des_Torque.Size = New System.Drawing.Size(100, 20)
        Me.t_PM_Des_Torque.TabIndex = 39
        Me.t_PM_Des_Torque.Text = "150"
        '
        't_PM_poles
        '
        Me.t_PM_poles.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_PM_poles.Location = New System.Drawing.Point(151, 359)
        Me.t_PM_poles.MaxLength = 12
        Me.t_PM_poles.Name = "t_PM_poles"
        Me.t_PM_poles.Size = New System.Drawing.Size(100, 20)
        Me.t_PM_poles.TabIndex = 41
        Me.t_PM_poles.Text = "12"
        '
        'lb_A_5
        '
        Me.lb_A_5.AutoSize = True
        Me.lb_A_5.Location = New System.Drawing.Point(257, 342)
        Me.lb_A_5.Name = "lb_A_5"
        Me.lb_A_5.Size = New System.Drawing.Size(14, 13)
        Me.lb_A_5.TabIndex = 1
        Me.lb_A_5.Text = "A"
        '
        'lb_PM_Back_EMF
        '
        Me.lb_PM_Back_EMF.AutoSize = True
        Me.lb_PM_Back_EMF.Location = New System.Drawing.Point(15, 382)
        Me.lb_PM_Back_EMF.Name = "lb_PM_Back_EMF"
        Me.lb_PM_Back_EMF.Size = New System.Drawing.Size(87, 13)
        Me.lb_PM_Back_EMF.TabIndex = 1
        Me.lb_PM_Back_EMF.Text = "Motor Back EMF"
        '
        't_PM_Back_EMF
        '
        Me.t_PM_Back_EMF.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_PM_Back_EMF.Location = New System.Drawing.Point(151, 379)
        Me.t_PM_Back_EMF.MaxLength = 12
        Me.t_PM_Back_EMF.Name = "t_PM_Back_EMF"
        Me.t_PM_Back_EMF.Size = New System.Drawing.Size(100, 20)
        Me.t_PM_Back_EMF.TabIndex = 42
        Me.t_PM_Back_EMF.Text = "260"
        '
        't_PM_Current
        '
        Me.t_PM_Current.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_PM_Current.Location = New System.Drawing.Point(151, 299)
        Me.t_PM_Current.MaxLength = 12
        Me.t_PM_Current.Name = "t_PM_Current"
        Me.t_PM_Current.Size = New System.Drawing.Size(100, 20)
        Me.t_PM_Current.TabIndex = 38
        Me.t_PM_Current.Text = "10.6"
        '
        'lb_perc_5
        '
        Me.lb_perc_5.AutoSize = True
        Me.lb_perc_5.Location = New System.Drawing.Point(257, 322)
        Me.lb_perc_5.Name = "lb_perc_5"
        Me.lb_perc_5.Size = New System.Drawing.Size(15, 13)
        Me.lb_perc_5.TabIndex = 1
        Me.lb_perc_5.Text = "%"
        '
        'lb_A_3
        '
        Me.lb_A_3.AutoSize = True
        Me.lb_A_3.Location = New System.Drawing.Point(248, 389)
        Me.lb_A_3.Name = "lb_A_3"
        Me.lb_A_3.Size = New System.Drawing.Size(14, 13)
        Me.lb_A_3.TabIndex = 1
        Me.lb_A_3.Text = "A"
        '
        'lb_IM_Curr_100
        '
        Me.lb_IM_Curr_100.AutoSize = True
        Me.lb_IM_Curr_100.Location = New System.Drawing.Point(6, 389)
        Me.lb_IM_Curr_100.Name = "lb_IM_Curr_100"
        Me.lb_IM_Curr_100.Size = New System.Drawing.Size(130, 13)
        Me.lb_IM_Curr_100.TabIndex = 1
        Me.lb_IM_Curr_100.Text = "Torque Current 100% load"
        '
        'lb_IM_Stat_res
        '
        Me.lb_IM_Stat_res.AutoSize = True
        Me.lb_IM_Stat_res.Location = New System.Drawing.Point(6, 269)
        Me.lb_IM_Stat_res.Name = "lb_IM_Stat_res"
        Me.lb_IM_Stat_res.Size = New System.Drawing.Size(91, 13)
        Me.lb_IM_Stat_res.TabIndex = 1
        Me.lb_IM_Stat_res.Text = "Stator Resistance"
        '
        'lb_IM_Freq
        '
        Me.lb_IM_Freq.AutoSize = True
        Me.lb_IM_Freq.Location = New System.Drawing.Point(6, 309)
        Me.lb_IM_Freq.Name = "lb_IM_Freq"
        Me.lb_IM_Freq.Size = New System.Drawing.Size(119, 13)
        Me.lb_IM_Freq.TabIndex = 1
        Me.lb_IM_Freq.Text = "Motor Rated Frequency"
        '
        'lb_IM_Volt
        '
        Me.lb_IM_Volt.AutoSize = True
        Me.lb_IM_Volt.Location = New System.Drawing.Point(6, 329)
        Me.lb_IM_Volt.Name = "lb_IM_Volt"
        Me.lb_IM_Volt.Size = New System.Drawing.Size(105, 13)
        Me.lb_IM_Volt.TabIndex = 1
        Me.lb_IM_Volt.Text = "Motor Rated Voltage"
        '
        't_IM_Curr_100
        '
        Me.t_IM_Curr_100.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_IM_Curr_100.Location = New System.Drawing.Point(142, 386)
        Me.t_IM_Curr_100.Name = "t_IM_Curr_100"
        Me.t_IM_Curr_100.Size = New System.Drawing.Size(100, 20)
        Me.t_IM_Curr_100.TabIndex = 36
        Me.t_IM_Curr_100.Text = "12.47"
        '
        'lb_Ohm
        '
        Me.lb_Ohm.AutoSize = True
        Me.lb_Ohm.Location = New System.Drawing.Point(248, 269)
        Me.lb_Ohm.Name = "lb_Ohm"
        Me.lb_Ohm.Size = New System.Drawing.Size(29, 13)
        Me.lb_Ohm.TabIndex = 1
        Me.lb_Ohm.Text = "Ohm"
        '
        't_IM_poles
        '
        Me.t_IM_poles.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_IM_poles.Location = New System.Drawing.Point(142, 346)
        Me.t_IM_poles.MaxLength = 12
        Me.t_IM_poles.Name = "t_IM_poles"
        Me.t_IM_poles.Size = New System.Drawing.Size(100, 20)
        Me.t_IM_poles.TabIndex = 34
        Me.t_IM_poles.Text = "4"
        '
        'lb_IM_Mag
        '
        Me.lb_IM_Mag.AutoSize = True
        Me.lb_IM_Mag.Location = New System.Drawing.Point(6, 369)
        Me.lb_IM_Mag.Name = "lb_IM_Mag"
        Me.lb_IM_Mag.Size = New System.Drawing.Size(131, 13)
        Me.lb_IM_Mag.TabIndex = 1
        Me.lb_IM_Mag.Text = "Motor Magnetizing Current"
        '
        't_IM_Speed
        '
        Me.t_IM_Speed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_IM_Speed.Location = New System.Drawing.Point(142, 286)
        Me.t_IM_Speed.MaxLength = 12
        Me.t_IM_Speed.Name = "t_IM_Speed"
        Me.t_IM_Speed.Size = New System.Drawing.Size(100, 20)
        Me.t_IM_Speed.TabIndex = 31
        Me.t_IM_Speed.Text = "1450"
        '
        'lb_Hz
        '
        Me.lb_Hz.AutoSize = True
        Me.lb_Hz.Location = New System.Drawing.Point(248, 309)
        Me.lb_Hz.Name = "lb_Hz"
        Me.lb_Hz.Size = New System.Drawing.Size(20, 13)
        Me.lb_Hz.TabIndex = 1
        Me.lb_Hz.Text = "Hz"
        '
        't_IM_Mag
        '
        Me.t_IM_Mag.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_IM_Mag.Location = New System.Drawing.Point(142, 366)
        Me.t_IM_Mag.Name = "t_IM_Mag"
        Me.t_IM_Mag.Size = New System.Drawing.Size(100, 20)
        Me.t_IM_Mag.TabIndex = 35
        Me.t_IM_Mag.Text = "7.2"
        '
        'lb_V_2
        '
        Me.lb_V_2.AutoSize = True
        Me.lb_V_2.Location = New System.Drawing.Point(248, 329)
        Me.lb_V_2.Name = "lb_V_2"
        Me.lb_V_2.Size = New System.Drawing.Size(14, 13)
        Me.lb_V_2.TabIndex = 1
        Me.lb_V_2.Text = "V"
        '
        't_IM_Freq
        '
        Me.t_IM_Freq.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_IM_Freq.Location = New System.Drawing.Point(142, 306)
        Me.t_IM_Freq.MaxLength = 12
        Me.t_IM_Freq.Name = "t_IM_Freq"
        Me.t_IM_Freq.Size = New System.Drawing.Size(100, 20)
        Me.t_IM_Freq.TabIndex = 32
        Me.t_IM_Freq.Text = "50"
        '
        'lb_IM_Speed
        '
        Me.lb_IM_Speed.AutoSize = True
        Me.lb_IM_Speed.Location = New System.Drawing.Point(6, 289)
        Me.lb_IM_Speed.Name = "lb_IM_Speed"
        Me.lb_IM_Speed.Size = New System.Drawing.Size(100, 13)
        Me.lb_IM_Speed.TabIndex = 1
        Me.lb_IM_Speed.Text = "Motor Rated Speed"
        '
        't_IM_Volt
        '
        Me.t_IM_Volt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_IM_Volt.Location = New System.Drawing.Point(142, 326)
        Me.t_IM_Volt.MaxLength = 12
        Me.t_IM_Volt.Name = "t_IM_Volt"
        Me.t_IM_Volt.Size = New System.Drawing.Size(100, 20)
        Me.t_IM_Volt.TabIndex = 33
        Me.t_IM_Volt.Text = "400"
        '
        'lb_A_2
        '
        Me.lb_A_2.AutoSize = True
        Me.lb_A_2.Location = New System.Drawing.Point(248, 369)
        Me.lb_A_2.Name = "lb_A_2"
        Me.lb_A_2.Size = New System.Drawing.Size(14, 13)
        Me.lb_A_2.TabIndex = 1
        Me.lb_A_2.Text = "A"
        '
        't_IM_Stat_Res
        '
        Me.t_IM_Stat_Res.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_IM_Stat_Res.Location = New System.Drawing.Point(142, 266)
        Me.t_IM_Stat_Res.MaxLength = 12
        Me.t_IM_Stat_Res.Name = "t_IM_Stat_Res"
        Me.t_IM_Stat_Res.Size = New System.Drawing.Size(100, 20)
        Me.t_IM_Stat_Res.TabIndex = 30
        Me.t_IM_Stat_Res.Text = "0.5"
        '
        'lb_IM_poles
        '
        Me.lb_IM_poles.AutoSize = True
        Me.lb_IM_poles.Location = New System.Drawing.Point(6, 349)
        Me.lb_IM_poles.Name = "lb_IM_poles"
        Me.lb_IM_poles.Size = New System.Drawing.Size(112, 13)
        Me.lb_IM_poles.TabIndex = 1
        Me.lb_IM_poles.Text = "Motor number of poles"
        '
        'lb_rpm_2
        '
        Me.lb_rpm_2.AutoSize = True
        Me.lb_rpm_2.Location = New System.Drawing.Point(248, 289)
        Me.lb_rpm_2.Name = "lb_rpm_2"
        Me.lb_rpm_2.Size = New System.Drawing.Size(24, 13)
        Me.lb_rpm_2.TabIndex = 1
        Me.lb_rpm_2.Text = "rpm"
        '
        'bt_calculate
        '
        Me.bt_calculate.Location = New System.Drawing.Point(121, 115)
        Me.bt_calculate.Name = "bt_calculate"
        Me.bt_calculate.Size = New System.Drawing.Size(72, 26)
        Me.bt_calculate.TabIndex = 14
        Me.bt_calculate.Text = "Calculate"
        Me.bt_calculate.UseVisualStyleBackColor = True
        '
        'Op_PMSM
        '
        Me.Op_PMSM.AutoSize = True
        Me.Op_PMSM.Checked = True
        Me.Op_PMSM.Location = New System.Drawing.Point(9, 43)
        Me.Op_PMSM.Name = "Op_PMSM"
        Me.Op_PMSM.Size = New System.Drawing.Size(206, 17)
        Me.Op_PMSM.TabIndex = 10
        Me.Op_PMSM.TabStop = True
        Me.Op_PMSM.Text = "Permanent magnet synchronous motor"
        Me.Op_PMSM.UseVisualStyleBackColor = True
        '
        'Op_IM
        '
        Me.Op_IM.AutoSize = True
        Me.Op_IM.Location = New System.Drawing.Point(9, 25)
        Me.Op_IM.Name = "Op_IM"
        Me.Op_IM.Size = New System.Drawing.Size(99, 17)
        Me.Op_IM.TabIndex = 9
        Me.Op_IM.Text = "Induction Motor"
        Me.Op_IM.UseVisualStyleBackColor = True
        '
        't_Motor_Cos_phi
        '
        Me.t_Motor_Cos_phi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_Cos_phi.Location = New System.Drawing.Point(142, 197)
        Me.t_Motor_Cos_phi.MaxLength = 12
        Me.t_Motor_Cos_phi.Name = "t_Motor_Cos_phi"
        Me.t_Motor_Cos_phi.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_Cos_phi.TabIndex = 20
        Me.t_Motor_Cos_phi.Text = "0.90"
        '
        't_Motor_Eff
        '
        Me.t_Motor_Eff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_Eff.Location = New System.Drawing.Point(142, 177)
        Me.t_Motor_Eff.MaxLength = 12
        Me.t_Motor_Eff.Name = "t_Motor_Eff"
        Me.t_Motor_Eff.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_Eff.TabIndex = 19
        Me.t_Motor_Eff.Text = "0.90"
        '
        't_Motor_Volt
        '
        Me.t_Motor_Volt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_Volt.Location = New System.Drawing.Point(142, 117)
        Me.t_Motor_Volt.MaxLength = 12
        Me.t_Motor_Volt.Name = "t_Motor_Volt"
        Me.t_Motor_Volt.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_Volt.TabIndex = 16
        Me.t_Motor_Volt.Text = "360"
        '
        't_Motor_speed
        '
        Me.t_Motor_speed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_speed.Location = New System.Drawing.Point(142, 97)
        Me.t_Motor_speed.MaxLength = 12
        Me.t_Motor_speed.Name = "t_Motor_speed"
        Me.t_Motor_speed.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_speed.TabIndex = 15
        Me.t_Motor_speed.Text = "120"
        '
        't_Motor_Amp
        '
        Me.t_Motor_Amp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_Amp.Location = New System.Drawing.Point(142, 137)
        Me.t_Motor_Amp.MaxLength = 12
        Me.t_Motor_Amp.Name = "t_Motor_Amp"
        Me.t_Motor_Amp.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_Amp.TabIndex = 17
        Me.t_Motor_Amp.Text = "8.5"
        '
        't_Motor_inertia
        '
        Me.t_Motor_inertia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_inertia.Location = New System.Drawing.Point(142, 157)
        Me.t_Motor_inertia.MaxLength = 12
        Me.t_Motor_inertia.Name = "t_Motor_inertia"
        Me.t_Motor_inertia.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_inertia.TabIndex = 18
        Me.t_Motor_inertia.Text = "0.35"
        '
        't_Motor_Cap
        '
        Me.t_Motor_Cap.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_Cap.Location = New System.Drawing.Point(142, 77)
        Me.t_Motor_Cap.Name = "t_Motor_Cap"
        Me.t_Motor_Cap.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_Cap.TabIndex = 14
        Me.t_Motor_Cap.Text = "4.5"
        '
        'lb_V
        '
        Me.lb_V.AutoSize = True
        Me.lb_V.Location = New System.Drawing.Point(248, 120)
        Me.lb_V.Name = "lb_V"
        Me.lb_V.Size = New System.Drawing.Size(14, 13)
        Me.lb_V.TabIndex = 1
        Me.lb_V.Text = "V"
        '
        'lb_Motor_Eff
        '
        Me.lb_Motor_Eff.AutoSize = True
        Me.lb_Motor_Eff.Location = New System.Drawing.Point(6, 180)
        Me.lb_Motor_Eff.Name = "lb_Motor_Eff"
        Me.lb_Motor_Eff.Size = New System.Drawing.Size(82, 13)
        Me.lb_Motor_Eff.TabIndex = 1
        Me.lb_Motor_Eff.Text = "Motor efficiency"
        '
        'lb_Motor_Cos_phi
        '
        Me.lb_Motor_Cos_phi.AutoSize = True
        Me.lb_Motor_Cos_phi.Location = New System.Drawing.Point(6, 200)
        Me.lb_Motor_Cos_phi.Name = "lb_Motor_Cos_phi"
        Me.lb_Motor_Cos_phi.Size = New System.Drawing.Size(71, 13)
        Me.lb_Motor_Cos_phi.TabIndex = 1
        Me.lb_Motor_Cos_phi.Text = "Motor cos phi"
        '
        'lb_rpm
        '
        Me.lb_rpm.AutoSize = True
        Me.lb_rpm.Location = New System.Drawing.Point(248, 100)
        Me.lb_rpm.Name = "lb_rpm"
        Me.lb_rpm.Size = New System.Drawing.Size(24, 13)
        Me.lb_rpm.TabIndex = 1
        Me.lb_rpm.Text = "rpm"
        '
        'lb_Motor_Voltage
        '
        Me.lb_Motor_Voltage.AutoSize = True
        Me.lb_Motor_Voltage.Location = New System.Drawing.Point(6, 120)
        Me.lb_Motor_Voltage.Name = "lb_Motor_Voltage"
        Me.lb_Motor_Voltage.Size = New System.Drawing.Size(99, 13)
        Me.lb_Motor_Voltage.TabIndex = 1
        Me.lb_Motor_Voltage.Text = "Motor rated voltage"
        '
        'lb_kgm2
        '
        Me.lb_kgm2.AutoSize = True
        Me.lb_kgm2.Location = New System.Drawing.Point(248, 160)
        Me.lb_kgm2.Name = "lb_kgm2"
        Me.lb_kgm2.Size = New System.Drawing.Size(33, 13)
        Me.lb_kgm2.TabIndex = 1
        Me.lb_kgm2.Text = "kgm2"
        '
        'lb_A
        '
        Me.lb_A.AutoSize = True
        Me.lb_A.Location = New System.Drawing.Point(248, 140)
        Me.lb_A.Name = "lb_A"
        Me.lb_A.Size = New System.Drawing.Size(14, 13)
        Me.lb_A.TabIndex = 1
        Me.lb_A.Text = "A"
        '
        'lb_Motor_speed
        '
        Me.lb_Motor_speed.AutoSize = True
        Me.lb_Motor_speed.Location = New System.Drawing.Point(6, 100)
        Me.lb_Motor_speed.Name = "lb_Motor_speed"
        Me.lb_Motor_speed.Size = New System.Drawing.Size(93, 13)
        Me.lb_Motor_speed.TabIndex = 1
        Me.lb_Motor_speed.Text = "Motor rated speed"
        '
        'lb_kW
        '
        Me.lb_kW.AutoSize = True
        Me.lb_kW.Location = New System.Drawing.Point(248, 80)
        Me.lb_kW.Name = "lb_kW"
        Me.lb_kW.Size = New System.Drawing.Size(24, 13)
        Me.lb_kW.TabIndex = 1
        Me.lb_kW.Text = "kW"
        '
        'lb_Motor_inertia
        '
        Me.lb_Motor_inertia.AutoSize = True
        Me.lb_Motor_inertia.Location = New System.Drawing.Point(6, 160)
        Me.lb_Motor_inertia.Name = "lb_Motor_inertia"
        Me.lb_Motor_inertia.Size = New System.Drawing.Size(65, 13)
        Me.lb_Motor_inertia.TabIndex = 1
        Me.lb_Motor_inertia.Text = "Motor inertia"
        '
        'lb_Motor_current
        '
        Me.lb_Motor_current.AutoSize = True
        Me.lb_Motor_current.Location = New System.Drawing.Point(6, 140)
        Me.lb_Motor_current.Name = "lb_Motor_current"
        Me.lb_Motor_current.Size = New System.Drawing.Size(97, 13)
        Me.lb_Motor_current.TabIndex = 1
        Me.lb_Motor_current.Text = "Motor rated current"
        '
        'lb_Motor_Cap
        '
        Me.lb_Motor_Cap.AutoSize = True
        Me.lb_Motor_Cap.Location = New System.Drawing.Point(6, 80)
        Me.lb_Motor_Cap.Name = "lb_Motor_Cap"
        Me.lb_Motor_Cap.Size = New System.Drawing.Size(77, 13)
        Me.lb_Motor_Cap.TabIndex = 1
        Me.lb_Motor_Cap.Text = "Motor capacity"
        '
        'External_group
        '
        Me.External_group.Controls.Add(Me.lb_s)
        Me.External_group.Controls.Add(Me.lb_W_5)
        Me.External_group.Controls.Add(Me.lb_W_4)
        Me.External_group.Controls.Add(Me.t_working_time)
        Me.External_group.Controls.Add(Me.lb_working_time)
        Me.External_group.Controls.Add(Me.t_active_op)
        Me.External_group.Controls.Add(Me.lb_Active_ext)
        Me.External_group.Controls.Add(Me.t_brake_op)
        Me.External_group.Controls.Add(Me.t_controller_op)
        Me.External_group.Controls.Add(Me.t_door_drives_op)
        Me.External_group.Controls.Add(Me.t_light_op)
        Me.External_group.Controls.Add(Me.lb_W_2)
        Me.External_group.Controls.Add(Me.lb_brake)
        Me.External_group.Controls.Add(Me.lb_controller)
        Me.External_group.Controls.Add(Me.lb_W_3)
        Me.External_group.Controls.Add(Me.lb_w_1)
        Me.External_group.Controls.Add(Me.lb_door_drives)
        Me.External_group.Controls.Add(Me.lb_light)
        Me.External_group.Location = New System.Drawing.Point(304, 83)
        Me.External_group.Name = "External_group"
        Me.External_group.Size = New System.Drawing.Size(286, 180)
        Me.External_group.TabIndex = 1003
        Me.External_group.TabStop = False
        Me.External_group.Text = "External Power consumption"
        '
        'lb_s
        '
        Me.lb_s.AutoSize = True
        Me.lb_s.Location = New System.Drawing.Point(245, 122)
        Me.lb_s.Name = "lb_s"
        Me.lb_s.Size = New System.Drawing.Size(12, 13)
        Me.lb_s.TabIndex = 9
        Me.lb_s.Text = "s"
        '
        'lb_W_5
        '
        Me.lb_W_5.AutoSize = True
        Me.lb_W_5.Location = New System.Drawing.Point(245, 102)
        Me.lb_W_5.Name = "lb_W_5"
        Me.lb_W_5.Size = New System.Drawing.Size(18, 13)
        Me.lb_W_5.TabIndex = 9
        Me.lb_W_5.Text = "W"
        '
        'lb_W_4
        '
        Me.lb_W_4.AutoSize = True
        Me.lb_W_4.Location = New System.Drawing.Point(245, 82)
        Me.lb_W_4.Name = "lb_W_4"
        Me.lb_W_4.Size = New System.Drawing.Size(18, 13)
        Me.lb_W_4.TabIndex = 8
        Me.lb_W_4.Text = "W"
        '
        't_working_time
        '
        Me.t_working_time.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_working_time.Location = New System.Drawing.Point(142, 118)
        Me.t_working_time.MaxLength = 12
        Me.t_working_time.Name = "t_working_time"
        Me.t_working_time.ReadOnly = True
        Me.t_working_time.Size = New System.Drawing.Size(100, 20)
        Me.t_working_time.TabIndex = 48
        Me.t_working_time.Text = "30"
        '
        'lb_working_time
        '
        Me.lb_working_time.AutoSize = True
        Me.lb_working_time.Location = New System.Drawing.Point(7, 122)
        Me.lb_working_time.Name = "lb_working_time"
        Me.lb_working_time.Size = New System.Drawing.Size(73, 13)
        Me.lb_working_time.TabIndex = 2
        Me.lb_working_time.Text = "Working Time"
        '
        't_active_op
        '
        Me.t_active_op.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_active_op.Location = New System.Drawing.Point(142, 98)
        Me.t_active_op.MaxLength = 12
        Me.t_active_op.Name = "t_active_op"
        Me.t_active_op.ReadOnly = True
        Me.t_active_op.Size = New System.Drawing.Size(100, 20)
        Me.t_active_op.TabIndex = 47
        Me.t_active_op.Text = "980"
        '
        'lb_Active_ext
        '
        Me.lb_Active_ext.AutoSize = True
        Me.lb_Active_ext.Location = New System.Drawing.Point(7, 102)
        Me.lb_Active_ext.Name = "lb_Active_ext"
        Me.lb_Active_ext.Size = New System.Drawing.Size(104, 13)
        Me.lb_Active_ext.TabIndex = 2
        Me.lb_Active_ext.Text = "Total Power external"
        '
        't_brake_op
        '
        Me.t_brake_op.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_brake_op.Location = New System.Drawing.Point(142, 78)
        Me.t_brake_op.MaxLength = 12
        Me.t_brake_op.Name = "t_brake_op"
        Me.t_brake_op.Size = New System.Drawing.Size(100, 20)
        Me.t_brake_op.TabIndex = 46
        Me.t_brake_op.Text = "200"
        '
        't_controller_op
        '
        Me.t_controller_op.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_controller_op.Location = New System.Drawing.Point(142, 38)
        Me.t_controller_op.MaxLength = 12
        Me.t_controller_op.Name = "t_controller_op"
        Me.t_controller_op.Size = New System.Drawing.Size(100, 20)
        Me.t_controller_op.TabIndex = 44
        Me.t_controller_op.Text = "230"
        '
        't_door_drives_op
        '
        Me.t_door_drives_op.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_door_drives_op.Location = New System.Drawing.Point(142, 58)
        Me.t_door_drives_op.MaxLength = 12
        Me.t_door_drives_op.Name = "t_door_drives_op"
        Me.t_door_drives_op.Size = New System.Drawing.Size(100, 20)
        Me.t_door_drives_op.TabIndex = 45
        Me.t_door_drives_op.Text = "500"
        '
        't_light_op
        '
        Me.t_light_op.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_light_op.Location = New System.Drawing.Point(142, 18)
        Me.t_light_op.MaxLength = 12
        Me.t_light_op.Name = "t_light_op"
        Me.t_light_op.Size = New System.Drawing.Size(100, 20)
        Me.t_light_op.TabIndex = 43
        Me.t_light_op.Text = "50"
        '
        'lb_W_2
        '
        Me.lb_W_2.AutoSize = True
        Me.lb_W_2.Location = New System.Drawing.Point(245, 42)
        Me.lb_W_2.Name = "lb_W_2"
        Me.lb_W_2.Size = New System.Drawing.Size(18, 13)
        Me.lb_W_2.TabIndex = 1
        Me.lb_W_2.Text = "W"
        '
        'lb_brake
        '
        Me.lb_brake.AutoSize = True
        Me.lb_brake.Location = New System.Drawing.Point(7, 82)
        Me.lb_brake.Name = "lb_brake"
        Me.lb_brake.Size = New System.Drawing.Size(70, 13)
        Me.lb_brake.TabIndex = 1
        Me.lb_brake.Text = "Brake Supply"
        '
        'lb_controller
        '
        Me.lb_controller.AutoSize = True
        Me.lb_controller.Location = New System.Drawing.Point(7, 42)
        Me.lb_controller.Name = "lb_controller"
        Me.lb_controller.Size = New System.Drawing.Size(67, 13)
        Me.lb_controller.TabIndex = 1
        Me.lb_controller.Text = "Lift controller"
        '
        'lb_W_3
        '
        Me.lb_W_3.AutoSize = True
        Me.lb_W_3.Location = New System.Drawing.Point(245, 62)
        Me.lb_W_3.Name = "lb_W_3"
        Me.lb_W_3.Size = New System.Drawing.Size(18, 13)
        Me.lb_W_3.TabIndex = 1
        Me.lb_W_3.Text = "W"
        '
        'lb_w_1
        '
        Me.lb_w_1.AutoSize = True
        Me.lb_w_1.Location = New System.Drawing.Point(245, 22)
        Me.lb_w_1.Name = "lb_w_1"
        Me.lb_w_1.Size = New System.Drawing.Size(18, 13)
        Me.lb_w_1.TabIndex = 1
        Me.lb_w_1.Text = "W"
        '
        'lb_door_drives
        '
        Me.lb_door_drives.AutoSize = True
        Me.lb_door_drives.Location = New System.Drawing.Point(7, 62)
        Me.lb_door_drives.Name = "lb_door_drives"
        Me.lb_door_drives.Size = New System.Drawing.Size(61, 13)
        Me.lb_door_drives.TabIndex = 1
        Me.lb_door_drives.Text = "Door drives"
        '
        'lb_light
        '
        Me.lb_light.AccessibleDescription = ""
        Me.lb_light.AutoSize = True
        Me.lb_light.Location = New System.Drawing.Point(7, 22)
        Me.lb_light.Name = "lb_light"
        Me.lb_light.Size = New System.Drawing.Size(30, 13)
        Me.lb_light.TabIndex = 1
        Me.lb_light.Text = "Light"
        '
        'Inv_group
        '
        Me.Inv_group.Controls.Add(Me.cb_series)
        Me.Inv_group.Controls.Add(Me.lb_A_20)
        Me.Inv_group.Controls.Add(Me.lb_series)
        Me.Inv_group.Controls.Add(Me.t_full_current)
        Me.Inv_group.Controls.Add(Me.lb_Full_current)
        Me.Inv_group.Controls.Add(Me.cb_Inv)
        Me.Inv_group.Controls.Add(Me.lb_W_21)
        Me.Inv_group.Controls.Add(Me.t_full_losses)
        Me.Inv_group.Controls.Add(Me.t_stby_losses)
        Me.Inv_group.Controls.Add(Me.lb_full_losses)
        Me.Inv_group.Controls.Add(Me.lb_W_20)
        Me.Inv_group.Controls.Add(Me.lb_stby_losses)
        Me.Inv_group.Location = New System.Drawing.Point(304, 269)
        Me.Inv_group.Name = "Inv_group"
        Me.Inv_group.Size = New System.Drawing.Size(286, 172)
        Me.Inv_group.TabIndex = 1003
        Me.Inv_group.TabStop = False
        Me.Inv_group.Text = "Inverter Used"
        '
        'cb_series
        '
        Me.cb_series.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cb_series.FormattingEnabled = True
        Me.cb_series.Location = New System.Drawing.Point(133, 23)
        Me.cb_series.Name = "cb_series"
        Me.cb_series.Size = New System.Drawing.Size(138, 21)
        Me.cb_series.TabIndex = 49
        '
        'lb_A_20
        '
        Me.lb_A_20.AutoSize = True
        Me.lb_A_20.Location = New System.Drawing.Point(248, 126)
        Me.lb_A_20.Name = "lb_A_20"
        Me.lb_A_20.Size = New System.Drawing.Size(14, 13)
        Me.lb_A_20.TabIndex = 17
        Me.lb_A_20.Text = "A"
        '
        'lb_series
        '
        Me.lb_series.AutoSize = True
        Me.lb_series.Location = New System.Drawing.Point(6, 26)
        Me.lb_series.Name = "lb_series"
        Me.lb_series.Size = New System.Drawing.Size(75, 13)
        Me.lb_series.TabIndex = 43
        Me.lb_series.Text = "Inverter Series"
        '
        't_full_current
        '
        Me.t_full_current.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_full_current.Location = New System.Drawing.Point(142, 123)
        Me.t_full_current.Name = "t_full_current"
        Me.t_full_current.ReadOnly = True
        Me.t_full_current.Size = New System.Drawing.Size(100, 20)
        Me.t_full_current.TabIndex = 16
        '
        'lb_Full_current
        '
        Me.lb_Full_current.AutoSize = True
        Me.lb_Full_current.Location = New System.Drawing.Point(6, 126)
        Me.lb_Full_current.Name = "lb_Full_current"
        Me.lb_Full_current.Size = New System.Drawing.Size(82, 13)
        Me.lb_Full_current.TabIndex = 15
        Me.lb_Full_current.Text = "Full load current"
        '
        'cb_Inv
        '
        Me.cb_Inv.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cb_Inv.FormattingEnabled = True
        Me.cb_Inv.Location = New System.Drawing.Point(9, 45)
        Me.cb_Inv.Name = "cb_Inv"
        Me.cb_Inv.Size = New System.Drawing.Size(262, 21)
        Me.cb_Inv.TabIndex = 50
        Me.cb_Inv.Text = "Select an inverter"
        '
        'lb_W_21
        '
        Me.lb_W_21.AutoSize = True
        Me.lb_W_21.Location = New System.Drawing.Point(248, 106)
        Me.lb_W_21.Name = "lb_W_21"
        Me.lb_W_21.Size = New System.Drawing.Size(18, 13)
        Me.lb_W_21.TabIndex = 8
        Me.lb_W_21.Text = "W"
        '
        't_full_losses
        '
        Me.t_full_losses.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_full_losses.Location = New System.Drawing.Point(142, 103)
        Me.t_full_losses.Name = "t_full_losses"
        Me.t_full_losses.ReadOnly = True
        Me.t_full_losses.Size = New System.Drawing.Size(100, 20)
        Me.t_full_losses.TabIndex = 1
        '
        't_stby_losses
        '
        Me.t_stby_losses.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_stby_losses.Location = New System.Drawing.Point(142, 83)
        Me.t_stby_losses.Name = "t_stby_losses"
        Me.t_stby_losses.ReadOnly = True
        Me.t_stby_losses.Size = New System.Drawing.Size(100, 20)
        Me.t_stby_losses.TabIndex = 1
        '
        'lb_full_losses
        '
        Me.lb_full_losses.AutoSize = True
        Me.lb_full_losses.Location = New System.Drawing.Point(6, 106)
        Me.lb_full_losses.Name = "lb_full_losses"
        Me.lb_full_losses.Size = New System.Drawing.Size(82, 13)
        Me.lb_full_losses.TabIndex = 1
        Me.lb_full_losses.Text = "Full Load losses"
        '
        'lb_W_20
        '
        Me.lb_W_20.AutoSize = True
        Me.lb_W_20.Location = New System.Drawing.Point(248, 86)
        Me.lb_W_20.Name = "lb_W_20"
        Me.lb_W_20.Size = New System.Drawing.Size(18, 13)
        Me.lb_W_20.TabIndex = 1
        Me.lb_W_20.Text = "W"
        '
        'lb_stby_losses
        '
        Me.lb_stby_losses.AutoSize = True
        Me.lb_stby_losses.Location = New System.Drawing.Point(6, 86)
        Me.lb_stby_losses.Name = "lb_stby_losses"
        Me.lb_stby_losses.Size = New System.Drawing.Size(82, 13)
        Me.lb_stby_losses.TabIndex = 1
        Me.lb_stby_losses.Text = "Standby Losses"
        '
        'group_Misc
        '
        Me.group_Misc.Controls.Add(Me.lb_m_60)
        Me.group_Misc.Controls.Add(Me.t_floor_dist)
        Me.group_Misc.Controls.Add(Me.t_lift_acc)
        Me.group_Misc.Controls.Add(Me.lb_floor_dist)
        Me.group_Misc.Controls.Add(Me.lb_acc_30)
        Me.group_Misc.Controls.Add(Me.lb_lift_acc)
        Me.group_Misc.Location = New System.Drawing.Point(304, 447)
        Me.group_Misc.Name = "group_Misc"
        Me.group_Misc.Size = New System.Drawing.Size(286, 94)
        Me.group_Misc.TabIndex = 1004
        Me.group_Misc.TabStop = False
        Me.group_Misc.Text = "Space and Distance Characteristics"
        '
        'lb_m_60
        '
        Me.lb_m_60.AutoSize = True
        Me.lb_m_60.Location = New System.Drawing.Point(248, 65)
        Me.lb_m_60.Name = "lb_m_60"
        Me.lb_m_60.Size = New System.Drawing.Size(15, 13)
        Me.lb_m_60.TabIndex = 8
        Me.lb_m_60.Text = "m"
        '
        't_floor_dist
        '
        Me.t_floor_dist.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_floor_dist.Location = New System.Drawing.Point(142, 62)
        Me.t_floor_dist.MaxLength = 12
        Me.t_floor_dist.Name = "t_floor_dist"
        Me.t_floor_dist.Size = New System.Drawing.Size(100, 20)
        Me.t_floor_dist.TabIndex = 61
        Me.t_floor_dist.TabStop = False
        Me.t_floor_dist.Text = "5"
        '
        't_lift_acc
        '
        Me.t_lift_acc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_lift_acc.Location = New System.Drawing.Point(142, 24)
        Me.t_lift_acc.MaxLength = 12
        Me.t_lift_acc.Name = "t_lift_acc"
        Me.t_lift_acc.Size = New System.Drawing.Size(100, 20)
        Me.t_lift_acc.TabIndex = 60
        Me.t_lift_acc.Text = "1"
        '
        'lb_floor_dist
        '
        Me.lb_floor_dist.AutoSize = True
        Me.lb_floor_dist.Location = New System.Drawing.Point(6, 65)
        Me.lb_floor_dist.Name = "lb_floor_dist"
        Me.lb_floor_dist.Size = New System.Drawing.Size(98, 13)
        Me.lb_floor_dist.TabIndex = 1
        Me.lb_floor_dist.Text = "Floor level distance"
        '
        'lb_acc_30
        '
        Me.lb_acc_30.AutoSize = True
        Me.lb_acc_30.Location = New System.Drawing.Point(248, 27)
        Me.lb_acc_30.Name = "lb_acc_30"
        Me.lb_acc_30.Size = New System.Drawing.Size(31, 13)
        Me.lb_acc_30.TabIndex = 1
        Me.lb_acc_30.Text = "m/s2"
        '
        'lb_lift_acc
        '
        Me.lb_lift_acc.AutoSize = True
        Me.lb_lift_acc.Location = New System.Drawing.Point(6, 27)
        Me.lb_lift_acc.Name = "lb_lift_acc"
        Me.lb_lift_acc.Size = New System.Drawing.Size(83, 13)
        Me.lb_lift_acc.TabIndex = 1
        Me.lb_lift_acc.Text = "Lift Acceleration"
        '
        'Weight_group
        '
        Me.Weight_group.Controls.Add(Me.bt_sheave_saved_button)
        Me.Weight_group.Controls.Add(Me.check_gearless)
        Me.Weight_group.Controls.Add(Me.t_gear_car)
        Me.Weight_group.Controls.Add(Me.t_Sheave_inertia)
        Me.Weight_group.Controls.Add(Me.t_Gear_eff)
        Me.Weight_group.Controls.Add(Me.t_Gear_motor)
        Me.Weight_group.Controls.Add(Me.t_Sheave_diam)
        Me.Weight_group.Controls.Add(Me.t_gear_inertia)
        Me.Weight_group.Controls.Add(Me.lb_sheave_inertia)
        Me.Weight_group.Controls.Add(Me.lb_gear_car)
        Me.Weight_group.Controls.Add(Me.lb_gear_eff)
        Me.Weight_group.Controls.Add(Me.lb_kgm23)
        Me.Weight_group.Controls.Add(Me.lb_mm2)
        Me.Weight_group.Controls.Add(Me.lb_kgm22)
        Me.Weight_group.Controls.Add(Me.lb_sheave_diam)
        Me.Weight_group.Controls.Add(Me.lb_Gear_motor)
        Me.Weight_group.Controls.Add(Me.lb_Gear_Inertia)
        Me.Weight_group.Controls.Add(Me.cb_roping)
        Me.Weight_group.Controls.Add(Me.t_Shaft_eff)
        Me.Weight_group.Controls.Add(Me.lb_roping)
        Me.Weight_group.Controls.Add(Me.lb_Shaft_eff)
        Me.Weight_group.Controls.Add(Me.lb_perc_90)
        Me.Weight_group.Controls.Add(Me.lb_kg_92)
        Me.Weight_group.Controls.Add(Me.t_ropes_comp)
        Me.Weight_group.Controls.Add(Me.t_rope_mass)
        Me.Weight_group.Controls.Add(Me.lb_ropes_comp)
        Me.Weight_group.Controls.Add(Me.lb_rope_mass)
        Me.Weight_group.Controls.Add(Me.lb_kg_93)
        Me.Weight_group.Controls.Add(Me.lb_kg_91)
        Me.Weight_group.Controls.Add(Me.t_counter_mass)
        Me.Weight_group.Controls.Add(Me.t_car_mass)
        Me.Weight_group.Controls.Add(Me.t_load_mass)
        Me.Weight_group.Controls.Add(Me.lb_counter_mass)
        Me.Weight_group.Controls.Add(Me.lb_car_mass)
        Me.Weight_group.Controls.Add(Me.lb_kg_90)
        Me.Weight_group.Controls.Add(Me.lb_load_mass)
        Me.Weight_group.Location = New System.Drawing.Point(596, 83)
        Me.Weight_group.Name = "Weight_group"
        Me.Weight_group.Size = New System.Drawing.Size(366, 335)
        Me.Weight_group.TabIndex = 1005
        Me.Weight_group.TabStop = False
        Me.Weight_group.Text = "Weight and Misc."
        '
        'bt_sheave_saved_button
        '
        Me.bt_sheave_saved_button.Location = New System.Drawing.Point(288, 280)
        Me.bt_sheave_saved_button.Name = "bt_sheave_saved_button"
        Me.bt_sheave_saved_button.Size = New System.Drawing.Size(72, 45)
        Me.bt_sheave_saved_button.TabIndex = 77
        Me.bt_sheave_saved_button.TabStop = False
        Me.bt_sheave_saved_button.Text = "Saved Data"
        Me.bt_sheave_saved_button.UseVisualStyleBackColor = True
        '
        'check_gearless
        '
        Me.check_gearless.AutoSize = True
        Me.check_gearless.Checked = True
        Me.check_gearless.CheckState = System.Windows.Forms.CheckState.Checked
        Me.check_gearless.Location = New System.Drawing.Point(10, 185)
        Me.check_gearless.Name = "check_gearless"
        Me.check_gearless.Size = New System.Drawing.Size(67, 17)
        Me.check_gearless.TabIndex = 70
        Me.check_gearless.Text = "Gearless"
        Me.check_gearless.UseVisualStyleBackColor = True
        '
        't_gear_car
        '
        Me.t_gear_car.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_gear_car.Location = New System.Drawing.Point(143, 262)
        Me.t_gear_car.MaxLength = 12
        Me.t_gear_car.Name = "t_gear_car"
        Me.t_gear_car.Size = New System.Drawing.Size(100, 20)
        Me.t_gear_car.TabIndex = 74
        '
        't_Sheave_inertia
        '
        Me.t_Sheave_inertia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Sheave_inertia.Location = New System.Drawing.Point(143, 302)
        Me.t_Sheave_inertia.MaxLength = 12
        Me.t_Sheave_inertia.Name = "t_Sheave_inertia"
        Me.t_Sheave_inertia.Size = New System.Drawing.Size(100, 20)
        Me.t_Sheave_inertia.TabIndex = 76
        Me.t_Sheave_inertia.Text = "0.35"
        '
        't_Gear_eff
        '
        Me.t_Gear_eff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Gear_eff.Location = New System.Drawing.Point(143, 222)
        Me.t_Gear_eff.MaxLength = 12
        Me.t_Gear_eff.Name = "t_Gear_eff"
        Me.t_Gear_eff.Size = New System.Drawing.Size(100, 20)
        Me.t_Gear_eff.TabIndex = 72
        '
        't_Gear_motor
        '
        Me.t_Gear_motor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Gear_motor.Location = New System.Drawing.Point(143, 242)
        Me.t_Gear_motor.MaxLength = 12
        Me.t_Gear_motor.Name = "t_Gear_motor"
        Me.t_Gear_motor.Size = New System.Drawing.Size(100, 20)
        Me.t_Gear_motor.TabIndex = 73
        '
        't_Sheave_diam
        '
        Me.t_Sheave_diam.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Sheave_diam.Location = New System.Drawing.Point(143, 282)
        Me.t_Sheave_diam.MaxLength = 12
        Me.t_Sheave_diam.Name = "t_Sheave_diam"
        Me.t_Sheave_diam.Size = New System.Drawing.Size(100, 20)
        Me.t_Sheave_diam.TabIndex = 75
        Me.t_Sheave_diam.Text = "320"
        '
        't_gear_inertia
        '
        Me.t_gear_inertia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_gear_inertia.Location = New System.Drawing.Point(143, 202)
        Me.t_gear_inertia.MaxLength = 12
        Me.t_gear_inertia.Name = "t_gear_inertia"
        Me.t_gear_inertia.Size = New System.Drawing.Size(100, 20)
        Me.t_gear_inertia.TabIndex = 71
        '
        'lb_sheave_inertia
        '
        Me.lb_sheave_inertia.AutoSize = True
        Me.lb_sheave_inertia.Location = New System.Drawing.Point(7, 305)
        Me.lb_sheave_inertia.Name = "lb_sheave_inertia"
        Me.lb_sheave_inertia.Size = New System.Drawing.Size(75, 13)
        Me.lb_sheave_inertia.TabIndex = 41
        Me.lb_sheave_inertia.Text = "Sheave inertia"
        '
        'lb_gear_car
        '
        Me.lb_gear_car.AutoSize = True
        Me.lb_gear_car.Location = New System.Drawing.Point(7, 265)
        Me.lb_gear_car.Name = "lb_gear_car"
        Me.lb_gear_car.Size = New System.Drawing.Size(93, 13)
        Me.lb_gear_car.TabIndex = 35
        Me.lb_gear_car.Text = "Gear ratio car side"
        '
        'lb_gear_eff
        '
        Me.lb_gear_eff.AutoSize = True
        Me.lb_gear_eff.Location = New System.Drawing.Point(7, 225)
        Me.lb_gear_eff.Name = "lb_gear_eff"
        Me.lb_gear_eff.Size = New System.Drawing.Size(78, 13)
        Me.lb_gear_eff.TabIndex = 34
        Me.lb_gear_eff.Text = "Gear efficiency"
        '
        'lb_kgm23
        '
        Me.lb_kgm23.AutoSize = True
        Me.lb_kgm23.Location = New System.Drawing.Point(249, 305)
        Me.lb_kgm23.Name = "lb_kgm23"
        Me.lb_kgm23.Size = New System.Drawing.Size(33, 13)
        Me.lb_kgm23.TabIndex = 33
        Me.lb_kgm23.Text = "kgm2"
        '
        'lb_mm2
        '
        Me.lb_mm2.AutoSize = True
        Me.lb_mm2.Location = New System.Drawing.Point(249, 285)
        Me.lb_mm2.Name = "lb_mm2"
        Me.lb_mm2.Size = New System.Drawing.Size(23, 13)
        Me.lb_mm2.TabIndex = 36
        Me.lb_mm2.Text = "mm"
        '
        'lb_kgm22
        '
        Me.lb_kgm22.AutoSize = True
        Me.lb_kgm22.Location = New System.Drawing.Point(249, 205)
        Me.lb_kgm22.Name = "lb_kgm22"
        Me.lb_kgm22.Size = New System.Drawing.Size(33, 13)
        Me.lb_kgm22.TabIndex = 39
        Me.lb_kgm22.Text = "kgm2"
        '
        'lb_sheave_diam
        '
        Me.lb_sheave_diam.AutoSize = True
        Me.lb_sheave_diam.Location = New System.Drawing.Point(7, 285)
        Me.lb_sheave_diam.Name = "lb_sheave_diam"
        Me.lb_sheave_diam.Size = New System.Drawing.Size(87, 13)
        Me.lb_sheave_diam.TabIndex = 38
        Me.lb_sheave_diam.Text = "Sheave diameter"
        '
        'lb_Gear_motor
        '
        Me.lb_Gear_motor.AutoSize = True
        Me.lb_Gear_motor.Location = New System.Drawing.Point(7, 245)
        Me.lb_Gear_motor.Name = "lb_Gear_motor"
        Me.lb_Gear_motor.Size = New System.Drawing.Size(104, 13)
        Me.lb_Gear_motor.TabIndex = 37
        Me.lb_Gear_motor.Text = "Gear ratio motor side"
        '
        'lb_Gear_Inertia
        '
        Me.lb_Gear_Inertia.AutoSize = True
        Me.lb_Gear_Inertia.Location = New System.Drawing.Point(7, 205)
        Me.lb_Gear_Inertia.Name = "lb_Gear_Inertia"
        Me.lb_Gear_Inertia.Size = New System.Drawing.Size(61, 13)
        Me.lb_Gear_Inertia.TabIndex = 40
        Me.lb_Gear_Inertia.Text = "Gear inertia"
        '
        'cb_roping
        '
        Me.cb_roping.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cb_roping.FormattingEnabled = True
        Me.cb_roping.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.cb_roping.Location = New System.Drawing.Point(142, 151)
        Me.cb_roping.Name = "cb_roping"
        Me.cb_roping.Size = New System.Drawing.Size(100, 21)
        Me.cb_roping.TabIndex = 69
        Me.cb_roping.Text = "1"
        '
        't_Shaft_eff
        '
        Me.t_Shaft_eff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Shaft_eff.Location = New System.Drawing.Point(142, 131)
        Me.t_Shaft_eff.MaxLength = 12
        Me.t_Shaft_eff.Name = "t_Shaft_eff"
        Me.t_Shaft_eff.Size = New System.Drawing.Size(100, 20)
        Me.t_Shaft_eff.TabIndex = 67
        Me.t_Shaft_eff.Text = "0.85"
        '
        'lb_roping
        '
        Me.lb_roping.AutoSize = True
        Me.lb_roping.Location = New System.Drawing.Point(6, 154)
        Me.lb_roping.Name = "lb_roping"
        Me.lb_roping.Size = New System.Drawing.Size(64, 13)
        Me.lb_roping.TabIndex = 18
        Me.lb_roping.Text = "Roping (x:1)"
        '
        'lb_Shaft_eff
        '
        Me.lb_Shaft_eff.AutoSize = True
        Me.lb_Shaft_eff.Location = New System.Drawing.Point(6, 134)
        Me.lb_Shaft_eff.Name = "lb_Shaft_eff"
        Me.lb_Shaft_eff.Size = New System.Drawing.Size(81, 13)
        Me.lb_Shaft_eff.TabIndex = 19
        Me.lb_Shaft_eff.Text = "Shaft Efficiency"
        '
        'lb_perc_90
        '
        Me.lb_perc_90.AutoSize = True
        Me.lb_perc_90.Location = New System.Drawing.Point(248, 102)
        Me.lb_perc_90.Name = "lb_perc_90"
        Me.lb_perc_90.Size = New System.Drawing.Size(15, 13)
        Me.lb_perc_90.TabIndex = 17
        Me.lb_perc_90.Text = "%"
        '
        'lb_kg_92
        '
        Me.lb_kg_92.AutoSize = True
        Me.lb_kg_92.Location = New System.Drawing.Point(248, 62)
        Me.lb_kg_92.Name = "lb_kg_92"
        Me.lb_kg_92.Size = New System.Drawing.Size(19, 13)
        Me.lb_kg_92.TabIndex = 17
        Me.lb_kg_92.Text = "kg"
        '
        't_ropes_comp
        '
        Me.t_ropes_comp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_ropes_comp.Location = New System.Drawing.Point(142, 99)
        Me.t_ropes_comp.MaxLength = 12
        Me.t_ropes_comp.Name = "t_ropes_comp"
        Me.t_ropes_comp.Size = New System.Drawing.Size(100, 20)
        Me.t_ropes_comp.TabIndex = 66
        Me.t_ropes_comp.Text = "100"
        '
        't_rope_mass
        '
        Me.t_rope_mass.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_rope_mass.Location = New System.Drawing.Point(142, 59)
        Me.t_rope_mass.MaxLength = 12
        Me.t_rope_mass.Name = "t_rope_mass"
        Me.t_rope_mass.Size = New System.Drawing.Size(100, 20)
        Me.t_rope_mass.TabIndex = 64
        Me.t_rope_mass.Text = "0"
        '
        'lb_ropes_comp
        '
        Me.lb_ropes_comp.AutoSize = True
        Me.lb_ropes_comp.Location = New System.Drawing.Point(6, 102)
        Me.lb_ropes_comp.Name = "lb_ropes_comp"
        Me.lb_ropes_comp.Size = New System.Drawing.Size(108, 13)
        Me.lb_ropes_comp.TabIndex = 15
        Me.lb_ropes_comp.Text = "Ropes Compensation"
        '
        'lb_rope_mass
        '
        Me.lb_rope_mass.AutoSize = True
        Me.lb_rope_mass.Location = New System.Drawing.Point(6, 62)
        Me.lb_rope_mass.Name = "lb_rope_mass"
        Me.lb_rope_mass.Size = New System.Drawing.Size(61, 13)
        Me.lb_rope_mass.TabIndex = 15
        Me.lb_rope_mass.Text = "Rope Mass"
        '
        'lb_kg_93
        '
        Me.lb_kg_93.AutoSize = True
        Me.lb_kg_93.Location = New System.Drawing.Point(248, 82)
        Me.lb_kg_93.Name = "lb_kg_93"
        Me.lb_kg_93.Size = New System.Drawing.Size(19, 13)
        Me.lb_kg_93.TabIndex = 8
        Me.lb_kg_93.Text = "kg"
        '
        'lb_kg_91
        '
        Me.lb_kg_91.AutoSize = True
        Me.lb_kg_91.Location = New System.Drawing.Point(248, 42)
        Me.lb_kg_91.Name = "lb_kg_91"
        Me.lb_kg_91.Size = New System.Drawing.Size(19, 13)
        Me.lb_kg_91.TabIndex = 8
        Me.lb_kg_91.Text = "kg"
        '
        't_counter_mass
        '
        Me.t_counter_mass.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_counter_mass.Location = New System.Drawing.Point(142, 79)
        Me.t_counter_mass.MaxLength = 12
        Me.t_counter_mass.Name = "t_counter_mass"
        Me.t_counter_mass.Size = New System.Drawing.Size(100, 20)
        Me.t_counter_mass.TabIndex = 65
        Me.t_counter_mass.Text = "1225"
        '
        't_car_mass
        '
        Me.t_car_mass.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_car_mass.Location = New System.Drawing.Point(142, 39)
        Me.t_car_mass.MaxLength = 12
        Me.t_car_mass.Name = "t_car_mass"
        Me.t_car_mass.Size = New System.Drawing.Size(100, 20)
        Me.t_car_mass.TabIndex = 63
        Me.t_car_mass.Text = "1000"
        '
        't_load_mass
        '
        Me.t_load_mass.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_load_mass.Location = New System.Drawing.Point(142, 19)
        Me.t_load_mass.MaxLength = 12
        Me.t_load_mass.Name = "t_load_mass"
        Me.t_load_mass.Size = New System.Drawing.Size(100, 20)
        Me.t_load_mass.TabIndex = 62
        Me.t_load_mass.Text = "450"
        '
        'lb_counter_mass
        '
        Me.lb_counter_mass.AutoSize = True
        Me.lb_counter_mass.Location = New System.Drawing.Point(6, 82)
        Me.lb_counter_mass.Name = "lb_counter_mass"
        Me.lb_counter_mass.Size = New System.Drawing.Size(72, 13)
        Me.lb_counter_mass.TabIndex = 1
        Me.lb_counter_mass.Text = "Counter Mass"
        '
        'lb_car_mass
        '
        Me.lb_car_mass.AutoSize = True
        Me.lb_car_mass.Location = New System.Drawing.Point(6, 42)
        Me.lb_car_mass.Name = "lb_car_mass"
        Me.lb_car_mass.Size = New System.Drawing.Size(46, 13)
        Me.lb_car_mass.TabIndex = 1
        Me.lb_car_mass.Text = "Car Mas"
        '
        'lb_kg_90
        '
        Me.lb_kg_90.AutoSize = True
        Me.lb_kg_90.Location = New System.Drawing.Point(248, 22)
        Me.lb_kg_90.Name = "lb_kg_90"
        Me.lb_kg_90.Size = New System.Drawing.Size(19, 13)
        Me.lb_kg_90.TabIndex = 1
        Me.lb_kg_90.Text = "kg"
        '
        'lb_load_mass
        '
        Me.lb_load_mass.AutoSize = True
        Me.lb_load_mass.Location = New System.Drawing.Point(6, 22)
        Me.lb_load_mass.Name = "lb_load_mass"
        Me.lb_load_mass.Size = New System.Drawing.Size(59, 13)
        Me.lb_load_mass.TabIndex = 1
        Me.lb_load_mass.Text = "Load Mass"
        '
        'Results_group
        '
        Me.Results_group.Controls.Add(Me.lb_VAC)
        Me.Results_group.Controls.Add(Me.t_peak_batt)
        Me.Results_group.Controls.Add(Me.t_mod_branch)
        Me.Results_group.Controls.Add(Me.t_batt_cap)
        Me.Results_group.Controls.Add(Me.t_needed_cap)
        Me.Results_group.Controls.Add(Me.t_RMS_Curr)
        Me.Results_group.Controls.Add(Me.t_min_AC)
        Me.Results_group.Controls.Add(Me.t_num_branch)
        Me.Results_group.Controls.Add(Me.t_Max_out_Freq)
        Me.Results_group.Controls.Add(Me.t_mech_energy)
        Me.Results_group.Controls.Add(Me.t_peak_curr)
        Me.Results_group.Controls.Add(Me.t_rescue_time)
        Me.Results_group.Controls.Add(Me.t_Max_out_Speed)
        Me.Results_group.Controls.Add(Me.t_min_DC)
        Me.Results_group.Controls.Add(Me.t_max_out_V)
        Me.Results_group.Controls.Add(Me.lb_peak_batt)
        Me.Results_group.Controls.Add(Me.lb_Hz_40)
        Me.Results_group.Controls.Add(Me.lb_mod_branch)
        Me.Results_group.Controls.Add(Me.lb_A_42)
        Me.Results_group.Controls.Add(Me.lb_min_AC)
        Me.Results_group.Controls.Add(Me.lb_needed_cap)
        Me.Results_group.Controls.Add(Me.lb_batt_cap)
        Me.Results_group.Controls.Add(Me.lb_Ah_40)
        Me.Results_group.Controls.Add(Me.lb_RMS_curr)
        Me.Results_group.Controls.Add(Me.lb_Ah_41)
        Me.Results_group.Controls.Add(Me.lb_A_41)
        Me.Results_group.Controls.Add(Me.lb_kJ_40)
        Me.Results_group.Controls.Add(Me.lb_A_40)
        Me.Results_group.Controls.Add(Me.lb_s_40)
        Me.Results_group.Controls.Add(Me.lb_Max_out_Freq)
        Me.Results_group.Controls.Add(Me.lb_num_branch)
        Me.Results_group.Controls.Add(Me.lb_VDC)
        Me.Results_group.Controls.Add(Me.lb_peak_curr)
        Me.Results_group.Controls.Add(Me.lb_mech_energy)
        Me.Results_group.Controls.Add(Me.lb_rpm_40)
        Me.Results_group.Controls.Add(Me.lb_rescue_time)
        Me.Results_group.Controls.Add(Me.lb_V_40)
        Me.Results_group.Controls.Add(Me.lb_min_DC)
        Me.Results_group.Controls.Add(Me.lb_Max_out_speed)
        Me.Results_group.Controls.Add(Me.lb_max_out_V)
        Me.Results_group.Location = New System.Drawing.Point(968, 83)
        Me.Results_group.Name = "Results_group"
        Me.Results_group.Size = New System.Drawing.Size(286, 336)
        Me.Results_group.TabIndex = 1006
        Me.Results_group.TabStop = False
        Me.Results_group.Text = "Results"
        '
        'lb_VAC
        '
        Me.lb_VAC.AutoSize = True
        Me.lb_VAC.Location = New System.Drawing.Point(252, 90)
        Me.lb_VAC.Name = "lb_VAC"
        Me.lb_VAC.Size = New System.Drawing.Size(28, 13)
        Me.lb_VAC.TabIndex = 1
        Me.lb_VAC.Text = "VAC"
        '
        't_peak_batt
        '
        Me.t_peak_batt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_peak_batt.Location = New System.Drawing.Point(142, 299)
        Me.t_peak_batt.Name = "t_peak_batt"
        Me.t_peak_batt.Size = New System.Drawing.Size(100, 20)
        Me.t_peak_batt.TabIndex = 21
        Me.t_peak_batt.TabStop = False
        '
        't_mod_branch
        '
        Me.t_mod_branch.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_mod_branch.Location = New System.Drawing.Point(142, 279)
        Me.t_mod_branch.Name = "t_mod_branch"
        Me.t_mod_branch.Size = New System.Drawing.Size(100, 20)
        Me.t_mod_branch.TabIndex = 21
        Me.t_mod_branch.TabStop = False
        '
        't_batt_cap
        '
        Me.t_batt_cap.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_batt_cap.Location = New System.Drawing.Point(142, 239)
        Me.t_batt_cap.Name = "t_batt_cap"
        Me.t_batt_cap.Size = New System.Drawing.Size(100, 20)
        Me.t_batt_cap.TabIndex = 21
        Me.t_batt_cap.TabStop = False
        '
        't_needed_cap
        '
        Me.t_needed_cap.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_needed_cap.Location = New System.Drawing.Point(142, 189)
        Me.t_needed_cap.Name = "t_needed_cap"
        Me.t_needed_cap.Size = New System.Drawing.Size(100, 20)
        Me.t_needed_cap.TabIndex = 21
        Me.t_needed_cap.TabStop = False
        '
        't_RMS_Curr
        '
        Me.t_RMS_Curr.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_RMS_Curr.Location = New System.Drawing.Point(142, 139)
        Me.t_RMS_Curr.Name = "t_RMS_Curr"
        Me.t_RMS_Curr.Size = New System.Drawing.Size(100, 20)
        Me.t_RMS_Curr.TabIndex = 21
        Me.t_RMS_Curr.TabStop = False
        '
        't_min_AC
        '
        Me.t_min_AC.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_min_AC.Location = New System.Drawing.Point(146, 87)
        Me.t_min_AC.Name = "t_min_AC"
        Me.t_min_AC.Size = New System.Drawing.Size(100, 20)
        Me.t_min_AC.TabIndex = 23
        Me.t_min_AC.TabStop = False
        '
        't_num_branch
        '
        Me.t_num_branch.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_num_branch.Location = New System.Drawing.Point(142, 259)
        Me.t_num_branch.Name = "t_num_branch"
        Me.t_num_branch.Size = New System.Drawing.Size(100, 20)
        Me.t_num_branch.TabIndex = 24
        Me.t_num_branch.TabStop = False
        '
        't_Max_out_Freq
        '
        Me.t_Max_out_Freq.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_Max_out_Freq.Location = New System.Drawing.Point(142, 39)
        Me.t_Max_out_Freq.Name = "t_Max_out_Freq"
        Me.t_Max_out_Freq.Size = New System.Drawing.Size(100, 20)
        Me.t_Max_out_Freq.TabIndex = 19
        Me.t_Max_out_Freq.TabStop = False
        '
        't_mech_energy
        '
        Me.t_mech_energy.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_mech_energy.Location = New System.Drawing.Point(142, 209)
        Me.t_mech_energy.Name = "t_mech_energy"
        Me.t_mech_energy.Size = New System.Drawing.Size(100, 20)
        Me.t_mech_energy.TabIndex = 24
        Me.t_mech_energy.TabStop = False
        '
        't_peak_curr
        '
        Me.t_peak_curr.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_peak_curr.Location = New System.Drawing.Point(142, 159)
        Me.t_peak_curr.Name = "t_peak_curr"
        Me.t_peak_curr.Size = New System.Drawing.Size(100, 20)
        Me.t_peak_curr.TabIndex = 24
        Me.t_peak_curr.TabStop = False
        '
        't_rescue_time
        '
        Me.t_rescue_time.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_rescue_time.Location = New System.Drawing.Point(142, 109)
        Me.t_rescue_time.Name = "t_rescue_time"
        Me.t_rescue_time.Size = New System.Drawing.Size(100, 20)
        Me.t_rescue_time.TabIndex = 24
        Me.t_rescue_time.TabStop = False
        '
        't_Max_out_Speed
        '
        Me.t_Max_out_Speed.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_Max_out_Speed.Location = New System.Drawing.Point(142, 59)
        Me.t_Max_out_Speed.Name = "t_Max_out_Speed"
        Me.t_Max_out_Speed.Size = New System.Drawing.Size(100, 20)
        Me.t_Max_out_Speed.TabIndex = 20
        Me.t_Max_out_Speed.TabStop = False
        '
        't_min_DC
        '
        Me.t_min_DC.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_min_DC.Location = New System.Drawing.Point(146, 67)
        Me.t_min_DC.Name = "t_min_DC"
        Me.t_min_DC.Size = New System.Drawing.Size(100, 20)
        Me.t_min_DC.TabIndex = 22
        Me.t_min_DC.TabStop = False
        '
        't_max_out_V
        '
        Me.t_max_out_V.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_max_out_V.Location = New System.Drawing.Point(142, 19)
        Me.t_max_out_V.Name = "t_max_out_V"
        Me.t_max_out_V.Size = New System.Drawing.Size(100, 20)
        Me.t_max_out_V.TabIndex = 10318
        Me.t_max_out_V.TabStop = False
        '
        'lb_peak_batt
        '
        Me.lb_peak_batt.AutoSize = True
        Me.lb_peak_batt.Location = New System.Drawing.Point(6, 302)
        Me.lb_peak_batt.Name = "lb_peak_batt"
        Me.lb_peak_batt.Size = New System.Drawing.Size(115, 13)
        Me.lb_peak_batt.TabIndex = 1
        Me.lb_peak_batt.Text = "Max Peak current batt."
        '
        'lb_Hz_40
        '
        Me.lb_Hz_40.AutoSize = True
        Me.lb_Hz_40.Location = New System.Drawing.Point(248, 42)
        Me.lb_Hz_40.Name = "lb_Hz_40"
        Me.lb_Hz_40.Size = New System.Drawing.Size(20, 13)
        Me.lb_Hz_40.TabIndex = 1
        Me.lb_Hz_40.Text = "Hz"
        '
        'lb_mod_branch
        '
        Me.lb_mod_branch.AutoSize = True
        Me.lb_mod_branch.Location = New System.Drawing.Point(6, 282)
        Me.lb_mod_branch.Name = "lb_mod_branch"
        Me.lb_mod_branch.Size = New System.Drawing.Size(101, 13)
        Me.lb_mod_branch.TabIndex = 1
        Me.lb_mod_branch.Text = "Modules per branch"
        '
        'lb_A_42
        '
        Me.lb_A_42.AutoSize = True
        Me.lb_A_42.Location = New System.Drawing.Point(248, 302)
        Me.lb_A_42.Name = "lb_A_42"
        Me.lb_A_42.Size = New System.Drawing.Size(14, 13)
        Me.lb_A_42.TabIndex = 1
        Me.lb_A_42.Text = "A"
        '
        'lb_min_AC
        '
        Me.lb_min_AC.AutoSize = True
        Me.lb_min_AC.Location = New System.Drawing.Point(10, 90)
        Me.lb_min_AC.Name = "lb_min_AC"
        Me.lb_min_AC.Size = New System.Drawing.Size(104, 13)
        Me.lb_min_AC.TabIndex = 1
        Me.lb_min_AC.Text = "Minimum AC Voltage"
        '
        'lb_needed_cap
        '
        Me.lb_needed_cap.AutoSize = True
        Me.lb_needed_cap.Location = New System.Drawing.Point(6, 192)
        Me.lb_needed_cap.Name = "lb_needed_cap"
        Me.lb_needed_cap.Size = New System.Drawing.Size(89, 13)
        Me.lb_needed_cap.TabIndex = 1
        Me.lb_needed_cap.Text = "Capacity Needed"
        '
        'lb_batt_cap
        '
        Me.lb_batt_cap.AutoSize = True
        Me.lb_batt_cap.Location = New System.Drawing.Point(6, 242)
        Me.lb_batt_cap.Name = "lb_batt_cap"
        Me.lb_batt_cap.Size = New System.Drawing.Size(122, 13)
        Me.lb_batt_cap.TabIndex = 1
        Me.lb_batt_cap.Text = "Battery Module Capacity"
        '
        'lb_Ah_40
        '
        Me.lb_Ah_40.AutoSize = True
        Me.lb_Ah_40.Location = New System.Drawing.Point(248, 192)
        Me.lb_Ah_40.Name = "lb_Ah_40"
        Me.lb_Ah_40.Size = New System.Drawing.Size(20, 13)
        Me.lb_Ah_40.TabIndex = 1
        Me.lb_Ah_40.Text = "Ah"
        '
        'lb_RMS_curr
        '
        Me.lb_RMS_curr.AutoSize = True
        Me.lb_RMS_curr.Location = New System.Drawing.Point(6, 142)
        Me.lb_RMS_curr.Name = "lb_RMS_curr"
        Me.lb_RMS_curr.Size = New System.Drawing.Size(110, 13)
        Me.lb_RMS_curr.TabIndex = 1
        Me.lb_RMS_curr.Text = "Average RMS current"
        '
        'lb_Ah_41
        '
        Me.lb_Ah_41.AutoSize = True
        Me.lb_Ah_41.Location = New System.Drawing.Point(248, 242)
        Me.lb_Ah_41.Name = "lb_Ah_41"
        Me.lb_Ah_41.Size = New System.Drawing.Size(20, 13)
        Me.lb_Ah_41.TabIndex = 1
        Me.lb_Ah_41.Text = "Ah"
        '
        'lb_A_41
        '
        Me.lb_A_41.AutoSize = True
        Me.lb_A_41.Location = New System.Drawing.Point(248, 162)
        Me.lb_A_41.Name = "lb_A_41"
        Me.lb_A_41.Size = New System.Drawing.Size(14, 13)
        Me.lb_A_41.TabIndex = 1
        Me.lb_A_41.Text = "A"
        '
        'lb_kJ_40
        '
        Me.lb_kJ_40.AutoSize = True
        Me.lb_kJ_40.Location = New System.Drawing.Point(248, 212)
        Me.lb_kJ_40.Name = "lb_kJ_40"
        Me.lb_kJ_40.Size = New System.Drawing.Size(18, 13)
        Me.lb_kJ_40.TabIndex = 1
        Me.lb_kJ_40.Text = "kJ"
        '
        'lb_A_40
        '
        Me.lb_A_40.AutoSize = True
        Me.lb_A_40.Location = New System.Drawing.Point(248, 142)
        Me.lb_A_40.Name = "lb_A_40"
        Me.lb_A_40.Size = New System.Drawing.Size(14, 13)
        Me.lb_A_40.TabIndex = 1
        Me.lb_A_40.Text = "A"
        '
        'lb_s_40
        '
        Me.lb_s_40.AutoSize = True
        Me.lb_s_40.Location = New System.Drawing.Point(248, 112)
        Me.lb_s_40.Name = "lb_s_40"
        Me.lb_s_40.Size = New System.Drawing.Size(12, 13)
        Me.lb_s_40.TabIndex = 1
        Me.lb_s_40.Text = "s"
        '
        'lb_Max_out_Freq
        '
        Me.lb_Max_out_Freq.AutoSize = True
        Me.lb_Max_out_Freq.Location = New System.Drawing.Point(6, 42)
        Me.lb_Max_out_Freq.Name = "lb_Max_out_Freq"
        Me.lb_Max_out_Freq.Size = New System.Drawing.Size(89, 13)
        Me.lb_Max_out_Freq.TabIndex = 1
        Me.lb_Max_out_Freq.Text = "Max. Output Freq"
        Me.lb_Max_out_Freq.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb_num_branch
        '
        Me.lb_num_branch.AutoSize = True
        Me.lb_num_branch.Location = New System.Drawing.Point(6, 262)
        Me.lb_num_branch.Name = "lb_num_branch"
        Me.lb_num_branch.Size = New System.Drawing.Size(103, 13)
        Me.lb_num_branch.TabIndex = 1
        Me.lb_num_branch.Text = "Number of branches"
        '
        'lb_VDC
        '
        Me.lb_VDC.AutoSize = True
        Me.lb_VDC.Location = New System.Drawing.Point(252, 70)
        Me.lb_VDC.Name = "lb_VDC"
        Me.lb_VDC.Size = New System.Drawing.Size(29, 13)
        Me.lb_VDC.TabIndex = 1
        Me.lb_VDC.Text = "VDC"
        '
        'lb_peak_curr
        '
        Me.lb_peak_curr.AutoSize = True
        Me.lb_peak_curr.Location = New System.Drawing.Point(6, 162)
        Me.lb_peak_curr.Name = "lb_peak_curr"
        Me.lb_peak_curr.Size = New System.Drawing.Size(69, 13)
        Me.lb_peak_curr.TabIndex = 1
        Me.lb_peak_curr.Text = "Peak Current"
        '
        'lb_mech_energy
        '
        Me.lb_mech_energy.AutoSize = True
        Me.lb_mech_energy.Location = New System.Drawing.Point(6, 212)
        Me.lb_mech_energy.Name = "lb_mech_energy"
        Me.lb_mech_energy.Size = New System.Drawing.Size(98, 13)
        Me.lb_mech_energy.TabIndex = 1
        Me.lb_mech_energy.Text = "Mechanical Energy"
        '
        'lb_rpm_40
        '
        Me.lb_rpm_40.AutoSize = True
        Me.lb_rpm_40.Location = New System.Drawing.Point(248, 62)
        Me.lb_rpm_40.Name = "lb_rpm_40"
        Me.lb_rpm_40.Size = New System.Drawing.Size(24, 13)
        Me.lb_rpm_40.TabIndex = 1
        Me.lb_rpm_40.Text = "rpm"
        '
        'lb_rescue_time
        '
        Me.lb_rescue_time.AutoSize = True
        Me.lb_rescue_time.Location = New System.Drawing.Point(6, 112)
        Me.lb_rescue_time.Name = "lb_rescue_time"
        Me.lb_rescue_time.Size = New System.Drawing.Size(70, 13)
        Me.lb_rescue_time.TabIndex = 1
        Me.lb_rescue_time.Text = "Rescue Time"
        '
        'lb_V_40
        '
        Me.lb_V_40.AutoSize = True
        Me.lb_V_40.Location = New System.Drawing.Point(248, 22)
        Me.lb_V_40.Name = "lb_V_40"
        Me.lb_V_40.Size = New System.Drawing.Size(14, 13)
        Me.lb_V_40.TabIndex = 1
        Me.lb_V_40.Text = "V"
        '
        'lb_min_DC
        '
        Me.lb_min_DC.AutoSize = True
        Me.lb_min_DC.Location = New System.Drawing.Point(10, 70)
        Me.lb_min_DC.Name = "lb_min_DC"
        Me.lb_min_DC.Size = New System.Drawing.Size(104, 13)
        Me.lb_min_DC.TabIndex = 1
        Me.lb_min_DC.Text = "Minimum DC voltage"
        '
        'lb_Max_out_speed
        '
        Me.lb_Max_out_speed.AutoSize = True
        Me.lb_Max_out_speed.Location = New System.Drawing.Point(6, 62)
        Me.lb_Max_out_speed.Name = "lb_Max_out_speed"
        Me.lb_Max_out_speed.Size = New System.Drawing.Size(96, 13)
        Me.lb_Max_out_speed.TabIndex = 1
        Me.lb_Max_out_speed.Text = "Max Output Speed"
        '
        'lb_max_out_V
        '
        Me.lb_max_out_V.AutoSize = True
        Me.lb_max_out_V.Location = New System.Drawing.Point(6, 22)
        Me.lb_max_out_V.Name = "lb_max_out_V"
        Me.lb_max_out_V.Size = New System.Drawing.Size(126, 13)
        Me.lb_max_out_V.TabIndex = 1
        Me.lb_max_out_V.Text = "Max Drive output voltage"
        '
        'bt_calc
        '
        Me.bt_calc.Location = New System.Drawing.Point(1102, 425)
        Me.bt_calc.Name = "bt_calc"
        Me.bt_calc.Size = New System.Drawing.Size(152, 46)
        Me.bt_calc.TabIndex = 42
        Me.bt_calc.Text = "Calculate"
        Me.bt_calc.UseVisualStyleBackColor = True
        '
        'Green_timer
        '
        Me.Green_timer.Interval = 1000
        '
        'Batt_form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1289, 629)
        Me.Controls.Add(Me.bt_calc)
        Me.Controls.Add(Me.Weight_group)
        Me.Controls.Add(Me.group_Misc)
        Me.Controls.Add(Me.Inv_group)
        Me.Controls.Add(Me.External_group)
        Me.Controls.Add(Me.Results_group)
        Me.Controls.Add(Me.Motor_group)
        Me.Controls.Add(Me.group_calc)
        Me.Controls.Add(Me.project_group)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Batt_form"
        Me.Text = "Batteries"
        Me.project_group.ResumeLayout(False)
        Me.project_group.PerformLayout()
        Me.group_calc.ResumeLayout(False)
        Me.group_calc.PerformLayout()
        Me.Motor_group.ResumeLayout(False)
        Me.Motor_group.PerformLayout()
        Me.External_group.ResumeLayout(False)
        Me.External_group.PerformLayout()
        Me.Inv_group.ResumeLayout(False)
        Me.Inv_group.PerformLayout()
        Me.group_Misc.ResumeLayout(False)
        Me.group_Misc.PerformLayout()
        Me.Weight_group.ResumeLayout(False)
        Me.Weight_group.PerformLayout()
        Me.Results_group.ResumeLayout(False)
        Me.Results_group.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents project_group As System.Windows.Forms.GroupBox
    Friend WithEvents lb_customer As System.Windows.Forms.Label
    Friend WithEvents lb_comments As System.Windows.Forms.Label
    Friend WithEvents lb_project As System.Windows.Forms.Label
    Friend WithEvents group_calc As System.Windows.Forms.GroupBox
    Friend WithEvents lb_V_1 As System.Windows.Forms.Label
    Friend WithEvents lb_DC_Bus As System.Windows.Forms.Label
    Friend WithEvents lb_rpm_1 As System.Windows.Forms.Label
    Friend WithEvents lb_Des_Speed As System.Windows.Forms.Label
    Friend WithEvents Motor_group As System.Windows.Forms.GroupBox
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
    Friend WithEvents External_group As System.Windows.Forms.GroupBox
    Friend WithEvents lb_W_5 As System.Windows.Forms.Label
    Friend WithEvents lb_W_4 As System.Windows.Forms.Label
    Friend WithEvents lb_Active_ext As System.Windows.Forms.Label
    Friend WithEvents lb_W_2 As System.Windows.Forms.Label
    Friend WithEvents lb_brake As System.Windows.Forms.Label
    Friend WithEvents lb_controller As System.Windows.Forms.Label
    Friend WithEvents lb_W_3 As System.Windows.Forms.Label
    Friend WithEvents lb_w_1 As System.Windows.Forms.Label
    Friend WithEvents lb_door_drives As System.Windows.Forms.Label
    Friend WithEvents lb_light As System.Windows.Forms.Label
    Friend WithEvents Inv_group As System.Windows.Forms.GroupBox
    Friend WithEvents lb_A_20 As System.Windows.Forms.Label
    Friend WithEvents lb_Full_current As System.Windows.Forms.Label
    Friend WithEvents lb_W_21 As System.Windows.Forms.Label
    Friend WithEvents lb_full_losses As System.Windows.Forms.Label
    Friend WithEvents lb_W_20 As System.Windows.Forms.Label
    Friend WithEvents lb_stby_losses As System.Windows.Forms.Label
    Friend WithEvents group_Misc As System.Windows.Forms.GroupBox
    Friend WithEvents lb_m_60 As System.Windows.Forms.Label
    Friend WithEvents lb_floor_dist As System.Windows.Forms.Label
    Friend WithEvents lb_acc_30 As System.Windows.Forms.Label
    Friend WithEvents lb_lift_acc As System.Windows.Forms.Label
    Friend WithEvents Weight_group As System.Windows.Forms.GroupBox
    Friend WithEvents lb_kg_92 As System.Windows.Forms.Label
    Friend WithEvents lb_rope_mass As System.Windows.Forms.Label
    Friend WithEvents lb_kg_91 As System.Windows.Forms.Label
    Friend WithEvents lb_car_mass As System.Windows.Forms.Label
    Friend WithEvents lb_kg_90 As System.Windows.Forms.Label
    Friend WithEvents lb_load_mass As System.Windows.Forms.Label
    Friend WithEvents Results_group As System.Windows.Forms.GroupBox
    Friend WithEvents t_RMS_Curr As System.Windows.Forms.TextBox
    Friend WithEvents t_min_AC As System.Windows.Forms.TextBox
    Friend WithEvents t_Max_out_Freq As System.Windows.Forms.TextBox
    Friend WithEvents t_rescue_time As System.Windows.Forms.TextBox
    Friend WithEvents t_Max_out_Speed As System.Windows.Forms.TextBox
    Friend WithEvents t_min_DC As System.Windows.Forms.TextBox
    Friend WithEvents lb_Hz_40 As System.Windows.Forms.Label
    Friend WithEvents lb_min_AC As System.Windows.Forms.Label
    Friend WithEvents lb_RMS_curr As System.Windows.Forms.Label
    Friend WithEvents lb_s_40 As System.Windows.Forms.Label
    Friend WithEvents lb_Max_out_Freq As System.Windows.Forms.Label
    Friend WithEvents lb_VDC As System.Windows.Forms.Label
    Friend WithEvents lb_rpm_40 As System.Windows.Forms.Label
    Friend WithEvents lb_rescue_time As System.Windows.Forms.Label
    Friend WithEvents lb_V_40 As System.Windows.Forms.Label
    Friend WithEvents lb_min_DC As System.Windows.Forms.Label
    Friend WithEvents lb_Max_out_speed As System.Windows.Forms.Label
    Friend WithEvents lb_max_out_V As System.Windows.Forms.Label
    Friend WithEvents lb_perc_90 As System.Windows.Forms.Label
    Friend WithEvents lb_ropes_comp As System.Windows.Forms.Label
    Friend WithEvents lb_kg_93 As System.Windows.Forms.Label
    Friend WithEvents lb_counter_mass As System.Windows.Forms.Label
    Friend WithEvents lb_roping As System.Windows.Forms.Label
    Friend WithEvents lb_Shaft_eff As System.Windows.Forms.Label
    Friend WithEvents lb_sheave_inertia As System.Windows.Forms.Label
    Friend WithEvents lb_gear_car As System.Windows.Forms.Label
    Friend WithEvents lb_gear_eff As System.Windows.Forms.Label
    Friend WithEvents lb_kgm23 As System.Windows.Forms.Label
    Friend WithEvents lb_mm2 As System.Windows.Forms.Label
    Friend WithEvents lb_kgm22 As System.Windows.Forms.Label
    Friend WithEvents lb_sheave_diam As System.Windows.Forms.Label
    Friend WithEvents lb_Gear_motor As System.Windows.Forms.Label
    Friend WithEvents lb_Gear_Inertia As System.Windows.Forms.Label
    Friend WithEvents t_max_out_V As System.Windows.Forms.TextBox
    Friend WithEvents lb_VAC As System.Windows.Forms.Label
    Friend WithEvents t_peak_batt As System.Windows.Forms.TextBox
    Friend WithEvents t_mod_branch As System.Windows.Forms.TextBox
    Friend WithEvents t_batt_cap As System.Windows.Forms.TextBox
    Friend WithEvents t_needed_cap As System.Windows.Forms.TextBox
    Friend WithEvents t_num_branch As System.Windows.Forms.TextBox
    Friend WithEvents t_mech_energy As System.Windows.Forms.TextBox
    Friend WithEvents t_peak_curr As System.Windows.Forms.TextBox
    Friend WithEvents lb_peak_batt As System.Windows.Forms.Label
    Friend WithEvents lb_mod_branch As System.Windows.Forms.Label
    Friend WithEvents lb_A_42 As System.Windows.Forms.Label
    Friend WithEvents lb_needed_cap As System.Windows.Forms.Label
    Friend WithEvents lb_batt_cap As System.Windows.Forms.Label
    Friend WithEvents lb_Ah_40 As System.Windows.Forms.Label
    Friend WithEvents lb_Ah_41 As System.Windows.Forms.Label
    Friend WithEvents lb_A_41 As System.Windows.Forms.Label
    Friend WithEvents lb_kJ_40 As System.Windows.Forms.Label
    Friend WithEvents lb_A_40 As System.Windows.Forms.Label
    Friend WithEvents lb_num_branch As System.Windows.Forms.Label
    Friend WithEvents lb_peak_curr As System.Windows.Forms.Label
    Friend WithEvents lb_mech_energy As System.Windows.Forms.Label
    Friend WithEvents lb_A_3 As System.Windows.Forms.Label
    Friend WithEvents lb_IM_Curr_100 As System.Windows.Forms.Label
    Friend WithEvents lb_IM_Stat_res As System.Windows.Forms.Label
    Friend WithEvents lb_IM_Freq As System.Windows.Forms.Label
    Friend WithEvents lb_IM_Volt As System.Windows.Forms.Label
    Friend WithEvents lb_Ohm As System.Windows.Forms.Label
    Friend WithEvents lb_IM_Mag As System.Windows.Forms.Label
    Friend WithEvents lb_Hz As System.Windows.Forms.Label
    Friend WithEvents lb_V_2 As System.Windows.Forms.Label
    Friend WithEvents lb_IM_Speed As System.Windows.Forms.Label
    Friend WithEvents lb_A_2 As System.Windows.Forms.Label
    Friend WithEvents lb_IM_poles As System.Windows.Forms.Label
    Friend WithEvents lb_rpm_2 As System.Windows.Forms.Label
    Friend WithEvents bt_calculate As System.Windows.Forms.Button
    Friend WithEvents lb_PM_poles As System.Windows.Forms.Label
    Friend WithEvents lb_A_4 As System.Windows.Forms.Label
    Friend WithEvents lb_PM_Stat_res As System.Windows.Forms.Label
    Friend WithEvents lb_PM_Des_Torque As System.Windows.Forms.Label
    Friend WithEvents lb_V_5 As System.Windows.Forms.Label
    Friend WithEvents lb_PM_Curr_Torque As System.Windows.Forms.Label
    Friend WithEvents lb_PM_Current As System.Windows.Forms.Label
    Friend WithEvents lb_Ohm_2 As System.Windows.Forms.Label
    Friend WithEvents lb_A_5 As System.Windows.Forms.Label
    Friend WithEvents lb_PM_Back_EMF As System.Windows.Forms.Label
    Friend WithEvents lb_perc_5 As System.Windows.Forms.Label
    Friend WithEvents lb_Phase_Current As System.Windows.Forms.Label
    Friend WithEvents lb_A_6 As System.Windows.Forms.Label
    Friend WithEvents lb_Ke As System.Windows.Forms.Label
    Friend WithEvents lb_V_1k As System.Windows.Forms.Label
    Friend WithEvents lb_s As System.Windows.Forms.Label
    Friend WithEvents lb_working_time As System.Windows.Forms.Label
    Friend WithEvents bt_calc As System.Windows.Forms.Button
    Public WithEvents PrintDoc As System.Drawing.Printing.PrintDocument
    Public WithEvents t_date As System.Windows.Forms.DateTimePicker
    Public WithEvents t_customer As System.Windows.Forms.TextBox
    Public WithEvents t_comments As System.Windows.Forms.TextBox
    Public WithEvents t_project As System.Windows.Forms.TextBox
    Public WithEvents rb_DC_voltage As System.Windows.Forms.RadioButton
    Public WithEvents rb_Max_Speed As System.Windows.Forms.RadioButton
    Public WithEvents t_DC_Bus As System.Windows.Forms.TextBox
    Public WithEvents ch_sizing As System.Windows.Forms.CheckBox
    Public WithEvents t_Des_Speed As System.Windows.Forms.TextBox
    Public WithEvents Op_PMSM As System.Windows.Forms.RadioButton
    Public WithEvents Op_IM As System.Windows.Forms.RadioButton
    Public WithEvents t_Motor_Cos_phi As System.Windows.Forms.TextBox
    Public WithEvents t_Motor_Eff As System.Windows.Forms.TextBox
    Public WithEvents t_Motor_Volt As System.Windows.Forms.TextBox
    Public WithEvents t_Motor_speed As System.Windows.Forms.TextBox
    Public WithEvents t_Motor_Amp As System.Windows.Forms.TextBox
    Public WithEvents t_Motor_inertia As System.Windows.Forms.TextBox
    Public WithEvents t_active_op As System.Windows.Forms.TextBox
    Public WithEvents t_brake_op As System.Windows.Forms.TextBox
    Public WithEvents t_controller_op As System.Windows.Forms.TextBox
    Public WithEvents t_door_drives_op As System.Windows.Forms.TextBox
    Public WithEvents t_light_op As System.Windows.Forms.TextBox
    Public WithEvents t_full_current As System.Windows.Forms.TextBox
    Public WithEvents cb_Inv As System.Windows.Forms.ComboBox
    Public WithEvents t_full_losses As System.Windows.Forms.TextBox
    Public WithEvents t_stby_losses As System.Windows.Forms.TextBox
    Public WithEvents t_floor_dist As System.Windows.Forms.TextBox
    Public WithEvents t_lift_acc As System.Windows.Forms.TextBox
    Public WithEvents t_rope_mass As System.Windows.Forms.TextBox
    Public WithEvents t_car_mass As System.Windows.Forms.TextBox
    Public WithEvents t_load_mass As System.Windows.Forms.TextBox
    Public WithEvents t_ropes_comp As System.Windows.Forms.TextBox
    Public WithEvents t_counter_mass As System.Windows.Forms.TextBox
    Public WithEvents cb_roping As System.Windows.Forms.ComboBox
    Public WithEvents t_Shaft_eff As System.Windows.Forms.TextBox
    Public WithEvents check_gearless As System.Windows.Forms.CheckBox
    Public WithEvents t_gear_car As System.Windows.Forms.TextBox
    Public WithEvents t_Sheave_inertia As System.Windows.Forms.TextBox
End Class
