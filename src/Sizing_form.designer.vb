Partial Class Sizing_form
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Sizing_form))
        Me.Inputs_group = New System.Windows.Forms.GroupBox
        Me.Inverter_Group = New System.Windows.Forms.GroupBox
        Me.cb_Encoder = New System.Windows.Forms.ComboBox
        Me.lb_encoder = New System.Windows.Forms.Label
        Me.cb_supply = New System.Windows.Forms.ComboBox
        Me.lb_supply = New System.Windows.Forms.Label
        Me.cb_rating = New System.Windows.Forms.ComboBox
        Me.cb_series = New System.Windows.Forms.ComboBox
        Me.lb_rating = New System.Windows.Forms.Label
        Me.lb_series = New System.Windows.Forms.Label
        Me.Gear_group = New System.Windows.Forms.GroupBox
        Me.bt_Saved_Sheave = New System.Windows.Forms.Button
        Me.check_gearless = New System.Windows.Forms.CheckBox
        Me.t_gear_car = New System.Windows.Forms.TextBox
        Me.t_Sheave_inertia = New System.Windows.Forms.TextBox
        Me.t_Gear_eff = New System.Windows.Forms.TextBox
        Me.t_Gear_motor = New System.Windows.Forms.TextBox
        Me.t_Sheave_diam = New System.Windows.Forms.TextBox
        Me.t_gear_inertia = New System.Windows.Forms.TextBox
        Me.lb_sheave_inertia = New System.Windows.Forms.Label
        Me.lb_gear_car = New System.Windows.Forms.Label
        Me.lb_gear_eff = New System.Windows.Forms.Label
        Me.lb_kgm23 = New System.Windows.Forms.Label
        Me.lb_mm2 = New System.Windows.Forms.Label
        Me.lb_kgm22 = New System.Windows.Forms.Label
        Me.lb_sheave_diam = New System.Windows.Forms.Label
        Me.lb_Gear_motor = New System.Windows.Forms.Label
        Me.lb_Gear_Inertia = New System.Windows.Forms.Label
        Me.Traffic_group = New System.Windows.Forms.GroupBox
        Me.cb_high = New System.Windows.Forms.ComboBox
        Me.t_trips = New System.Windows.Forms.TextBox
        Me.lb_trips = New System.Windows.Forms.Label
        Me.lb_high = New System.Windows.Forms.Label
        Me.weight_group = New System.Windows.Forms.GroupBox
        Me.bt_Saved_Ropes = New System.Windows.Forms.Button
        Me.cb_Diam_ropes = New System.Windows.Forms.ComboBox
        Me.t_Ropes_comp = New System.Windows.Forms.TextBox
        Me.t_Number_ropes = New System.Windows.Forms.TextBox
        Me.t_Car_weight = New System.Windows.Forms.TextBox
        Me.t_weight_comp = New System.Windows.Forms.TextBox
        Me.t_Car_Cap = New System.Windows.Forms.TextBox
        Me.lb_ropes_comp = New System.Windows.Forms.Label
        Me.lb_diam_ropes = New System.Windows.Forms.Label
        Me.lb_kg_2 = New System.Windows.Forms.Label
        Me.lb_Numer_ropes = New System.Windows.Forms.Label
        Me.lb_Car_weight = New System.Windows.Forms.Label
        Me.lb_mm = New System.Windows.Forms.Label
        Me.lb_perc_2 = New System.Windows.Forms.Label
        Me.lb_perc = New System.Windows.Forms.Label
        Me.lb_kg = New System.Windows.Forms.Label
        Me.lb_Weight_comp = New System.Windows.Forms.Label
        Me.lb_car_cap = New System.Windows.Forms.Label
        Me.Motor_group = New System.Windows.Forms.GroupBox
        Me.bt_saved_button = New System.Windows.Forms.Button
        Me.Op_PMSM = New System.Windows.Forms.RadioButton
        Me.Op_IM = New System.Windows.Forms.RadioButton
        Me.t_Motor_Cos_phi = New System.Windows.Forms.TextBox
        Me.t_Motor_Eff = New System.Windows.Forms.TextBox
        Me.t_Motor_Volt = New System.Windows.Forms.TextBox
        Me.t_Motor_speed = New System.Windows.Forms.TextBox
        Me.t_Motor_Amp = New System.Windows.Forms.TextBox
        Me.t_Motor_inertia = New System.Windows.Forms.TextBox
        Me.t_Motor_Cap = New System.Windows.Forms.TextBox
        Me.lb_V = New System.Windows.Forms.Label
        Me.lb_Motor_Eff = New System.Windows.Forms.Label
        Me.lb_Motor_Cos_phi = New System.Windows.Forms.Label
        Me.lb_rpm = New System.Windows.Forms.Label
        Me.lb_Motor_Voltage = New System.Windows.Forms.Label
        Me.lb_kgm2 = New System.Windows.Forms.Label
        Me.lb_A = New System.Windows.Forms.Label
        Me.lb_Motor_speed = New System.Windows.Forms.Label
        Me.lb_kW = New System.Windows.Forms.Label
        Me.lb_Motor_inertia = New System.Windows.Forms.Label
        Me.lb_Motor_current = New System.Windows.Forms.Label
        Me.lb_Motor_Cap = New System.Windows.Forms.Label
        Me.Lift_Char_group = New System.Windows.Forms.GroupBox
        Me.cb_roping = New System.Windows.Forms.ComboBox
        Me.t_Shaft_eff = New System.Windows.Forms.TextBox
        Me.t_Lift_acc = New System.Windows.Forms.TextBox
        Me.t_Shaft_height = New System.Windows.Forms.TextBox
        Me.t_Lift_Speed = New System.Windows.Forms.TextBox
        Me.lb_acc = New System.Windows.Forms.Label
        Me.lb_roping = New System.Windows.Forms.Label
        Me.lb_Shaft_eff = New System.Windows.Forms.Label
        Me.lb_Lift_acc = New System.Windows.Forms.Label
        Me.lb_m = New System.Windows.Forms.Label
        Me.lb_m_per_s = New System.Windows.Forms.Label
        Me.lb_shaft_heigh = New System.Windows.Forms.Label
        Me.lb_lift_sp = New System.Windows.Forms.Label
        Me.Add_Res_group = New System.Windows.Forms.GroupBox
        Me.lb_calc_speed = New System.Windows.Forms.Label
        Me.lb_motor_load_limit = New System.Windows.Forms.Label
        Me.lb_Counter = New System.Windows.Forms.Label
        Me.lb_total_inertia = New System.Windows.Forms.Label
        Me.lb_dec_torque = New System.Windows.Forms.Label
        Me.lb_motor_limit = New System.Windows.Forms.Label
        Me.lb_weight_ropes = New System.Windows.Forms.Label
        Me.lb_max_res = New System.Windows.Forms.Label
        Me.lb_RMS_current = New System.Windows.Forms.Label
        Me.lb_max_torque = New System.Windows.Forms.Label
        Me.lb_torque_br = New System.Windows.Forms.Label
        Me.lb_Motor_torque = New System.Windows.Forms.Label
        Me.lb_rope_weight_nc = New System.Windows.Forms.Label
        Me.lb_rpm_2 = New System.Windows.Forms.Label
        Me.lb_res_rms_power = New System.Windows.Forms.Label
        Me.lb_inv_overload_needed = New System.Windows.Forms.Label
        Me.lb_Shaft_load = New System.Windows.Forms.Label
        Me.lb_acc_torque = New System.Windows.Forms.Label
        Me.lb_RMS_Mech_power = New System.Windows.Forms.Label
        Me.lb_Cycle_time = New System.Windows.Forms.Label
        Me.lb_kgm24 = New System.Windows.Forms.Label
        Me.lb_Nm_4 = New System.Windows.Forms.Label
        Me.lb_perc_3 = New System.Windows.Forms.Label
        Me.lb_kg_4 = New System.Windows.Forms.Label
        Me.lb_perc_4 = New System.Windows.Forms.Label
        Me.lb_kg_5 = New System.Windows.Forms.Label
        Me.lb_res_peak_power = New System.Windows.Forms.Label
        Me.lb_ohm = New System.Windows.Forms.Label
        Me.lb_inv_current_needed = New System.Windows.Forms.Label
        Me.lb_A_4 = New System.Windows.Forms.Label
        Me.lb_RMS_torque = New System.Windows.Forms.Label
        Me.lb_Nm_6 = New System.Windows.Forms.Label
        Me.lb_torque_dr = New System.Windows.Forms.Label
        Me.lb_kW_5 = New System.Windows.Forms.Label
        Me.lb_Nm_3 = New System.Windows.Forms.Label
        Me.lb_A_3 = New System.Windows.Forms.Label
        Me.lb_mech_power = New System.Windows.Forms.Label
        Me.lb_Acc_time = New System.Windows.Forms.Label
        Me.lb_Nm_7 = New System.Windows.Forms.Label
        Me.lb_kg_6 = New System.Windows.Forms.Label
        Me.lb_kg_3 = New System.Windows.Forms.Label
        Me.lb_Nm_2 = New System.Windows.Forms.Label
        Me.t_total_inertia = New System.Windows.Forms.TextBox
        Me.t_calc_speed = New System.Windows.Forms.TextBox
        Me.lb_kW_4 = New System.Windows.Forms.Label
        Me.t_dec_torque = New System.Windows.Forms.TextBox
        Me.lb_kW_3 = New System.Windows.Forms.Label
        Me.lb_A_2 = New System.Windows.Forms.Label
        Me.lb_s_2 = New System.Windows.Forms.Label
        Me.lb_Nm_5 = New System.Windows.Forms.Label
        Me.t_motor_limit = New System.Windows.Forms.TextBox
        Me.t_max_res = New System.Windows.Forms.TextBox
        Me.t_rope_weight = New System.Windows.Forms.TextBox
        Me.t_RMS_current = New System.Windows.Forms.TextBox
        Me.lb_Nm = New System.Windows.Forms.Label
        Me.t_max_torque = New System.Windows.Forms.TextBox
        Me.t_motor_load_limit = New System.Windows.Forms.TextBox
        Me.t_res_RMS_power = New System.Windows.Forms.TextBox
        Me.t_counter = New System.Windows.Forms.TextBox
        Me.t_inv_overload_needed = New System.Windows.Forms.TextBox
        Me.t_torque_br = New System.Windows.Forms.TextBox
        Me.t_Shaft_load = New System.Windows.Forms.TextBox
        Me.lb_kW_2 = New System.Windows.Forms.Label
        Me.t_res_peak_power = New System.Windows.Forms.TextBox
        Me.lb_s = New System.Windows.Forms.Label
        Me.t_inv_current_needed = New System.Windows.Forms.TextBox
        Me.t_acc_torque = New System.Windows.Forms.TextBox
        Me.t_motor_torque = New System.Windows.Forms.TextBox
        Me.t_RMS_torque = New System.Windows.Forms.TextBox
        Me.t_rope_weight_nc = New System.Windows.Forms.TextBox
        Me.t_RMS_mech_power = New System.Windows.Forms.TextBox
        Me.t_torque_dr = New System.Windows.Forms.TextBox
        Me.t_mech_power = New System.Windows.Forms.TextBox
        Me.t_Cycle_time = New System.Windows.Forms.TextBox
        Me.t_Acc_time = New System.Windows.Forms.TextBox
        Me.bt_calculate = New System.Windows.Forms.Button
        Me.Results_group = New System.Windows.Forms.GroupBox
        Me.lb_ohm_21 = New System.Windows.Forms.Label
        Me.lb_perc_20 = New System.Windows.Forms.Label
        Me.t_inv_limit = New System.Windows.Forms.TextBox
        Me.t_res_stock = New System.Windows.Forms.TextBox
        Me.t_inv_rated = New System.Windows.Forms.TextBox
        Me.t_Encoder_card = New System.Windows.Forms.TextBox
        Me.t_res_power = New System.Windows.Forms.TextBox
        Me.t_inv_overload = New System.Windows.Forms.TextBox
        Me.t_inv_overload_limit = New System.Windows.Forms.TextBox
        Me.t_min_res = New System.Windows.Forms.TextBox
        Me.lb_A_20 = New System.Windows.Forms.Label
        Me.lb_braking_stock = New System.Windows.Forms.Label
        Me.lb_drive_limit = New System.Windows.Forms.Label
        Me.lb_kw_20 = New System.Windows.Forms.Label
        Me.lb_inv_rated_current = New System.Windows.Forms.Label
        Me.lb_perc_21 = New System.Windows.Forms.Label
        Me.lb_encoder_card = New System.Windows.Forms.Label
        Me.lb_A_21 = New System.Windows.Forms.Label
        Me.lb_braking_power = New System.Windows.Forms.Label
        Me.lb_ohm_20 = New System.Windows.Forms.Label
        Me.lb_drive_overload = New System.Windows.Forms.Label
        Me.lb_inv_overload_current = New System.Windows.Forms.Label
        Me.lb_min_res = New System.Windows.Forms.Label
        Me.t_calc_inv = New System.Windows.Forms.TextBox
        Me.lb_calc_inv = New System.Windows.Forms.Label
        Me.bt_Show_Add = New System.Windows.Forms.Button
        Me.Alternative_group = New System.Windows.Forms.GroupBox
        Me.cb_alt_inv = New System.Windows.Forms.ComboBox
        Me.lb_ohm_alt2 = New System.Windows.Forms.Label
        Me.lb_Perc_Alt = New System.Windows.Forms.Label
        Me.t_inv_limit_alt = New System.Windows.Forms.TextBox
        Me.t_res_stock_alt = New System.Windows.Forms.TextBox
        Me.t_inv_current_alt = New System.Windows.Forms.TextBox
        Me.t_power_stock_alt = New System.Windows.Forms.TextBox
        Me.t_inv_overload_alt = New System.Windows.Forms.TextBox
        Me.t_inv_over_alt = New System.Windows.Forms.TextBox
        Me.t_min_res_alt = New System.Windows.Forms.TextBox
        Me.lb_A_alt = New System.Windows.Forms.Label
        Me.lb_res_Stock_Alt = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.lb_kW_alt = New System.Windows.Forms.Label
        Me.lb_Inv_current_alt = New System.Windows.Forms.Label
        Me.lb_perc_alt2 = New System.Windows.Forms.Label
        Me.lb_Drive_limit_Alt = New System.Windows.Forms.Label
        Me.lb_power_Stock_Alt = New System.Windows.Forms.Label
        Me.lb_ohm_alt = New System.Windows.Forms.Label
        Me.lb_inv_over_alt = New System.Windows.Forms.Label
        Me.lb_inv_overload_alt = New System.Windows.Forms.Label
        Me.lb_min_res_alt = New System.Windows.Forms.Label
        Me.lb_alt_inv = New System.Windows.Forms.Label
        Me.project_group = New System.Windows.Forms.GroupBox
        Me.t_date = New System.Windows.Forms.DateTimePicker
        Me.lb_customer = New System.Windows.Forms.Label
        Me.t_customer = New System.Windows.Forms.TextBox
        Me.lb_comments = New System.Windows.Forms.Label
        Me.lb_project = New System.Windows.Forms.Label
        Me.t_comments = New System.Windows.Forms.TextBox
        Me.t_project = New System.Windows.Forms.TextBox
        Me.PrintDoc = New System.Drawing.Printing.PrintDocument
        Me.red_timer = New System.Windows.Forms.Timer(Me.components)
        Me.Green_timer = New System.Windows.Forms.Timer(Me.components)
        Me.Inputs_group.SuspendLayout()
        Me.Inverter_Group.SuspendLayout()
        Me.Gear_group.SuspendLayout()
        Me.Traffic_group.SuspendLayout()
        Me.weight_group.SuspendLayout()
        Me.Motor_group.SuspendLayout()
        Me.Lift_Char_group.SuspendLayout()
        Me.Add_Res_group.SuspendLayout()
        Me.Results_group.SuspendLayout()
        Me.Alternative_group.SuspendLayout()
        Me.project_group.SuspendLayout()
        Me.SuspendLayout()
        '
        'Inputs_group
        '
        Me.Inputs_group.Controls.Add(Me.Inverter_Group)
        Me.Inputs_group.Controls.Add(Me.Gear_group)
        Me.Inputs_group.Controls.Add(Me.Traffic_group)
        Me.Inputs_group.Controls.Add(Me.weight_group)
        Me.Inputs_group.Controls.Add(Me.Motor_group)
        Me.Inputs_group.Controls.Add(Me.Lift_Char_group)
        Me.Inputs_group.Location = New System.Drawing.Point(12, 77)
        Me.Inputs_group.Name = "Inputs_group"
        Me.Inputs_group.Size = New System.Drawing.Size(591, 539)
        Me.Inputs_group.TabIndex = 1007
        Me.Inputs_group.TabStop = False
        Me.Inputs_group.Text = "Input Data"
        '
        'Inverter_Group
        '
        Me.Inverter_Group.Controls.Add(Me.cb_Encoder)
        Me.Inverter_Group.Controls.Add(Me.lb_encoder)
        Me.Inverter_Group.Controls.Add(Me.cb_supply)
        Me.Inverter_Group.Controls.Add(Me.lb_supply)
        Me.Inverter_Group.Controls.Add(Me.cb_rating)
        Me.Inverter_Group.Controls.Add(Me.cb_series)
        Me.Inverter_Group.Controls.Add(Me.lb_rating)
        Me.Inverter_Group.Controls.Add(Me.lb_series)
        Me.Inverter_Group.Location = New System.Drawing.Point(6, 392)
        Me.Inverter_Group.Name = "Inverter_Group"
        Me.Inverter_Group.Size = New System.Drawing.Size(286, 141)
        Me.Inverter_Group.TabIndex = 1003
        Me.Inverter_Group.TabStop = False
        Me.Inverter_Group.Text = "Inverter characteristics"
        '
        'cb_Encoder
        '
        Me.cb_Encoder.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cb_Encoder.FormattingEnabled = True
        Me.cb_Encoder.Location = New System.Drawing.Point(142, 86)
        Me.cb_Encoder.Name = "cb_Encoder"
        Me.cb_Encoder.Size = New System.Drawing.Size(138, 21)
        Me.cb_Encoder.TabIndex = 36
        '
        'lb_encoder
        '
        Me.lb_encoder.AutoSize = True
        Me.lb_encoder.Location = New System.Drawing.Point(6, 89)
        Me.lb_encoder.Name = "lb_encoder"
        Me.lb_encoder.Size = New System.Drawing.Size(47, 13)
        Me.lb_encoder.TabIndex = 7
        Me.lb_encoder.Text = "Encoder"
        '
        'cb_supply
        '
        Me.cb_supply.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cb_supply.FormattingEnabled = True
        Me.cb_supply.Location = New System.Drawing.Point(142, 44)
        Me.cb_supply.Name = "cb_supply"
        Me.cb_supply.Size = New System.Drawing.Size(138, 21)
        Me.cb_supply.TabIndex = 34
        '
        'lb_supply
        '
        Me.lb_supply.AutoSize = True
        Me.lb_supply.Location = New System.Drawing.Point(6, 47)
        Me.lb_supply.Name = "lb_supply"
        Me.lb_supply.Size = New System.Drawing.Size(70, 13)
        Me.lb_supply.TabIndex = 5
        Me.lb_supply.Text = "Power supply"
        '
        'cb_rating
        '
        Me.cb_rating.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cb_rating.FormattingEnabled = True
        Me.cb_rating.Location = New System.Drawing.Point(142, 65)
        Me.cb_rating.Name = "cb_rating"
        Me.cb_rating.Size = New System.Drawing.Size(138, 21)
        Me.cb_rating.TabIndex = 35
        '
        'cb_series
        '
        Me.cb_series.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cb_series.FormattingEnabled = True
        Me.cb_series.Location = New System.Drawing.Point(142, 23)
        Me.cb_series.Name = "cb_series"
        Me.cb_series.Size = New System.Drawing.Size(138, 21)
        Me.cb_series.TabIndex = 33
        '
        'lb_rating
        '
        Me.lb_rating.AutoSize = True
        Me.lb_rating.Location = New System.Drawing.Point(6, 68)
        Me.lb_rating.Name = "lb_rating"
        Me.lb_rating.Size = New System.Drawing.Size(38, 13)
        Me.lb_rating.TabIndex = 3
        Me.lb_rating.Text = "Rating"
        '
        'lb_series
        '
        Me.lb_series.AutoSize = True
        Me.lb_series.Location = New System.Drawing.Point(6, 26)
        Me.lb_series.Name = "lb_series"
        Me.lb_series.Size = New System.Drawing.Size(75, 13)
        Me.lb_series.TabIndex = 3
        Me.lb_series.Text = "Inverter Series"
        '
        'Gear_group
        '
        Me.Gear_group.Controls.Add(Me.bt_Saved_Sheave)
        Me.Gear_group.Controls.Add(Me.check_gearless)
        Me.Gear_group.Controls.Add(Me.t_gear_car)
        Me.Gear_group.Controls.Add(Me.t_Sheave_inertia)
        Me.Gear_group.Controls.Add(Me.t_Gear_eff)
        Me.Gear_group.Controls.Add(Me.t_Gear_motor)
        Me.Gear_group.Controls.Add(Me.t_Sheave_diam)
        Me.Gear_group.Controls.Add(Me.t_gear_inertia)
        Me.Gear_group.Controls.Add(Me.lb_sheave_inertia)
        Me.Gear_group.Controls.Add(Me.lb_gear_car)
        Me.Gear_group.Controls.Add(Me.lb_gear_eff)
        Me.Gear_group.Controls.Add(Me.lb_kgm23)
        Me.Gear_group.Controls.Add(Me.lb_mm2)
        Me.Gear_group.Controls.Add(Me.lb_kgm22)
        Me.Gear_group.Controls.Add(Me.lb_sheave_diam)
        Me.Gear_group.Controls.Add(Me.lb_Gear_motor)
        Me.Gear_group.Controls.Add(Me.lb_Gear_Inertia)
        Me.Gear_group.Location = New System.Drawing.Point(298, 198)
        Me.Gear_group.Name = "Gear_group"
        Me.Gear_group.Size = New System.Drawing.Size(286, 201)
        Me.Gear_group.TabIndex = 1005
        Me.Gear_group.TabStop = False
        Me.Gear_group.Text = "Gear and Sheaves Characteristics"
        '
        'bt_Saved_Sheave
        '
        Me.bt_Saved_Sheave.Location = New System.Drawing.Point(153, 174)
        Me.bt_Saved_Sheave.Name = "bt_Saved_Sheave"
        Me.bt_Saved_Sheave.Size = New System.Drawing.Size(89, 21)
        Me.bt_Saved_Sheave.TabIndex = 4
        Me.bt_Saved_Sheave.TabStop = False
        Me.bt_Saved_Sheave.Text = "Saved Data"
        Me.bt_Saved_Sheave.UseVisualStyleBackColor = True
        '
        'check_gearless
        '
        Me.check_gearless.AutoSize = True
        Me.check_gearless.Checked = True
        Me.check_gearless.CheckState = System.Windows.Forms.CheckState.Checked
        Me.check_gearless.Location = New System.Drawing.Point(9, 23)
        Me.check_gearless.Name = "check_gearless"
        Me.check_gearless.Size = New System.Drawing.Size(67, 17)
        Me.check_gearless.TabIndex = 25
        Me.check_gearless.Text = "Gearless"
        Me.check_gearless.UseVisualStyleBackColor = True
        '
        't_gear_car
        '
        Me.t_gear_car.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_gear_car.Location = New System.Drawing.Point(142, 108)
        Me.t_gear_car.MaxLength = 12
        Me.t_gear_car.Name = "t_gear_car"
        Me.t_gear_car.Size = New System.Drawing.Size(100, 20)
        Me.t_gear_car.TabIndex = 30
        '
        't_Sheave_inertia
        '
        Me.t_Sheave_inertia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Sheave_inertia.Location = New System.Drawing.Point(142, 148)
        Me.t_Sheave_inertia.MaxLength = 12
        Me.t_Sheave_inertia.Name = "t_Sheave_inertia"
        Me.t_Sheave_inertia.Size = New System.Drawing.Size(100, 20)
        Me.t_Sheave_inertia.TabIndex = 32
        Me.t_Sheave_inertia.Text = "0.35"
        '
        't_Gear_eff
        '
        Me.t_Gear_eff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Gear_eff.Location = New System.Drawing.Point(142, 68)
        Me.t_Gear_eff.MaxLength = 12
        Me.t_Gear_eff.Name = "t_Gear_eff"
        Me.t_Gear_eff.Size = New System.Drawing.Size(100, 20)
        Me.t_Gear_eff.TabIndex = 27
        '
        't_Gear_motor
        '
        Me.t_Gear_motor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Gear_motor.Location = New System.Drawing.Point(142, 88)
        Me.t_Gear_motor.MaxLength = 12
        Me.t_Gear_motor.Name = "t_Gear_motor"
        Me.t_Gear_motor.Size = New System.Drawing.Size(100, 20)
        Me.t_Gear_motor.TabIndex = 29
        '
        't_Sheave_diam
        '
        Me.t_Sheave_diam.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Sheave_diam.Location = New System.Drawing.Point(142, 128)
        Me.t_Sheave_diam.MaxLength = 12
        Me.t_Sheave_diam.Name = "t_Sheave_diam"
        Me.t_Sheave_diam.Size = New System.Drawing.Size(100, 20)
        Me.t_Sheave_diam.TabIndex = 31
        Me.t_Sheave_diam.Text = "320"
        '
        't_gear_inertia
        '
        Me.t_gear_inertia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_gear_inertia.Location = New System.Drawing.Point(142, 48)
        Me.t_gear_inertia.MaxLength = 12
        Me.t_gear_inertia.Name = "t_gear_inertia"
        Me.t_gear_inertia.Size = New System.Drawing.Size(100, 20)
        Me.t_gear_inertia.TabIndex = 26
        '
        'lb_sheave_inertia
        '
        Me.lb_sheave_inertia.AutoSize = True
        Me.lb_sheave_inertia.Location = New System.Drawing.Point(6, 151)
        Me.lb_sheave_inertia.Name = "lb_sheave_inertia"
        Me.lb_sheave_inertia.Size = New System.Drawing.Size(75, 13)
        Me.lb_sheave_inertia.TabIndex = 1
        Me.lb_sheave_inertia.Text = "Sheave inertia"
        '
        'lb_gear_car
        '
        Me.lb_gear_car.AutoSize = True
        Me.lb_gear_car.Location = New System.Drawing.Point(6, 111)
        Me.lb_gear_car.Name = "lb_gear_car"
        Me.lb_gear_car.Size = New System.Drawing.Size(93, 13)
        Me.lb_gear_car.TabIndex = 1
        Me.lb_gear_car.Text = "Gear ratio car side"
        '
        'lb_gear_eff
        '
        Me.lb_gear_eff.AutoSize = True
        Me.lb_gear_eff.Location = New System.Drawing.Point(6, 71)
        Me.lb_gear_eff.Name = "lb_gear_eff"
        Me.lb_gear_eff.Size = New System.Drawing.Size(78, 13)
        Me.lb_gear_eff.TabIndex = 1
        Me.lb_gear_eff.Text = "Gear efficiency"
        '
        'lb_kgm23
        '
        Me.lb_kgm23.AutoSize = True
        Me.lb_kgm23.Location = New System.Drawing.Point(248, 151)
        Me.lb_kgm23.Name = "lb_kgm23"
        Me.lb_kgm23.Size = New System.Drawing.Size(33, 13)
        Me.lb_kgm23.TabIndex = 1
        Me.lb_kgm23.Text = "kgm2"
        '
        'lb_mm2
        '
        Me.lb_mm2.AutoSize = True
        Me.lb_mm2.Location = New System.Drawing.Point(248, 131)
        Me.lb_mm2.Name = "lb_mm2"
        Me.lb_mm2.Size = New System.Drawing.Size(23, 13)
        Me.lb_mm2.TabIndex = 1
        Me.lb_mm2.Text = "mm"
        '
        'lb_kgm22
        '
        Me.lb_kgm22.AutoSize = True
        Me.lb_kgm22.Location = New System.Drawing.Point(248, 51)
        Me.lb_kgm22.Name = "lb_kgm22"
        Me.lb_kgm22.Size = New System.Drawing.Size(33, 13)
        Me.lb_kgm22.TabIndex = 1
        Me.lb_kgm22.Text = "kgm2"
        '
        'lb_sheave_diam
        '
        Me.lb_sheave_diam.AutoSize = True
        Me.lb_sheave_diam.Location = New System.Drawing.Point(6, 131)
        Me.lb_sheave_diam.Name = "lb_sheave_diam"
        Me.lb_sheave_diam.Size = New System.Drawing.Size(87, 13)
        Me.lb_sheave_diam.TabIndex = 1
        Me.lb_sheave_diam.Text = "Sheave diameter"
        '
        'lb_Gear_motor
        '
        Me.lb_Gear_motor.AutoSize = True
        Me.lb_Gear_motor.Location = New System.Drawing.Point(6, 91)
        Me.lb_Gear_motor.Name = "lb_Gear_motor"
        Me.lb_Gear_motor.Size = New System.Drawing.Size(104, 13)
        Me.lb_Gear_motor.TabIndex = 1
        Me.lb_Gear_motor.Text = "Gear ratio motor side"
        '
        'lb_Gear_Inertia
        '
        Me.lb_Gear_Inertia.AutoSize = True
        Me.lb_Gear_Inertia.Location = New System.Drawing.Point(6, 51)
        Me.lb_Gear_Inertia.Name = "lb_Gear_Inertia"
        Me.lb_Gear_Inertia.Size = New System.Drawing.Size(61, 13)
        Me.lb_Gear_Inertia.TabIndex = 1
        Me.lb_Gear_Inertia.Text = "Gear inertia"
        '
        'Traffic_group
        '
        Me.Traffic_group.Controls.Add(Me.cb_high)
        Me.Traffic_group.Controls.Add(Me.t_trips)
        Me.Traffic_group.Controls.Add(Me.lb_trips)
        Me.Traffic_group.Controls.Add(Me.lb_high)
        Me.Traffic_group.Location = New System.Drawing.Point(298, 404)
        Me.Traffic_group.Name = "Traffic_group"
        Me.Traffic_group.Size = New System.Drawing.Size(286, 69)
        Me.Traffic_group.TabIndex = 1006
        Me.Traffic_group.TabStop = False
        Me.Traffic_group.Text = "Traffic"
        '
        'cb_high
        '
        Me.cb_high.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cb_high.FormattingEnabled = True
        Me.cb_high.Items.AddRange(New Object() {"Yes", "No"})
        Me.cb_high.Location = New System.Drawing.Point(142, 39)
        Me.cb_high.Name = "cb_high"
        Me.cb_high.Size = New System.Drawing.Size(100, 21)
        Me.cb_high.TabIndex = 39
        Me.cb_high.Text = "No"
        '
        't_trips
        '
        Me.t_trips.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_trips.Location = New System.Drawing.Point(142, 19)
        Me.t_trips.MaxLength = 12
        Me.t_trips.Name = "t_trips"
        Me.t_trips.Size = New System.Drawing.Size(100, 20)
        Me.t_trips.TabIndex = 38
        Me.t_trips.Text = "120"
        '
        'lb_trips
        '
        Me.lb_trips.AutoSize = True
        Me.lb_trips.Location = New System.Drawing.Point(6, 22)
        Me.lb_trips.Name = "lb_trips"
        Me.lb_trips.Size = New System.Drawing.Size(72, 13)
        Me.lb_trips.TabIndex = 1
        Me.lb_trips.Text = "Trips per hour"
        '
        'lb_high
        '
        Me.lb_high.AutoSize = True
        Me.lb_high.Location = New System.Drawing.Point(6, 42)
        Me.lb_high.Name = "lb_high"
        Me.lb_high.Size = New System.Drawing.Size(58, 13)
        Me.lb_high.TabIndex = 1
        Me.lb_high.Text = "High traffic"
        '
        'weight_group
        '
        Me.weight_group.Controls.Add(Me.bt_Saved_Ropes)
        Me.weight_group.Controls.Add(Me.cb_Diam_ropes)
        Me.weight_group.Controls.Add(Me.t_Ropes_comp)
        Me.weight_group.Controls.Add(Me.t_Number_ropes)
        Me.weight_group.Controls.Add(Me.t_Car_weight)
        Me.weight_group.Controls.Add(Me.t_weight_comp)
        Me.weight_group.Controls.Add(Me.t_Car_Cap)
        Me.weight_group.Controls.Add(Me.lb_ropes_comp)
        Me.weight_group.Controls.Add(Me.lb_diam_ropes)
        Me.weight_group.Controls.Add(Me.lb_kg_2)
        Me.weight_group.Controls.Add(Me.lb_Numer_ropes)
        Me.weight_group.Controls.Add(Me.lb_Car_weight)
        Me.weight_group.Controls.Add(Me.lb_mm)
        Me.weight_group.Controls.Add(Me.lb_perc_2)
        Me.weight_group.Controls.Add(Me.lb_perc)
        Me.weight_group.Controls.Add(Me.lb_kg)
        Me.weight_group.Controls.Add(Me.lb_Weight_comp)
        Me.weight_group.Controls.Add(Me.lb_car_cap)
        Me.weight_group.Location = New System.Drawing.Point(298, 16)
        Me.weight_group.Name = "weight_group"
        Me.weight_group.Size = New System.Drawing.Size(286, 175)
        Me.weight_group.TabIndex = 1004
        Me.weight_group.TabStop = False
        Me.weight_group.Text = "Weight Characteristics"
        '
        'bt_Saved_Ropes
        '
        Me.bt_Saved_Ropes.Location = New System.Drawing.Point(153, 148)
        Me.bt_Saved_Ropes.Name = "bt_Saved_Ropes"
        Me.bt_Saved_Ropes.Size = New System.Drawing.Size(89, 21)
        Me.bt_Saved_Ropes.TabIndex = 3
        Me.bt_Saved_Ropes.TabStop = False
        Me.bt_Saved_Ropes.Text = "Saved Data"
        Me.bt_Saved_Ropes.UseVisualStyleBackColor = True
        '
        'cb_Diam_ropes
        '
        Me.cb_Diam_ropes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cb_Diam_ropes.FormattingEnabled = True
        Me.cb_Diam_ropes.Items.AddRange(New Object() {"6", "8", "10", "11", "13", "16"})
        Me.cb_Diam_ropes.Location = New System.Drawing.Point(142, 123)
        Me.cb_Diam_ropes.Name = "cb_Diam_ropes"
        Me.cb_Diam_ropes.Size = New System.Drawing.Size(100, 21)
        Me.cb_Diam_ropes.TabIndex = 15
        Me.cb_Diam_ropes.Text = "8"
        '
        't_Ropes_comp
        '
        Me.t_Ropes_comp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Ropes_comp.Location = New System.Drawing.Point(142, 103)
        Me.t_Ropes_comp.MaxLength = 12
        Me.t_Ropes_comp.Name = "t_Ropes_comp"
        Me.t_Ropes_comp.Size = New System.Drawing.Size(100, 20)
        Me.t_Ropes_comp.TabIndex = 14
        Me.t_Ropes_comp.Text = "100"
        '
        't_Number_ropes
        '
        Me.t_Number_ropes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Number_ropes.Location = New System.Drawing.Point(142, 83)
        Me.t_Number_ropes.MaxLength = 12
        Me.t_Number_ropes.Name = "t_Number_ropes"
        Me.t_Number_ropes.Size = New System.Drawing.Size(100, 20)
        Me.t_Number_ropes.TabIndex = 12
        Me.t_Number_ropes.Text = "4"
        '
        't_Car_weight
        '
        Me.t_Car_weight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Car_weight.Location = New System.Drawing.Point(142, 43)
        Me.t_Car_weight.MaxLength = 12
        Me.t_Car_weight.Name = "t_Car_weight"
        Me.t_Car_weight.Size = New System.Drawing.Size(100, 20)
        Me.t_Car_weight.TabIndex = 10
        Me.t_Car_weight.Text = "1475"
        '
        't_weight_comp
        '
        Me.t_weight_comp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_weight_comp.Location = New System.Drawing.Point(142, 63)
        Me.t_weight_comp.MaxLength = 12
        Me.t_weight_comp.Name = "t_weight_comp"
        Me.t_weight_comp.Size = New System.Drawing.Size(100, 20)
        Me.t_weight_comp.TabIndex = 11
        Me.t_weight_comp.Text = "50"
        '
        't_Car_Cap
        '
        Me.t_Car_Cap.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Car_Cap.Location = New System.Drawing.Point(142, 23)
        Me.t_Car_Cap.MaxLength = 12
        Me.t_Car_Cap.Name = "t_Car_Cap"
        Me.t_Car_Cap.Size = New System.Drawing.Size(100, 20)
        Me.t_Car_Cap.TabIndex = 9
        Me.t_Car_Cap.Text = "630"
        '
        'lb_ropes_comp
        '
        Me.lb_ropes_comp.AutoSize = True
        Me.lb_ropes_comp.Location = New System.Drawing.Point(6, 106)
        Me.lb_ropes_comp.Name = "lb_ropes_comp"
        Me.lb_ropes_comp.Size = New System.Drawing.Size(107, 13)
        Me.lb_ropes_comp.TabIndex = 1
        Me.lb_ropes_comp.Text = "Ropes compensation"
        '
        'lb_diam_ropes
        '
        Me.lb_diam_ropes.AutoSize = True
        Me.lb_diam_ropes.Location = New System.Drawing.Point(6, 126)
        Me.lb_diam_ropes.Name = "lb_diam_ropes"
        Me.lb_diam_ropes.Size = New System.Drawing.Size(90, 13)
        Me.lb_diam_ropes.TabIndex = 1
        Me.lb_diam_ropes.Text = "Diameter of ropes"
        '
        'lb_kg_2
        '
        Me.lb_kg_2.AccessibleDescription = ""
        Me.lb_kg_2.AutoSize = True
        Me.lb_kg_2.Location = New System.Drawing.Point(248, 46)
        Me.lb_kg_2.Name = "lb_kg_2"
        Me.lb_kg_2.Size = New System.Drawing.Size(19, 13)
        Me.lb_kg_2.TabIndex = 1
        Me.lb_kg_2.Text = "kg"
        '
        'lb_Numer_ropes
        '
        Me.lb_Numer_ropes.AutoSize = True
        Me.lb_Numer_ropes.Location = New System.Drawing.Point(6, 86)
        Me.lb_Numer_ropes.Name = "lb_Numer_ropes"
        Me.lb_Numer_ropes.Size = New System.Drawing.Size(85, 13)
        Me.lb_Numer_ropes.TabIndex = 1
        Me.lb_Numer_ropes.Text = "Number of ropes"
        '
        'lb_Car_weight
        '
        Me.lb_Car_weight.AutoSize = True
        Me.lb_Car_weight.Location = New System.Drawing.Point(6, 46)
        Me.lb_Car_weight.Name = "lb_Car_weight"
        Me.lb_Car_weight.Size = New System.Drawing.Size(57, 13)
        Me.lb_Car_weight.TabIndex = 1
        Me.lb_Car_weight.Text = "Car weight"
        '
        'lb_mm
        '
        Me.lb_mm.AccessibleDescription = "%"
        Me.lb_mm.AutoSize = True
        Me.lb_mm.Location = New System.Drawing.Point(248, 126)
        Me.lb_mm.Name = "lb_mm"
        Me.lb_mm.Size = New System.Drawing.Size(23, 13)
        Me.lb_mm.TabIndex = 1
        Me.lb_mm.Text = "mm"
        '
        'lb_perc_2
        '
        Me.lb_perc_2.AccessibleDescription = "%"
        Me.lb_perc_2.AutoSize = True
        Me.lb_perc_2.Location = New System.Drawing.Point(248, 106)
        Me.lb_perc_2.Name = "lb_perc_2"
        Me.lb_perc_2.Size = New System.Drawing.Size(15, 13)
        Me.lb_perc_2.TabIndex = 1
        Me.lb_perc_2.Text = "%"
        '
        'lb_perc
        '
        Me.lb_perc.AccessibleDescription = "%"
        Me.lb_perc.AutoSize = True
        Me.lb_perc.Location = New System.Drawing.Point(248, 66)
        Me.lb_perc.Name = "lb_perc"
        Me.lb_perc.Size = New System.Drawing.Size(15, 13)
        Me.lb_perc.TabIndex = 1
        Me.lb_perc.Text = "%"
        '
        'lb_kg
        '
        Me.lb_kg.AutoSize = True
        Me.lb_kg.Location = New System.Drawing.Point(248, 26)
        Me.lb_kg.Name = "lb_kg"
        Me.lb_kg.Size = New System.Drawing.Size(19, 13)
        Me.lb_kg.TabIndex = 1
        Me.lb_kg.Text = "kg"
        '
        'lb_Weight_comp
        '
        Me.lb_Weight_comp.AutoSize = True
        Me.lb_Weight_comp.Location = New System.Drawing.Point(6, 66)
        Me.lb_Weight_comp.Name = "lb_Weight_comp"
        Me.lb_Weight_comp.Size = New System.Drawing.Size(110, 13)
        Me.lb_Weight_comp.TabIndex = 1
        Me.lb_Weight_comp.Text = "Weight compensation"
        '
        'lb_car_cap
        '
        Me.lb_car_cap.AutoSize = True
        Me.lb_car_cap.Location = New System.Drawing.Point(6, 26)
        Me.lb_car_cap.Name = "lb_car_cap"
        Me.lb_car_cap.Size = New System.Drawing.Size(67, 13)
        Me.lb_car_cap.TabIndex = 1
        Me.lb_car_cap.Text = "Car Capacity"
        '
        'Motor_group
        '
        Me.Motor_group.Controls.Add(Me.bt_saved_button)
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
        Me.Motor_group.Location = New System.Drawing.Point(6, 158)
        Me.Motor_group.Name = "Motor_group"
        Me.Motor_group.Size = New System.Drawing.Size(286, 228)
        Me.Motor_group.TabIndex = 1002
        Me.Motor_group.TabStop = False
        Me.Motor_group.Text = "Motor Characteristics"
        '
        'bt_saved_button
        '
        Me.bt_saved_button.Location = New System.Drawing.Point(184, 16)
        Me.bt_saved_button.Name = "bt_saved_button"
        Me.bt_saved_button.Size = New System.Drawing.Size(89, 21)
        Me.bt_saved_button.TabIndex = 4
        Me.bt_saved_button.TabStop = False
        Me.bt_saved_button.Text = "Saved Data"
        Me.bt_saved_button.UseVisualStyleBackColor = True
        '
        'Op_PMSM
        '
        Me.Op_PMSM.AutoSize = True
        Me.Op_PMSM.Checked = True
        Me.Op_PMSM.Location = New System.Drawing.Point(9, 43)
        Me.Op_PMSM.Name = "Op_PMSM"
        Me.Op_PMSM.Size = New System.Drawing.Size(206, 17)
        Me.Op_PMSM.TabIndex = 17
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
        Me.Op_IM.TabIndex = 16
        Me.Op_IM.Text = "Induction Motor"
        Me.Op_IM.UseVisualStyleBackColor = True
        '
        't_Motor_Cos_phi
        '
        Me.t_Motor_Cos_phi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_Cos_phi.Location = New System.Drawing.Point(142, 137)
        Me.t_Motor_Cos_phi.MaxLength = 12
        Me.t_Motor_Cos_phi.Name = "t_Motor_Cos_phi"
        Me.t_Motor_Cos_phi.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_Cos_phi.TabIndex = 21
        Me.t_Motor_Cos_phi.Text = "0.90"
        '
        't_Motor_Eff
        '
        Me.t_Motor_Eff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_Eff.Location = New System.Drawing.Point(142, 177)
        Me.t_Motor_Eff.MaxLength = 12
        Me.t_Motor_Eff.Name = "t_Motor_Eff"
        Me.t_Motor_Eff.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_Eff.TabIndex = 23
        Me.t_Motor_Eff.Text = "0.90"
        '
        't_Motor_Volt
        '
        Me.t_Motor_Volt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_Volt.Location = New System.Drawing.Point(142, 97)
        Me.t_Motor_Volt.MaxLength = 12
        Me.t_Motor_Volt.Name = "t_Motor_Volt"
        Me.t_Motor_Volt.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_Volt.TabIndex = 19
        Me.t_Motor_Volt.Text = "360"
        '
        't_Motor_speed
        '
        Me.t_Motor_speed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_speed.Location = New System.Drawing.Point(142, 197)
        Me.t_Motor_speed.MaxLength = 12
        Me.t_Motor_speed.Name = "t_Motor_speed"
        Me.t_Motor_speed.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_speed.TabIndex = 24
        Me.t_Motor_speed.Text = "120"
        '
        't_Motor_Amp
        '
        Me.t_Motor_Amp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_Amp.Location = New System.Drawing.Point(142, 117)
        Me.t_Motor_Amp.MaxLength = 12
        Me.t_Motor_Amp.Name = "t_Motor_Amp"
        Me.t_Motor_Amp.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_Amp.TabIndex = 20
        Me.t_Motor_Amp.Text = "8.5"
        '
        't_Motor_inertia
        '
        Me.t_Motor_inertia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_inertia.Location = New System.Drawing.Point(142, 157)
        Me.t_Motor_inertia.MaxLength = 12
        Me.t_Motor_inertia.Name = "t_Motor_inertia"
        Me.t_Motor_inertia.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_inertia.TabIndex = 22
        Me.t_Motor_inertia.Text = "0.35"
        '
        't_Motor_Cap
        '
        Me.t_Motor_Cap.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_Cap.Location = New System.Drawing.Point(142, 77)
        Me.t_Motor_Cap.MaxLength = 12
        Me.t_Motor_Cap.Name = "t_Motor_Cap"
        Me.t_Motor_Cap.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.t_Motor_Cap.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_Cap.TabIndex = 18
        Me.t_Motor_Cap.Text = "4.5"
        Me.t_Motor_Cap.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb_V
        '
        Me.lb_V.AutoSize = True
        Me.lb_V.Location = New System.Drawing.Point(248, 100)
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
        Me.lb_Motor_Cos_phi.Location = New System.Drawing.Point(6, 140)
        Me.lb_Motor_Cos_phi.Name = "lb_Motor_Cos_phi"
        Me.lb_Motor_Cos_phi.Size = New System.Drawing.Size(71, 13)
        Me.lb_Motor_Cos_phi.TabIndex = 1
        Me.lb_Motor_Cos_phi.Text = "Motor cos phi"
        '
        'lb_rpm
        '
        Me.lb_rpm.AutoSize = True
        Me.lb_rpm.Location = New System.Drawing.Point(248, 200)
        Me.lb_rpm.Name = "lb_rpm"
        Me.lb_rpm.Size = New System.Drawing.Size(24, 13)
        Me.lb_rpm.TabIndex = 1
        Me.lb_rpm.Text = "rpm"
        '
        'lb_Motor_Voltage
        '
        Me.lb_Motor_Voltage.AutoSize = True
        Me.lb_Motor_Voltage.Location = New System.Drawing.Point(6, 100)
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
        Me.lb_A.Location = New System.Drawing.Point(248, 120)
        Me.lb_A.Name = "lb_A"
        Me.lb_A.Size = New System.Drawing.Size(14, 13)
        Me.lb_A.TabIndex = 1
        Me.lb_A.Text = "A"
        '
        'lb_Motor_speed
        '
        Me.lb_Motor_speed.AutoSize = True
        Me.lb_Motor_speed.Location = New System.Drawing.Point(6, 200)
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
        Me.lb_Motor_current.Location = New System.Drawing.Point(6, 120)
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
        'Lift_Char_group
        '
        Me.Lift_Char_group.Controls.Add(Me.cb_roping)
        Me.Lift_Char_group.Controls.Add(Me.t_Shaft_eff)
        Me.Lift_Char_group.Controls.Add(Me.t_Lift_acc)
        Me.Lift_Char_group.Controls.Add(Me.t_Shaft_height)
        Me.Lift_Char_group.Controls.Add(Me.t_Lift_Speed)
        Me.Lift_Char_group.Controls.Add(Me.lb_acc)
        Me.Lift_Char_group.Controls.Add(Me.lb_roping)
        Me.Lift_Char_group.Controls.Add(Me.lb_Shaft_eff)
        Me.Lift_Char_group.Controls.Add(Me.lb_Lift_acc)
        Me.Lift_Char_group.Controls.Add(Me.lb_m)
        Me.Lift_Char_group.Controls.Add(Me.lb_m_per_s)
        Me.Lift_Char_group.Controls.Add(Me.lb_shaft_heigh)
        Me.Lift_Char_group.Controls.Add(Me.lb_lift_sp)
        Me.Lift_Char_group.Location = New System.Drawing.Point(6, 16)
        Me.Lift_Char_group.Name = "Lift_Char_group"
        Me.Lift_Char_group.Size = New System.Drawing.Size(286, 137)
        Me.Lift_Char_group.TabIndex = 1001
        Me.Lift_Char_group.TabStop = False
        Me.Lift_Char_group.Text = "Lift Characteristics"
        '
        'cb_roping
        '
        Me.cb_roping.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cb_roping.FormattingEnabled = True
        Me.cb_roping.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.cb_roping.Location = New System.Drawing.Point(142, 103)
        Me.cb_roping.Name = "cb_roping"
        Me.cb_roping.Size = New System.Drawing.Size(100, 21)
        Me.cb_roping.TabIndex = 8
        Me.cb_roping.Text = "2"
        '
        't_Shaft_eff
        '
        Me.t_Shaft_eff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Shaft_eff.Location = New System.Drawing.Point(142, 83)
        Me.t_Shaft_eff.MaxLength = 12
        Me.t_Shaft_eff.Name = "t_Shaft_eff"
        Me.t_Shaft_eff.Size = New System.Drawing.Size(100, 20)
        Me.t_Shaft_eff.TabIndex = 7
        Me.t_Shaft_eff.Text = "0.85"
        '
        't_Lift_acc
        '
        Me.t_Lift_acc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Lift_acc.Location = New System.Drawing.Point(142, 43)
        Me.t_Lift_acc.MaxLength = 12
        Me.t_Lift_acc.Name = "t_Lift_acc"
        Me.t_Lift_acc.Size = New System.Drawing.Size(100, 20)
        Me.t_Lift_acc.TabIndex = 5
        Me.t_Lift_acc.Text = "0.8"
        '
        't_Shaft_height
        '
        Me.t_Shaft_height.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Shaft_height.Location = New System.Drawing.Point(142, 63)
        Me.t_Shaft_height.MaxLength = 12
        Me.t_Shaft_height.Name = "t_Shaft_height"
        Me.t_Shaft_height.Size = New System.Drawing.Size(100, 20)
        Me.t_Shaft_height.TabIndex = 6
        Me.t_Shaft_height.Text = "35"
        '
        't_Lift_Speed
        '
        Me.t_Lift_Speed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Lift_Speed.Location = New System.Drawing.Point(142, 23)
        Me.t_Lift_Speed.MaxLength = 12
        Me.t_Lift_Speed.Name = "t_Lift_Speed"
        Me.t_Lift_Speed.Size = New System.Drawing.Size(100, 20)
        Me.t_Lift_Speed.TabIndex = 4
        Me.t_Lift_Speed.Text = "1.00"
        '
        'lb_acc
        '
        Me.lb_acc.AutoSize = True
        Me.lb_acc.Location = New System.Drawing.Point(248, 46)
        Me.lb_acc.Name = "lb_acc"
        Me.lb_acc.Size = New System.Drawing.Size(37, 13)
        Me.lb_acc.TabIndex = 1
        Me.lb_acc.Text = "m/s^2"
        '
        'lb_roping
        '
        Me.lb_roping.AutoSize = True
        Me.lb_roping.Location = New System.Drawing.Point(6, 106)
        Me.lb_roping.Name = "lb_roping"
        Me.lb_roping.Size = New System.Drawing.Size(64, 13)
        Me.lb_roping.TabIndex = 1
        Me.lb_roping.Text = "Roping (x:1)"
        '
        'lb_Shaft_eff
        '
        Me.lb_Shaft_eff.AutoSize = True
        Me.lb_Shaft_eff.Location = New System.Drawing.Point(6, 86)
        Me.lb_Shaft_eff.Name = "lb_Shaft_eff"
        Me.lb_Shaft_eff.Size = New System.Drawing.Size(81, 13)
        Me.lb_Shaft_eff.TabIndex = 1
        Me.lb_Shaft_eff.Text = "Shaft Efficiency"
        '
        'lb_Lift_acc
        '
        Me.lb_Lift_acc.AutoSize = True
        Me.lb_Lift_acc.Location = New System.Drawing.Point(6, 46)
        Me.lb_Lift_acc.Name = "lb_Lift_acc"
        Me.lb_Lift_acc.Size = New System.Drawing.Size(83, 13)
        Me.lb_Lift_acc.TabIndex = 1
        Me.lb_Lift_acc.Text = "Lift Acceleration"
        '
        'lb_m
        '
        Me.lb_m.AutoSize = True
        Me.lb_m.Location = New System.Drawing.Point(248, 66)
        Me.lb_m.Name = "lb_m"
        Me.lb_m.Size = New System.Drawing.Size(15, 13)
        Me.lb_m.TabIndex = 1
        Me.lb_m.Text = "m"
        '
        'lb_m_per_s
        '
        Me.lb_m_per_s.AutoSize = True
        Me.lb_m_per_s.Location = New System.Drawing.Point(248, 26)
        Me.lb_m_per_s.Name = "lb_m_per_s"
        Me.lb_m_per_s.Size = New System.Drawing.Size(25, 13)
        Me.lb_m_per_s.TabIndex = 1
        Me.lb_m_per_s.Text = "m/s"
        '
        'lb_shaft_heigh
        '
        Me.lb_shaft_heigh.AutoSize = True
        Me.lb_shaft_heigh.Location = New System.Drawing.Point(6, 66)
        Me.lb_shaft_heigh.Name = "lb_shaft_heigh"
        Me.lb_shaft_heigh.Size = New System.Drawing.Size(66, 13)
        Me.lb_shaft_heigh.TabIndex = 1
        Me.lb_shaft_heigh.Text = "Shaft Height"
        '
        'lb_lift_sp
        '
        Me.lb_lift_sp.AutoSize = True
        Me.lb_lift_sp.Location = New System.Drawing.Point(6, 26)
        Me.lb_lift_sp.Name = "lb_lift_sp"
        Me.lb_lift_sp.Size = New System.Drawing.Size(55, 13)
        Me.lb_lift_sp.TabIndex = 1
        Me.lb_lift_sp.Text = "Lift Speed"
        '
        'Add_Res_group
        '
        Me.Add_Res_group.Controls.Add(Me.lb_calc_speed)
        Me.Add_Res_group.Controls.Add(Me.lb_motor_load_limit)
        Me.Add_Res_group.Controls.Add(Me.lb_Counter)
        Me.Add_Res_group.Controls.Add(Me.lb_total_inertia)
        Me.Add_Res_group.Controls.Add(Me.lb_dec_torque)
        Me.Add_Res_group.Controls.Add(Me.lb_motor_limit)
        Me.Add_Res_group.Controls.Add(Me.lb_weight_ropes)
        Me.Add_Res_group.Controls.Add(Me.lb_max_res)
        Me.Add_Res_group.Controls.Add(Me.lb_RMS_current)
        Me.Add_Res_group.Controls.Add(Me.lb_max_torque)
        Me.Add_Res_group.Controls.Add(Me.lb_torque_br)
        Me.Add_Res_group.Controls.Add(Me.lb_Motor_torque)
        Me.Add_Res_group.Controls.Add(Me.lb_rope_weight_nc)
        Me.Add_Res_group.Controls.Add(Me.lb_rpm_2)
        Me.Add_Res_group.Controls.Add(Me.lb_res_rms_power)
        Me.Add_Res_group.Controls.Add(Me.lb_inv_overload_needed)
        Me.Add_Res_group.Controls.Add(Me.lb_Shaft_load)
        Me.Add_Res_group.Controls.Add(Me.lb_acc_torque)
        Me.Add_Res_group.Controls.Add(Me.lb_RMS_Mech_power)
        Me.Add_Res_group.Controls.Add(Me.lb_Cycle_time)
        Me.Add_Res_group.Controls.Add(Me.lb_kgm24)
        Me.Add_Res_group.Controls.Add(Me.lb_Nm_4)
        Me.Add_Res_group.Controls.Add(Me.lb_perc_3)
        Me.Add_Res_group.Controls.Add(Me.lb_kg_4)
        Me.Add_Res_group.Controls.Add(Me.lb_perc_4)
        Me.Add_Res_group.Controls.Add(Me.lb_kg_5)
        Me.Add_Res_group.Controls.Add(Me.lb_res_peak_power)
        Me.Add_Res_group.Controls.Add(Me.lb_ohm)
        Me.Add_Res_group.Controls.Add(Me.lb_inv_current_needed)
        Me.Add_Res_group.Controls.Add(Me.lb_A_4)
        Me.Add_Res_group.Controls.Add(Me.lb_RMS_torque)
        Me.Add_Res_group.Controls.Add(Me.lb_Nm_6)
        Me.Add_Res_group.Controls.Add(Me.lb_torque_dr)
        Me.Add_Res_group.Controls.Add(Me.lb_kW_5)
        Me.Add_Res_group.Controls.Add(Me.lb_Nm_3)
        Me.Add_Res_group.Controls.Add(Me.lb_A_3)
        Me.Add_Res_group.Controls.Add(Me.lb_mech_power)
        Me.Add_Res_group.Controls.Add(Me.lb_Acc_time)
        Me.Add_Res_group.Controls.Add(Me.lb_Nm_7)
        Me.Add_Res_group.Controls.Add(Me.lb_kg_6)
        Me.Add_Res_group.Controls.Add(Me.lb_kg_3)
        Me.Add_Res_group.Controls.Add(Me.lb_Nm_2)
        Me.Add_Res_group.Controls.Add(Me.t_total_inertia)
        Me.Add_Res_group.Controls.Add(Me.t_calc_speed)
        Me.Add_Res_group.Controls.Add(Me.lb_kW_4)
        Me.Add_Res_group.Controls.Add(Me.t_dec_torque)
        Me.Add_Res_group.Controls.Add(Me.lb_kW_3)
        Me.Add_Res_group.Controls.Add(Me.lb_A_2)
        Me.Add_Res_group.Controls.Add(Me.lb_s_2)
        Me.Add_Res_group.Controls.Add(Me.lb_Nm_5)
        Me.Add_Res_group.Controls.Add(Me.t_motor_limit)
        Me.Add_Res_group.Controls.Add(Me.t_max_res)
        Me.Add_Res_group.Controls.Add(Me.t_rope_weight)
        Me.Add_Res_group.Controls.Add(Me.t_RMS_current)
        Me.Add_Res_group.Controls.Add(Me.lb_Nm)
        Me.Add_Res_group.Controls.Add(Me.t_max_torque)
        Me.Add_Res_group.Controls.Add(Me.t_motor_load_limit)
        Me.Add_Res_group.Controls.Add(Me.t_res_RMS_power)
        Me.Add_Res_group.Controls.Add(Me.t_counter)
        Me.Add_Res_group.Controls.Add(Me.t_inv_overload_needed)
        Me.Add_Res_group.Controls.Add(Me.t_torque_br)
        Me.Add_Res_group.Controls.Add(Me.t_Shaft_load)
        Me.Add_Res_group.Controls.Add(Me.lb_kW_2)
        Me.Add_Res_group.Controls.Add(Me.t_res_peak_power)
        Me.Add_Res_group.Controls.Add(Me.lb_s)
        Me.Add_Res_group.Controls.Add(Me.t_inv_current_needed)
        Me.Add_Res_group.Controls.Add(Me.t_acc_torque)
        Me.Add_Res_group.Controls.Add(Me.t_motor_torque)
        Me.Add_Res_group.Controls.Add(Me.t_RMS_torque)
        Me.Add_Res_group.Controls.Add(Me.t_rope_weight_nc)
        Me.Add_Res_group.Controls.Add(Me.t_RMS_mech_power)
        Me.Add_Res_group.Controls.Add(Me.t_torque_dr)
        Me.Add_Res_group.Controls.Add(Me.t_mech_power)
        Me.Add_Res_group.Controls.Add(Me.t_Cycle_time)
        Me.Add_Res_group.Controls.Add(Me.t_Acc_time)
        Me.Add_Res_group.Location = New System.Drawing.Point(964, 26)
        Me.Add_Res_group.Name = "Add_Res_group"
        Me.Add_Res_group.Size = New System.Drawing.Size(317, 590)
        Me.Add_Res_group.TabIndex = 1009
        Me.Add_Res_group.TabStop = False
        Me.Add_Res_group.Text = "Additional Results"
        Me.Add_Res_group.Visible = False
        '
        'lb_calc_speed
        '
        Me.lb_calc_speed.AutoSize = True
        Me.lb_calc_speed.Location = New System.Drawing.Point(6, 126)
        Me.lb_calc_speed.Name = "lb_calc_speed"
        Me.lb_calc_speed.Size = New System.Drawing.Size(118, 13)
        Me.lb_calc_speed.TabIndex = 1
        Me.lb_calc_speed.Text = "Calculated motor speed"
        '
        'lb_motor_load_limit
        '
        Me.lb_motor_load_limit.AutoSize = True
        Me.lb_motor_load_limit.Location = New System.Drawing.Point(6, 422)
        Me.lb_motor_load_limit.Name = "lb_motor_load_limit"
        Me.lb_motor_load_limit.Size = New System.Drawing.Size(77, 13)
        Me.lb_motor_load_limit.TabIndex = 1
        Me.lb_motor_load_limit.Text = "Motor load limit"
        '
        'lb_Counter
        '
        Me.lb_Counter.AutoSize = True
        Me.lb_Counter.Location = New System.Drawing.Point(6, 106)
        Me.lb_Counter.Name = "lb_Counter"
        Me.lb_Counter.Size = New System.Drawing.Size(75, 13)
        Me.lb_Counter.TabIndex = 1
        Me.lb_Counter.Text = "Counterweight"
        '
        'lb_total_inertia
        '
        Me.lb_total_inertia.AutoSize = True
        Me.lb_total_inertia.Location = New System.Drawing.Point(6, 310)
        Me.lb_total_inertia.Name = "lb_total_inertia"
        Me.lb_total_inertia.Size = New System.Drawing.Size(105, 13)
        Me.lb_total_inertia.TabIndex = 1
        Me.lb_total_inertia.Text = "Total inertia of the lift"
        '
        'lb_dec_torque
        '
        Me.lb_dec_torque.AutoSize = True
        Me.lb_dec_torque.Location = New System.Drawing.Point(6, 218)
        Me.lb_dec_torque.Name = "lb_dec_torque"
        Me.lb_dec_torque.Size = New System.Drawing.Size(151, 13)
        Me.lb_dec_torque.TabIndex = 1
        Me.lb_dec_torque.Text = "Installation decelerating torque"
        '
        'lb_motor_limit
        '
        Me.lb_motor_limit.AutoSize = True
        Me.lb_motor_limit.Location = New System.Drawing.Point(6, 402)
        Me.lb_motor_limit.Name = "lb_motor_limit"
        Me.lb_motor_limit.Size = New System.Drawing.Size(54, 13)
        Me.lb_motor_limit.TabIndex = 1
        Me.lb_motor_limit.Text = "Motor limit"
        '
        'lb_weight_ropes
        '
        Me.lb_weight_ropes.AutoSize = True
        Me.lb_weight_ropes.Location = New System.Drawing.Point(6, 86)
        Me.lb_weight_ropes.Name = "lb_weight_ropes"
        Me.lb_weight_ropes.Size = New System.Drawing.Size(82, 13)
        Me.lb_weight_ropes.TabIndex = 1
        Me.lb_weight_ropes.Text = "Weight of ropes"
        '
        'lb_max_res
        '
        Me.lb_max_res.AutoSize = True
        Me.lb_max_res.Location = New System.Drawing.Point(6, 566)
        Me.lb_max_res.Name = "lb_max_res"
        Me.lb_max_res.Size = New System.Drawing.Size(130, 13)
        Me.lb_max_res.TabIndex = 1
        Me.lb_max_res.Text = "Max braking resistor value"
        '
        'lb_RMS_current
        '
        Me.lb_RMS_current.AutoSize = True
        Me.lb_RMS_current.Location = New System.Drawing.Point(6, 494)
        Me.lb_RMS_current.Name = "lb_RMS_current"
        Me.lb_RMS_current.Size = New System.Drawing.Size(110, 13)
        Me.lb_RMS_current.TabIndex = 1
        Me.lb_RMS_current.Text = "Average RMS current"
        '
        'lb_max_torque
        '
        Me.lb_max_torque.AutoSize = True
        Me.lb_max_torque.Location = New System.Drawing.Point(6, 290)
        Me.lb_max_torque.Name = "lb_max_torque"
        Me.lb_max_torque.Size = New System.Drawing.Size(115, 13)
        Me.lb_max_torque.TabIndex = 1
        Me.lb_max_torque.Text = "Max. installation torque"
        '
        'lb_torque_br
        '
        Me.lb_torque_br.AutoSize = True
        Me.lb_torque_br.Location = New System.Drawing.Point(6, 198)
        Me.lb_torque_br.Name = "lb_torque_br"
        Me.lb_torque_br.Size = New System.Drawing.Size(157, 13)
        Me.lb_torque_br.TabIndex = 1
        Me.lb_torque_br.Text = "Installation load torque (braking)"
        '
        'lb_Motor_torque
        '
        Me.lb_Motor_torque.AutoSize = True
        Me.lb_Motor_torque.Location = New System.Drawing.Point(6, 382)
        Me.lb_Motor_torque.Name = "lb_Motor_torque"
        Me.lb_Motor_torque.Size = New System.Drawing.Size(94, 13)
        Me.lb_Motor_torque.TabIndex = 1
        Me.lb_Motor_torque.Text = "Motor rated torque"
        '
        'lb_rope_weight_nc
        '
        Me.lb_rope_weight_nc.AutoSize = True
        Me.lb_rope_weight_nc.Location = New System.Drawing.Point(6, 66)
        Me.lb_rope_weight_nc.Name = "lb_rope_weight_nc"
        Me.lb_rope_weight_nc.Size = New System.Drawing.Size(155, 13)
        Me.lb_rope_weight_nc.TabIndex = 1
        Me.lb_rope_weight_nc.Text = "Rope Weight not compensated"
        '
        'lb_rpm_2
        '
        Me.lb_rpm_2.AutoSize = True
        Me.lb_rpm_2.Location = New System.Drawing.Point(281, 126)
        Me.lb_rpm_2.Name = "lb_rpm_2"
        Me.lb_rpm_2.Size = New System.Drawing.Size(24, 13)
        Me.lb_rpm_2.TabIndex = 1
        Me.lb_rpm_2.Text = "rpm"
        '
        'lb_res_rms_power
        '
        Me.lb_res_rms_power.AutoSize = True
        Me.lb_res_rms_power.Location = New System.Drawing.Point(6, 546)
        Me.lb_res_rms_power.Name = "lb_res_rms_power"
        Me.lb_res_rms_power.Size = New System.Drawing.Size(138, 13)
        Me.lb_res_rms_power.TabIndex = 1
        Me.lb_res_rms_power.Text = "Braking resistor RMS power"
        '
        'lb_inv_overload_needed
        '
        Me.lb_inv_overload_needed.AutoSize = True
        Me.lb_inv_overload_needed.Location = New System.Drawing.Point(6, 474)
        Me.lb_inv_overload_needed.Name = "lb_inv_overload_needed"
        Me.lb_inv_overload_needed.Size = New System.Drawing.Size(162, 13)
        Me.lb_inv_overload_needed.TabIndex = 1
        Me.lb_inv_overload_needed.Text = "Inverter overload current needed"
        '
        'lb_Shaft_load
        '
        Me.lb_Shaft_load.AutoSize = True
        Me.lb_Shaft_load.Location = New System.Drawing.Point(6, 270)
        Me.lb_Shaft_load.Name = "lb_Shaft_load"
        Me.lb_Shaft_load.Size = New System.Drawing.Size(55, 13)
        Me.lb_Shaft_load.TabIndex = 1
        Me.lb_Shaft_load.Text = "Shaft load"
        '
        'lb_acc_torque
        '
        Me.lb_acc_torque.AutoSize = True
        Me.lb_acc_torque.Location = New System.Drawing.Point(6, 178)
        Me.lb_acc_torque.Name = "lb_acc_torque"
        Me.lb_acc_torque.Size = New System.Drawing.Size(151, 13)
        Me.lb_acc_torque.TabIndex = 1
        Me.lb_acc_torque.Text = "Installation accelerating torque"
        '
        'lb_RMS_Mech_power
        '
        Me.lb_RMS_Mech_power.AutoSize = True
        Me.lb_RMS_Mech_power.Location = New System.Drawing.Point(6, 362)
        Me.lb_RMS_Mech_power.Name = "lb_RMS_Mech_power"
        Me.lb_RMS_Mech_power.Size = New System.Drawing.Size(150, 13)
        Me.lb_RMS_Mech_power.TabIndex = 1
        Me.lb_RMS_Mech_power.Text = "Motor RMS mechanical power"
        '
        'lb_Cycle_time
        '
        Me.lb_Cycle_time.AutoSize = True
        Me.lb_Cycle_time.Location = New System.Drawing.Point(6, 46)
        Me.lb_Cycle_time.Name = "lb_Cycle_time"
        Me.lb_Cycle_time.Size = New System.Drawing.Size(59, 13)
        Me.lb_Cycle_time.TabIndex = 1
        Me.lb_Cycle_time.Text = "Cycle Time"
        '
        'lb_kgm24
        '
        Me.lb_kgm24.AutoSize = True
        Me.lb_kgm24.Location = New System.Drawing.Point(281, 310)
        Me.lb_kgm24.Name = "lb_kgm24"
        Me.lb_kgm24.Size = New System.Drawing.Size(33, 13)
        Me.lb_kgm24.TabIndex = 1
        Me.lb_kgm24.Text = "kgm2"
        '
        'lb_Nm_4
        '
        Me.lb_Nm_4.AutoSize = True
        Me.lb_Nm_4.Location = New System.Drawing.Point(281, 218)
        Me.lb_Nm_4.Name = "lb_Nm_4"
        Me.lb_Nm_4.Size = New System.Drawing.Size(23, 13)
        Me.lb_Nm_4.TabIndex = 1
        Me.lb_Nm_4.Text = "Nm"
        '
        'lb_perc_3
        '
        Me.lb_perc_3.AutoSize = True
        Me.lb_perc_3.Location = New System.Drawing.Point(281, 402)
        Me.lb_perc_3.Name = "lb_perc_3"
        Me.lb_perc_3.Size = New System.Drawing.Size(15, 13)
        Me.lb_perc_3.TabIndex = 1
        Me.lb_perc_3.Text = "%"
        '
        'lb_kg_4
        '
        Me.lb_kg_4.AutoSize = True
        Me.lb_kg_4.Location = New System.Drawing.Point(281, 86)
        Me.lb_kg_4.Name = "lb_kg_4"
        Me.lb_kg_4.Size = New System.Drawing.Size(19, 13)
        Me.lb_kg_4.TabIndex = 1
        Me.lb_kg_4.Text = "kg"
        '
        'lb_perc_4
        '
        Me.lb_perc_4.AutoSize = True
        Me.lb_perc_4.Location = New System.Drawing.Point(281, 422)
        Me.lb_perc_4.Name = "lb_perc_4"
        Me.lb_perc_4.Size = New System.Drawing.Size(15, 13)
        Me.lb_perc_4.TabIndex = 1
        Me.lb_perc_4.Text = "%"
        '
        'lb_kg_5
        '
        Me.lb_kg_5.AutoSize = True
        Me.lb_kg_5.Location = New System.Drawing.Point(281, 106)
        Me.lb_kg_5.Name = "lb_kg_5"
        Me.lb_kg_5.Size = New System.Drawing.Size(19, 13)
        Me.lb_kg_5.TabIndex = 1
        Me.lb_kg_5.Text = "kg"
        '
        'lb_res_peak_power
        '
        Me.lb_res_peak_power.AutoSize = True
        Me.lb_res_peak_power.Location = New System.Drawing.Point(6, 526)
        Me.lb_res_peak_power.Name = "lb_res_peak_power"
        Me.lb_res_peak_power.Size = New System.Drawing.Size(138, 13)
        Me.lb_res_peak_power.TabIndex = 1
        Me.lb_res_peak_power.Text = "Braking resistor peak power"
        '
        'lb_ohm
        '
        Me.lb_ohm.AutoSize = True
        Me.lb_ohm.Location = New System.Drawing.Point(281, 566)
        Me.lb_ohm.Name = "lb_ohm"
        Me.lb_ohm.Size = New System.Drawing.Size(27, 13)
        Me.lb_ohm.TabIndex = 1
        Me.lb_ohm.Text = "ohm"
        '
        'lb_inv_current_needed
        '
        Me.lb_inv_current_needed.AutoSize = True
        Me.lb_inv_current_needed.Location = New System.Drawing.Point(6, 454)
        Me.lb_inv_current_needed.Name = "lb_inv_current_needed"
        Me.lb_inv_current_needed.Size = New System.Drawing.Size(145, 13)
        Me.lb_inv_current_needed.TabIndex = 1
        Me.lb_inv_current_needed.Text = "Inverter rated current needed"
        '
        'lb_A_4
        '
        Me.lb_A_4.AutoSize = True
        Me.lb_A_4.Location = New System.Drawing.Point(281, 494)
        Me.lb_A_4.Name = "lb_A_4"
        Me.lb_A_4.Size = New System.Drawing.Size(14, 13)
        Me.lb_A_4.TabIndex = 1
        Me.lb_A_4.Text = "A"
        '
        'lb_RMS_torque
        '
        Me.lb_RMS_torque.AutoSize = True
        Me.lb_RMS_torque.Location = New System.Drawing.Point(6, 250)
        Me.lb_RMS_torque.Name = "lb_RMS_torque"
        Me.lb_RMS_torque.Size = New System.Drawing.Size(117, 13)
        Me.lb_RMS_torque.TabIndex = 1
        Me.lb_RMS_torque.Text = "Installation RMS torque"
        '
        'lb_Nm_6
        '
        Me.lb_Nm_6.AutoSize = True
        Me.lb_Nm_6.Location = New System.Drawing.Point(281, 290)
        Me.lb_Nm_6.Name = "lb_Nm_6"
        Me.lb_Nm_6.Size = New System.Drawing.Size(23, 13)
        Me.lb_Nm_6.TabIndex = 1
        Me.lb_Nm_6.Text = "Nm"
        '
        'lb_torque_dr
        '
        Me.lb_torque_dr.AutoSize = True
        Me.lb_torque_dr.Location = New System.Drawing.Point(6, 158)
        Me.lb_torque_dr.Name = "lb_torque_dr"
        Me.lb_torque_dr.Size = New System.Drawing.Size(153, 13)
        Me.lb_torque_dr.TabIndex = 1
        Me.lb_torque_dr.Text = "Installation load torque (driving)"
        '
        'lb_kW_5
        '
        Me.lb_kW_5.AutoSize = True
        Me.lb_kW_5.Location = New System.Drawing.Point(281, 546)
        Me.lb_kW_5.Name = "lb_kW_5"
        Me.lb_kW_5.Size = New System.Drawing.Size(24, 13)
        Me.lb_kW_5.TabIndex = 1
        Me.lb_kW_5.Text = "kW"
        '
        'lb_Nm_3
        '
        Me.lb_Nm_3.AutoSize = True
        Me.lb_Nm_3.Location = New System.Drawing.Point(281, 198)
        Me.lb_Nm_3.Name = "lb_Nm_3"
        Me.lb_Nm_3.Size = New System.Drawing.Size(23, 13)
        Me.lb_Nm_3.TabIndex = 1
        Me.lb_Nm_3.Text = "Nm"
        '
        'lb_A_3
        '
        Me.lb_A_3.AutoSize = True
        Me.lb_A_3.Location = New System.Drawing.Point(281, 474)
        Me.lb_A_3.Name = "lb_A_3"
        Me.lb_A_3.Size = New System.Drawing.Size(14, 13)
        Me.lb_A_3.TabIndex = 1
        Me.lb_A_3.Text = "A"
        '
        'lb_mech_power
        '
        Me.lb_mech_power.AutoSize = True
        Me.lb_mech_power.Location = New System.Drawing.Point(6, 342)
        Me.lb_mech_power.Name = "lb_mech_power"
        Me.lb_mech_power.Size = New System.Drawing.Size(124, 13)
        Me.lb_mech_power.TabIndex = 1
        Me.lb_mech_power.Text = "Motor Mechanical power"
        '
        'lb_Acc_time
        '
        Me.lb_Acc_time.AutoSize = True
        Me.lb_Acc_time.Location = New System.Drawing.Point(6, 26)
        Me.lb_Acc_time.Name = "lb_Acc_time"
        Me.lb_Acc_time.Size = New System.Drawing.Size(111, 13)
        Me.lb_Acc_time.TabIndex = 1
        Me.lb_Acc_time.Text = "Acceleration Car Time"
        '
        'lb_Nm_7
        '
        Me.lb_Nm_7.AutoSize = True
        Me.lb_Nm_7.Location = New System.Drawing.Point(281, 382)
        Me.lb_Nm_7.Name = "lb_Nm_7"
        Me.lb_Nm_7.Size = New System.Drawing.Size(23, 13)
        Me.lb_Nm_7.TabIndex = 1
        Me.lb_Nm_7.Text = "Nm"
        '
        'lb_kg_6
        '
        Me.lb_kg_6.AutoSize = True
        Me.lb_kg_6.Location = New System.Drawing.Point(281, 270)
        Me.lb_kg_6.Name = "lb_kg_6"
        Me.lb_kg_6.Size = New System.Drawing.Size(19, 13)
        Me.lb_kg_6.TabIndex = 1
        Me.lb_kg_6.Text = "kg"
        '
        'lb_kg_3
        '
        Me.lb_kg_3.AutoSize = True
        Me.lb_kg_3.Location = New System.Drawing.Point(281, 66)
        Me.lb_kg_3.Name = "lb_kg_3"
        Me.lb_kg_3.Size = New System.Drawing.Size(19, 13)
        Me.lb_kg_3.TabIndex = 1
        Me.lb_kg_3.Text = "kg"
        '
        'lb_Nm_2
        '
        Me.lb_Nm_2.AutoSize = True
        Me.lb_Nm_2.Location = New System.Drawing.Point(281, 178)
        Me.lb_Nm_2.Name = "lb_Nm_2"
        Me.lb_Nm_2.Size = New System.Drawing.Size(23, 13)
        Me.lb_Nm_2.TabIndex = 1
        Me.lb_Nm_2.Text = "Nm"
        '
        't_total_inertia
        '
        Me.t_total_inertia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_total_inertia.Location = New System.Drawing.Point(175, 307)
        Me.t_total_inertia.Name = "t_total_inertia"
        Me.t_total_inertia.ReadOnly = True
        Me.t_total_inertia.Size = New System.Drawing.Size(100, 20)
        Me.t_total_inertia.TabIndex = 1
        Me.t_total_inertia.TabStop = False
        '
        't_calc_speed
        '
        Me.t_calc_speed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_calc_speed.Location = New System.Drawing.Point(175, 123)
        Me.t_calc_speed.Name = "t_calc_speed"
        Me.t_calc_speed.ReadOnly = True
        Me.t_calc_speed.Size = New System.Drawing.Size(100, 20)
        Me.t_calc_speed.TabIndex = 1
        Me.t_calc_speed.TabStop = False
        '
        'lb_kW_4
        '
        Me.lb_kW_4.AutoSize = True
        Me.lb_kW_4.Location = New System.Drawing.Point(281, 526)
        Me.lb_kW_4.Name = "lb_kW_4"
        Me.lb_kW_4.Size = New System.Drawing.Size(24, 13)
        Me.lb_kW_4.TabIndex = 1
        Me.lb_kW_4.Text = "kW"
        '
        't_dec_torque
        '
        Me.t_dec_torque.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_dec_torque.Location = New System.Drawing.Point(175, 215)
        Me.t_dec_torque.Name = "t_dec_torque"
        Me.t_dec_torque.ReadOnly = True
        Me.t_dec_torque.Size = New System.Drawing.Size(100, 20)
        Me.t_dec_torque.TabIndex = 1
        Me.t_dec_torque.TabStop = False
        '
        'lb_kW_3
        '
        Me.lb_kW_3.AutoSize = True
        Me.lb_kW_3.Location = New System.Drawing.Point(281, 362)
        Me.lb_kW_3.Name = "lb_kW_3"
        Me.lb_kW_3.Size = New System.Drawing.Size(24, 13)
        Me.lb_kW_3.TabIndex = 1
        Me.lb_kW_3.Text = "kW"
        '
        'lb_A_2
        '
        Me.lb_A_2.AutoSize = True
        Me.lb_A_2.Location = New System.Drawing.Point(281, 454)
        Me.lb_A_2.Name = "lb_A_2"
        Me.lb_A_2.Size = New System.Drawing.Size(14, 13)
        Me.lb_A_2.TabIndex = 1
        Me.lb_A_2.Text = "A"
        '
        'lb_s_2
        '
        Me.lb_s_2.AutoSize = True
        Me.lb_s_2.Location = New System.Drawing.Point(281, 46)
        Me.lb_s_2.Name = "lb_s_2"
        Me.lb_s_2.Size = New System.Drawing.Size(12, 13)
        Me.lb_s_2.TabIndex = 1
        Me.lb_s_2.Text = "s"
        '
        'lb_Nm_5
        '
        Me.lb_Nm_5.AutoSize = True
        Me.lb_Nm_5.Location = New System.Drawing.Point(281, 250)
        Me.lb_Nm_5.Name = "lb_Nm_5"
        Me.lb_Nm_5.Size = New System.Drawing.Size(23, 13)
        Me.lb_Nm_5.TabIndex = 1
        Me.lb_Nm_5.Text = "Nm"
        '
        't_motor_limit
        '
        Me.t_motor_limit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_motor_limit.Location = New System.Drawing.Point(175, 399)
        Me.t_motor_limit.Name = "t_motor_limit"
        Me.t_motor_limit.ReadOnly = True
        Me.t_motor_limit.Size = New System.Drawing.Size(100, 20)
        Me.t_motor_limit.TabIndex = 1
        Me.t_motor_limit.TabStop = False
        '
        't_max_res
        '
        Me.t_max_res.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_max_res.Location = New System.Drawing.Point(175, 563)
        Me.t_max_res.Name = "t_max_res"
        Me.t_max_res.ReadOnly = True
        Me.t_max_res.Size = New System.Drawing.Size(100, 20)
        Me.t_max_res.TabIndex = 1
        Me.t_max_res.TabStop = False
        '
        't_rope_weight
        '
        Me.t_rope_weight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_rope_weight.Location = New System.Drawing.Point(175, 83)
        Me.t_rope_weight.Name = "t_rope_weight"
        Me.t_rope_weight.ReadOnly = True
        Me.t_rope_weight.Size = New System.Drawing.Size(100, 20)
        Me.t_rope_weight.TabIndex = 1
        Me.t_rope_weight.TabStop = False
        '
        't_RMS_current
        '
        Me.t_RMS_current.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_RMS_current.Location = New System.Drawing.Point(175, 491)
        Me.t_RMS_current.Name = "t_RMS_current"
        Me.t_RMS_current.ReadOnly = True
        Me.t_RMS_current.Size = New System.Drawing.Size(100, 20)
        Me.t_RMS_current.TabIndex = 1
        Me.t_RMS_current.TabStop = False
        '
        'lb_Nm
        '
        Me.lb_Nm.AutoSize = True
        Me.lb_Nm.Location = New System.Drawing.Point(281, 158)
        Me.lb_Nm.Name = "lb_Nm"
        Me.lb_Nm.Size = New System.Drawing.Size(23, 13)
        Me.lb_Nm.TabIndex = 1
        Me.lb_Nm.Text = "Nm"
        '
        't_max_torque
        '
        Me.t_max_torque.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_max_torque.Location = New System.Drawing.Point(175, 287)
        Me.t_max_torque.Name = "t_max_torque"
        Me.t_max_torque.ReadOnly = True
        Me.t_max_torque.Size = New System.Drawing.Size(100, 20)
        Me.t_max_torque.TabIndex = 1
        Me.t_max_torque.TabStop = False
        '
        't_motor_load_limit
        '
        Me.t_motor_load_limit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_motor_load_limit.Location = New System.Drawing.Point(175, 419)
        Me.t_motor_load_limit.Name = "t_motor_load_limit"
        Me.t_motor_load_limit.ReadOnly = True
        Me.t_motor_load_limit.Size = New System.Drawing.Size(100, 20)
        Me.t_motor_load_limit.TabIndex = 1
        Me.t_motor_load_limit.TabStop = False
        '
        't_res_RMS_power
        '
        Me.t_res_RMS_power.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_res_RMS_power.Location = New System.Drawing.Point(175, 543)
        Me.t_res_RMS_power.Name = "t_res_RMS_power"
        Me.t_res_RMS_power.ReadOnly = True
        Me.t_res_RMS_power.Size = New System.Drawing.Size(100, 20)
        Me.t_res_RMS_power.TabIndex = 1
        Me.t_res_RMS_power.TabStop = False
        '
        't_counter
        '
        Me.t_counter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_counter.Location = New System.Drawing.Point(175, 103)
        Me.t_counter.Name = "t_counter"
        Me.t_counter.ReadOnly = True
        Me.t_counter.Size = New System.Drawing.Size(100, 20)
        Me.t_counter.TabIndex = 1
        Me.t_counter.TabStop = False
        '
        't_inv_overload_needed
        '
        Me.t_inv_overload_needed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_inv_overload_needed.Location = New System.Drawing.Point(175, 471)
        Me.t_inv_overload_needed.Name = "t_inv_overload_needed"
        Me.t_inv_overload_needed.ReadOnly = True
        Me.t_inv_overload_needed.Size = New System.Drawing.Size(100, 20)
        Me.t_inv_overload_needed.TabIndex = 1
        Me.t_inv_overload_needed.TabStop = False
        '
        't_torque_br
        '
        Me.t_torque_br.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_torque_br.Location = New System.Drawing.Point(175, 195)
        Me.t_torque_br.Name = "t_torque_br"
        Me.t_torque_br.ReadOnly = True
        Me.t_torque_br.Size = New System.Drawing.Size(100, 20)
        Me.t_torque_br.TabIndex = 1
        Me.t_torque_br.TabStop = False
        '
        't_Shaft_load
        '
        Me.t_Shaft_load.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Shaft_load.Location = New System.Drawing.Point(175, 267)
        Me.t_Shaft_load.Name = "t_Shaft_load"
        Me.t_Shaft_load.ReadOnly = True
        Me.t_Shaft_load.Size = New System.Drawing.Size(100, 20)
        Me.t_Shaft_load.TabIndex = 1
        Me.t_Shaft_load.TabStop = False
        '
        'lb_kW_2
        '
        Me.lb_kW_2.AutoSize = True
        Me.lb_kW_2.Location = New System.Drawing.Point(281, 342)
        Me.lb_kW_2.Name = "lb_kW_2"
        Me.lb_kW_2.Size = New System.Drawing.Size(24, 13)
        Me.lb_kW_2.TabIndex = 1
        Me.lb_kW_2.Text = "kW"
        '
        't_res_peak_power
        '
        Me.t_res_peak_power.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_res_peak_power.Location = New System.Drawing.Point(175, 523)
        Me.t_res_peak_power.Name = "t_res_peak_power"
        Me.t_res_peak_power.ReadOnly = True
        Me.t_res_peak_power.Size = New System.Drawing.Size(100, 20)
        Me.t_res_peak_power.TabIndex = 1
        Me.t_res_peak_power.TabStop = False
        '
        'lb_s
        '
        Me.lb_s.AutoSize = True
        Me.lb_s.Location = New System.Drawing.Point(281, 26)
        Me.lb_s.Name = "lb_s"
        Me.lb_s.Size = New System.Drawing.Size(12, 13)
        Me.lb_s.TabIndex = 1
        Me.lb_s.Text = "s"
        '
        't_inv_current_needed
        '
        Me.t_inv_current_needed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_inv_current_needed.Location = New System.Drawing.Point(175, 451)
        Me.t_inv_current_needed.Name = "t_inv_current_needed"
        Me.t_inv_current_needed.ReadOnly = True
        Me.t_inv_current_needed.Size = New System.Drawing.Size(100, 20)
        Me.t_inv_current_needed.TabIndex = 1
        Me.t_inv_current_needed.TabStop = False
        '
        't_acc_torque
        '
        Me.t_acc_torque.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_acc_torque.Location = New System.Drawing.Point(175, 175)
        Me.t_acc_torque.Name = "t_acc_torque"
        Me.t_acc_torque.ReadOnly = True
        Me.t_acc_torque.Size = New System.Drawing.Size(100, 20)
        Me.t_acc_torque.TabIndex = 1
        Me.t_acc_torque.TabStop = False
        '
        't_motor_torque
        '
        Me.t_motor_torque.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_motor_torque.Location = New System.Drawing.Point(175, 379)
        Me.t_motor_torque.Name = "t_motor_torque"
        Me.t_motor_torque.ReadOnly = True
        Me.t_motor_torque.Size = New System.Drawing.Size(100, 20)
        Me.t_motor_torque.TabIndex = 1
        Me.t_motor_torque.TabStop = False
        '
        't_RMS_torque
        '
        Me.t_RMS_torque.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_RMS_torque.Location = New System.Drawing.Point(175, 247)
        Me.t_RMS_torque.Name = "t_RMS_torque"
        Me.t_RMS_torque.ReadOnly = True
        Me.t_RMS_torque.Size = New System.Drawing.Size(100, 20)
        Me.t_RMS_torque.TabIndex = 1
        Me.t_RMS_torque.TabStop = False
        '
        't_rope_weight_nc
        '
        Me.t_rope_weight_nc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_rope_weight_nc.Location = New System.Drawing.Point(175, 63)
        Me.t_rope_weight_nc.Name = "t_rope_weight_nc"
        Me.t_rope_weight_nc.ReadOnly = True
        Me.t_rope_weight_nc.Size = New System.Drawing.Size(100, 20)
        Me.t_rope_weight_nc.TabIndex = 1
        Me.t_rope_weight_nc.TabStop = False
        '
        't_RMS_mech_power
        '
        Me.t_RMS_mech_power.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_RMS_mech_power.Location = New System.Drawing.Point(175, 359)
        Me.t_RMS_mech_power.Name = "t_RMS_mech_power"
        Me.t_RMS_mech_power.ReadOnly = True
        Me.t_RMS_mech_power.Size = New System.Drawing.Size(100, 20)
        Me.t_RMS_mech_power.TabIndex = 1
        Me.t_RMS_mech_power.TabStop = False
        '
        't_torque_dr
        '
        Me.t_torque_dr.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_torque_dr.Location = New System.Drawing.Point(175, 155)
        Me.t_torque_dr.Name = "t_torque_dr"
        Me.t_torque_dr.ReadOnly = True
        Me.t_torque_dr.Size = New System.Drawing.Size(100, 20)
        Me.t_torque_dr.TabIndex = 1
        Me.t_torque_dr.TabStop = False
        '
        't_mech_power
        '
        Me.t_mech_power.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_mech_power.Location = New System.Drawing.Point(175, 339)
        Me.t_mech_power.Name = "t_mech_power"
        Me.t_mech_power.ReadOnly = True
        Me.t_mech_power.Size = New System.Drawing.Size(100, 20)
        Me.t_mech_power.TabIndex = 1
        Me.t_mech_power.TabStop = False
        '
        't_Cycle_time
        '
        Me.t_Cycle_time.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Cycle_time.Location = New System.Drawing.Point(175, 43)
        Me.t_Cycle_time.Name = "t_Cycle_time"
        Me.t_Cycle_time.ReadOnly = True
        Me.t_Cycle_time.Size = New System.Drawing.Size(100, 20)
        Me.t_Cycle_time.TabIndex = 1
        Me.t_Cycle_time.TabStop = False
        '
        't_Acc_time
        '
        Me.t_Acc_time.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Acc_time.Location = New System.Drawing.Point(175, 23)
        Me.t_Acc_time.Name = "t_Acc_time"
        Me.t_Acc_time.ReadOnly = True
        Me.t_Acc_time.Size = New System.Drawing.Size(100, 20)
        Me.t_Acc_time.TabIndex = 1
        Me.t_Acc_time.TabStop = False
        '
        'bt_calculate
        '
        Me.bt_calculate.Location = New System.Drawing.Point(617, 355)
        Me.bt_calculate.Name = "bt_calculate"
        Me.bt_calculate.Size = New System.Drawing.Size(335, 37)
        Me.bt_calculate.TabIndex = 40
        Me.bt_calculate.Text = "Calculate inverter size"
        Me.bt_calculate.UseVisualStyleBackColor = True
        '
        'Results_group
        '
        Me.Results_group.Controls.Add(Me.lb_ohm_21)
        Me.Results_group.Controls.Add(Me.lb_perc_20)
        Me.Results_group.Controls.Add(Me.t_inv_limit)
        Me.Results_group.Controls.Add(Me.t_res_stock)
        Me.Results_group.Controls.Add(Me.t_inv_rated)
        Me.Results_group.Controls.Add(Me.t_Encoder_card)
        Me.Results_group.Controls.Add(Me.t_res_power)
        Me.Results_group.Controls.Add(Me.t_inv_overload)
        Me.Results_group.Controls.Add(Me.t_inv_overload_limit)
        Me.Results_group.Controls.Add(Me.t_min_res)
        Me.Results_group.Controls.Add(Me.lb_A_20)
        Me.Results_group.Controls.Add(Me.lb_braking_stock)
        Me.Results_group.Controls.Add(Me.lb_drive_limit)
        Me.Results_group.Controls.Add(Me.lb_kw_20)
        Me.Results_group.Controls.Add(Me.lb_inv_rated_current)
        Me.Results_group.Controls.Add(Me.lb_perc_21)
        Me.Results_group.Controls.Add(Me.lb_encoder_card)
        Me.Results_group.Controls.Add(Me.lb_A_21)
        Me.Results_group.Controls.Add(Me.lb_braking_power)
        Me.Results_group.Controls.Add(Me.lb_ohm_20)
        Me.Results_group.Controls.Add(Me.lb_drive_overload)
        Me.Results_group.Controls.Add(Me.lb_inv_overload_current)
        Me.Results_group.Controls.Add(Me.lb_min_res)
        Me.Results_group.Controls.Add(Me.t_calc_inv)
        Me.Results_group.Controls.Add(Me.lb_calc_inv)
        Me.Results_group.Location = New System.Drawing.Point(617, 77)
        Me.Results_group.Name = "Results_group"
        Me.Results_group.Size = New System.Drawing.Size(335, 271)
        Me.Results_group.TabIndex = 1008
        Me.Results_group.TabStop = False
        Me.Results_group.Tag = ""
        Me.Results_group.Text = "Results"
        '
        'lb_ohm_21
        '
        Me.lb_ohm_21.AutoSize = True
        Me.lb_ohm_21.Location = New System.Drawing.Point(298, 194)
        Me.lb_ohm_21.Name = "lb_ohm_21"
        Me.lb_ohm_21.Size = New System.Drawing.Size(27, 13)
        Me.lb_ohm_21.TabIndex = 26
        Me.lb_ohm_21.Text = "ohm"
        '
        'lb_perc_20
        '
        Me.lb_perc_20.AutoSize = True
        Me.lb_perc_20.Location = New System.Drawing.Point(298, 154)
        Me.lb_perc_20.Name = "lb_perc_20"
        Me.lb_perc_20.Size = New System.Drawing.Size(15, 13)
        Me.lb_perc_20.TabIndex = 25
        Me.lb_perc_20.Text = "%"
        '
        't_inv_limit
        '
        Me.t_inv_limit.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_inv_limit.Location = New System.Drawing.Point(192, 151)
        Me.t_inv_limit.Name = "t_inv_limit"
        Me.t_inv_limit.ReadOnly = True
        Me.t_inv_limit.Size = New System.Drawing.Size(100, 20)
        Me.t_inv_limit.TabIndex = 18
        Me.t_inv_limit.TabStop = False
        '
        't_res_stock
        '
        Me.t_res_stock.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_res_stock.Location = New System.Drawing.Point(192, 191)
        Me.t_res_stock.Name = "t_res_stock"
        Me.t_res_stock.ReadOnly = True
        Me.t_res_stock.Size = New System.Drawing.Size(100, 20)
        Me.t_res_stock.TabIndex = 19
        Me.t_res_stock.TabStop = False
        '
        't_inv_rated
        '
        Me.t_inv_rated.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_inv_rated.Location = New System.Drawing.Point(192, 111)
        Me.t_inv_rated.Name = "t_inv_rated"
        Me.t_inv_rated.ReadOnly = True
        Me.t_inv_rated.Size = New System.Drawing.Size(100, 20)
        Me.t_inv_rated.TabIndex = 16
        Me.t_inv_rated.TabStop = False
        '
        't_Encoder_card
        '
        Me.t_Encoder_card.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_Encoder_card.Location = New System.Drawing.Point(192, 243)
        Me.t_Encoder_card.Name = "t_Encoder_card"
        Me.t_Encoder_card.ReadOnly = True
        Me.t_Encoder_card.Size = New System.Drawing.Size(100, 20)
        Me.t_Encoder_card.TabIndex = 17
        Me.t_Encoder_card.TabStop = False
        '
        't_res_power
        '
        Me.t_res_power.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_res_power.Location = New System.Drawing.Point(192, 211)
        Me.t_res_power.Name = "t_res_power"
        Me.t_res_power.ReadOnly = True
        Me.t_res_power.Size = New System.Drawing.Size(100, 20)
        Me.t_res_power.TabIndex = 17
        Me.t_res_power.TabStop = False
        '
        't_inv_overload
        '
        Me.t_inv_overload.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_inv_overload.Location = New System.Drawing.Point(192, 131)
        Me.t_inv_overload.Name = "t_inv_overload"
        Me.t_inv_overload.ReadOnly = True
        Me.t_inv_overload.Size = New System.Drawing.Size(100, 20)
        Me.t_inv_overload.TabIndex = 20
        Me.t_inv_overload.TabStop = False
        '
        't_inv_overload_limit
        '
        Me.t_inv_overload_limit.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_inv_overload_limit.Location = New System.Drawing.Point(192, 171)
        Me.t_inv_overload_limit.Name = "t_inv_overload_limit"
        Me.t_inv_overload_limit.ReadOnly = True
        Me.t_inv_overload_limit.Size = New System.Drawing.Size(100, 20)
        Me.t_inv_overload_limit.TabIndex = 23
        Me.t_inv_overload_limit.TabStop = False
        '
        't_min_res
        '
        Me.t_min_res.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_min_res.Location = New System.Drawing.Point(192, 91)
        Me.t_min_res.Name = "t_min_res"
        Me.t_min_res.ReadOnly = True
        Me.t_min_res.Size = New System.Drawing.Size(100, 20)
        Me.t_min_res.TabIndex = 24
        Me.t_min_res.TabStop = False
        '
        'lb_A_20
        '
        Me.lb_A_20.AutoSize = True
        Me.lb_A_20.Location = New System.Drawing.Point(298, 114)
        Me.lb_A_20.Name = "lb_A_20"
        Me.lb_A_20.Size = New System.Drawing.Size(14, 13)
        Me.lb_A_20.TabIndex = 21
        Me.lb_A_20.Text = "A"
        '
        'lb_braking_stock
        '
        Me.lb_braking_stock.AutoSize = True
        Me.lb_braking_stock.Location = New System.Drawing.Point(6, 191)
        Me.lb_braking_stock.Name = "lb_braking_stock"
        Me.lb_braking_stock.Size = New System.Drawing.Size(156, 13)
        Me.lb_braking_stock.TabIndex = 22
        Me.lb_braking_stock.Text = "Braking resistor Brilanix stock value"
        '
        'lb_drive_limit
        '
        Me.lb_drive_limit.AutoSize = True
        Me.lb_drive_limit.Location = New System.Drawing.Point(6, 151)
        Me.lb_drive_limit.Name = "lb_drive_limit"
        Me.lb_drive_limit.Size = New System.Drawing.Size(52, 13)
        Me.lb_drive_limit.TabIndex = 15
        Me.lb_drive_limit.Text = "Drive limit"
        '
        'lb_kw_20
        '
        Me.lb_kw_20.AutoSize = True
        Me.lb_kw_20.Location = New System.Drawing.Point(298, 214)
        Me.lb_kw_20.Name = "lb_kw_20"
        Me.lb_kw_20.Size = New System.Drawing.Size(24, 13)
        Me.lb_kw_20.TabIndex = 8
        Me.lb_kw_20.Text = "kW"
        '
        'lb_inv_rated_current
        '
        Me.lb_inv_rated_current.AutoSize = True
        Me.lb_inv_rated_current.Location = New System.Drawing.Point(6, 111)
        Me.lb_inv_rated_current.Name = "lb_inv_rated_current"
        Me.lb_inv_rated_current.Size = New System.Drawing.Size(106, 13)
        Me.lb_inv_rated_current.TabIndex = 9
        Me.lb_inv_rated_current.Text = "Inverter rated current"
        '
        'lb_perc_21
        '
        Me.lb_perc_21.AutoSize = True
        Me.lb_perc_21.Location = New System.Drawing.Point(298, 174)
        Me.lb_perc_21.Name = "lb_perc_21"
        Me.lb_perc_21.Size = New System.Drawing.Size(15, 13)
        Me.lb_perc_21.TabIndex = 6
        Me.lb_perc_21.Text = "%"
        '
        'lb_encoder_card
        '
        Me.lb_encoder_card.AutoSize = True
        Me.lb_encoder_card.Location = New System.Drawing.Point(6, 243)
        Me.lb_encoder_card.Name = "lb_encoder_card"
        Me.lb_encoder_card.Size = New System.Drawing.Size(72, 13)
        Me.lb_encoder_card.TabIndex = 10
        Me.lb_encoder_card.Text = "Encoder Card"
        '
        'lb_A_21
        '
        Me.lb_A_21.AutoSize = True
        Me.lb_A_21.Location = New System.Drawing.Point(298, 134)
        Me.lb_A_21.Name = "lb_A_21"
        Me.lb_A_21.Size = New System.Drawing.Size(14, 13)
        Me.lb_A_21.TabIndex = 7
        Me.lb_A_21.Text = "A"
        '
        'lb_braking_power
        '
        Me.lb_braking_power.AutoSize = True
        Me.lb_braking_power.Location = New System.Drawing.Point(6, 211)
        Me.lb_braking_power.Name = "lb_braking_power"
        Me.lb_braking_power.Size = New System.Drawing.Size(147, 13)
        Me.lb_braking_power.TabIndex = 10
        Me.lb_braking_power.Text = "Brilanix stock resistor RMS power"
        '
        'lb_ohm_20
        '
        Me.lb_ohm_20.AutoSize = True
        Me.lb_ohm_20.Location = New System.Drawing.Point(298, 94)
        Me.lb_ohm_20.Name = "lb_ohm_20"
        Me.lb_ohm_20.Size = New System.Drawing.Size(27, 13)
        Me.lb_ohm_20.TabIndex = 13
        Me.lb_ohm_20.Text = "ohm"
        '
        'lb_drive_overload
        '
        Me.lb_drive_overload.AutoSize = True
        Me.lb_drive_overload.Location = New System.Drawing.Point(6, 171)
        Me.lb_drive_overload.Name = "lb_drive_overload"
        Me.lb_drive_overload.Size = New System.Drawing.Size(96, 13)
        Me.lb_drive_overload.TabIndex = 14
        Me.lb_drive_overload.Text = "Drive overload limit"
        '
        'lb_inv_overload_current
        '
        Me.lb_inv_overload_current.AutoSize = True
        Me.lb_inv_overload_current.Location = New System.Drawing.Point(6, 131)
        Me.lb_inv_overload_current.Name = "lb_inv_overload_current"
        Me.lb_inv_overload_current.Size = New System.Drawing.Size(123, 13)
        Me.lb_inv_overload_current.TabIndex = 11
        Me.lb_inv_overload_current.Text = "Inverter overload current"
        '
        'lb_min_res
        '
        Me.lb_min_res.AutoSize = True
        Me.lb_min_res.Location = New System.Drawing.Point(6, 91)
        Me.lb_min_res.Name = "lb_min_res"
        Me.lb_min_res.Size = New System.Drawing.Size(127, 13)
        Me.lb_min_res.TabIndex = 12
        Me.lb_min_res.Text = "Min braking resistor value"
        '
        't_calc_inv
        '
        Me.t_calc_inv.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_calc_inv.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_calc_inv.Location = New System.Drawing.Point(142, 55)
        Me.t_calc_inv.Name = "t_calc_inv"
        Me.t_calc_inv.ReadOnly = True
        Me.t_calc_inv.Size = New System.Drawing.Size(180, 26)
        Me.t_calc_inv.TabIndex = 5
        Me.t_calc_inv.TabStop = False
        '
        'lb_calc_inv
        '
        Me.lb_calc_inv.AccessibleDescription = ""
        Me.lb_calc_inv.AutoSize = True
        Me.lb_calc_inv.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_calc_inv.Location = New System.Drawing.Point(6, 26)
        Me.lb_calc_inv.Name = "lb_calc_inv"
        Me.lb_calc_inv.Size = New System.Drawing.Size(165, 24)
        Me.lb_calc_inv.TabIndex = 3
        Me.lb_calc_inv.Text = "Calculated inverter"
        '
        'bt_Show_Add
        '
        Me.bt_Show_Add.Location = New System.Drawing.Point(927, 55)
        Me.bt_Show_Add.Name = "bt_Show_Add"
        Me.bt_Show_Add.Size = New System.Drawing.Size(25, 23)
        Me.bt_Show_Add.TabIndex = 6
        Me.bt_Show_Add.Text = "..."
        Me.bt_Show_Add.UseVisualStyleBackColor = True
        '
        'Alternative_group
        '
        Me.Alternative_group.Controls.Add(Me.cb_alt_inv)
        Me.Alternative_group.Controls.Add(Me.lb_ohm_alt2)
        Me.Alternative_group.Controls.Add(Me.lb_Perc_Alt)
        Me.Alternative_group.Controls.Add(Me.t_inv_limit_alt)
        Me.Alternative_group.Controls.Add(Me.t_res_stock_alt)
        Me.Alternative_group.Controls.Add(Me.t_inv_current_alt)
        Me.Alternative_group.Controls.Add(Me.t_power_stock_alt)
        Me.Alternative_group.Controls.Add(Me.t_inv_overload_alt)
        Me.Alternative_group.Controls.Add(Me.t_inv_over_alt)
        Me.Alternative_group.Controls.Add(Me.t_min_res_alt)
        Me.Alternative_group.Controls.Add(Me.lb_A_alt)
        Me.Alternative_group.Controls.Add(Me.lb_res_Stock_Alt)
        Me.Alternative_group.Controls.Add(Me.Label19)
        Me.Alternative_group.Controls.Add(Me.lb_kW_alt)
        Me.Alternative_group.Controls.Add(Me.lb_Inv_current_alt)
        Me.Alternative_group.Controls.Add(Me.lb_perc_alt2)
        Me.Alternative_group.Controls.Add(Me.lb_Drive_limit_Alt)
        Me.Alternative_group.Controls.Add(Me.lb_power_Stock_Alt)
        Me.Alternative_group.Controls.Add(Me.lb_ohm_alt)
        Me.Alternative_group.Controls.Add(Me.lb_inv_over_alt)
        Me.Alternative_group.Controls.Add(Me.lb_inv_overload_alt)
        Me.Alternative_group.Controls.Add(Me.lb_min_res_alt)
        Me.Alternative_group.Controls.Add(Me.lb_alt_inv)
        Me.Alternative_group.Location = New System.Drawing.Point(617, 405)
        Me.Alternative_group.Name = "Alternative_group"
        Me.Alternative_group.Size = New System.Drawing.Size(335, 211)
        Me.Alternative_group.TabIndex = 1008
        Me.Alternative_group.TabStop = False
        Me.Alternative_group.Tag = ""
        Me.Alternative_group.Text = "Alternative inverter calculations"
        '
        'cb_alt_inv
        '
        Me.cb_alt_inv.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cb_alt_inv.FormattingEnabled = True
        Me.cb_alt_inv.Location = New System.Drawing.Point(142, 23)
        Me.cb_alt_inv.Name = "cb_alt_inv"
        Me.cb_alt_inv.Size = New System.Drawing.Size(150, 21)
        Me.cb_alt_inv.TabIndex = 41
        '
        'lb_ohm_alt2
        '
        Me.lb_ohm_alt2.AutoSize = True
        Me.lb_ohm_alt2.Location = New System.Drawing.Point(298, 164)
        Me.lb_ohm_alt2.Name = "lb_ohm_alt2"
        Me.lb_ohm_alt2.Size = New System.Drawing.Size(27, 13)
        Me.lb_ohm_alt2.TabIndex = 26
        Me.lb_ohm_alt2.Text = "ohm"
        '
        'lb_Perc_Alt
        '
        Me.lb_Perc_Alt.AutoSize = True
        Me.lb_Perc_Alt.Location = New System.Drawing.Point(298, 124)
        Me.lb_Perc_Alt.Name = "lb_Perc_Alt"
        Me.lb_Perc_Alt.Size = New System.Drawing.Size(15, 13)
        Me.lb_Perc_Alt.TabIndex = 25
        Me.lb_Perc_Alt.Text = "%"
        '
        't_inv_limit_alt
        '
        Me.t_inv_limit_alt.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_inv_limit_alt.Location = New System.Drawing.Point(192, 121)
        Me.t_inv_limit_alt.Name = "t_inv_limit_alt"
        Me.t_inv_limit_alt.ReadOnly = True
        Me.t_inv_limit_alt.Size = New System.Drawing.Size(100, 20)
        Me.t_inv_limit_alt.TabIndex = 18
        Me.t_inv_limit_alt.TabStop = False
        '
        't_res_stock_alt
        '
        Me.t_res_stock_alt.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_res_stock_alt.Location = New System.Drawing.Point(192, 161)
        Me.t_res_stock_alt.Name = "t_res_stock_alt"
        Me.t_res_stock_alt.ReadOnly = True
        Me.t_res_stock_alt.Size = New System.Drawing.Size(100, 20)
        Me.t_res_stock_alt.TabIndex = 19
        Me.t_res_stock_alt.TabStop = False
        '
        't_inv_current_alt
        '
        Me.t_inv_current_alt.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_inv_current_alt.Location = New System.Drawing.Point(192, 81)
        Me.t_inv_current_alt.Name = "t_inv_current_alt"
        Me.t_inv_current_alt.ReadOnly = True
        Me.t_inv_current_alt.Size = New System.Drawing.Size(100, 20)
        Me.t_inv_current_alt.TabIndex = 16
        Me.t_inv_current_alt.TabStop = False
        '
        't_power_stock_alt
        '
        Me.t_power_stock_alt.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_power_stock_alt.Location = New System.Drawing.Point(192, 181)
        Me.t_power_stock_alt.Name = "t_power_stock_alt"
        Me.t_power_stock_alt.ReadOnly = True
        Me.t_power_stock_alt.Size = New System.Drawing.Size(100, 20)
        Me.t_power_stock_alt.TabIndex = 17
        Me.t_power_stock_alt.TabStop = False
        '
        't_inv_overload_alt
        '
        Me.t_inv_overload_alt.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_inv_overload_alt.Location = New System.Drawing.Point(192, 101)
        Me.t_inv_overload_alt.Name = "t_inv_overload_alt"
        Me.t_inv_overload_alt.ReadOnly = True
        Me.t_inv_overload_alt.Size = New System.Drawing.Size(100, 20)
        Me.t_inv_overload_alt.TabIndex = 20
        Me.t_inv_overload_alt.TabStop = False
        '
        't_inv_over_alt
        '
        Me.t_inv_over_alt.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_inv_over_alt.Location = New System.Drawing.Point(192, 141)
        Me.t_inv_over_alt.Name = "t_inv_over_alt"
        Me.t_inv_over_alt.ReadOnly = True
        Me.t_inv_over_alt.Size = New System.Drawing.Size(100, 20)
        Me.t_inv_over_alt.TabIndex = 23
        Me.t_inv_over_alt.TabStop = False
        '
        't_min_res_alt
        '
        Me.t_min_res_alt.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_min_res_alt.Location = New System.Drawing.Point(192, 61)
        Me.t_min_res_alt.Name = "t_min_res_alt"
        Me.t_min_res_alt.ReadOnly = True
        Me.t_min_res_alt.Size = New System.Drawing.Size(100, 20)
        Me.t_min_res_alt.TabIndex = 24
        Me.t_min_res_alt.TabStop = False
        '
        'lb_A_alt
        '
        Me.lb_A_alt.AutoSize = True
        Me.lb_A_alt.Location = New System.Drawing.Point(298, 84)
        Me.lb_A_alt.Name = "lb_A_alt"
        Me.lb_A_alt.Size = New System.Drawing.Size(14, 13)
        Me.lb_A_alt.TabIndex = 21
        Me.lb_A_alt.Text = "A"
        '
        'lb_res_Stock_Alt
        '
        Me.lb_res_Stock_Alt.AutoSize = True
        Me.lb_res_Stock_Alt.Location = New System.Drawing.Point(6, 161)
        Me.lb_res_Stock_Alt.Name = "lb_res_Stock_Alt"
        Me.lb_res_Stock_Alt.Size = New System.Drawing.Size(156, 13)
        Me.lb_res_Stock_Alt.TabIndex = 22
        Me.lb_res_Stock_Alt.Text = "Braking resistor Brilanix stock value"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 121)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(52, 13)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "Drive limit"
        '
        'lb_kW_alt
        '
        Me.lb_kW_alt.AutoSize = True
        Me.lb_kW_alt.Location = New System.Drawing.Point(298, 184)
        Me.lb_kW_alt.Name = "lb_kW_alt"
        Me.lb_kW_alt.Size = New System.Drawing.Size(24, 13)
        Me.lb_kW_alt.TabIndex = 8
        Me.lb_kW_alt.Text = "kW"
        '
        'lb_Inv_current_alt
        '
        Me.lb_Inv_current_alt.AutoSize = True
        Me.lb_Inv_current_alt.Location = New System.Drawing.Point(6, 81)
        Me.lb_Inv_current_alt.Name = "lb_Inv_current_alt"
        Me.lb_Inv_current_alt.Size = New System.Drawing.Size(106, 13)
        Me.lb_Inv_current_alt.TabIndex = 9
        Me.lb_Inv_current_alt.Text = "Inverter rated current"
        '
        'lb_perc_alt2
        '
        Me.lb_perc_alt2.AutoSize = True
        Me.lb_perc_alt2.Location = New System.Drawing.Point(298, 144)
        Me.lb_perc_alt2.Name = "lb_perc_alt2"
        Me.lb_perc_alt2.Size = New System.Drawing.Size(15, 13)
        Me.lb_perc_alt2.TabIndex = 6
        Me.lb_perc_alt2.Text = "%"
        '
        'lb_Drive_limit_Alt
        '
        Me.lb_Drive_limit_Alt.AutoSize = True
        Me.lb_Drive_limit_Alt.Location = New System.Drawing.Point(298, 104)
        Me.lb_Drive_limit_Alt.Name = "lb_Drive_limit_Alt"
        Me.lb_Drive_limit_Alt.Size = New System.Drawing.Size(14, 13)
        Me.lb_Drive_limit_Alt.TabIndex = 7
        Me.lb_Drive_limit_Alt.Text = "A"
        '
        'lb_power_Stock_Alt
        '
        Me.lb_power_Stock_Alt.AutoSize = True
        Me.lb_power_Stock_Alt.Location = New System.Drawing.Point(6, 181)
        Me.lb_power_Stock_Alt.Name = "lb_power_Stock_Alt"
        Me.lb_power_Stock_Alt.Size = New System.Drawing.Size(147, 13)
        Me.lb_power_Stock_Alt.TabIndex = 10
        Me.lb_power_Stock_Alt.Text = "Brilanix stock resistor RMS power"
        '
        'lb_ohm_alt
        '
        Me.lb_ohm_alt.AutoSize = True
        Me.lb_ohm_alt.Location = New System.Drawing.Point(298, 64)
        Me.lb_ohm_alt.Name = "lb_ohm_alt"
        Me.lb_ohm_alt.Size = New System.Drawing.Size(27, 13)
        Me.lb_ohm_alt.TabIndex = 13
        Me.lb_ohm_alt.Text = "ohm"
        '
        'lb_inv_over_alt
        '
        Me.lb_inv_over_alt.AutoSize = True
        Me.lb_inv_over_alt.Location = New System.Drawing.Point(6, 141)
        Me.lb_inv_over_alt.Name = "lb_inv_over_alt"
        Me.lb_inv_over_alt.Size = New System.Drawing.Size(96, 13)
        Me.lb_inv_over_alt.TabIndex = 14
        Me.lb_inv_over_alt.Text = "Drive overload limit"
        '
        'lb_inv_overload_alt
        '
        Me.lb_inv_overload_alt.AutoSize = True
        Me.lb_inv_overload_alt.Location = New System.Drawing.Point(6, 101)
        Me.lb_inv_overload_alt.Name = "lb_inv_overload_alt"
        Me.lb_inv_overload_alt.Size = New System.Drawing.Size(123, 13)
        Me.lb_inv_overload_alt.TabIndex = 11
        Me.lb_inv_overload_alt.Text = "Inverter overload current"
        '
        'lb_min_res_alt
        '
        Me.lb_min_res_alt.AutoSize = True
        Me.lb_min_res_alt.Location = New System.Drawing.Point(6, 61)
        Me.lb_min_res_alt.Name = "lb_min_res_alt"
        Me.lb_min_res_alt.Size = New System.Drawing.Size(127, 13)
        Me.lb_min_res_alt.TabIndex = 12
        Me.lb_min_res_alt.Text = "Min braking resistor value"
        '
        'lb_alt_inv
        '
        Me.lb_alt_inv.AccessibleDescription = ""
        Me.lb_alt_inv.AutoSize = True
        Me.lb_alt_inv.Location = New System.Drawing.Point(6, 26)
        Me.lb_alt_inv.Name = "lb_alt_inv"
        Me.lb_alt_inv.Size = New System.Drawing.Size(95, 13)
        Me.lb_alt_inv.TabIndex = 3
        Me.lb_alt_inv.Text = "Alternative inverter"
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
        Me.t_date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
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
        Me.t_comments.TabIndex = 3
        '
        't_project
        '
        Me.t_project.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_project.Location = New System.Drawing.Point(86, 18)
        Me.t_project.Name = "t_project"
        Me.t_project.Size = New System.Drawing.Size(305, 20)
        Me.t_project.TabIndex = 1
        '
        'red_timer
        '
        Me.red_timer.Interval = 500
        '
        'Green_timer
        '
        Me.Green_timer.Interval = 1000
        '
        'Sizing_form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1289, 629)
        Me.Controls.Add(Me.project_group)
        Me.Controls.Add(Me.Alternative_group)
        Me.Controls.Add(Me.bt_Show_Add)
        Me.Controls.Add(Me.Results_group)
        Me.Controls.Add(Me.bt_calculate)
        Me.Controls.Add(Me.Add_Res_group)
        Me.Controls.Add(Me.Inputs_group)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Sizing_form"
        Me.Text = "Sizing_Form"
        Me.Inputs_group.ResumeLayout(False)
        Me.Inverter_Group.ResumeLayout(False)
        Me.Inverter_Group.PerformLayout()
        Me.Gear_group.ResumeLayout(False)
        Me.Gear_group.PerformLayout()
        Me.Traffic_group.ResumeLayout(False)
        Me.Traffic_group.PerformLayout()
        Me.weight_group.ResumeLayout(False)
        Me.weight_group.PerformLayout()
        Me.Motor_group.ResumeLayout(False)
        Me.Motor_group.PerformLayout()
        Me.Lift_Char_group.ResumeLayout(False)
        Me.Lift_Char_group.PerformLayout()
        Me.Add_Res_group.ResumeLayout(False)
        Me.Add_Res_group.PerformLayout()
        Me.Results_group.ResumeLayout(False)
        Me.Results_group.PerformLayout()
        Me.Alternative_group.ResumeLayout(False)
        Me.Alternative_group.PerformLayout()
        Me.project_group.ResumeLayout(False)
        Me.project_group.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Inputs_group As System.Windows.Forms.GroupBox
    Friend WithEvents Lift_Char_group As System.Windows.Forms.GroupBox
    Friend WithEvents lb_lift_sp As System.Windows.Forms.Label
    Friend WithEvents lb_acc As System.Windows.Forms.Label
    Friend WithEvents lb_Lift_acc As System.Windows.Forms.Label
    Friend WithEvents lb_m_per_s As System.Windows.Forms.Label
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
    Friend WithEvents lb_Shaft_eff As System.Windows.Forms.Label
    Friend WithEvents lb_m As System.Windows.Forms.Label
    Friend WithEvents lb_shaft_heigh As System.Windows.Forms.Label
    Friend WithEvents Gear_group As System.Windows.Forms.GroupBox
    Friend WithEvents lb_sheave_inertia As System.Windows.Forms.Label
    Friend WithEvents lb_gear_car As System.Windows.Forms.Label
    Friend WithEvents lb_gear_eff As System.Windows.Forms.Label
    Friend WithEvents lb_kgm23 As System.Windows.Forms.Label
    Friend WithEvents lb_mm2 As System.Windows.Forms.Label
    Friend WithEvents lb_kgm22 As System.Windows.Forms.Label
    Friend WithEvents lb_sheave_diam As System.Windows.Forms.Label
    Friend WithEvents lb_Gear_motor As System.Windows.Forms.Label
    Friend WithEvents lb_Gear_Inertia As System.Windows.Forms.Label
    Friend WithEvents weight_group As System.Windows.Forms.GroupBox
    Friend WithEvents lb_kg_2 As System.Windows.Forms.Label
    Friend WithEvents lb_Numer_ropes As System.Windows.Forms.Label
    Friend WithEvents lb_Car_weight As System.Windows.Forms.Label
    Friend WithEvents lb_perc As System.Windows.Forms.Label
    Friend WithEvents lb_kg As System.Windows.Forms.Label
    Friend WithEvents lb_Weight_comp As System.Windows.Forms.Label
    Friend WithEvents lb_car_cap As System.Windows.Forms.Label
    Friend WithEvents lb_ropes_comp As System.Windows.Forms.Label
    Friend WithEvents lb_roping As System.Windows.Forms.Label
    Friend WithEvents lb_diam_ropes As System.Windows.Forms.Label
    Friend WithEvents lb_mm As System.Windows.Forms.Label
    Friend WithEvents lb_perc_2 As System.Windows.Forms.Label
    Friend WithEvents Traffic_group As System.Windows.Forms.GroupBox
    Friend WithEvents lb_trips As System.Windows.Forms.Label
    Friend WithEvents lb_high As System.Windows.Forms.Label
    Friend WithEvents Inverter_Group As System.Windows.Forms.GroupBox
    Friend WithEvents lb_rating As System.Windows.Forms.Label
    Friend WithEvents lb_series As System.Windows.Forms.Label
    Friend WithEvents Add_Res_group As System.Windows.Forms.GroupBox
    Friend WithEvents lb_calc_speed As System.Windows.Forms.Label
    Friend WithEvents lb_Counter As System.Windows.Forms.Label
    Friend WithEvents lb_total_inertia As System.Windows.Forms.Label
    Friend WithEvents lb_dec_torque As System.Windows.Forms.Label
    Friend WithEvents lb_weight_ropes As System.Windows.Forms.Label
    Friend WithEvents lb_max_res As System.Windows.Forms.Label
    Friend WithEvents lb_RMS_current As System.Windows.Forms.Label
    Friend WithEvents lb_max_torque As System.Windows.Forms.Label
    Friend WithEvents lb_torque_br As System.Windows.Forms.Label
    Friend WithEvents lb_rope_weight_nc As System.Windows.Forms.Label
    Friend WithEvents lb_rpm_2 As System.Windows.Forms.Label
    Friend WithEvents lb_res_rms_power As System.Windows.Forms.Label
    Friend WithEvents lb_inv_overload_needed As System.Windows.Forms.Label
    Friend WithEvents lb_Shaft_load As System.Windows.Forms.Label
    Friend WithEvents lb_acc_torque As System.Windows.Forms.Label
    Friend WithEvents lb_Cycle_time As System.Windows.Forms.Label
    Friend WithEvents lb_kgm24 As System.Windows.Forms.Label
    Friend WithEvents lb_Nm_4 As System.Windows.Forms.Label
    Friend WithEvents lb_kg_4 As System.Windows.Forms.Label
    Friend WithEvents lb_kg_5 As System.Windows.Forms.Label
    Friend WithEvents lb_res_peak_power As System.Windows.Forms.Label
    Friend WithEvents lb_ohm As System.Windows.Forms.Label
    Friend WithEvents lb_inv_current_needed As System.Windows.Forms.Label
    Friend WithEvents lb_A_4 As System.Windows.Forms.Label
    Friend WithEvents lb_RMS_torque As System.Windows.Forms.Label
    Friend WithEvents lb_Nm_6 As System.Windows.Forms.Label
    Friend WithEvents lb_torque_dr As System.Windows.Forms.Label
    Friend WithEvents lb_kW_5 As System.Windows.Forms.Label
    Friend WithEvents lb_Nm_3 As System.Windows.Forms.Label
    Friend WithEvents lb_A_3 As System.Windows.Forms.Label
    Friend WithEvents lb_Acc_time As System.Windows.Forms.Label
    Friend WithEvents lb_kg_6 As System.Windows.Forms.Label
    Friend WithEvents lb_kg_3 As System.Windows.Forms.Label
    Friend WithEvents lb_Nm_2 As System.Windows.Forms.Label
    Friend WithEvents t_total_inertia As System.Windows.Forms.TextBox
    Friend WithEvents t_calc_speed As System.Windows.Forms.TextBox
    Friend WithEvents lb_kW_4 As System.Windows.Forms.Label
    Friend WithEvents t_dec_torque As System.Windows.Forms.TextBox
    Friend WithEvents lb_A_2 As System.Windows.Forms.Label
    Friend WithEvents lb_s_2 As System.Windows.Forms.Label
    Friend WithEvents lb_Nm_5 As System.Windows.Forms.Label
    Friend WithEvents t_max_res As System.Windows.Forms.TextBox
    Friend WithEvents t_rope_weight As System.Windows.Forms.TextBox
    Friend WithEvents t_RMS_current As System.Windows.Forms.TextBox
    Friend WithEvents lb_Nm As System.Windows.Forms.Label
    Friend WithEvents t_max_torque As System.Windows.Forms.TextBox
    Friend WithEvents t_res_RMS_power As System.Windows.Forms.TextBox
    Friend WithEvents t_counter As System.Windows.Forms.TextBox
    Friend WithEvents t_inv_overload_needed As System.Windows.Forms.TextBox
    Friend WithEvents t_torque_br As System.Windows.Forms.TextBox
    Friend WithEvents t_Shaft_load As System.Windows.Forms.TextBox
    Friend WithEvents t_res_peak_power As System.Windows.Forms.TextBox
    Friend WithEvents lb_s As System.Windows.Forms.Label
    Friend WithEvents t_inv_current_needed As System.Windows.Forms.TextBox
    Friend WithEvents t_acc_torque As System.Windows.Forms.TextBox
    Friend WithEvents t_RMS_torque As System.Windows.Forms.TextBox
    Friend WithEvents t_rope_weight_nc As System.Windows.Forms.TextBox
    Friend WithEvents t_torque_dr As System.Windows.Forms.TextBox
    Friend WithEvents t_Cycle_time As System.Windows.Forms.TextBox
    Friend WithEvents t_Acc_time As System.Windows.Forms.TextBox
    Friend WithEvents lb_motor_load_limit As System.Windows.Forms.Label
    Friend WithEvents lb_motor_limit As System.Windows.Forms.Label
    Friend WithEvents lb_Motor_torque As System.Windows.Forms.Label
    Friend WithEvents lb_RMS_Mech_power As System.Windows.Forms.Label
    Friend WithEvents lb_perc_3 As System.Windows.Forms.Label
    Friend WithEvents lb_perc_4 As System.Windows.Forms.Label
    Friend WithEvents lb_mech_power As System.Windows.Forms.Label
    Friend WithEvents lb_Nm_7 As System.Windows.Forms.Label
    Friend WithEvents lb_kW_3 As System.Windows.Forms.Label
    Friend WithEvents t_motor_limit As System.Windows.Forms.TextBox
    Friend WithEvents t_motor_load_limit As System.Windows.Forms.TextBox
    Friend WithEvents lb_kW_2 As System.Windows.Forms.Label
    Friend WithEvents t_motor_torque As System.Windows.Forms.TextBox
    Friend WithEvents t_RMS_mech_power As System.Windows.Forms.TextBox
    Friend WithEvents t_mech_power As System.Windows.Forms.TextBox
    Friend WithEvents bt_calculate As System.Windows.Forms.Button
    Friend WithEvents Results_group As System.Windows.Forms.GroupBox
    Friend WithEvents lb_calc_inv As System.Windows.Forms.Label
    Friend WithEvents lb_A_20 As System.Windows.Forms.Label
    Friend WithEvents lb_braking_stock As System.Windows.Forms.Label
    Friend WithEvents lb_drive_limit As System.Windows.Forms.Label
    Friend WithEvents lb_kw_20 As System.Windows.Forms.Label
    Friend WithEvents lb_inv_rated_current As System.Windows.Forms.Label
    Friend WithEvents lb_perc_21 As System.Windows.Forms.Label
    Friend WithEvents lb_A_21 As System.Windows.Forms.Label
    Friend WithEvents lb_braking_power As System.Windows.Forms.Label
    Friend WithEvents lb_ohm_20 As System.Windows.Forms.Label
    Friend WithEvents lb_drive_overload As System.Windows.Forms.Label
    Friend WithEvents lb_inv_overload_current As System.Windows.Forms.Label
    Friend WithEvents lb_min_res As System.Windows.Forms.Label
    Friend WithEvents lb_ohm_21 As System.Windows.Forms.Label
    Friend WithEvents lb_perc_20 As System.Windows.Forms.Label
    Friend WithEvents bt_Show_Add As System.Windows.Forms.Button
    Friend WithEvents Alternative_group As System.Windows.Forms.GroupBox
    Friend WithEvents lb_ohm_alt2 As System.Windows.Forms.Label
    Friend WithEvents lb_Perc_Alt As System.Windows.Forms.Label
    Friend WithEvents lb_A_alt As System.Windows.Forms.Label
    Friend WithEvents lb_res_Stock_Alt As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lb_kW_alt As System.Windows.Forms.Label
    Friend WithEvents lb_Inv_current_alt As System.Windows.Forms.Label
    Friend WithEvents lb_perc_alt2 As System.Windows.Forms.Label
    Friend WithEvents lb_Drive_limit_Alt As System.Windows.Forms.Label
    Friend WithEvents lb_power_Stock_Alt As System.Windows.Forms.Label
    Friend WithEvents lb_ohm_alt As System.Windows.Forms.Label
    Friend WithEvents lb_inv_over_alt As System.Windows.Forms.Label
    Friend WithEvents lb_inv_overload_alt As System.Windows.Forms.Label
    Friend WithEvents lb_min_res_alt As System.Windows.Forms.Label
    Friend WithEvents lb_alt_inv As System.Windows.Forms.Label
    Friend WithEvents bt_Saved_Sheave As System.Windows.Forms.Button
    Friend WithEvents bt_Saved_Ropes As System.Windows.Forms.Button
    Friend WithEvents lb_supply As System.Windows.Forms.Label
    Friend WithEvents lb_encoder As System.Windows.Forms.Label
    Friend WithEvents lb_encoder_card As System.Windows.Forms.Label
    Friend WithEvents project_group As System.Windows.Forms.GroupBox
    Friend WithEvents lb_project As System.Windows.Forms.Label
    Friend WithEvents lb_customer As System.Windows.Forms.Label
    Friend WithEvents lb_comments As System.Windows.Forms.Label
    Public WithEvents PrintDoc As System.Drawing.Printing.PrintDocument
    Public WithEvents t_Lift_acc As System.Windows.Forms.TextBox
    Public WithEvents t_Lift_Speed As System.Windows.Forms.TextBox
    Public WithEvents Op_PMSM As System.Windows.Forms.RadioButton
    Public WithEvents Op_IM As System.Windows.Forms.RadioButton
    Public WithEvents t_Motor_Cos_phi As System.Windows.Forms.TextBox
    Public WithEvents t_Motor_Eff As System.Windows.Forms.TextBox
    Public WithEvents t_Motor_Volt As System.Windows.Forms.TextBox
    Public WithEvents t_Motor_speed As System.Windows.Forms.TextBox
    Public WithEvents t_Motor_Amp As System.Windows.Forms.TextBox
    Public WithEvents t_Motor_inertia As System.Windows.Forms.TextBox
    Public WithEvents t_Motor_Cap As System.Windows.Forms.TextBox
    Public WithEvents t_Shaft_eff As System.Windows.Forms.TextBox
    Public WithEvents t_Shaft_height As System.Windows.Forms.TextBox
    Public WithEvents check_gearless As System.Windows.Forms.CheckBox
    Public WithEvents t_gear_car As System.Windows.Forms.TextBox
    Public WithEvents t_Sheave_inertia As System.Windows.Forms.TextBox
    Public WithEvents t_Gear_eff As System.Windows.Forms.TextBox
    Public WithEvents t_Gear_motor As System.Windows.Forms.TextBox
    Public WithEvents t_Sheave_diam As System.Windows.Forms.TextBox
    Public WithEvents t_gear_inertia As System.Windows.Forms.TextBox
    Public WithEvents t_Number_ropes As System.Windows.Forms.TextBox
    Public WithEvents t_Car_weight As System.Windows.Forms.TextBox
    Public WithEvents t_Car_Cap As System.Windows.Forms.TextBox
    Public WithEvents t_Ropes_comp As System.Windows.Forms.TextBox
    Public WithEvents cb_roping As System.Windows.Forms.ComboBox
    Public WithEvents cb_Diam_ropes As System.Windows.Forms.ComboBox
    Public WithEvents cb_high As System.Windows.Forms.ComboBox
    Public WithEvents t_trips As System.Windows.Forms.TextBox
    Public WithEvents t_weight_comp As System.Windows.Forms.TextBox
    Public WithEvents cb_rating As System.Windows.Forms.ComboBox
    Public WithEvents cb_series As System.Windows.Forms.ComboBox
    Public WithEvents t_calc_inv As System.Windows.Forms.TextBox
    Public WithEvents t_inv_limit As System.Windows.Forms.TextBox
    Public WithEvents t_res_stock As System.Windows.Forms.TextBox
    Public WithEvents t_inv_rated As System.Windows.Forms.TextBox
    Public WithEvents t_res_power As System.Windows.Forms.TextBox
    Public WithEvents t_inv_overload As System.Windows.Forms.TextBox
    Public WithEvents t_inv_overload_limit As System.Windows.Forms.TextBox
    Public WithEvents t_min_res As System.Windows.Forms.TextBox
    Public WithEvents t_inv_limit_alt As System.Windows.Forms.TextBox
    Public WithEvents t_res_stock_alt As System.Windows.Forms.TextBox
    Public WithEvents t_inv_current_alt As System.Windows.Forms.TextBox
    Public WithEvents t_power_stock_alt As System.Windows.Forms.TextBox
    Public WithEvents t_inv_overload_alt As System.Windows.Forms.TextBox
    Public WithEvents t_inv_over_alt As System.Windows.Forms.TextBox
    Public WithEvents t_min_res_alt As System.Windows.Forms.TextBox
    Public WithEvents cb_alt_inv As System.Windows.Forms.ComboBox
    Public WithEvents cb_supply As System.Windows.Forms.ComboBox
    Public WithEvents cb_Encoder As System.Windows.Forms.ComboBox
    Public WithEvents t_Encoder_card As System.Windows.Forms.TextBox
End Class
