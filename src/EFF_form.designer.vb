Partial Class EFF_form
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata nell'ambiente di Progettazione Windows Form.  
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EFF_form))
        Me.project_group = New System.Windows.Forms.GroupBox()
        Me.t_date = New System.Windows.Forms.DateTimePicker()
        Me.lb_date = New System.Windows.Forms.Label()
        Me.lb_type = New System.Windows.Forms.Label()
        Me.t_type = New System.Windows.Forms.TextBox()
        Me.lb_model = New System.Windows.Forms.Label()
        Me.t_model = New System.Windows.Forms.TextBox()
        Me.lb_city = New System.Windows.Forms.Label()
        Me.lb_address = New System.Windows.Forms.Label()
        Me.t_city = New System.Windows.Forms.TextBox()
        Me.lb_manufacturer = New System.Windows.Forms.Label()
        Me.t_address = New System.Windows.Forms.TextBox()
        Me.t_manufacturer = New System.Windows.Forms.TextBox()
        Me.External_group = New System.Windows.Forms.GroupBox()
        Me.lb_Stby = New System.Windows.Forms.Label()
        Me.t_Active_ext = New System.Windows.Forms.TextBox()
        Me.t_brake = New System.Windows.Forms.TextBox()
        Me.t_controller = New System.Windows.Forms.TextBox()
        Me.t_door_drives = New System.Windows.Forms.TextBox()
        Me.t_light = New System.Windows.Forms.TextBox()
        Me.lb_full = New System.Windows.Forms.Label()
        Me.lb_W_5 = New System.Windows.Forms.Label()
        Me.lb_W_4 = New System.Windows.Forms.Label()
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
        Me.lb_stby_losses = New System.Windows.Forms.Label()
        Me.lb_W_20 = New System.Windows.Forms.Label()
        Me.lb_full_losses = New System.Windows.Forms.Label()
        Me.t_stby_losses = New System.Windows.Forms.TextBox()
        Me.t_full_losses = New System.Windows.Forms.TextBox()
        Me.lb_W_21 = New System.Windows.Forms.Label()
        Me.cb_Inv = New System.Windows.Forms.ComboBox()
        Me.Inv_group = New System.Windows.Forms.GroupBox()
        Me.cb_series = New System.Windows.Forms.ComboBox()
        Me.lb_series = New System.Windows.Forms.Label()
        Me.lb_A_20 = New System.Windows.Forms.Label()
        Me.t_full_current = New System.Windows.Forms.TextBox()
        Me.lb_Full_current = New System.Windows.Forms.Label()
        Me.ch_AFE = New System.Windows.Forms.CheckBox()
        Me.ch_OFF = New System.Windows.Forms.CheckBox()
        Me.cb_conv = New System.Windows.Forms.ComboBox()
        Me.Usage_group = New System.Windows.Forms.GroupBox()
        Me.ch_Auto = New System.Windows.Forms.CheckBox()
        Me.lb_s_99 = New System.Windows.Forms.Label()
        Me.t_weight_comp = New System.Windows.Forms.TextBox()
        Me.lb_perc = New System.Windows.Forms.Label()
        Me.lb_Weight_comp = New System.Windows.Forms.Label()
        Me.t_working_days = New System.Windows.Forms.TextBox()
        Me.lb_working_days = New System.Windows.Forms.Label()
        Me.lb_average_trip = New System.Windows.Forms.Label()
        Me.t_average_trip = New System.Windows.Forms.TextBox()
        Me.lb_days = New System.Windows.Forms.Label()
        Me.t_trips = New System.Windows.Forms.TextBox()
        Me.lb_trips = New System.Windows.Forms.Label()
        Me.t_Car_Cap = New System.Windows.Forms.TextBox()
        Me.t_Shaft_height = New System.Windows.Forms.TextBox()
        Me.lb_kg = New System.Windows.Forms.Label()
        Me.lb_lift_sp = New System.Windows.Forms.Label()
        Me.lb_car_cap = New System.Windows.Forms.Label()
        Me.t_Lift_Speed = New System.Windows.Forms.TextBox()
        Me.lb_shaft_heigh = New System.Windows.Forms.Label()
        Me.lb_m = New System.Windows.Forms.Label()
        Me.lb_m_per_s = New System.Windows.Forms.Label()
        Me.group_Energy = New System.Windows.Forms.GroupBox()
        Me.group_method = New System.Windows.Forms.GroupBox()
        Me.rb_calculated = New System.Windows.Forms.RadioButton()
        Me.rb_Measured = New System.Windows.Forms.RadioButton()
        Me.Measured_group = New System.Windows.Forms.GroupBox()
        Me.rb_spectrum = New System.Windows.Forms.RadioButton()
        Me.rb_no_load = New System.Windows.Forms.RadioButton()
        Me.lb_meas_distance = New System.Windows.Forms.Label()
        Me.lb_75_energy = New System.Windows.Forms.Label()
        Me.lb_50_energy = New System.Windows.Forms.Label()
        Me.lb_25_trip_energy = New System.Windows.Forms.Label()
        Me.lb_m10 = New System.Windows.Forms.Label()
        Me.lb_kWh_4 = New System.Windows.Forms.Label()
        Me.lb_kWh_3 = New System.Windows.Forms.Label()
        Me.lb_kWh_2 = New System.Windows.Forms.Label()
        Me.lb_nl_trip_energy = New System.Windows.Forms.Label()
        Me.t_meas_distance = New System.Windows.Forms.TextBox()
        Me.t_75_energy = New System.Windows.Forms.TextBox()
        Me.t_50_energy = New System.Windows.Forms.TextBox()
        Me.t_25_energy = New System.Windows.Forms.TextBox()
        Me.lb_kWh_1 = New System.Windows.Forms.Label()
        Me.t_nl_Energy = New System.Windows.Forms.TextBox()
        Me.Gear_group = New System.Windows.Forms.GroupBox()
        Me.bt_Saved_Sheave = New System.Windows.Forms.Button()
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
        Me.weight_group = New System.Windows.Forms.GroupBox()
        Me.bt_Saved_Ropes = New System.Windows.Forms.Button()
        Me.cb_Diam_ropes = New System.Windows.Forms.ComboBox()
        Me.t_Ropes_comp = New System.Windows.Forms.TextBox()
        Me.t_Number_ropes = New System.Windows.Forms.TextBox()
        Me.t_Car_weight = New System.Windows.Forms.TextBox()
        Me.lb_ropes_comp = New System.Windows.Forms.Label()
        Me.lb_diam_ropes = New System.Windows.Forms.Label()
        Me.lb_kg_2 = New System.Windows.Forms.Label()
        Me.lb_Numer_ropes = New System.Windows.Forms.Label()
        Me.lb_Car_weight = New System.Windows.Forms.Label()
        Me.lb_mm = New System.Windows.Forms.Label()
        Me.lb_perc_2 = New System.Windows.Forms.Label()
        Me.Motor_group = New System.Windows.Forms.GroupBox()
        Me.bt_saved_button = New System.Windows.Forms.Button()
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
        Me.Lift_Char_group = New System.Windows.Forms.GroupBox()
        Me.cb_roping = New System.Windows.Forms.ComboBox()
        Me.t_Shaft_eff = New System.Windows.Forms.TextBox()
        Me.t_Lift_acc = New System.Windows.Forms.TextBox()
        Me.lb_acc = New System.Windows.Forms.Label()
        Me.lb_roping = New System.Windows.Forms.Label()
        Me.lb_Shaft_eff = New System.Windows.Forms.Label()
        Me.lb_Lift_acc = New System.Windows.Forms.Label()
        Me.Results_group = New System.Windows.Forms.GroupBox()
        Me.lb_eff_class = New System.Windows.Forms.Label()
        Me.lb_Energy_year = New System.Windows.Forms.Label()
        Me.lb_kWh = New System.Windows.Forms.Label()
        Me.t_energy_year = New System.Windows.Forms.TextBox()
        Me.lb_travel_class = New System.Windows.Forms.Label()
        Me.lb_travel_demand = New System.Windows.Forms.Label()
        Me.t_travel_class = New System.Windows.Forms.TextBox()
        Me.lb_spec = New System.Windows.Forms.Label()
        Me.t_travel_demand = New System.Windows.Forms.TextBox()
        Me.lb_usage = New System.Windows.Forms.Label()
        Me.t_usage = New System.Windows.Forms.TextBox()
        Me.t_stby_class = New System.Windows.Forms.TextBox()
        Me.lb_stby_class = New System.Windows.Forms.Label()
        Me.lb_eff_results = New System.Windows.Forms.Label()
        Me.t_stby_demand = New System.Windows.Forms.TextBox()
        Me.lb_W_50 = New System.Windows.Forms.Label()
        Me.lb_stby_demand = New System.Windows.Forms.Label()
        Me.p_draw = New System.Windows.Forms.PictureBox()
        Me.p_fixed = New System.Windows.Forms.PictureBox()
        Me.bt_calculate = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.PrintDoc = New System.Drawing.Printing.PrintDocument()
        Me.Green_timer = New System.Windows.Forms.Timer(Me.components)
        Me.project_group.SuspendLayout()
        Me.External_group.SuspendLayout()
        Me.Inv_group.SuspendLayout()
        Me.Usage_group.SuspendLayout()
        Me.group_Energy.SuspendLayout()
        Me.group_method.SuspendLayout()
        Me.Measured_group.SuspendLayout()
        Me.Gear_group.SuspendLayout()
        Me.weight_group.SuspendLayout()
        Me.Motor_group.SuspendLayout()
        Me.Lift_Char_group.SuspendLayout()
        Me.Results_group.SuspendLayout()
        CType(Me.p_draw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.p_fixed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'project_group
        '
        Me.project_group.Controls.Add(Me.t_date)
        Me.project_group.Controls.Add(Me.lb_date)
        Me.project_group.Controls.Add(Me.lb_type)
        Me.project_group.Controls.Add(Me.t_type)
        Me.project_group.Controls.Add(Me.lb_model)
        Me.project_group.Controls.Add(Me.t_model)
        Me.project_group.Controls.Add(Me.lb_city)
        Me.project_group.Controls.Add(Me.lb_address)
        Me.project_group.Controls.Add(Me.t_city)
        Me.project_group.Controls.Add(Me.lb_manufacturer)
        Me.project_group.Controls.Add(Me.t_address)
        Me.project_group.Controls.Add(Me.t_manufacturer)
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
        Me.t_date.Location = New System.Drawing.Point(795, 40)
        Me.t_date.Name = "t_date"
        Me.t_date.Size = New System.Drawing.Size(108, 20)
        Me.t_date.TabIndex = 6
        '
        'lb_date
        '
        Me.lb_date.AutoSize = True
        Me.lb_date.Location = New System.Drawing.Point(707, 43)
        Me.lb_date.Name = "lb_date"
        Me.lb_date.Size = New System.Drawing.Size(30, 13)
        Me.lb_date.TabIndex = 1
        Me.lb_date.Text = "Date"
        '
        'lb_type
        '
        Me.lb_type.AutoSize = True
        Me.lb_type.Location = New System.Drawing.Point(619, 21)
        Me.lb_type.Name = "lb_type"
        Me.lb_type.Size = New System.Drawing.Size(44, 13)
        Me.lb_type.TabIndex = 1
        Me.lb_type.Text = "Lift type"
        '
        't_type
        '
        Me.t_type.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_type.Location = New System.Drawing.Point(698, 18)
        Me.t_type.Name = "t_type"
        Me.t_type.Size = New System.Drawing.Size(206, 20)
        Me.t_type.TabIndex = 3
        '
        'lb_model
        '
        Me.lb_model.AutoSize = True
        Me.lb_model.Location = New System.Drawing.Point(322, 21)
        Me.lb_model.Name = "lb_model"
        Me.lb_model.Size = New System.Drawing.Size(53, 13)
        Me.lb_model.TabIndex = 1
        Me.lb_model.Text = "Lift Model"
        '
        't_model
        '
        Me.t_model.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_model.Location = New System.Drawing.Point(396, 18)
        Me.t_model.Name = "t_model"
        Me.t_model.Size = New System.Drawing.Size(206, 20)
        Me.t_model.TabIndex = 2
        '
        'lb_city
        '
        Me.lb_city.AutoSize = True
        Me.lb_city.Location = New System.Drawing.Point(407, 43)
        Me.lb_city.Name = "lb_city"
        Me.lb_city.Size = New System.Drawing.Size(24, 13)
        Me.lb_city.TabIndex = 1
        Me.lb_city.Text = "City"
        '
        'lb_address
        '
        Me.lb_address.AutoSize = True
        Me.lb_address.Location = New System.Drawing.Point(12, 43)
        Me.lb_address.Name = "lb_address"
        Me.lb_address.Size = New System.Drawing.Size(45, 13)
        Me.lb_address.TabIndex = 1
        Me.lb_address.Text = "Address"
        '
        't_city
        '
        Me.t_city.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_city.Location = New System.Drawing.Point(481, 40)
        Me.t_city.Name = "t_city"
        Me.t_city.Size = New System.Drawing.Size(206, 20)
        Me.t_city.TabIndex = 5
        '
        'lb_manufacturer
        '
        Me.lb_manufacturer.AutoSize = True
        Me.lb_manufacturer.Location = New System.Drawing.Point(12, 21)
        Me.lb_manufacturer.Name = "lb_manufacturer"
        Me.lb_manufacturer.Size = New System.Drawing.Size(70, 13)
        Me.lb_manufacturer.TabIndex = 1
        Me.lb_manufacturer.Text = "Manufacturer"
        '
        't_address
        '
        Me.t_address.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_address.Location = New System.Drawing.Point(86, 40)
        Me.t_address.Name = "t_address"
        Me.t_address.Size = New System.Drawing.Size(305, 20)
        Me.t_address.TabIndex = 4
        '
        't_manufacturer
        '
        Me.t_manufacturer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_manufacturer.Location = New System.Drawing.Point(86, 18)
        Me.t_manufacturer.Name = "t_manufacturer"
        Me.t_manufacturer.Size = New System.Drawing.Size(226, 20)
        Me.t_manufacturer.TabIndex = 1
        '
        'External_group
        '
        Me.External_group.Controls.Add(Me.lb_Stby)
        Me.External_group.Controls.Add(Me.t_Active_ext)
        Me.External_group.Controls.Add(Me.t_brake)
        Me.External_group.Controls.Add(Me.t_controller)
        Me.External_group.Controls.Add(Me.t_door_drives)
        Me.External_group.Controls.Add(Me.t_light)
        Me.External_group.Controls.Add(Me.lb_full)
        Me.External_group.Controls.Add(Me.lb_W_5)
        Me.External_group.Controls.Add(Me.lb_W_4)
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
        Me.External_group.Location = New System.Drawing.Point(12, 472)
        Me.External_group.Name = "External_group"
        Me.External_group.Size = New System.Drawing.Size(366, 145)
        Me.External_group.TabIndex = 1003
        Me.External_group.TabStop = False
        Me.External_group.Text = "External Power consumption"
        '
        'lb_Stby
        '
        Me.lb_Stby.AutoSize = True
        Me.lb_Stby.Location = New System.Drawing.Point(131, 19)
        Me.lb_Stby.Name = "lb_Stby"
        Me.lb_Stby.Size = New System.Drawing.Size(72, 13)
        Me.lb_Stby.TabIndex = 19
        Me.lb_Stby.Text = "Stand-by load"
        '
        't_Active_ext
        '
        Me.t_Active_ext.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Active_ext.Location = New System.Drawing.Point(134, 120)
        Me.t_Active_ext.Name = "t_Active_ext"
        Me.t_Active_ext.ReadOnly = True
        Me.t_Active_ext.Size = New System.Drawing.Size(100, 20)
        Me.t_Active_ext.TabIndex = 18
        Me.t_Active_ext.TabStop = False
        Me.t_Active_ext.Text = "20"
        '
        't_brake
        '
        Me.t_brake.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_brake.Location = New System.Drawing.Point(134, 100)
        Me.t_brake.MaxLength = 12
        Me.t_brake.Name = "t_brake"
        Me.t_brake.Size = New System.Drawing.Size(100, 20)
        Me.t_brake.TabIndex = 23
        Me.t_brake.Text = "0"
        '
        't_controller
        '
        Me.t_controller.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_controller.Location = New System.Drawing.Point(134, 60)
        Me.t_controller.MaxLength = 12
        Me.t_controller.Name = "t_controller"
        Me.t_controller.Size = New System.Drawing.Size(100, 20)
        Me.t_controller.TabIndex = 21
        Me.t_controller.Text = "20"
        '
        't_door_drives
        '
        Me.t_door_drives.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_door_drives.Location = New System.Drawing.Point(134, 80)
        Me.t_door_drives.MaxLength = 12
        Me.t_door_drives.Name = "t_door_drives"
        Me.t_door_drives.Size = New System.Drawing.Size(100, 20)
        Me.t_door_drives.TabIndex = 22
        Me.t_door_drives.Text = "0"
        '
        't_light
        '
        Me.t_light.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_light.Location = New System.Drawing.Point(134, 40)
        Me.t_light.MaxLength = 12
        Me.t_light.Name = "t_light"
        Me.t_light.Size = New System.Drawing.Size(100, 20)
        Me.t_light.TabIndex = 20
        Me.t_light.Text = "0"
        '
        'lb_full
        '
        Me.lb_full.AutoSize = True
        Me.lb_full.Location = New System.Drawing.Point(239, 19)
        Me.lb_full.Name = "lb_full"
        Me.lb_full.Size = New System.Drawing.Size(53, 13)
        Me.lb_full.TabIndex = 10
        Me.lb_full.Text = "Operating"
        '
        'lb_W_5
        '
        Me.lb_W_5.AutoSize = True
        Me.lb_W_5.Location = New System.Drawing.Point(342, 124)
        Me.lb_W_5.Name = "lb_W_5"
        Me.lb_W_5.Size = New System.Drawing.Size(18, 13)
        Me.lb_W_5.TabIndex = 9
        Me.lb_W_5.Text = "W"
        '
        'lb_W_4
        '
        Me.lb_W_4.AutoSize = True
        Me.lb_W_4.Location = New System.Drawing.Point(342, 104)
        Me.lb_W_4.Name = "lb_W_4"
        Me.lb_W_4.Size = New System.Drawing.Size(18, 13)
        Me.lb_W_4.TabIndex = 8
        Me.lb_W_4.Text = "W"
        '
        't_active_op
        '
        Me.t_active_op.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_active_op.Location = New System.Drawing.Point(239, 120)
        Me.t_active_op.Name = "t_active_op"
        Me.t_active_op.ReadOnly = True
        Me.t_active_op.Size = New System.Drawing.Size(100, 20)
        Me.t_active_op.TabIndex = 3
        Me.t_active_op.TabStop = False
        Me.t_active_op.Text = "980"
        '
        'lb_Active_ext
        '
        Me.lb_Active_ext.AutoSize = True
        Me.lb_Active_ext.Location = New System.Drawing.Point(7, 124)
        Me.lb_Active_ext.Name = "lb_Active_ext"
        Me.lb_Active_ext.Size = New System.Drawing.Size(104, 13)
        Me.lb_Active_ext.TabIndex = 2
        Me.lb_Active_ext.Text = "Total Power external"
        '
        't_brake_op
        '
        Me.t_brake_op.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_brake_op.Location = New System.Drawing.Point(239, 100)
        Me.t_brake_op.MaxLength = 12
        Me.t_brake_op.Name = "t_brake_op"
        Me.t_brake_op.Size = New System.Drawing.Size(100, 20)
        Me.t_brake_op.TabIndex = 27
        Me.t_brake_op.Text = "200"
        '
        't_controller_op
        '
        Me.t_controller_op.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_controller_op.Location = New System.Drawing.Point(239, 60)
        Me.t_controller_op.MaxLength = 12
        Me.t_controller_op.Name = "t_controller_op"
        Me.t_controller_op.Size = New System.Drawing.Size(100, 20)
        Me.t_controller_op.TabIndex = 25
        Me.t_controller_op.Text = "230"
        '
        't_door_drives_op
        '
        Me.t_door_drives_op.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_door_drives_op.Location = New System.Drawing.Point(239, 80)
        Me.t_door_drives_op.MaxLength = 12
        Me.t_door_drives_op.Name = "t_door_drives_op"
        Me.t_door_drives_op.Size = New System.Drawing.Size(100, 20)
        Me.t_door_drives_op.TabIndex = 26
        Me.t_door_drives_op.Text = "500"
        '
        't_light_op
        '
        Me.t_light_op.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_light_op.Location = New System.Drawing.Point(239, 40)
        Me.t_light_op.MaxLength = 12
        Me.t_light_op.Name = "t_light_op"
        Me.t_light_op.Size = New System.Drawing.Size(100, 20)
        Me.t_light_op.TabIndex = 24
        Me.t_light_op.Text = "50"
        '
        'lb_W_2
        '
        Me.lb_W_2.AutoSize = True
        Me.lb_W_2.Location = New System.Drawing.Point(342, 64)
        Me.lb_W_2.Name = "lb_W_2"
        Me.lb_W_2.Size = New System.Drawing.Size(18, 13)
        Me.lb_W_2.TabIndex = 1
        Me.lb_W_2.Text = "W"
        '
        'lb_brake
        '
        Me.lb_brake.AutoSize = True
        Me.lb_brake.Location = New System.Drawing.Point(7, 104)
        Me.lb_brake.Name = "lb_brake"
        Me.lb_brake.Size = New System.Drawing.Size(70, 13)
        Me.lb_brake.TabIndex = 1
        Me.lb_brake.Text = "Brake Supply"
        '
        'lb_controller
        '
        Me.lb_controller.AutoSize = True
        Me.lb_controller.Location = New System.Drawing.Point(7, 64)
        Me.lb_controller.Name = "lb_controller"
        Me.lb_controller.Size = New System.Drawing.Size(67, 13)
        Me.lb_controller.TabIndex = 1
        Me.lb_controller.Text = "Lift controller"
        '
        'lb_W_3
        '
        Me.lb_W_3.AutoSize = True
        Me.lb_W_3.Location = New System.Drawing.Point(342, 84)
        Me.lb_W_3.Name = "lb_W_3"
        Me.lb_W_3.Size = New System.Drawing.Size(18, 13)
        Me.lb_W_3.TabIndex = 1
        Me.lb_W_3.Text = "W"
        '
        'lb_w_1
        '
        Me.lb_w_1.AutoSize = True
        Me.lb_w_1.Location = New System.Drawing.Point(342, 44)
        Me.lb_w_1.Name = "lb_w_1"
        Me.lb_w_1.Size = New System.Drawing.Size(18, 13)
        Me.lb_w_1.TabIndex = 1
        Me.lb_w_1.Text = "W"
        '
        'lb_door_drives
        '
        Me.lb_door_drives.AutoSize = True
        Me.lb_door_drives.Location = New System.Drawing.Point(7, 84)
        Me.lb_door_drives.Name = "lb_door_drives"
        Me.lb_door_drives.Size = New System.Drawing.Size(61, 13)
        Me.lb_door_drives.TabIndex = 1
        Me.lb_door_drives.Text = "Door drives"
        '
        'lb_light
        '
        Me.lb_light.AccessibleDescription = ""
        Me.lb_light.AutoSize = True
        Me.lb_light.Location = New System.Drawing.Point(7, 44)
        Me.lb_light.Name = "lb_light"
        Me.lb_light.Size = New System.Drawing.Size(30, 13)
        Me.lb_light.TabIndex = 1
        Me.lb_light.Text = "Light"
        '
        'lb_stby_losses
        '
        Me.lb_stby_losses.AutoSize = True
        Me.lb_stby_losses.Location = New System.Drawing.Point(6, 78)
        Me.lb_stby_losses.Name = "lb_stby_losses"
        Me.lb_stby_losses.Size = New System.Drawing.Size(82, 13)
        Me.lb_stby_losses.TabIndex = 1
        Me.lb_stby_losses.Text = "Standby Losses"
        '
        'lb_W_20
        '
        Me.lb_W_20.AutoSize = True
        Me.lb_W_20.Location = New System.Drawing.Point(248, 78)
        Me.lb_W_20.Name = "lb_W_20"
        Me.lb_W_20.Size = New System.Drawing.Size(18, 13)
        Me.lb_W_20.TabIndex = 1
        Me.lb_W_20.Text = "W"
        '
        'lb_full_losses
        '
        Me.lb_full_losses.AutoSize = True
        Me.lb_full_losses.Location = New System.Drawing.Point(6, 98)
        Me.lb_full_losses.Name = "lb_full_losses"
        Me.lb_full_losses.Size = New System.Drawing.Size(82, 13)
        Me.lb_full_losses.TabIndex = 1
        Me.lb_full_losses.Text = "Full Load losses"
        '
        't_stby_losses
        '
        Me.t_stby_losses.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_stby_losses.Location = New System.Drawing.Point(142, 75)
        Me.t_stby_losses.Name = "t_stby_losses"
        Me.t_stby_losses.ReadOnly = True
        Me.t_stby_losses.Size = New System.Drawing.Size(100, 20)
        Me.t_stby_losses.TabIndex = 1
        Me.t_stby_losses.TabStop = False
        '
        't_full_losses
        '
        Me.t_full_losses.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_full_losses.Location = New System.Drawing.Point(142, 95)
        Me.t_full_losses.Name = "t_full_losses"
        Me.t_full_losses.ReadOnly = True
        Me.t_full_losses.Size = New System.Drawing.Size(100, 20)
        Me.t_full_losses.TabIndex = 1
        Me.t_full_losses.TabStop = False
        '
        'lb_W_21
        '
        Me.lb_W_21.AutoSize = True
        Me.lb_W_21.Location = New System.Drawing.Point(248, 98)
        Me.lb_W_21.Name = "lb_W_21"
        Me.lb_W_21.Size = New System.Drawing.Size(18, 13)
        Me.lb_W_21.TabIndex = 8
        Me.lb_W_21.Text = "W"
        '
        'cb_Inv
        '
        Me.cb_Inv.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cb_Inv.FormattingEnabled = True
        Me.cb_Inv.ItemHeight = 13
        Me.cb_Inv.Location = New System.Drawing.Point(30, 49)
        Me.cb_Inv.Name = "cb_Inv"
        Me.cb_Inv.Size = New System.Drawing.Size(282, 21)
        Me.cb_Inv.TabIndex = 13
        Me.cb_Inv.Text = "Select an inverter"
        '
        'Inv_group
        '
        Me.Inv_group.Controls.Add(Me.cb_series)
        Me.Inv_group.Controls.Add(Me.lb_series)
        Me.Inv_group.Controls.Add(Me.lb_A_20)
        Me.Inv_group.Controls.Add(Me.t_full_current)
        Me.Inv_group.Controls.Add(Me.lb_Full_current)
        Me.Inv_group.Controls.Add(Me.ch_AFE)
        Me.Inv_group.Controls.Add(Me.ch_OFF)
        Me.Inv_group.Controls.Add(Me.cb_conv)
        Me.Inv_group.Controls.Add(Me.cb_Inv)
        Me.Inv_group.Controls.Add(Me.lb_W_21)
        Me.Inv_group.Controls.Add(Me.t_full_losses)
        Me.Inv_group.Controls.Add(Me.t_stby_losses)
        Me.Inv_group.Controls.Add(Me.lb_full_losses)
        Me.Inv_group.Controls.Add(Me.lb_W_20)
        Me.Inv_group.Controls.Add(Me.lb_stby_losses)
        Me.Inv_group.Location = New System.Drawing.Point(12, 282)
        Me.Inv_group.Name = "Inv_group"
        Me.Inv_group.Size = New System.Drawing.Size(366, 184)
        Me.Inv_group.TabIndex = 1002
        Me.Inv_group.TabStop = False
        Me.Inv_group.Text = "Inverter Used"
        '
        'cb_series
        '
        Me.cb_series.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cb_series.FormattingEnabled = True
        Me.cb_series.ItemHeight = 13
        Me.cb_series.Location = New System.Drawing.Point(174, 27)
        Me.cb_series.Name = "cb_series"
        Me.cb_series.Size = New System.Drawing.Size(138, 21)
        Me.cb_series.TabIndex = 35
        '
        'lb_series
        '
        Me.lb_series.AutoSize = True
        Me.lb_series.Location = New System.Drawing.Point(30, 30)
        Me.lb_series.Name = "lb_series"
        Me.lb_series.Size = New System.Drawing.Size(75, 13)
        Me.lb_series.TabIndex = 34
        Me.lb_series.Text = "Inverter Series"
        '
        'lb_A_20
        '
        Me.lb_A_20.AutoSize = True
        Me.lb_A_20.Location = New System.Drawing.Point(248, 118)
        Me.lb_A_20.Name = "lb_A_20"
        Me.lb_A_20.Size = New System.Drawing.Size(14, 13)
        Me.lb_A_20.TabIndex = 17
        Me.lb_A_20.Text = "A"
        '
        't_full_current
        '
        Me.t_full_current.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_full_current.Location = New System.Drawing.Point(142, 115)
        Me.t_full_current.Name = "t_full_current"
        Me.t_full_current.ReadOnly = True
        Me.t_full_current.Size = New System.Drawing.Size(100, 20)
        Me.t_full_current.TabIndex = 16
        Me.t_full_current.TabStop = False
        '
        'lb_Full_current
        '
        Me.lb_Full_current.AutoSize = True
        Me.lb_Full_current.Location = New System.Drawing.Point(6, 118)
        Me.lb_Full_current.Name = "lb_Full_current"
        Me.lb_Full_current.Size = New System.Drawing.Size(82, 13)
        Me.lb_Full_current.TabIndex = 15
        Me.lb_Full_current.Text = "Full load current"
        '
        'ch_AFE
        '
        Me.ch_AFE.AutoSize = True
        Me.ch_AFE.Location = New System.Drawing.Point(9, 159)
        Me.ch_AFE.Name = "ch_AFE"
        Me.ch_AFE.Size = New System.Drawing.Size(115, 17)
        Me.ch_AFE.TabIndex = 15
        Me.ch_AFE.Text = "Use Regenerative:"
        Me.ch_AFE.UseVisualStyleBackColor = True
        '
        'ch_OFF
        '
        Me.ch_OFF.AutoSize = True
        Me.ch_OFF.Location = New System.Drawing.Point(9, 137)
        Me.ch_OFF.Name = "ch_OFF"
        Me.ch_OFF.Size = New System.Drawing.Size(215, 17)
        Me.ch_OFF.TabIndex = 14
        Me.ch_OFF.Text = "Inverter is switched OFF during stand-by"
        Me.ch_OFF.UseVisualStyleBackColor = True
        '
        'cb_conv
        '
        Me.cb_conv.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cb_conv.FormattingEnabled = True
        Me.cb_conv.Location = New System.Drawing.Point(187, 157)
        Me.cb_conv.Name = "cb_conv"
        Me.cb_conv.Size = New System.Drawing.Size(172, 21)
        Me.cb_conv.TabIndex = 16
        Me.cb_conv.Text = "Select a converter"
        '
        'Usage_group
        '
        Me.Usage_group.Controls.Add(Me.ch_Auto)
        Me.Usage_group.Controls.Add(Me.lb_s_99)
        Me.Usage_group.Controls.Add(Me.t_weight_comp)
        Me.Usage_group.Controls.Add(Me.lb_perc)
        Me.Usage_group.Controls.Add(Me.lb_Weight_comp)
        Me.Usage_group.Controls.Add(Me.t_working_days)
        Me.Usage_group.Controls.Add(Me.lb_working_days)
        Me.Usage_group.Controls.Add(Me.lb_average_trip)
        Me.Usage_group.Controls.Add(Me.t_average_trip)
        Me.Usage_group.Controls.Add(Me.lb_days)
        Me.Usage_group.Controls.Add(Me.t_trips)
        Me.Usage_group.Controls.Add(Me.lb_trips)
        Me.Usage_group.Controls.Add(Me.t_Car_Cap)
        Me.Usage_group.Controls.Add(Me.t_Shaft_height)
        Me.Usage_group.Controls.Add(Me.lb_kg)
        Me.Usage_group.Controls.Add(Me.lb_lift_sp)
        Me.Usage_group.Controls.Add(Me.lb_car_cap)
        Me.Usage_group.Controls.Add(Me.t_Lift_Speed)
        Me.Usage_group.Controls.Add(Me.lb_shaft_heigh)
        Me.Usage_group.Controls.Add(Me.lb_m)
        Me.Usage_group.Controls.Add(Me.lb_m_per_s)
        Me.Usage_group.Location = New System.Drawing.Point(12, 84)
        Me.Usage_group.Name = "Usage_group"
        Me.Usage_group.Size = New System.Drawing.Size(366, 192)
        Me.Usage_group.TabIndex = 1001
        Me.Usage_group.TabStop = False
        Me.Usage_group.Text = "Lift Usage"
        '
        'ch_Auto
        '
        Me.ch_Auto.AutoSize = True
        Me.ch_Auto.Location = New System.Drawing.Point(279, 112)
        Me.ch_Auto.Name = "ch_Auto"
        Me.ch_Auto.Size = New System.Drawing.Size(73, 17)
        Me.ch_Auto.TabIndex = 53
        Me.ch_Auto.Text = "Automatic"
        Me.ch_Auto.UseVisualStyleBackColor = True
        '
        'lb_s_99
        '
        Me.lb_s_99.AutoSize = True
        Me.lb_s_99.Location = New System.Drawing.Point(248, 113)
        Me.lb_s_99.Name = "lb_s_99"
        Me.lb_s_99.Size = New System.Drawing.Size(12, 13)
        Me.lb_s_99.TabIndex = 52
        Me.lb_s_99.Text = "s"
        '
        't_weight_comp
        '
        Me.t_weight_comp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_weight_comp.Location = New System.Drawing.Point(142, 35)
        Me.t_weight_comp.MaxLength = 12
        Me.t_weight_comp.Name = "t_weight_comp"
        Me.t_weight_comp.Size = New System.Drawing.Size(100, 20)
        Me.t_weight_comp.TabIndex = 8
        Me.t_weight_comp.Text = "50"
        '
        'lb_perc
        '
        Me.lb_perc.AccessibleDescription = "%"
        Me.lb_perc.AutoSize = True
        Me.lb_perc.Location = New System.Drawing.Point(248, 38)
        Me.lb_perc.Name = "lb_perc"
        Me.lb_perc.Size = New System.Drawing.Size(15, 13)
        Me.lb_perc.TabIndex = 50
        Me.lb_perc.Text = "%"
        '
        'lb_Weight_comp
        '
        Me.lb_Weight_comp.AutoSize = True
        Me.lb_Weight_comp.Location = New System.Drawing.Point(6, 38)
        Me.lb_Weight_comp.Name = "lb_Weight_comp"
        Me.lb_Weight_comp.Size = New System.Drawing.Size(110, 13)
        Me.lb_Weight_comp.TabIndex = 49
        Me.lb_Weight_comp.Text = "Weight compensation"
        '
        't_working_days
        '
        Me.t_working_days.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_working_days.Location = New System.Drawing.Point(142, 159)
        Me.t_working_days.MaxLength = 12
        Me.t_working_days.Name = "t_working_days"
        Me.t_working_days.Size = New System.Drawing.Size(100, 20)
        Me.t_working_days.TabIndex = 13
        Me.t_working_days.Text = "365"
        '
        'lb_working_days
        '
        Me.lb_working_days.AutoSize = True
        Me.lb_working_days.Location = New System.Drawing.Point(6, 162)
        Me.lb_working_days.Name = "lb_working_days"
        Me.lb_working_days.Size = New System.Drawing.Size(113, 13)
        Me.lb_working_days.TabIndex = 47
        Me.lb_working_days.Text = "Working days per year"
        '
        'lb_average_trip
        '
        Me.lb_average_trip.AutoSize = True
        Me.lb_average_trip.Location = New System.Drawing.Point(6, 113)
        Me.lb_average_trip.Name = "lb_average_trip"
        Me.lb_average_trip.Size = New System.Drawing.Size(86, 13)
        Me.lb_average_trip.TabIndex = 45
        Me.lb_average_trip.Text = "Average trip time"
        '
        't_average_trip
        '
        Me.t_average_trip.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_average_trip.Location = New System.Drawing.Point(142, 110)
        Me.t_average_trip.MaxLength = 12
        Me.t_average_trip.Name = "t_average_trip"
        Me.t_average_trip.Size = New System.Drawing.Size(100, 20)
        Me.t_average_trip.TabIndex = 11
        Me.t_average_trip.Text = "35"
        '
        'lb_days
        '
        Me.lb_days.AutoSize = True
        Me.lb_days.Location = New System.Drawing.Point(248, 162)
        Me.lb_days.Name = "lb_days"
        Me.lb_days.Size = New System.Drawing.Size(29, 13)
        Me.lb_days.TabIndex = 44
        Me.lb_days.Text = "days"
        '
        't_trips
        '
        Me.t_trips.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_trips.Location = New System.Drawing.Point(142, 139)
        Me.t_trips.MaxLength = 12
        Me.t_trips.Name = "t_trips"
        Me.t_trips.Size = New System.Drawing.Size(100, 20)
        Me.t_trips.TabIndex = 12
        Me.t_trips.Text = "300"
        '
        'lb_trips
        '
        Me.lb_trips.AutoSize = True
        Me.lb_trips.Location = New System.Drawing.Point(6, 142)
        Me.lb_trips.Name = "lb_trips"
        Me.lb_trips.Size = New System.Drawing.Size(68, 13)
        Me.lb_trips.TabIndex = 42
        Me.lb_trips.Text = "Trips per day"
        '
        't_Car_Cap
        '
        Me.t_Car_Cap.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Car_Cap.Location = New System.Drawing.Point(142, 15)
        Me.t_Car_Cap.MaxLength = 12
        Me.t_Car_Cap.Name = "t_Car_Cap"
        Me.t_Car_Cap.Size = New System.Drawing.Size(100, 20)
        Me.t_Car_Cap.TabIndex = 7
        Me.t_Car_Cap.Text = "630"
        '
        't_Shaft_height
        '
        Me.t_Shaft_height.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Shaft_height.Location = New System.Drawing.Point(142, 63)
        Me.t_Shaft_height.MaxLength = 12
        Me.t_Shaft_height.Name = "t_Shaft_height"
        Me.t_Shaft_height.Size = New System.Drawing.Size(100, 20)
        Me.t_Shaft_height.TabIndex = 9
        Me.t_Shaft_height.Text = "35"
        '
        'lb_kg
        '
        Me.lb_kg.AutoSize = True
        Me.lb_kg.Location = New System.Drawing.Point(248, 18)
        Me.lb_kg.Name = "lb_kg"
        Me.lb_kg.Size = New System.Drawing.Size(19, 13)
        Me.lb_kg.TabIndex = 37
        Me.lb_kg.Text = "kg"
        '
        'lb_lift_sp
        '
        Me.lb_lift_sp.AutoSize = True
        Me.lb_lift_sp.Location = New System.Drawing.Point(6, 86)
        Me.lb_lift_sp.Name = "lb_lift_sp"
        Me.lb_lift_sp.Size = New System.Drawing.Size(55, 13)
        Me.lb_lift_sp.TabIndex = 38
        Me.lb_lift_sp.Text = "Lift Speed"
        '
        'lb_car_cap
        '
        Me.lb_car_cap.AutoSize = True
        Me.lb_car_cap.Location = New System.Drawing.Point(6, 18)
        Me.lb_car_cap.Name = "lb_car_cap"
        Me.lb_car_cap.Size = New System.Drawing.Size(67, 13)
        Me.lb_car_cap.TabIndex = 36
        Me.lb_car_cap.Text = "Car Capacity"
        '
        't_Lift_Speed
        '
        Me.t_Lift_Speed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Lift_Speed.Location = New System.Drawing.Point(142, 83)
        Me.t_Lift_Speed.MaxLength = 12
        Me.t_Lift_Speed.Name = "t_Lift_Speed"
        Me.t_Lift_Speed.Size = New System.Drawing.Size(100, 20)
        Me.t_Lift_Speed.TabIndex = 10
        Me.t_Lift_Speed.Text = "1.00"
        '
        'lb_shaft_heigh
        '
        Me.lb_shaft_heigh.AutoSize = True
        Me.lb_shaft_heigh.Location = New System.Drawing.Point(6, 66)
        Me.lb_shaft_heigh.Name = "lb_shaft_heigh"
        Me.lb_shaft_heigh.Size = New System.Drawing.Size(66, 13)
        Me.lb_shaft_heigh.TabIndex = 37
        Me.lb_shaft_heigh.Text = "Shaft Height"
        '
        'lb_m
        '
        Me.lb_m.AutoSize = True
        Me.lb_m.Location = New System.Drawing.Point(248, 66)
        Me.lb_m.Name = "lb_m"
        Me.lb_m.Size = New System.Drawing.Size(15, 13)
        Me.lb_m.TabIndex = 39
        Me.lb_m.Text = "m"
        '
        'lb_m_per_s
        '
        Me.lb_m_per_s.AutoSize = True
        Me.lb_m_per_s.Location = New System.Drawing.Point(248, 86)
        Me.lb_m_per_s.Name = "lb_m_per_s"
        Me.lb_m_per_s.Size = New System.Drawing.Size(25, 13)
        Me.lb_m_per_s.TabIndex = 36
        Me.lb_m_per_s.Text = "m/s"
        '
        'group_Energy
        '
        Me.group_Energy.Controls.Add(Me.group_method)
        Me.group_Energy.Controls.Add(Me.Measured_group)
        Me.group_Energy.Controls.Add(Me.Gear_group)
        Me.group_Energy.Controls.Add(Me.weight_group)
        Me.group_Energy.Controls.Add(Me.Motor_group)
        Me.group_Energy.Controls.Add(Me.Lift_Char_group)
        Me.group_Energy.Location = New System.Drawing.Point(384, 84)
        Me.group_Energy.Name = "group_Energy"
        Me.group_Energy.Size = New System.Drawing.Size(589, 533)
        Me.group_Energy.TabIndex = 1010
        Me.group_Energy.TabStop = False
        Me.group_Energy.Text = "Trip Energy calculation"
        '
        'group_method
        '
        Me.group_method.Controls.Add(Me.rb_calculated)
        Me.group_method.Controls.Add(Me.rb_Measured)
        Me.group_method.Location = New System.Drawing.Point(6, 19)
        Me.group_method.Name = "group_method"
        Me.group_method.Size = New System.Drawing.Size(286, 71)
        Me.group_method.TabIndex = 1004
        Me.group_method.TabStop = False
        Me.group_method.Text = "Method Selection"
        '
        'rb_calculated
        '
        Me.rb_calculated.AutoSize = True
        Me.rb_calculated.Location = New System.Drawing.Point(9, 40)
        Me.rb_calculated.Name = "rb_calculated"
        Me.rb_calculated.Size = New System.Drawing.Size(134, 17)
        Me.rb_calculated.TabIndex = 0
        Me.rb_calculated.Text = "Calculated energy data"
        Me.rb_calculated.UseVisualStyleBackColor = True
        '
        'rb_Measured
        '
        Me.rb_Measured.AutoSize = True
        Me.rb_Measured.Checked = True
        Me.rb_Measured.Location = New System.Drawing.Point(9, 20)
        Me.rb_Measured.Name = "rb_Measured"
        Me.rb_Measured.Size = New System.Drawing.Size(131, 17)
        Me.rb_Measured.TabIndex = 0
        Me.rb_Measured.TabStop = True
        Me.rb_Measured.Text = "Measured energy data"
        Me.rb_Measured.UseVisualStyleBackColor = True
        '
        'Measured_group
        '
        Me.Measured_group.Controls.Add(Me.rb_spectrum)
        Me.Measured_group.Controls.Add(Me.rb_no_load)
        Me.Measured_group.Controls.Add(Me.lb_meas_distance)
        Me.Measured_group.Controls.Add(Me.lb_75_energy)
        Me.Measured_group.Controls.Add(Me.lb_50_energy)
        Me.Measured_group.Controls.Add(Me.lb_25_trip_energy)
        Me.Measured_group.Controls.Add(Me.lb_m10)
        Me.Measured_group.Controls.Add(Me.lb_kWh_4)
        Me.Measured_group.Controls.Add(Me.lb_kWh_3)
        Me.Measured_group.Controls.Add(Me.lb_kWh_2)
        Me.Measured_group.Controls.Add(Me.lb_nl_trip_energy)
        Me.Measured_group.Controls.Add(Me.t_meas_distance)
        Me.Measured_group.Controls.Add(Me.t_75_energy)
        Me.Measured_group.Controls.Add(Me.t_50_energy)
        Me.Measured_group.Controls.Add(Me.t_25_energy)
        Me.Measured_group.Controls.Add(Me.lb_kWh_1)
        Me.Measured_group.Controls.Add(Me.t_nl_Energy)
        Me.Measured_group.Location = New System.Drawing.Point(298, 368)
        Me.Measured_group.Name = "Measured_group"
        Me.Measured_group.Size = New System.Drawing.Size(286, 180)
        Me.Measured_group.TabIndex = 1009
        Me.Measured_group.TabStop = False
        Me.Measured_group.Text = "Measured energy data"
        '
        'rb_spectrum
        '
        Me.rb_spectrum.AutoSize = True
        Me.rb_spectrum.Location = New System.Drawing.Point(9, 43)
        Me.rb_spectrum.Name = "rb_spectrum"
        Me.rb_spectrum.Size = New System.Drawing.Size(184, 17)
        Me.rb_spectrum.TabIndex = 10319
        Me.rb_spectrum.Text = "Use of load spectrum energy data"
        Me.rb_spectrum.UseVisualStyleBackColor = True
        '
        'rb_no_load
        '
        Me.rb_no_load.AutoSize = True
        Me.rb_no_load.Checked = True
        Me.rb_no_load.Location = New System.Drawing.Point(9, 23)
        Me.rb_no_load.Name = "rb_no_load"
        Me.rb_no_load.Size = New System.Drawing.Size(198, 17)
        Me.rb_no_load.TabIndex = 1031953
        Me.rb_no_load.TabStop = True
        Me.rb_no_load.Text = "Use of no load trip consumption data"
        Me.rb_no_load.UseVisualStyleBackColor = True
        '
        'lb_meas_distance
        '
        Me.lb_meas_distance.AutoSize = True
        Me.lb_meas_distance.Location = New System.Drawing.Point(6, 149)
        Me.lb_meas_distance.Name = "lb_meas_distance"
        Me.lb_meas_distance.Size = New System.Drawing.Size(94, 13)
        Me.lb_meas_distance.TabIndex = 1
        Me.lb_meas_distance.Text = "Distance in meters"
        '
        'lb_75_energy
        '
        Me.lb_75_energy.AutoSize = True
        Me.lb_75_energy.Location = New System.Drawing.Point(6, 129)
        Me.lb_75_energy.Name = "lb_75_energy"
        Me.lb_75_energy.Size = New System.Drawing.Size(102, 13)
        Me.lb_75_energy.TabIndex = 1
        Me.lb_75_energy.Text = "75% load trip energy"
        '
        'lb_50_energy
        '
        Me.lb_50_energy.AutoSize = True
        Me.lb_50_energy.Location = New System.Drawing.Point(6, 109)
        Me.lb_50_energy.Name = "lb_50_energy"
        Me.lb_50_energy.Size = New System.Drawing.Size(102, 13)
        Me.lb_50_energy.TabIndex = 1
        Me.lb_50_energy.Text = "50% load trip energy"
        '
        'lb_25_trip_energy
        '
        Me.lb_25_trip_energy.AutoSize = True
        Me.lb_25_trip_energy.Location = New System.Drawing.Point(6, 89)
        Me.lb_25_trip_energy.Name = "lb_25_trip_energy"
        Me.lb_25_trip_energy.Size = New System.Drawing.Size(102, 13)
        Me.lb_25_trip_energy.TabIndex = 1
        Me.lb_25_trip_energy.Text = "25% load trip energy"
        '
        'lb_m10
        '
        Me.lb_m10.AutoSize = True
        Me.lb_m10.Location = New System.Drawing.Point(248, 149)
        Me.lb_m10.Name = "lb_m10"
        Me.lb_m10.Size = New System.Drawing.Size(15, 13)
        Me.lb_m10.TabIndex = 1
        Me.lb_m10.Text = "m"
        '
        'lb_kWh_4
        '
        Me.lb_kWh_4.AutoSize = True
        Me.lb_kWh_4.Location = New System.Drawing.Point(248, 129)
        Me.lb_kWh_4.Name = "lb_kWh_4"
        Me.lb_kWh_4.Size = New System.Drawing.Size(32, 13)
        Me.lb_kWh_4.TabIndex = 1
        Me.lb_kWh_4.Text = "mWh"
        '
        'lb_kWh_3
        '
        Me.lb_kWh_3.AutoSize = True
        Me.lb_kWh_3.Location = New System.Drawing.Point(248, 109)
        Me.lb_kWh_3.Name = "lb_kWh_3"
        Me.lb_kWh_3.Size = New System.Drawing.Size(32, 13)
        Me.lb_kWh_3.TabIndex = 1
        Me.lb_kWh_3.Text = "mWh"
        '
        'lb_kWh_2
        '
        Me.lb_kWh_2.AutoSize = True
        Me.lb_kWh_2.Location = New System.Drawing.Point(248, 89)
        Me.lb_kWh_2.Name = "lb_kWh_2"
        Me.lb_kWh_2.Size = New System.Drawing.Size(32, 13)
        Me.lb_kWh_2.TabIndex = 1
        Me.lb_kWh_2.Text = "mWh"
        Me.lb_kWh_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lb_nl_trip_energy
        '
        Me.lb_nl_trip_energy.AutoSize = True
        Me.lb_nl_trip_energy.Location = New System.Drawing.Point(6, 69)
        Me.lb_nl_trip_energy.Name = "lb_nl_trip_energy"
        Me.lb_nl_trip_energy.Size = New System.Drawing.Size(96, 13)
        Me.lb_nl_trip_energy.TabIndex = 1
        Me.lb_nl_trip_energy.Text = "No load trip energy"
        '
        't_meas_distance
        '
        Me.t_meas_distance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_meas_distance.Location = New System.Drawing.Point(142, 146)
        Me.t_meas_distance.MaxLength = 12
        Me.t_meas_distance.Name = "t_meas_distance"
        Me.t_meas_distance.Size = New System.Drawing.Size(100, 20)
        Me.t_meas_distance.TabIndex = 58
        '
        't_75_energy
        '
        Me.t_75_energy.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_75_energy.Location = New System.Drawing.Point(142, 126)
        Me.t_75_energy.MaxLength = 12
        Me.t_75_energy.Name = "t_75_energy"
        Me.t_75_energy.Size = New System.Drawing.Size(100, 20)
        Me.t_75_energy.TabIndex = 57
        '
        't_50_energy
        '
        Me.t_50_energy.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_50_energy.Location = New System.Drawing.Point(142, 106)
        Me.t_50_energy.MaxLength = 12
        Me.t_50_energy.Name = "t_50_energy"
        Me.t_50_energy.Size = New System.Drawing.Size(100, 20)
        Me.t_50_energy.TabIndex = 56
        '
        't_25_energy
        '
        Me.t_25_energy.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_25_energy.Location = New System.Drawing.Point(142, 86)
        Me.t_25_energy.MaxLength = 12
        Me.t_25_energy.Name = "t_25_energy"
        Me.t_25_energy.Size = New System.Drawing.Size(100, 20)
        Me.t_25_energy.TabIndex = 55
        '
        'lb_kWh_1
        '
        Me.lb_kWh_1.AutoSize = True
        Me.lb_kWh_1.Location = New System.Drawing.Point(248, 69)
        Me.lb_kWh_1.Name = "lb_kWh_1"
        Me.lb_kWh_1.Size = New System.Drawing.Size(32, 13)
        Me.lb_kWh_1.TabIndex = 1
        Me.lb_kWh_1.Text = "mWh"
        '
        't_nl_Energy
        '
        Me.t_nl_Energy.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_nl_Energy.Location = New System.Drawing.Point(142, 66)
        Me.t_nl_Energy.MaxLength = 12
        Me.t_nl_Energy.Name = "t_nl_Energy"
        Me.t_nl_Energy.Size = New System.Drawing.Size(100, 20)
        Me.t_nl_Energy.TabIndex = 54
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
        Me.Gear_group.Location = New System.Drawing.Point(298, 162)
        Me.Gear_group.Name = "Gear_group"
        Me.Gear_group.Size = New System.Drawing.Size(286, 201)
        Me.Gear_group.TabIndex = 1008
        Me.Gear_group.TabStop = False
        Me.Gear_group.Text = "Gear and Sheave Characteristics"
        '
        'bt_Saved_Sheave
        '
        Me.bt_Saved_Sheave.Location = New System.Drawing.Point(144, 174)
        Me.bt_Saved_Sheave.Name = "bt_Saved_Sheave"
        Me.bt_Saved_Sheave.Size = New System.Drawing.Size(89, 21)
        Me.bt_Saved_Sheave.TabIndex = 2648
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
        Me.check_gearless.TabIndex = 46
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
        Me.t_gear_car.TabIndex = 50
        '
        't_Sheave_inertia
        '
        Me.t_Sheave_inertia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Sheave_inertia.Location = New System.Drawing.Point(142, 148)
        Me.t_Sheave_inertia.MaxLength = 12
        Me.t_Sheave_inertia.Name = "t_Sheave_inertia"
        Me.t_Sheave_inertia.Size = New System.Drawing.Size(100, 20)
        Me.t_Sheave_inertia.TabIndex = 52
        Me.t_Sheave_inertia.Text = "0.35"
        '
        't_Gear_eff
        '
        Me.t_Gear_eff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Gear_eff.Location = New System.Drawing.Point(142, 68)
        Me.t_Gear_eff.MaxLength = 12
        Me.t_Gear_eff.Name = "t_Gear_eff"
        Me.t_Gear_eff.Size = New System.Drawing.Size(100, 20)
        Me.t_Gear_eff.TabIndex = 48
        '
        't_Gear_motor
        '
        Me.t_Gear_motor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Gear_motor.Location = New System.Drawing.Point(142, 88)
        Me.t_Gear_motor.MaxLength = 12
        Me.t_Gear_motor.Name = "t_Gear_motor"
        Me.t_Gear_motor.Size = New System.Drawing.Size(100, 20)
        Me.t_Gear_motor.TabIndex = 49
        '
        't_Sheave_diam
        '
        Me.t_Sheave_diam.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Sheave_diam.Location = New System.Drawing.Point(142, 128)
        Me.t_Sheave_diam.MaxLength = 12
        Me.t_Sheave_diam.Name = "t_Sheave_diam"
        Me.t_Sheave_diam.Size = New System.Drawing.Size(100, 20)
        Me.t_Sheave_diam.TabIndex = 51
        Me.t_Sheave_diam.Text = "320"
        '
        't_gear_inertia
        '
        Me.t_gear_inertia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_gear_inertia.Location = New System.Drawing.Point(142, 48)
        Me.t_gear_inertia.MaxLength = 12
        Me.t_gear_inertia.Name = "t_gear_inertia"
        Me.t_gear_inertia.Size = New System.Drawing.Size(100, 20)
        Me.t_gear_inertia.TabIndex = 2647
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
        'weight_group
        '
        Me.weight_group.Controls.Add(Me.bt_Saved_Ropes)
        Me.weight_group.Controls.Add(Me.cb_Diam_ropes)
        Me.weight_group.Controls.Add(Me.t_Ropes_comp)
        Me.weight_group.Controls.Add(Me.t_Number_ropes)
        Me.weight_group.Controls.Add(Me.t_Car_weight)
        Me.weight_group.Controls.Add(Me.lb_ropes_comp)
        Me.weight_group.Controls.Add(Me.lb_diam_ropes)
        Me.weight_group.Controls.Add(Me.lb_kg_2)
        Me.weight_group.Controls.Add(Me.lb_Numer_ropes)
        Me.weight_group.Controls.Add(Me.lb_Car_weight)
        Me.weight_group.Controls.Add(Me.lb_mm)
        Me.weight_group.Controls.Add(Me.lb_perc_2)
        Me.weight_group.Location = New System.Drawing.Point(297, 19)
        Me.weight_group.Name = "weight_group"
        Me.weight_group.Size = New System.Drawing.Size(286, 137)
        Me.weight_group.TabIndex = 1007
        Me.weight_group.TabStop = False
        Me.weight_group.Text = "Weight Characteristics"
        '
        'bt_Saved_Ropes
        '
        Me.bt_Saved_Ropes.Location = New System.Drawing.Point(146, 110)
        Me.bt_Saved_Ropes.Name = "bt_Saved_Ropes"
        Me.bt_Saved_Ropes.Size = New System.Drawing.Size(89, 21)
        Me.bt_Saved_Ropes.TabIndex = 46
        Me.bt_Saved_Ropes.TabStop = False
        Me.bt_Saved_Ropes.Text = "Saved Data"
        Me.bt_Saved_Ropes.UseVisualStyleBackColor = True
        '
        'cb_Diam_ropes
        '
        Me.cb_Diam_ropes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cb_Diam_ropes.FormattingEnabled = True
        Me.cb_Diam_ropes.Items.AddRange(New Object() {"6", "8", "10", "11", "13", "16"})
        Me.cb_Diam_ropes.Location = New System.Drawing.Point(142, 79)
        Me.cb_Diam_ropes.Name = "cb_Diam_ropes"
        Me.cb_Diam_ropes.Size = New System.Drawing.Size(100, 21)
        Me.cb_Diam_ropes.TabIndex = 45
        Me.cb_Diam_ropes.Text = "8"
        '
        't_Ropes_comp
        '
        Me.t_Ropes_comp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Ropes_comp.Location = New System.Drawing.Point(142, 59)
        Me.t_Ropes_comp.MaxLength = 12
        Me.t_Ropes_comp.Name = "t_Ropes_comp"
        Me.t_Ropes_comp.Size = New System.Drawing.Size(100, 20)
        Me.t_Ropes_comp.TabIndex = 44
        Me.t_Ropes_comp.Text = "100"
        '
        't_Number_ropes
        '
        Me.t_Number_ropes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Number_ropes.Location = New System.Drawing.Point(142, 39)
        Me.t_Number_ropes.MaxLength = 12
        Me.t_Number_ropes.Name = "t_Number_ropes"
        Me.t_Number_ropes.Size = New System.Drawing.Size(100, 20)
        Me.t_Number_ropes.TabIndex = 43
        Me.t_Number_ropes.Text = "4"
        '
        't_Car_weight
        '
        Me.t_Car_weight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Car_weight.Location = New System.Drawing.Point(142, 19)
        Me.t_Car_weight.MaxLength = 12
        Me.t_Car_weight.Name = "t_Car_weight"
        Me.t_Car_weight.Size = New System.Drawing.Size(100, 20)
        Me.t_Car_weight.TabIndex = 42
        Me.t_Car_weight.Text = "1475"
        '
        'lb_ropes_comp
        '
        Me.lb_ropes_comp.AutoSize = True
        Me.lb_ropes_comp.Location = New System.Drawing.Point(6, 62)
        Me.lb_ropes_comp.Name = "lb_ropes_comp"
        Me.lb_ropes_comp.Size = New System.Drawing.Size(107, 13)
        Me.lb_ropes_comp.TabIndex = 1
        Me.lb_ropes_comp.Text = "Ropes compensation"
        '
        'lb_diam_ropes
        '
        Me.lb_diam_ropes.AutoSize = True
        Me.lb_diam_ropes.Location = New System.Drawing.Point(6, 82)
        Me.lb_diam_ropes.Name = "lb_diam_ropes"
        Me.lb_diam_ropes.Size = New System.Drawing.Size(90, 13)
        Me.lb_diam_ropes.TabIndex = 1
        Me.lb_diam_ropes.Text = "Diameter of ropes"
        '
        'lb_kg_2
        '
        Me.lb_kg_2.AccessibleDescription = ""
        Me.lb_kg_2.AutoSize = True
        Me.lb_kg_2.Location = New System.Drawing.Point(248, 22)
        Me.lb_kg_2.Name = "lb_kg_2"
        Me.lb_kg_2.Size = New System.Drawing.Size(19, 13)
        Me.lb_kg_2.TabIndex = 1
        Me.lb_kg_2.Text = "kg"
        '
        'lb_Numer_ropes
        '
        Me.lb_Numer_ropes.AutoSize = True
        Me.lb_Numer_ropes.Location = New System.Drawing.Point(6, 42)
        Me.lb_Numer_ropes.Name = "lb_Numer_ropes"
        Me.lb_Numer_ropes.Size = New System.Drawing.Size(85, 13)
        Me.lb_Numer_ropes.TabIndex = 1
        Me.lb_Numer_ropes.Text = "Number of ropes"
        '
        'lb_Car_weight
        '
        Me.lb_Car_weight.AutoSize = True
        Me.lb_Car_weight.Location = New System.Drawing.Point(6, 22)
        Me.lb_Car_weight.Name = "lb_Car_weight"
        Me.lb_Car_weight.Size = New System.Drawing.Size(57, 13)
        Me.lb_Car_weight.TabIndex = 1
        Me.lb_Car_weight.Text = "Car weight"
        '
        'lb_mm
        '
        Me.lb_mm.AccessibleDescription = "%"
        Me.lb_mm.AutoSize = True
        Me.lb_mm.Location = New System.Drawing.Point(248, 82)
        Me.lb_mm.Name = "lb_mm"
        Me.lb_mm.Size = New System.Drawing.Size(23, 13)
        Me.lb_mm.TabIndex = 1
        Me.lb_mm.Text = "mm"
        '
        'lb_perc_2
        '
        Me.lb_perc_2.AccessibleDescription = "%"
        Me.lb_perc_2.AutoSize = True
        Me.lb_perc_2.Location = New System.Drawing.Point(248, 62)
        Me.lb_perc_2.Name = "lb_perc_2"
        Me.lb_perc_2.Size = New System.Drawing.Size(15, 13)
        Me.lb_perc_2.TabIndex = 1
        Me.lb_perc_2.Text = "%"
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
        Me.Motor_group.Location = New System.Drawing.Point(6, 251)
        Me.Motor_group.Name = "Motor_group"
        Me.Motor_group.Size = New System.Drawing.Size(286, 260)
        Me.Motor_group.TabIndex = 1006
        Me.Motor_group.TabStop = False
        Me.Motor_group.Text = "Motor Characteristics"
        '
        'bt_saved_button
        '
        Me.bt_saved_button.Location = New System.Drawing.Point(218, 17)
        Me.bt_saved_button.Name = "bt_saved_button"
        Me.bt_saved_button.Size = New System.Drawing.Size(63, 45)
        Me.bt_saved_button.TabIndex = 79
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
        Me.Op_IM.TabIndex = 33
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
        Me.t_Motor_Cos_phi.TabIndex = 38
        Me.t_Motor_Cos_phi.Text = "0.90"
        '
        't_Motor_Eff
        '
        Me.t_Motor_Eff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_Eff.Location = New System.Drawing.Point(142, 177)
        Me.t_Motor_Eff.MaxLength = 12
        Me.t_Motor_Eff.Name = "t_Motor_Eff"
        Me.t_Motor_Eff.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_Eff.TabIndex = 40
        Me.t_Motor_Eff.Text = "0.90"
        '
        't_Motor_Volt
        '
        Me.t_Motor_Volt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_Volt.Location = New System.Drawing.Point(142, 97)
        Me.t_Motor_Volt.MaxLength = 12
        Me.t_Motor_Volt.Name = "t_Motor_Volt"
        Me.t_Motor_Volt.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_Volt.TabIndex = 36
        Me.t_Motor_Volt.Text = "360"
        '
        't_Motor_speed
        '
        Me.t_Motor_speed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_speed.Location = New System.Drawing.Point(142, 197)
        Me.t_Motor_speed.MaxLength = 12
        Me.t_Motor_speed.Name = "t_Motor_speed"
        Me.t_Motor_speed.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_speed.TabIndex = 41
        Me.t_Motor_speed.Text = "120"
        '
        't_Motor_Amp
        '
        Me.t_Motor_Amp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_Amp.Location = New System.Drawing.Point(142, 117)
        Me.t_Motor_Amp.MaxLength = 12
        Me.t_Motor_Amp.Name = "t_Motor_Amp"
        Me.t_Motor_Amp.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_Amp.TabIndex = 37
        Me.t_Motor_Amp.Text = "8.5"
        '
        't_Motor_inertia
        '
        Me.t_Motor_inertia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_inertia.Location = New System.Drawing.Point(142, 157)
        Me.t_Motor_inertia.MaxLength = 12
        Me.t_Motor_inertia.Name = "t_Motor_inertia"
        Me.t_Motor_inertia.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_inertia.TabIndex = 39
        Me.t_Motor_inertia.Text = "0.35"
        '
        't_Motor_Cap
        '
        Me.t_Motor_Cap.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_Cap.Location = New System.Drawing.Point(142, 77)
        Me.t_Motor_Cap.MaxLength = 12
        Me.t_Motor_Cap.Name = "t_Motor_Cap"
        Me.t_Motor_Cap.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_Cap.TabIndex = 35
        Me.t_Motor_Cap.Text = "4.5"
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
        Me.Lift_Char_group.Controls.Add(Me.lb_acc)
        Me.Lift_Char_group.Controls.Add(Me.lb_roping)
        Me.Lift_Char_group.Controls.Add(Me.lb_Shaft_eff)
        Me.Lift_Char_group.Controls.Add(Me.lb_Lift_acc)
        Me.Lift_Char_group.Location = New System.Drawing.Point(6, 96)
        Me.Lift_Char_group.Name = "Lift_Char_group"
        Me.Lift_Char_group.Size = New System.Drawing.Size(286, 145)
        Me.Lift_Char_group.TabIndex = 1005
        Me.Lift_Char_group.TabStop = False
        Me.Lift_Char_group.Text = "Lift Characteristics"
        '
        'cb_roping
        '
        Me.cb_roping.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cb_roping.FormattingEnabled = True
        Me.cb_roping.ItemHeight = 13
        Me.cb_roping.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.cb_roping.Location = New System.Drawing.Point(142, 80)
        Me.cb_roping.Name = "cb_roping"
        Me.cb_roping.Size = New System.Drawing.Size(100, 21)
        Me.cb_roping.TabIndex = 8
        Me.cb_roping.Text = "1"
        '
        't_Shaft_eff
        '
        Me.t_Shaft_eff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Shaft_eff.Location = New System.Drawing.Point(142, 60)
        Me.t_Shaft_eff.MaxLength = 12
        Me.t_Shaft_eff.Name = "t_Shaft_eff"
        Me.t_Shaft_eff.Size = New System.Drawing.Size(100, 20)
        Me.t_Shaft_eff.TabIndex = 31
        Me.t_Shaft_eff.Text = "0.85"
        '
        't_Lift_acc
        '
        Me.t_Lift_acc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Lift_acc.Location = New System.Drawing.Point(142, 20)
        Me.t_Lift_acc.MaxLength = 12
        Me.t_Lift_acc.Name = "t_Lift_acc"
        Me.t_Lift_acc.Size = New System.Drawing.Size(100, 20)
        Me.t_Lift_acc.TabIndex = 30
        Me.t_Lift_acc.Text = "0.8"
        '
        'lb_acc
        '
        Me.lb_acc.AutoSize = True
        Me.lb_acc.Location = New System.Drawing.Point(248, 23)
        Me.lb_acc.Name = "lb_acc"
        Me.lb_acc.Size = New System.Drawing.Size(37, 13)
        Me.lb_acc.TabIndex = 1
        Me.lb_acc.Text = "m/s^2"
        '
        'lb_roping
        '
        Me.lb_roping.AutoSize = True
        Me.lb_roping.Location = New System.Drawing.Point(6, 83)
        Me.lb_roping.Name = "lb_roping"
        Me.lb_roping.Size = New System.Drawing.Size(64, 13)
        Me.lb_roping.TabIndex = 1
        Me.lb_roping.Text = "Roping (x:1)"
        '
        'lb_Shaft_eff
        '
        Me.lb_Shaft_eff.AutoSize = True
        Me.lb_Shaft_eff.Location = New System.Drawing.Point(6, 63)
        Me.lb_Shaft_eff.Name = "lb_Shaft_eff"
        Me.lb_Shaft_eff.Size = New System.Drawing.Size(81, 13)
        Me.lb_Shaft_eff.TabIndex = 1
        Me.lb_Shaft_eff.Text = "Shaft Efficiency"
        '
        'lb_Lift_acc
        '
        Me.lb_Lift_acc.AutoSize = True
        Me.lb_Lift_acc.Location = New System.Drawing.Point(6, 23)
        Me.lb_Lift_acc.Name = "lb_Lift_acc"
        Me.lb_Lift_acc.Size = New System.Drawing.Size(83, 13)
        Me.lb_Lift_acc.TabIndex = 1
        Me.lb_Lift_acc.Text = "Lift Acceleration"
        '
        'Results_group
        '
        Me.Results_group.Controls.Add(Me.lb_eff_class)
        Me.Results_group.Controls.Add(Me.lb_Energy_year)
        Me.Results_group.Controls.Add(Me.lb_kWh)
        Me.Results_group.Controls.Add(Me.t_energy_year)
        Me.Results_group.Controls.Add(Me.lb_travel_class)
        Me.Results_group.Controls.Add(Me.lb_travel_demand)
        Me.Results_group.Controls.Add(Me.t_travel_class)
        Me.Results_group.Controls.Add(Me.lb_spec)
        Me.Results_group.Controls.Add(Me.t_travel_demand)
        Me.Results_group.Controls.Add(Me.lb_usage)
        Me.Results_group.Controls.Add(Me.t_usage)
        Me.Results_group.Controls.Add(Me.t_stby_class)
        Me.Results_group.Controls.Add(Me.lb_stby_class)
        Me.Results_group.Controls.Add(Me.lb_eff_results)
        Me.Results_group.Controls.Add(Me.t_stby_demand)
        Me.Results_group.Controls.Add(Me.lb_W_50)
        Me.Results_group.Controls.Add(Me.lb_stby_demand)
        Me.Results_group.Controls.Add(Me.p_draw)
        Me.Results_group.Controls.Add(Me.p_fixed)
        Me.Results_group.Location = New System.Drawing.Point(979, 83)
        Me.Results_group.Name = "Results_group"
        Me.Results_group.Size = New System.Drawing.Size(298, 455)
        Me.Results_group.TabIndex = 1011
        Me.Results_group.TabStop = False
        Me.Results_group.Text = "Results"
        '
        'lb_eff_class
        '
        Me.lb_eff_class.AccessibleDescription = ""
        Me.lb_eff_class.AutoSize = True
        Me.lb_eff_class.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_eff_class.Location = New System.Drawing.Point(15, 184)
        Me.lb_eff_class.Name = "lb_eff_class"
        Me.lb_eff_class.Size = New System.Drawing.Size(145, 16)
        Me.lb_eff_class.TabIndex = 13
        Me.lb_eff_class.Text = "Energy efficiency class"
        '
        'lb_Energy_year
        '
        Me.lb_Energy_year.AutoSize = True
        Me.lb_Energy_year.Location = New System.Drawing.Point(15, 159)
        Me.lb_Energy_year.Name = "lb_Energy_year"
        Me.lb_Energy_year.Size = New System.Drawing.Size(134, 13)
        Me.lb_Energy_year.TabIndex = 2
        Me.lb_Energy_year.Text = "Yearly energy consumption"
        '
        'lb_kWh
        '
        Me.lb_kWh.AutoSize = True
        Me.lb_kWh.Location = New System.Drawing.Point(233, 159)
        Me.lb_kWh.Name = "lb_kWh"
        Me.lb_kWh.Size = New System.Drawing.Size(30, 13)
        Me.lb_kWh.TabIndex = 3
        Me.lb_kWh.Text = "kWh"
        '
        't_energy_year
        '
        Me.t_energy_year.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_energy_year.Location = New System.Drawing.Point(151, 156)
        Me.t_energy_year.Name = "t_energy_year"
        Me.t_energy_year.Size = New System.Drawing.Size(78, 20)
        Me.t_energy_year.TabIndex = 4
        Me.t_energy_year.TabStop = False
        '
        'lb_travel_class
        '
        Me.lb_travel_class.AutoSize = True
        Me.lb_travel_class.Location = New System.Drawing.Point(15, 130)
        Me.lb_travel_class.Name = "lb_travel_class"
        Me.lb_travel_class.Size = New System.Drawing.Size(114, 13)
        Me.lb_travel_class.TabIndex = 15
        Me.lb_travel_class.Text = "Energy demand Travel"
        '
        'lb_travel_demand
        '
        Me.lb_travel_demand.AutoSize = True
        Me.lb_travel_demand.Location = New System.Drawing.Point(15, 110)
        Me.lb_travel_demand.Name = "lb_travel_demand"
        Me.lb_travel_demand.Size = New System.Drawing.Size(115, 13)
        Me.lb_travel_demand.TabIndex = 2
        Me.lb_travel_demand.Text = "Specific travel demand"
        '
        't_travel_class
        '
        Me.t_travel_class.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_travel_class.Location = New System.Drawing.Point(151, 127)
        Me.t_travel_class.Name = "t_travel_class"
        Me.t_travel_class.Size = New System.Drawing.Size(78, 20)
        Me.t_travel_class.TabIndex = 16
        Me.t_travel_class.TabStop = False
        '
        'lb_spec
        '
        Me.lb_spec.AutoSize = True
        Me.lb_spec.Location = New System.Drawing.Point(234, 110)
        Me.lb_spec.Name = "lb_spec"
        Me.lb_spec.Size = New System.Drawing.Size(60, 13)
        Me.lb_spec.TabIndex = 3
        Me.lb_spec.Text = "mWh/kg m"
        '
        't_travel_demand
        '
        Me.t_travel_demand.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_travel_demand.Location = New System.Drawing.Point(151, 107)
        Me.t_travel_demand.Name = "t_travel_demand"
        Me.t_travel_demand.Size = New System.Drawing.Size(78, 20)
        Me.t_travel_demand.TabIndex = 4
        Me.t_travel_demand.TabStop = False
        '
        'lb_usage
        '
        Me.lb_usage.AutoSize = True
        Me.lb_usage.Location = New System.Drawing.Point(15, 44)
        Me.lb_usage.Name = "lb_usage"
        Me.lb_usage.Size = New System.Drawing.Size(82, 13)
        Me.lb_usage.TabIndex = 2
        Me.lb_usage.Text = "Usage category"
        '
        't_usage
        '
        Me.t_usage.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_usage.Location = New System.Drawing.Point(151, 41)
        Me.t_usage.Name = "t_usage"
        Me.t_usage.Size = New System.Drawing.Size(78, 20)
        Me.t_usage.TabIndex = 4
        Me.t_usage.TabStop = False
        '
        't_stby_class
        '
        Me.t_stby_class.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_stby_class.Location = New System.Drawing.Point(151, 81)
        Me.t_stby_class.Name = "t_stby_class"
        Me.t_stby_class.Size = New System.Drawing.Size(78, 20)
        Me.t_stby_class.TabIndex = 16
        Me.t_stby_class.TabStop = False
        '
        'lb_stby_class
        '
        Me.lb_stby_class.AutoSize = True
        Me.lb_stby_class.Location = New System.Drawing.Point(15, 84)
        Me.lb_stby_class.Name = "lb_stby_class"
        Me.lb_stby_class.Size = New System.Drawing.Size(126, 13)
        Me.lb_stby_class.TabIndex = 15
        Me.lb_stby_class.Text = "Energy demand Stand-by"
        '
        'lb_eff_results
        '
        Me.lb_eff_results.AccessibleDescription = ""
        Me.lb_eff_results.AutoSize = True
        Me.lb_eff_results.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_eff_results.Location = New System.Drawing.Point(15, 16)
        Me.lb_eff_results.Name = "lb_eff_results"
        Me.lb_eff_results.Size = New System.Drawing.Size(150, 16)
        Me.lb_eff_results.TabIndex = 13
        Me.lb_eff_results.Text = "Efficiency Class Results"
        '
        't_stby_demand
        '
        Me.t_stby_demand.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_stby_demand.Location = New System.Drawing.Point(151, 61)
        Me.t_stby_demand.Name = "t_stby_demand"
        Me.t_stby_demand.Size = New System.Drawing.Size(78, 20)
        Me.t_stby_demand.TabIndex = 4
        Me.t_stby_demand.TabStop = False
        '
        'lb_W_50
        '
        Me.lb_W_50.AutoSize = True
        Me.lb_W_50.Location = New System.Drawing.Point(233, 64)
        Me.lb_W_50.Name = "lb_W_50"
        Me.lb_W_50.Size = New System.Drawing.Size(18, 13)
        Me.lb_W_50.TabIndex = 3
        Me.lb_W_50.Text = "W"
        '
        'lb_stby_demand
        '
        Me.lb_stby_demand.AutoSize = True
        Me.lb_stby_demand.Location = New System.Drawing.Point(15, 64)
        Me.lb_stby_demand.Name = "lb_stby_demand"
        Me.lb_stby_demand.Size = New System.Drawing.Size(87, 13)
        Me.lb_stby_demand.TabIndex = 2
        Me.lb_stby_demand.Text = "Standby demand"
        '
        'p_draw
        '
        Me.p_draw.Location = New System.Drawing.Point(230, 201)
        Me.p_draw.Name = "p_draw"
        Me.p_draw.Size = New System.Drawing.Size(67, 246)
        Me.p_draw.TabIndex = 1
        Me.p_draw.TabStop = False
        '
        'p_fixed
        '
        Me.p_fixed.Image = CType(resources.GetObject("p_fixed.Image"), System.Drawing.Image)
        Me.p_fixed.Location = New System.Drawing.Point(6, 201)
        Me.p_fixed.Name = "p_fixed"
        Me.p_fixed.Size = New System.Drawing.Size(223, 246)
        Me.p_fixed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.p_fixed.TabIndex = 0
        Me.p_fixed.TabStop = False
        '
        'bt_calculate
        '
        Me.bt_calculate.Location = New System.Drawing.Point(979, 543)
        Me.bt_calculate.Name = "bt_calculate"
        Me.bt_calculate.Size = New System.Drawing.Size(298, 59)
        Me.bt_calculate.TabIndex = 38
        Me.bt_calculate.Text = "Calculate"
        Me.bt_calculate.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(1026, 13)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 39
        Me.TextBox1.Visible = False
        '
        'Green_timer
        '
        Me.Green_timer.Interval = 1000
        '
        'EFF_form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1289, 629)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.bt_calculate)
        Me.Controls.Add(Me.Results_group)
        Me.Controls.Add(Me.group_Energy)
        Me.Controls.Add(Me.Usage_group)
        Me.Controls.Add(Me.External_group)
        Me.Controls.Add(Me.Inv_group)
        Me.Controls.Add(Me.project_group)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EFF_form"
        Me.Text = " "
        Me.project_group.ResumeLayout(False)
        Me.project_group.PerformLayout()
        Me.External_group.ResumeLayout(False)
        Me.External_group.PerformLayout()
        Me.Inv_group.ResumeLayout(False)
        Me.Inv_group.PerformLayout()
        Me.Usage_group.ResumeLayout(False)
        Me.Usage_group.PerformLayout()
        Me.group_Energy.ResumeLayout(False)
        Me.group_method.ResumeLayout(False)
        Me.group_method.PerformLayout()
        Me.Measured_group.ResumeLayout(False)
        Me.Measured_group.PerformLayout()
        Me.Gear_group.ResumeLayout(False)
        Me.Gear_group.PerformLayout()
        Me.weight_group.ResumeLayout(False)
        Me.weight_group.PerformLayout()
        Me.Motor_group.ResumeLayout(False)
        Me.Motor_group.PerformLayout()
        Me.Lift_Char_group.ResumeLayout(False)
        Me.Lift_Char_group.PerformLayout()
        Me.Results_group.ResumeLayout(False)
        Me.Results_group.PerformLayout()
        CType(Me.p_draw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.p_fixed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents project_group As System.Windows.Forms.GroupBox
    Friend WithEvents lb_model As System.Windows.Forms.Label
    Friend WithEvents lb_address As System.Windows.Forms.Label
    Friend WithEvents lb_manufacturer As System.Windows.Forms.Label
    Friend WithEvents External_group As System.Windows.Forms.GroupBox
    Friend WithEvents lb_full As System.Windows.Forms.Label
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
    Friend WithEvents lb_stby_losses As System.Windows.Forms.Label
    Friend WithEvents lb_W_20 As System.Windows.Forms.Label
    Friend WithEvents lb_full_losses As System.Windows.Forms.Label
    Friend WithEvents lb_W_21 As System.Windows.Forms.Label
    Friend WithEvents Inv_group As System.Windows.Forms.GroupBox
    Friend WithEvents Usage_group As System.Windows.Forms.GroupBox
    Friend WithEvents lb_lift_sp As System.Windows.Forms.Label
    Friend WithEvents lb_shaft_heigh As System.Windows.Forms.Label
    Friend WithEvents lb_m As System.Windows.Forms.Label
    Friend WithEvents lb_m_per_s As System.Windows.Forms.Label
    Friend WithEvents lb_kg As System.Windows.Forms.Label
    Friend WithEvents lb_car_cap As System.Windows.Forms.Label
    Friend WithEvents lb_trips As System.Windows.Forms.Label
    Friend WithEvents lb_average_trip As System.Windows.Forms.Label
    Friend WithEvents lb_days As System.Windows.Forms.Label
    Friend WithEvents group_Energy As System.Windows.Forms.GroupBox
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
    Friend WithEvents lb_ropes_comp As System.Windows.Forms.Label
    Friend WithEvents lb_diam_ropes As System.Windows.Forms.Label
    Friend WithEvents lb_kg_2 As System.Windows.Forms.Label
    Friend WithEvents lb_Numer_ropes As System.Windows.Forms.Label
    Friend WithEvents lb_Car_weight As System.Windows.Forms.Label
    Friend WithEvents lb_mm As System.Windows.Forms.Label
    Friend WithEvents lb_perc_2 As System.Windows.Forms.Label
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
    Friend WithEvents Lift_Char_group As System.Windows.Forms.GroupBox
    Friend WithEvents lb_acc As System.Windows.Forms.Label
    Friend WithEvents lb_roping As System.Windows.Forms.Label
    Friend WithEvents lb_Shaft_eff As System.Windows.Forms.Label
    Friend WithEvents lb_Lift_acc As System.Windows.Forms.Label
    Friend WithEvents Measured_group As System.Windows.Forms.GroupBox
    Friend WithEvents lb_nl_trip_energy As System.Windows.Forms.Label
    Friend WithEvents group_method As System.Windows.Forms.GroupBox
    Friend WithEvents lb_working_days As System.Windows.Forms.Label
    Friend WithEvents Results_group As System.Windows.Forms.GroupBox
    Friend WithEvents bt_calculate As System.Windows.Forms.Button
    Friend WithEvents p_fixed As System.Windows.Forms.PictureBox
    Friend WithEvents p_draw As System.Windows.Forms.PictureBox
    Friend WithEvents lb_A_20 As System.Windows.Forms.Label
    Friend WithEvents lb_Full_current As System.Windows.Forms.Label
    Friend WithEvents lb_25_trip_energy As System.Windows.Forms.Label
    Friend WithEvents lb_kWh_2 As System.Windows.Forms.Label
    Friend WithEvents lb_75_energy As System.Windows.Forms.Label
    Friend WithEvents lb_50_energy As System.Windows.Forms.Label
    Friend WithEvents lb_kWh_4 As System.Windows.Forms.Label
    Friend WithEvents lb_kWh_3 As System.Windows.Forms.Label
    Friend WithEvents lb_perc As System.Windows.Forms.Label
    Friend WithEvents lb_Weight_comp As System.Windows.Forms.Label
    Friend WithEvents lb_s_99 As System.Windows.Forms.Label
    Friend WithEvents t_stby_demand As System.Windows.Forms.TextBox
    Friend WithEvents lb_W_50 As System.Windows.Forms.Label
    Friend WithEvents lb_stby_demand As System.Windows.Forms.Label
    Friend WithEvents lb_eff_results As System.Windows.Forms.Label
    Friend WithEvents t_stby_class As System.Windows.Forms.TextBox
    Friend WithEvents lb_stby_class As System.Windows.Forms.Label
    Friend WithEvents lb_usage As System.Windows.Forms.Label
    Friend WithEvents t_usage As System.Windows.Forms.TextBox
    Friend WithEvents lb_eff_class As System.Windows.Forms.Label
    Friend WithEvents lb_Energy_year As System.Windows.Forms.Label
    Friend WithEvents lb_kWh As System.Windows.Forms.Label
    Friend WithEvents t_energy_year As System.Windows.Forms.TextBox
    Friend WithEvents lb_travel_class As System.Windows.Forms.Label
    Friend WithEvents lb_travel_demand As System.Windows.Forms.Label
    Friend WithEvents t_travel_class As System.Windows.Forms.TextBox
    Friend WithEvents lb_spec As System.Windows.Forms.Label
    Friend WithEvents t_travel_demand As System.Windows.Forms.TextBox
    Friend WithEvents lb_kWh_1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents lb_meas_distance As System.Windows.Forms.Label
    Friend WithEvents lb_m10 As System.Windows.Forms.Label
    Friend WithEvents lb_date As System.Windows.Forms.Label
    Friend WithEvents lb_city As System.Windows.Forms.Label
    Friend WithEvents lb_type As System.Windows.Forms.Label
    Public WithEvents PrintDoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents lb_Stby As System.Windows.Forms.Label
    Public WithEvents t_date As System.Windows.Forms.DateTimePicker
    Public WithEvents t_model As System.Windows.Forms.TextBox
    Public WithEvents t_address As System.Windows.Forms.TextBox
    Public WithEvents t_manufacturer As System.Windows.Forms.TextBox
    Public WithEvents t_active_op As System.Windows.Forms.TextBox
    Public WithEvents t_brake_op As System.Windows.Forms.TextBox
    Public WithEvents t_controller_op As System.Windows.Forms.TextBox
    Public WithEvents t_door_drives_op As System.Windows.Forms.TextBox
    Public WithEvents t_light_op As System.Windows.Forms.TextBox
    Public WithEvents t_stby_losses As System.Windows.Forms.TextBox
    Public WithEvents t_full_losses As System.Windows.Forms.TextBox
    Public WithEvents cb_Inv As System.Windows.Forms.ComboBox
    Public WithEvents t_Shaft_height As System.Windows.Forms.TextBox
    Public WithEvents t_Lift_Speed As System.Windows.Forms.TextBox
    Public WithEvents t_Car_Cap As System.Windows.Forms.TextBox
    Public WithEvents t_trips As System.Windows.Forms.TextBox
    Public WithEvents t_average_trip As System.Windows.Forms.TextBox
    Public WithEvents check_gearless As System.Windows.Forms.CheckBox
    Public WithEvents t_gear_car As System.Windows.Forms.TextBox
    Public WithEvents t_Sheave_inertia As System.Windows.Forms.TextBox
    Public WithEvents t_Gear_eff As System.Windows.Forms.TextBox
    Public WithEvents t_Gear_motor As System.Windows.Forms.TextBox
    Public WithEvents t_Sheave_diam As System.Windows.Forms.TextBox
    Public WithEvents t_gear_inertia As System.Windows.Forms.TextBox
    Public WithEvents cb_Diam_ropes As System.Windows.Forms.ComboBox
    Public WithEvents t_Ropes_comp As System.Windows.Forms.TextBox
    Public WithEvents t_Number_ropes As System.Windows.Forms.TextBox
    Public WithEvents t_Car_weight As System.Windows.Forms.TextBox
    Public WithEvents Op_PMSM As System.Windows.Forms.RadioButton
    Public WithEvents Op_IM As System.Windows.Forms.RadioButton
    Public WithEvents t_Motor_Cos_phi As System.Windows.Forms.TextBox
    Public WithEvents t_Motor_Eff As System.Windows.Forms.TextBox
    Public WithEvents t_Motor_Volt As System.Windows.Forms.TextBox
    Public WithEvents t_Motor_speed As System.Windows.Forms.TextBox
    Public WithEvents t_Motor_Amp As System.Windows.Forms.TextBox
    Public WithEvents t_Motor_inertia As System.Windows.Forms.TextBox
    Public WithEvents t_Motor_Cap As System.Windows.Forms.TextBox
    Public WithEvents cb_roping As System.Windows.Forms.ComboBox
    Public WithEvents t_Shaft_eff As System.Windows.Forms.TextBox
    Public WithEvents t_Lift_acc As System.Windows.Forms.TextBox
    Public WithEvents t_nl_Energy As System.Windows.Forms.TextBox
    Public WithEvents rb_calculated As System.Windows.Forms.RadioButton
    Public WithEvents rb_Measured As System.Windows.Forms.RadioButton
    Public WithEvents t_working_days As System.Windows.Forms.TextBox
    Public WithEvents ch_OFF As System.Windows.Forms.CheckBox
    Public WithEvents t_full_current As System.Windows.Forms.TextBox
    Public WithEvents rb_spectrum As System.Windows.Forms.RadioButton
    Public WithEvents rb_no_load As System.Windows.Forms.RadioButton
    Public WithEvents t_25_energy As System.Windows.Forms.TextBox
    Public WithEvents t_75_energy As System.Windows.Forms.TextBox
    Public WithEvents t_50_energy As System.Windows.Forms.TextBox
    Public WithEvents t_weight_comp As System.Windows.Forms.TextBox
    Public WithEvents ch_Auto As System.Windows.Forms.CheckBox
    Public WithEvents t_meas_distance As System.Windows.Forms.TextBox
    Public WithEvents t_city As System.Windows.Forms.TextBox
    Public WithEvents t_type As System.Windows.Forms.TextBox
    Public WithEvents t_Active_ext As System.Windows.Forms.TextBox
    Public WithEvents t_brake As System.Windows.Forms.TextBox
    Public WithEvents t_controller As System.Windows.Forms.TextBox
    Public WithEvents t_door_drives As System.Windows.Forms.TextBox
End Class
