Partial Class UPS_form
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UPS_form))
        Me.Project_group = New System.Windows.Forms.GroupBox()
        Me.t_date = New System.Windows.Forms.DateTimePicker()
        Me.lb_customer = New System.Windows.Forms.Label()
        Me.t_project = New System.Windows.Forms.TextBox()
        Me.t_customer = New System.Windows.Forms.TextBox()
        Me.t_comments = New System.Windows.Forms.TextBox()
        Me.lb_comments = New System.Windows.Forms.Label()
        Me.lb_project = New System.Windows.Forms.Label()
        Me.External_group = New System.Windows.Forms.GroupBox()
        Me.bt_NO_Ext = New System.Windows.Forms.Button()
        Me.lb_VA_1 = New System.Windows.Forms.Label()
        Me.lb_W_5 = New System.Windows.Forms.Label()
        Me.lb_W_4 = New System.Windows.Forms.Label()
        Me.t_total_ext = New System.Windows.Forms.TextBox()
        Me.lb_total_ext = New System.Windows.Forms.Label()
        Me.t_ext_cos = New System.Windows.Forms.TextBox()
        Me.lb_ext_cos = New System.Windows.Forms.Label()
        Me.t_Active_ext = New System.Windows.Forms.TextBox()
        Me.lb_Active_ext = New System.Windows.Forms.Label()
        Me.t_brake = New System.Windows.Forms.TextBox()
        Me.t_controller = New System.Windows.Forms.TextBox()
        Me.t_door_drives = New System.Windows.Forms.TextBox()
        Me.t_light = New System.Windows.Forms.TextBox()
        Me.lb_W_2 = New System.Windows.Forms.Label()
        Me.lb_brake = New System.Windows.Forms.Label()
        Me.lb_controller = New System.Windows.Forms.Label()
        Me.lb_W_3 = New System.Windows.Forms.Label()
        Me.lb_w_1 = New System.Windows.Forms.Label()
        Me.lb_door_drives = New System.Windows.Forms.Label()
        Me.lb_light = New System.Windows.Forms.Label()
        Me.Mech_group = New System.Windows.Forms.GroupBox()
        Me.lb_perc_10 = New System.Windows.Forms.Label()
        Me.lb_perc_11 = New System.Windows.Forms.Label()
        Me.lb_kg_15 = New System.Windows.Forms.Label()
        Me.lb_kg_14 = New System.Windows.Forms.Label()
        Me.t_gear_eff = New System.Windows.Forms.TextBox()
        Me.lb_gear_eff = New System.Windows.Forms.Label()
        Me.t_shaft_eff = New System.Windows.Forms.TextBox()
        Me.lb_shaft_eff = New System.Windows.Forms.Label()
        Me.t_load_move = New System.Windows.Forms.TextBox()
        Me.lb_load_move = New System.Windows.Forms.Label()
        Me.t_counter_mass = New System.Windows.Forms.TextBox()
        Me.t_car_mass = New System.Windows.Forms.TextBox()
        Me.t_rope_mass = New System.Windows.Forms.TextBox()
        Me.t_load_mass = New System.Windows.Forms.TextBox()
        Me.lb_kg_11 = New System.Windows.Forms.Label()
        Me.lb_counter_mass = New System.Windows.Forms.Label()
        Me.lb_car_mass = New System.Windows.Forms.Label()
        Me.lb_kg_12 = New System.Windows.Forms.Label()
        Me.lb_kg_10 = New System.Windows.Forms.Label()
        Me.lb_rope_mass = New System.Windows.Forms.Label()
        Me.lb_Load_mass = New System.Windows.Forms.Label()
        Me.Inv_group = New System.Windows.Forms.GroupBox()
        Me.cb_series = New System.Windows.Forms.ComboBox()
        Me.lb_series = New System.Windows.Forms.Label()
        Me.cb_Inv = New System.Windows.Forms.ComboBox()
        Me.lb_A_20 = New System.Windows.Forms.Label()
        Me.lb_W_21 = New System.Windows.Forms.Label()
        Me.t_full_current = New System.Windows.Forms.TextBox()
        Me.lb_Full_current = New System.Windows.Forms.Label()
        Me.t_full_losses = New System.Windows.Forms.TextBox()
        Me.t_stby_losses = New System.Windows.Forms.TextBox()
        Me.lb_full_losses = New System.Windows.Forms.Label()
        Me.lb_W_20 = New System.Windows.Forms.Label()
        Me.lb_stby_losses = New System.Windows.Forms.Label()
        Me.Motor_group = New System.Windows.Forms.GroupBox()
        Me.bt_saved_button = New System.Windows.Forms.Button()
        Me.t_motor_PF = New System.Windows.Forms.TextBox()
        Me.t_motor_current = New System.Windows.Forms.TextBox()
        Me.t_motor_eff = New System.Windows.Forms.TextBox()
        Me.t_Motor_power = New System.Windows.Forms.TextBox()
        Me.lb_A_30 = New System.Windows.Forms.Label()
        Me.lb_motor_PF = New System.Windows.Forms.Label()
        Me.lb_motor_current = New System.Windows.Forms.Label()
        Me.lb_perc_30 = New System.Windows.Forms.Label()
        Me.lb_W_30 = New System.Windows.Forms.Label()
        Me.lb_motor_eff = New System.Windows.Forms.Label()
        Me.lb_motor_power = New System.Windows.Forms.Label()
        Me.Time_group = New System.Windows.Forms.GroupBox()
        Me.lb_emcy_speed = New System.Windows.Forms.Label()
        Me.lb_perc_20 = New System.Windows.Forms.Label()
        Me.t_emcy_speed = New System.Windows.Forms.TextBox()
        Me.t_ON_time = New System.Windows.Forms.TextBox()
        Me.t_floor_level = New System.Windows.Forms.TextBox()
        Me.t_speed = New System.Windows.Forms.TextBox()
        Me.lb_s_40 = New System.Windows.Forms.Label()
        Me.lb_ON_time = New System.Windows.Forms.Label()
        Me.lb_m_40 = New System.Windows.Forms.Label()
        Me.lb_mps_40 = New System.Windows.Forms.Label()
        Me.lb_floor_level = New System.Windows.Forms.Label()
        Me.lb_Nominal_speed = New System.Windows.Forms.Label()
        Me.UPS_group = New System.Windows.Forms.GroupBox()
        Me.t_Max_CF = New System.Windows.Forms.TextBox()
        Me.t_Overload = New System.Windows.Forms.TextBox()
        Me.lb_1 = New System.Windows.Forms.Label()
        Me.lb_perc_50 = New System.Windows.Forms.Label()
        Me.lb_max_CF = New System.Windows.Forms.Label()
        Me.lb_Overload = New System.Windows.Forms.Label()
        Me.Results_group = New System.Windows.Forms.GroupBox()
        Me.lb_W_10 = New System.Windows.Forms.Label()
        Me.t_hoisting_W = New System.Windows.Forms.TextBox()
        Me.lb_hoisting_W = New System.Windows.Forms.Label()
        Me.lb_W_60 = New System.Windows.Forms.Label()
        Me.t_DC_React = New System.Windows.Forms.TextBox()
        Me.lb_DC_React = New System.Windows.Forms.Label()
        Me.ch_Reactor = New System.Windows.Forms.CheckBox()
        Me.ch_In_Load = New System.Windows.Forms.CheckBox()
        Me.lb_UPS_size = New System.Windows.Forms.Label()
        Me.t_UPS_total = New System.Windows.Forms.TextBox()
        Me.lb_VA_52 = New System.Windows.Forms.Label()
        Me.lb_UPS_total = New System.Windows.Forms.Label()
        Me.t_Min_power = New System.Windows.Forms.TextBox()
        Me.lb_VA_50 = New System.Windows.Forms.Label()
        Me.lb_Min_total_power = New System.Windows.Forms.Label()
        Me.lb_drive_power = New System.Windows.Forms.Label()
        Me.lb_VA_51 = New System.Windows.Forms.Label()
        Me.lb_perc_60 = New System.Windows.Forms.Label()
        Me.t_total_power = New System.Windows.Forms.TextBox()
        Me.lb_drive_total = New System.Windows.Forms.Label()
        Me.t_Crest = New System.Windows.Forms.TextBox()
        Me.lb_crest = New System.Windows.Forms.Label()
        Me.t_Uk = New System.Windows.Forms.TextBox()
        Me.t_internal_L = New System.Windows.Forms.TextBox()
        Me.t_Drive_Active = New System.Windows.Forms.TextBox()
        Me.lb_mH_50 = New System.Windows.Forms.Label()
        Me.lb_total_uk = New System.Windows.Forms.Label()
        Me.lb_Internal_inductance = New System.Windows.Forms.Label()
        Me.lb_mH_51 = New System.Windows.Forms.Label()
        Me.lb_act_Power = New System.Windows.Forms.Label()
        Me.lb_Power_Calc = New System.Windows.Forms.Label()
        Me.lb_W_53 = New System.Windows.Forms.Label()
        Me.lb_W_52 = New System.Windows.Forms.Label()
        Me.lb_W_51 = New System.Windows.Forms.Label()
        Me.t_inv_losses = New System.Windows.Forms.TextBox()
        Me.lb_Inv_Losses = New System.Windows.Forms.Label()
        Me.t_Motor_losses = New System.Windows.Forms.TextBox()
        Me.lb_Motor_losses = New System.Windows.Forms.Label()
        Me.t_Gear_losses = New System.Windows.Forms.TextBox()
        Me.t_Hoisting_curr = New System.Windows.Forms.TextBox()
        Me.t_Mec_power = New System.Windows.Forms.TextBox()
        Me.lb_A_50 = New System.Windows.Forms.Label()
        Me.lb_Gear_losses = New System.Windows.Forms.Label()
        Me.lb_Hoisting_cur = New System.Windows.Forms.Label()
        Me.lb_W_50 = New System.Windows.Forms.Label()
        Me.lb_Mec_power = New System.Windows.Forms.Label()
        Me.bt_Calculate = New System.Windows.Forms.Button()
        Me.PrintDoc = New System.Drawing.Printing.PrintDocument()
        Me.red_timer = New System.Windows.Forms.Timer(Me.components)
        Me.Project_group.SuspendLayout()
        Me.External_group.SuspendLayout()
        Me.Mech_group.SuspendLayout()
        Me.Inv_group.SuspendLayout()
        Me.Motor_group.SuspendLayout()
        Me.Time_group.SuspendLayout()
        Me.UPS_group.SuspendLayout()
        Me.Results_group.SuspendLayout()
        Me.SuspendLayout()
        'Project_group
        Me.Project_group.Controls.Add(Me.t_date)
        Me.Project_group.Controls.Add(Me.lb_customer)
        Me.Project_group.Controls.Add(Me.t_project)
        Me.Project_group.Controls.Add(Me.t_customer)
        Me.Project_group.Controls.Add(Me.t_comments)
        Me.Project_group.Controls.Add(Me.lb_comments)
        Me.Project_group.Controls.Add(Me.lb_project)
        Me.Project_group.Location = New System.Drawing.Point(12, 12)
        Me.Project_group.Name = "Project_group"
        Me.Project_group.Size = New System.Drawing.Size(909, 73)
        Me.Project_group.TabIndex = 1000
        Me.Project_group.TabStop = False
        Me.Project_group.Text = "Project Information"
        't_date
        Me.t_date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.t_date.Location = New System.Drawing.Point(790, 22)
        Me.t_date.Name = "t_date"
        Me.t_date.Size = New System.Drawing.Size(108, 20)
        Me.t_date.TabIndex = 3
        'lb_customer
        Me.lb_customer.AutoSize = True
        Me.lb_customer.Location = New System.Drawing.Point(409, 25)
        Me.lb_customer.Name = "lb_customer"
        Me.lb_customer.Size = New System.Drawing.Size(51, 13)
        Me.lb_customer.TabIndex = 15
        Me.lb_customer.Text = "Customer"
        't_project
        Me.t_project.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_project.Location = New System.Drawing.Point(88, 22)
        Me.t_project.Name = "t_project"
        Me.t_project.Size = New System.Drawing.Size(305, 20)
        Me.t_project.TabIndex = 1
        't_customer
        Me.t_customer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_customer.Location = New System.Drawing.Point(487, 22)
        Me.t_customer.Name = "t_customer"
        Me.t_customer.Size = New System.Drawing.Size(253, 20)
        Me.t_customer.TabIndex = 2
        't_comments
        Me.t_comments.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_comments.Location = New System.Drawing.Point(88, 44)
        Me.t_comments.Name = "t_comments"
        Me.t_comments.Size = New System.Drawing.Size(811, 20)
        Me.t_comments.TabIndex = 4
        'lb_comments
        Me.lb_comments.AutoSize = True
        Me.lb_comments.Location = New System.Drawing.Point(14, 47)
        Me.lb_comments.Name = "lb_comments"
        Me.lb_comments.Size = New System.Drawing.Size(56, 13)
        Me.lb_comments.TabIndex = 16
        Me.lb_comments.Text = "Comments"
        'lb_project
        Me.lb_project.AutoSize = True
        Me.lb_project.Location = New System.Drawing.Point(14, 25)
        Me.lb_project.Name = "lb_project"
        Me.lb_project.Size = New System.Drawing.Size(40, 13)
        Me.lb_project.TabIndex = 14
        Me.lb_project.Text = "Project"
        'External_group
        Me.External_group.Controls.Add(Me.bt_NO_Ext)
        Me.External_group.Controls.Add(Me.lb_VA_1)
        Me.External_group.Controls.Add(Me.lb_W_5)
        Me.External_group.Controls.Add(Me.lb_W_4)
        Me.External_group.Controls.Add(Me.t_total_ext)
        Me.External_group.Controls.Add(Me.lb_total_ext)
        Me.External_group.Controls.Add(Me.t_ext_cos)
        Me.External_group.Controls.Add(Me.lb_ext_cos)
        Me.External_group.Controls.Add(Me.t_Active_ext)
        Me.External_group.Controls.Add(Me.lb_Active_ext)
        Me.External_group.Controls.Add(Me.t_brake)
        Me.External_group.Controls.Add(Me.t_controller)
        Me.External_group.Controls.Add(Me.t_door_drives)
        Me.External_group.Controls.Add(Me.t_light)
        Me.External_group.Controls.Add(Me.lb_W_2)
        Me.External_group.Controls.Add(Me.lb_brake)
        Me.External_group.Controls.Add(Me.lb_controller)
        Me.External_group.Controls.Add(Me.lb_W_3)
        Me.External_group.Controls.Add(Me.lb_w_1)
        Me.External_group.Controls.Add(Me.lb_door_drives)
        Me.External_group.Controls.Add(Me.lb_light)
        Me.External_group.Location = New System.Drawing.Point(12, 91)
        Me.External_group.Name = "External_group"
        Me.External_group.Size = New System.Drawing.Size(366, 172)
        Me.External_group.TabIndex = 1001
        Me.External_group.TabStop = False
        Me.External_group.Text = "External Consumption"
        'bt_NO_Ext
        Me.bt_NO_Ext.Location = New System.Drawing.Point(286, 62)
        Me.bt_NO_Ext.Name = "bt_NO_Ext"
        Me.bt_NO_Ext.Size = New System.Drawing.Size(57, 57)
        Me.bt_NO_Ext.TabIndex = 12
        Me.bt_NO_Ext.Text = "NO external power"
        Me.bt_NO_Ext.UseVisualStyleBackColor = True
        'lb_VA_1
        Me.lb_VA_1.AutoSize = True
        Me.lb_VA_1.Location = New System.Drawing.Point(248, 146)
        Me.lb_VA_1.Name = "lb_VA_1"
        Me.lb_VA_1.Size = New System.Drawing.Size(21, 13)
        Me.lb_VA_1.TabIndex = 11
        Me.lb_VA_1.Text = "VA"
        'lb_W_5
        Me.lb_W_5.AutoSize = True
        Me.lb_W_5.Location = New System.Drawing.Point(248, 106)
        Me.lb_W_5.Name = "lb_W_5"
        Me.lb_W_5.Size = New System.Drawing.Size(18, 13)
        Me.lb_W_5.TabIndex = 9
        Me.lb_W_5.Text = "W"
        'lb_W_4
        Me.lb_W_4.AutoSize = True
        Me.lb_W_4.Location = New System.Drawing.Point(248, 86)
        Me.lb_W_4.Name = "lb_W_4"
        Me.lb_W_4.Size = New System.Drawing.Size(18, 13)
        Me.lb_W_4.TabIndex = 8
        Me.lb_W_4.Text = "W"
        't_total_ext
        Me.t_total_ext.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_total_ext.Location = New System.Drawing.Point(142, 143)
        Me.t_total_ext.Name = "t_total_ext"
        Me.t_total_ext.ReadOnly = True
        Me.t_total_ext.Size = New System.Drawing.Size(100, 20)
        Me.t_total_ext.TabIndex = 7
        Me.t_total_ext.TabStop = False
        Me.t_total_ext.Text = "1225"
        'lb_total_ext
        Me.lb_total_ext.AutoSize = True
        Me.lb_total_ext.Location = New System.Drawing.Point(6, 146)
        Me.lb_total_ext.Name = "lb_total_ext"
        Me.lb_total_ext.Size = New System.Drawing.Size(103, 13)
        Me.lb_total_ext.TabIndex = 6
        Me.lb_total_ext.Text = "Total power external"
        't_ext_cos
        Me.t_ext_cos.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_ext_cos.Location = New System.Drawing.Point(142, 123)
        Me.t_ext_cos.MaxLength = 12
        Me.t_ext_cos.Name = "t_ext_cos"
        Me.t_ext_cos.Size = New System.Drawing.Size(100, 20)
        Me.t_ext_cos.TabIndex = 9
        Me.t_ext_cos.Text = "0.8"
        'lb_ext_cos
        Me.lb_ext_cos.AutoSize = True
        Me.lb_ext_cos.Location = New System.Drawing.Point(6, 126)
        Me.lb_ext_cos.Name = "lb_ext_cos"
        Me.lb_ext_cos.Size = New System.Drawing.Size(41, 13)
        Me.lb_ext_cos.TabIndex = 5
        Me.lb_ext_cos.Text = "cos phi"
        't_Active_ext
        Me.t_Active_ext.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Active_ext.Location = New System.Drawing.Point(142, 103)
        Me.t_Active_ext.Name = "t_Active_ext"
        Me.t_Active_ext.ReadOnly = True
        Me.t_Active_ext.Size = New System.Drawing.Size(100, 20)
        Me.t_Active_ext.TabIndex = 3
        Me.t_Active_ext.TabStop = False
        Me.t_Active_ext.Text = "980"
        'lb_Active_ext
        Me.lb_Active_ext.AutoSize = True
        Me.lb_Active_ext.Location = New System.Drawing.Point(6, 106)
        Me.lb_Active_ext.Name = "lb_Active_ext"
        Me.lb_Active_ext.Size = New System.Drawing.Size(110, 13)
        Me.lb_Active_ext.TabIndex = 2
        Me.lb_Active_ext.Text = "Active Power external"
        't_brake
        Me.t_brake.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_brake.Location = New System.Drawing.Point(142, 83)
        Me.t_brake.MaxLength = 12
        Me.t_brake.Name = "t_brake"
        Me.t_brake.Size = New System.Drawing.Size(100, 20)
        Me.t_brake.TabIndex = 8
        Me.t_brake.Text = "200"
        't_controller
        Me.t_controller.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_controller.Location = New System.Drawing.Point(142, 43)
        Me.t_controller.MaxLength = 12
        Me.t_controller.Name = "t_controller"
        Me.t_controller.Size = New System.Drawing.Size(100, 20)
        Me.t_controller.TabIndex = 6
        Me.t_controller.Text = "230"
        't_door_drives
        Me.t_door_drives.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_door_drives.Location = New System.Drawing.Point(142, 63)
        Me.t_door_drives.MaxLength = 12
        Me.t_door_drives.Name = "t_door_drives"
        Me.t_door_drives.Size = New System.Drawing.Size(100, 20)
        Me.t_door_drives.TabIndex = 7
        Me.t_door_drives.Text = "500"
        't_light
        Me.t_light.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_light.Location = New System.Drawing.Point(142, 23)
        Me.t_light.MaxLength = 12
        Me.t_light.Name = "t_light"
        Me.t_light.Size = New System.Drawing.Size(100, 20)
        Me.t_light.TabIndex = 5
        Me.t_light.Text = "50"
        'lb_W_2
        Me.lb_W_2.AutoSize = True
        Me.lb_W_2.Location = New System.Drawing.Point(248, 46)
        Me.lb_W_2.Name = "lb_W_2"
        Me.lb_W_2.Size = New System.Drawing.Size(18, 13)
        Me.lb_W_2.TabIndex = 1
        Me.lb_W_2.Text = "W"
        'lb_brake
        Me.lb_brake.AutoSize = True
        Me.lb_brake.Location = New System.Drawing.Point(6, 86)
        Me.lb_brake.Name = "lb_brake"
        Me.lb_brake.Size = New System.Drawing.Size(70, 13)
        Me.lb_brake.TabIndex = 1
        Me.lb_brake.Text = "Brake Supply"
        'lb_controller
        Me.lb_controller.AutoSize = True
        Me.lb_controller.Location = New System.Drawing.Point(6, 46)
        Me.lb_controller.Name = "lb_controller"
        Me.lb_controller.Size = New System.Drawing.Size(67, 13)
        Me.lb_controller.TabIndex = 1
        Me.lb_controller.Text = "Lift controller"
        'lb_W_3
        Me.lb_W_3.AutoSize = True
        Me.lb_W_3.Location = New System.Drawing.Point(248, 66)
        Me.lb_W_3.Name = "lb_W_3"
        Me.lb_W_3.Size = New System.Drawing.Size(18, 13)
        Me.lb_W_3.TabIndex = 1
        Me.lb_W_3.Text = "W"
        'lb_w_1
        Me.lb_w_1.AutoSize = True
        Me.lb_w_1.Location = New System.Drawing.Point(248, 26)
        Me.lb_w_1.Name = "lb_w_1"
        Me.lb_w_1.Size = New System.Drawing.Size(18, 13)
        Me.lb_w_1.TabIndex = 1
        Me.lb_w_1.Text = "W"
        'lb_door_drives
        Me.lb_door_drives.AutoSize = True
        Me.lb_door_drives.Location = New System.Drawing.Point(6, 66)
        Me.lb_door_drives.Name = "lb_door_drives"
        Me.lb_door_drives.Size = New System.Drawing.Size(61, 13)
        Me.lb_door_drives.TabIndex = 1
        Me.lb_door_drives.Text = "Door drives"
        'lb_light
        Me.lb_light.AccessibleDescription = ""
        Me.lb_light.AutoSize = True
        Me.lb_light.Location = New System.Drawing.Point(6, 26)
        Me.lb_light.Name = "lb_light"
        Me.lb_light.Size = New System.Drawing.Size(30, 13)
        Me.lb_light.TabIndex = 1
        Me.lb_light.Text = "Light"
        'Mech_group
        Me.Mech_group.Controls.Add(Me.lb_perc_10)
        Me.Mech_group.Controls.Add(Me.lb_perc_11)
        Me.Mech_group.Controls.Add(Me.lb_kg_15)
        Me.Mech_group.Controls.Add(Me.lb_kg_14)
        Me.Mech_group.Controls.Add(Me.t_gear_eff)
        Me.Mech_group.Controls.Add(Me.lb_gear_eff)
        Me.Mech_group.Controls.Add(Me.t_shaft_eff)
        Me.Mech_group.Controls.Add(Me.lb_shaft_eff)
        Me.Mech_group.Controls.Add(Me.t_load_move)
        Me.Mech_group.Controls.Add(Me.lb_load_move)
        Me.Mech_group.Controls.Add(Me.t_counter_mass)
        Me.Mech_group.Controls.Add(Me.t_car_mass)
        Me.Mech_group.Controls.Add(Me.t_rope_mass)
        Me.Mech_group.Controls.Add(Me.t_load_mass)
        Me.Mech_group.Controls.Add(Me.lb_kg_11)
        Me.Mech_group.Controls.Add(Me.lb_counter_mass)
        Me.Mech_group.Controls.Add(Me.lb_car_mass)
        Me.Mech_group.Controls.Add(Me.lb_kg_12)
        Me.Mech_group.Controls.Add(Me.lb_kg_10)
        Me.Mech_group.Controls.Add(Me.lb_rope_mass)
        Me.Mech_group.Controls.Add(Me.lb_Load_mass)
        Me.Mech_group.Location = New System.Drawing.Point(12, 269)
        Me.Mech_group.Name = "Mech_group"
        Me.Mech_group.Size = New System.Drawing.Size(366, 176)
        Me.Mech_group.TabIndex = 1002
        Me.Mech_group.TabStop = False
        Me.Mech_group.Text = "Mechanical data"
        'lb_perc_10
        Me.lb_perc_10.AutoSize = True
        Me.lb_perc_10.Location = New System.Drawing.Point(248, 130)
        Me.lb_perc_10.Name = "lb_perc_10"
        Me.lb_perc_10.Size = New System.Drawing.Size(15, 13)
        Me.lb_perc_10.TabIndex = 16
        Me.lb_perc_10.Text = "%"
        'lb_perc_11
        Me.lb_perc_11.AutoSize = True
        Me.lb_perc_11.Location = New System.Drawing.Point(248, 150)
        Me.lb_perc_11.Name = "lb_perc_11"
        Me.lb_perc_11.Size = New System.Drawing.Size(15, 13)
        Me.lb_perc_11.TabIndex = 11
        Me.lb_perc_11.Text = "%"
        'lb_kg_15
        Me.lb_kg_15.AutoSize = True
        Me.lb_kg_15.Location = New System.Drawing.Point(248, 105)
        Me.lb_kg_15.Name = "lb_kg_15"
        Me.lb_kg_15.Size = New System.Drawing.Size(19, 13)
        Me.lb_kg_15.TabIndex = 9
        Me.lb_kg_15.Text = "kg"
        'lb_kg_14
        Me.lb_kg_14.AutoSize = True
        Me.lb_kg_14.Location = New System.Drawing.Point(248, 85)
        Me.lb_kg_14.Name = "lb_kg_14"
        Me.lb_kg_14.Size = New System.Drawing.Size(19, 13)
        Me.lb_kg_14.TabIndex = 8
        Me.lb_kg_14.Text = "kg"
        't_gear_eff
        Me.t_gear_eff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_gear_eff.Location = New System.Drawing.Point(142, 147)
        Me.t_gear_eff.MaxLength = 12
        Me.t_gear_eff.Name = "t_gear_eff"
        Me.t_gear_eff.Size = New System.Drawing.Size(100, 20)
        Me.t_gear_eff.TabIndex = 16
        Me.t_gear_eff.Text = "100"
        'lb_gear_eff
        Me.lb_gear_eff.AutoSize = True
        Me.lb_gear_eff.Location = New System.Drawing.Point(6, 150)
        Me.lb_gear_eff.Name = "lb_gear_eff"
        Me.lb_gear_eff.Size = New System.Drawing.Size(95, 13)
        Me.lb_gear_eff.TabIndex = 6
        Me.lb_gear_eff.Text = "Gearbox efficiency"
        't_shaft_eff
        Me.t_shaft_eff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_shaft_eff.Location = New System.Drawing.Point(142, 127)
        Me.t_shaft_eff.MaxLength = 12
        Me.t_shaft_eff.Name = "t_shaft_eff"
        Me.t_shaft_eff.Size = New System.Drawing.Size(100, 20)
        Me.t_shaft_eff.TabIndex = 15
        Me.t_shaft_eff.Text = "80"
        'lb_shaft_eff
        Me.lb_shaft_eff.AutoSize = True
        Me.lb_shaft_eff.Location = New System.Drawing.Point(6, 130)
        Me.lb_shaft_eff.Name = "lb_shaft_eff"
        Me.lb_shaft_eff.Size = New System.Drawing.Size(80, 13)
        Me.lb_shaft_eff.TabIndex = 5
        Me.lb_shaft_eff.Text = "Shaft efficiency"
        't_load_move
        Me.t_load_move.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_load_move.Location = New System.Drawing.Point(142, 102)
        Me.t_load_move.Name = "t_load_move"
        Me.t_load_move.ReadOnly = True
        Me.t_load_move.Size = New System.Drawing.Size(100, 20)
        Me.t_load_move.TabIndex = 14
        Me.t_load_move.Text = "225"
        'lb_load_move
        Me.lb_load_move.AutoSize = True
        Me.lb_load_move.Location = New System.Drawing.Point(6, 105)
        Me.lb_load_move.Name = "lb_load_move"
        Me.lb_load_move.Size = New System.Drawing.Size(72, 13)
        Me.lb_load_move.TabIndex = 2
        Me.lb_load_move.Text = "Load to move"
        't_counter_mass
        Me.t_counter_mass.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_counter_mass.Location = New System.Drawing.Point(142, 82)
        Me.t_counter_mass.MaxLength = 12
        Me.t_counter_mass.Name = "t_counter_mass"
        Me.t_counter_mass.Size = New System.Drawing.Size(100, 20)
        Me.t_counter_mass.TabIndex = 13
        Me.t_counter_mass.Text = "1225"
        't_car_mass
        Me.t_car_mass.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_car_mass.Location = New System.Drawing.Point(142, 42)
        Me.t_car_mass.MaxLength = 12
        Me.t_car_mass.Name = "t_car_mass"
        Me.t_car_mass.Size = New System.Drawing.Size(100, 20)
        Me.t_car_mass.TabIndex = 11
        Me.t_car_mass.Text = "1000"
        't_rope_mass
        Me.t_rope_mass.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_rope_mass.Location = New System.Drawing.Point(142, 62)
        Me.t_rope_mass.MaxLength = 12
        Me.t_rope_mass.Name = "t_rope_mass"
        Me.t_rope_mass.Size = New System.Drawing.Size(100, 20)
        Me.t_rope_mass.TabIndex = 12
        Me.t_rope_mass.Text = "0"
        't_load_mass
        Me.t_load_mass.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_load_mass.Location = New System.Drawing.Point(142, 22)
        Me.t_load_mass.MaxLength = 12
        Me.t_load_mass.Name = "t_load_mass"
        Me.t_load_mass.Size = New System.Drawing.Size(100, 20)
        Me.t_load_mass.TabIndex = 10
        Me.t_load_mass.Text = "450"
        'lb_kg_11
        Me.lb_kg_11.AutoSize = True
        Me.lb_kg_11.Location = New System.Drawing.Point(248, 45)
        Me.lb_kg_11.Name = "lb_kg_11"
        Me.lb_kg_11.Size = New System.Drawing.Size(19, 13)
        Me.lb_kg_11.TabIndex = 1
        Me.lb_kg_11.Text = "kg"
        'lb_counter_mass
        Me.lb_counter_mass.AutoSize = True
        Me.lb_counter_mass.Location = New System.Drawing.Point(6, 85)
        Me.lb_counter_mass.Name = "lb_counter_mass"
        Me.lb_counter_mass.Size = New System.Drawing.Size(72, 13)
        Me.lb_counter_mass.TabIndex = 1
        Me.lb_counter_mass.Text = "Counter Mass"
        'lb_car_mass
        Me.lb_car_mass.AutoSize = True
        Me.lb_car_mass.Location = New System.Drawing.Point(6, 45)
        Me.lb_car_mass.Name = "lb_car_mass"
        Me.lb_car_mass.Size = New System.Drawing.Size(51, 13)
        Me.lb_car_mass.TabIndex = 1
        Me.lb_car_mass.Text = "Car Mass"
        'lb_kg_12
        Me.lb_kg_12.AutoSize = True
        Me.lb_kg_12.Location = New System.Drawing.Point(248, 65)
        Me.lb_kg_12.Name = "lb_kg_12"
        Me.lb_kg_12.Size = New System.Drawing.Size(19, 13)
        Me.lb_kg_12.TabIndex = 1
        Me.lb_kg_12.Text = "kg"
        'lb_kg_10
        Me.lb_kg_10.AutoSize = True
        Me.lb_kg_10.Location = New System.Drawing.Point(248, 25)
        Me.lb_kg_10.Name = "lb_kg_10"
        Me.lb_kg_10.Size = New System.Drawing.Size(19, 13)
        Me.lb_kg_10.TabIndex = 1
        Me.lb_kg_10.Text = "kg"
        'lb_rope_mass
        Me.lb_rope_mass.AutoSize = True
        Me.lb_rope_mass.Location = New System.Drawing.Point(6, 65)
        Me.lb_rope_mass.Name = "lb_rope_mass"
        Me.lb_rope_mass.Size = New System.Drawing.Size(61, 13)
        Me.lb_rope_mass.TabIndex = 1
        Me.lb_rope_mass.Text = "Rope Mass"
        'lb_Load_mass
        Me.lb_Load_mass.AccessibleDescription = ""
        Me.lb_Load_mass.AutoSize = True
        Me.lb_Load_mass.Location = New System.Drawing.Point(6, 25)
        Me.lb_Load_mass.Name = "lb_Load_mass"
        Me.lb_Load_mass.Size = New System.Drawing.Size(59, 13)
        Me.lb_Load_mass.TabIndex = 1
        Me.lb_Load_mass.Text = "Load Mass"
        'Inv_group
        Me.Inv_group.Controls.Add(Me.cb_series)
        Me.Inv_group.Controls.Add(Me.lb_series)
        Me.Inv_group.Controls.Add(Me.cb_Inv)
        Me.Inv_group.Controls.Add(Me.lb_A_20)
        Me.Inv_group.Controls.Add(Me.lb_W_21)
        Me.Inv_group.Controls.Add(Me.t_full_current)
        Me.Inv_group.Controls.Add(Me.lb_Full_current)
        Me.Inv_group.Controls.Add(Me.t_full_losses)
        Me.Inv_group.Controls.Add(Me.t_stby_losses)
        Me.Inv_group.Controls.Add(Me.lb_full_losses)
        Me.Inv_group.Controls.Add(Me.lb_W_20)
        Me.Inv_group.Controls.Add(Me.lb_stby_losses)
        Me.Inv_group.Location = New System.Drawing.Point(384, 91)
        Me.Inv_group.Name = "Inv_group"
        Me.Inv_group.Size = New System.Drawing.Size(366, 139)
        Me.Inv_group.TabIndex = 1004
        Me.Inv_group.TabStop = False
        Me.Inv_group.Text = "Inverter Used"
        'cb_series
        Me.cb_series.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cb_series.FormattingEnabled = True
        Me.cb_series.ItemHeight = 13
        Me.cb_series.Location = New System.Drawing.Point(174, 22)
        Me.cb_series.Name = "cb_series"
        Me.cb_series.Size = New System.Drawing.Size(138, 21)
        Me.cb_series.TabIndex = 21
        'lb_series
        Me.lb_series.AutoSize = True
        Me.lb_series.Location = New System.Drawing.Point(30, 25)
        Me.lb_series.Name = "lb_series"
        Me.lb_series.Size = New System.Drawing.Size(75, 13)
        Me.lb_series.TabIndex = 36
        Me.lb_series.Text = "Inverter Series"
        'cb_Inv
        Me.cb_Inv.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cb_Inv.FormattingEnabled = True
        Me.cb_Inv.ItemHeight = 13
        Me.cb_Inv.Location = New System.Drawing.Point(30, 43)
        Me.cb_Inv.Name = "cb_Inv"
        Me.cb_Inv.Size = New System.Drawing.Size(282, 21)
        Me.cb_Inv.TabIndex = 22
        Me.cb_Inv.Text = "Select an inverter"
        'lb_A_20
        Me.lb_A_20.AutoSize = True
        Me.lb_A_20.Location = New System.Drawing.Point(248, 114)
        Me.lb_A_20.Name = "lb_A_20"
        Me.lb_A_20.Size = New System.Drawing.Size(14, 13)
        Me.lb_A_20.TabIndex = 9
        Me.lb_A_20.Text = "A"
        'lb_W_21
        Me.lb_W_21.AutoSize = True
        Me.lb_W_21.Location = New System.Drawing.Point(248, 94)
        Me.lb_W_21.Name = "lb_W_21"
        Me.lb_W_21.Size = New System.Drawing.Size(18, 13)
        Me.lb_W_21.TabIndex = 8
        Me.lb_W_21.Text = "W"
        't_full_current
        Me.t_full_current.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_full_current.Location = New System.Drawing.Point(142, 111)
        Me.t_full_current.Name = "t_full_current"
        Me.t_full_current.ReadOnly = True
        Me.t_full_current.Size = New System.Drawing.Size(100, 20)
        Me.t_full_current.TabIndex = 3
        Me.t_full_current.TabStop = False
        'lb_Full_current
        Me.lb_Full_current.AutoSize = True
        Me.lb_Full_current.Location = New System.Drawing.Point(6, 114)
        Me.lb_Full_current.Name = "lb_Full_current"
        Me.lb_Full_current.Size = New System.Drawing.Size(82, 13)
        Me.lb_Full_current.TabIndex = 2
        Me.lb_Full_current.Text = "Full load current"
        't_full_losses
        Me.t_full_losses.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_full_losses.Location = New System.Drawing.Point(142, 91)
        Me.t_full_losses.Name = "t_full_losses"
        Me.t_full_losses.ReadOnly = True
        Me.t_full_losses.Size = New System.Drawing.Size(100, 20)
        Me.t_full_losses.TabIndex = 1
        Me.t_full_losses.TabStop = False
        't_stby_losses
        Me.t_stby_losses.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_stby_losses.Location = New System.Drawing.Point(142, 71)
        Me.t_stby_losses.Name = "t_stby_losses"
        Me.t_stby_losses.ReadOnly = True
        Me.t_stby_losses.Size = New System.Drawing.Size(100, 20)
        Me.t_stby_losses.TabIndex = 1
        Me.t_stby_losses.TabStop = False
        'lb_full_losses
        Me.lb_full_losses.AutoSize = True
        Me.lb_full_losses.Location = New System.Drawing.Point(6, 94)
        Me.lb_full_losses.Name = "lb_full_losses"
        Me.lb_full_losses.Size = New System.Drawing.Size(82, 13)
        Me.lb_full_losses.TabIndex = 1
        Me.lb_full_losses.Text = "Full Load losses"
        'lb_W_20
        Me.lb_W_20.AutoSize = True
        Me.lb_W_20.Location = New System.Drawing.Point(248, 74)
        Me.lb_W_20.Name = "lb_W_20"
        Me.lb_W_20.Size = New System.Drawing.Size(18, 13)
        Me.lb_W_20.TabIndex = 1
        Me.lb_W_20.Text = "W"
        'lb_stby_losses
        Me.lb_stby_losses.AutoSize = True
        Me.lb_stby_losses.Location = New System.Drawing.Point(6, 74)
        Me.lb_stby_losses.Name = "lb_stby_losses"
        Me.lb_stby_losses.Size = New System.Drawing.Size(82, 13)
        Me.lb_stby_losses.TabIndex = 1
        Me.lb_stby_losses.Text = "Standby Losses"
        'Motor_group
        Me.Motor_group.Controls.Add(Me.bt_saved_button)
        Me.Motor_group.Controls.Add(Me.t_motor_PF)
        Me.Motor_group.Controls.Add(Me.t_motor_current)
        Me.Motor_group.Controls.Add(Me.t_motor_eff)
        Me.Motor_group.Controls.Add(Me.t_Motor_power)
        Me.Motor_group.Controls.Add(Me.lb_A_30)
        Me.Motor_group.Controls.Add(Me.lb_motor_PF)
        Me.Motor_group.Controls.Add(Me.lb_motor_current)
        Me.Motor_group.Controls.Add(Me.lb_perc_30)
        Me.Motor_group.Controls.Add(Me.lb_W_30)
        Me.Motor_group.Controls.Add(Me.lb_motor_eff)
        Me.Motor_group.Controls.Add(Me.lb_motor_power)
        Me.Motor_group.Location = New System.Drawing.Point(384, 236)
        Me.Motor_group.Name = "Motor_group"
        Me.Motor_group.Size = New System.Drawing.Size(366, 112)
        Me.Motor_group.TabIndex = 1005
        Me.Motor_group.TabStop = False
        Me.Motor_group.Text = "Motor Data"
        'bt_saved_button
        Me.bt_saved_button.Location = New System.Drawing.Point(291, 38)
        Me.bt_saved_button.Name = "bt_saved_button"
        Me.bt_saved_button.Size = New System.Drawing.Size(69, 45)
        Me.bt_saved_button.TabIndex = 27
        Me.bt_saved_button.TabStop = False
        Me.bt_saved_button.Text = "Saved Data"
        Me.bt_saved_button.UseVisualStyleBackColor = True
        't_motor_PF
        Me.t_motor_PF.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_motor_PF.Location = New System.Drawing.Point(142, 83)
        Me.t_motor_PF.MaxLength = 12
        Me.t_motor_PF.Name = "t_motor_PF"
        Me.t_motor_PF.Size = New System.Drawing.Size(100, 20)
        Me.t_motor_PF.TabIndex = 26
        Me.t_motor_PF.Text = "1.00"
        't_motor_current
        Me.t_motor_current.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_motor_current.Location = New System.Drawing.Point(142, 43)
        Me.t_motor_current.MaxLength = 12
        Me.t_motor_current.Name = "t_motor_current"
        Me.t_motor_current.Size = New System.Drawing.Size(100, 20)
        Me.t_motor_current.TabIndex = 24
        Me.t_motor_current.Text = "19.1"
        't_motor_eff
        Me.t_motor_eff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_motor_eff.Location = New System.Drawing.Point(142, 63)
        Me.t_motor_eff.MaxLength = 12
        Me.t_motor_eff.Name = "t_motor_eff"
        Me.t_motor_eff.Size = New System.Drawing.Size(100, 20)
        Me.t_motor_eff.TabIndex = 25
        Me.t_motor_eff.Text = "60"
        't_Motor_power
        Me.t_Motor_power.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_power.Location = New System.Drawing.Point(142, 23)
        Me.t_Motor_power.MaxLength = 12
        Me.t_Motor_power.Name = "t_Motor_power"
        Me.t_Motor_power.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_power.TabIndex = 23
        Me.t_Motor_power.Text = "8000"
        'lb_A_30
        Me.lb_A_30.AutoSize = True
        Me.lb_A_30.Location = New System.Drawing.Point(248, 46)
        Me.lb_A_30.Name = "lb_A_30"
        Me.lb_A_30.Size = New System.Drawing.Size(14, 13)
        Me.lb_A_30.TabIndex = 1
        Me.lb_A_30.Text = "A"
        'lb_motor_PF
        Me.lb_motor_PF.AutoSize = True
        Me.lb_motor_PF.Location = New System.Drawing.Point(6, 86)
        Me.lb_motor_PF.Name = "lb_motor_PF"
        Me.lb_motor_PF.Size = New System.Drawing.Size(96, 13)
        Me.lb_motor_PF.TabIndex = 1
        Me.lb_motor_PF.Text = "Motor power factor"
        'lb_motor_current
        Me.lb_motor_current.AutoSize = True
        Me.lb_motor_current.Location = New System.Drawing.Point(6, 46)
        Me.lb_motor_current.Name = "lb_motor_current"
        Me.lb_motor_current.Size = New System.Drawing.Size(70, 13)
        Me.lb_motor_current.TabIndex = 1
        Me.lb_motor_current.Text = "Motor current"
        'lb_perc_30
        Me.lb_perc_30.AutoSize = True
        Me.lb_perc_30.Location = New System.Drawing.Point(248, 66)
        Me.lb_perc_30.Name = "lb_perc_30"
        Me.lb_perc_30.Size = New System.Drawing.Size(15, 13)
        Me.lb_perc_30.TabIndex = 1
        Me.lb_perc_30.Text = "%"
        'lb_W_30
        Me.lb_W_30.AutoSize = True
        Me.lb_W_30.Location = New System.Drawing.Point(248, 26)
        Me.lb_W_30.Name = "lb_W_30"
        Me.lb_W_30.Size = New System.Drawing.Size(18, 13)
        Me.lb_W_30.TabIndex = 1
        Me.lb_W_30.Text = "W"
        'lb_motor_eff
        Me.lb_motor_eff.AutoSize = True
        Me.lb_motor_eff.Location = New System.Drawing.Point(6, 66)
        Me.lb_motor_eff.Name = "lb_motor_eff"
        Me.lb_motor_eff.Size = New System.Drawing.Size(82, 13)
        Me.lb_motor_eff.TabIndex = 1
        Me.lb_motor_eff.Text = "Motor efficiency"
        'lb_motor_power
        Me.lb_motor_power.AccessibleDescription = ""
        Me.lb_motor_power.AutoSize = True
        Me.lb_motor_power.Location = New System.Drawing.Point(6, 26)
        Me.lb_motor_power.Name = "lb_motor_power"
        Me.lb_motor_power.Size = New System.Drawing.Size(66, 13)
        Me.lb_motor_power.TabIndex = 1
        Me.lb_motor_power.Text = "Motor power"
        'Time_group
        Me.Time_group.Controls.Add(Me.lb_emcy_speed)
        Me.Time_group.Controls.Add(Me.lb_perc_20)
        Me.Time_group.Controls.Add(Me.t_emcy_speed)
        Me.Time_group.Controls.Add(Me.t_ON_time)
        Me.Time_group.Controls.Add(Me.t_floor_level)
        Me.Time_group.Controls.Add(Me.t_speed)
        Me.Time_group.Controls.Add(Me.lb_s_40)
        Me.Time_group.Controls.Add(Me.lb_ON_time)
        Me.Time_group.Controls.Add(Me.lb_m_40)
        Me.Time_group.Controls.Add(Me.lb_mps_40)
        Me.Time_group.Controls.Add(Me.lb_floor_level)
        Me.Time_group.Controls.Add(Me.lb_Nominal_speed)
        Me.Time_group.Location = New System.Drawing.Point(384, 355)
        Me.Time_group.Name = "Time_group"
        Me.Time_group.Size = New System.Drawing.Size(366, 125)
        Me.Time_group.TabIndex = 1006
        Me.Time_group.TabStop = False
        Me.Time_group.Text = """Power ON"" time"
        'lb_emcy_speed
        Me.lb_emcy_speed.AccessibleDescription = ""
        Me.lb_emcy_speed.AutoSize = True
        Me.lb_emcy_speed.Location = New System.Drawing.Point(6, 77)
        Me.lb_emcy_speed.Name = "lb_emcy_speed"
        Me.lb_emcy_speed.Size = New System.Drawing.Size(92, 13)
        Me.lb_emcy_speed.TabIndex = 17
        Me.lb_emcy_speed.Text = "Emergency speed"
        'lb_perc_20
        Me.lb_perc_20.AutoSize = True
        Me.lb_perc_20.Location = New System.Drawing.Point(248, 77)
        Me.lb_perc_20.Name = "lb_perc_20"
        Me.lb_perc_20.Size = New System.Drawing.Size(15, 13)
        Me.lb_perc_20.TabIndex = 16
        Me.lb_perc_20.Text = "%"
        't_emcy_speed
        Me.t_emcy_speed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_emcy_speed.Location = New System.Drawing.Point(142, 74)
        Me.t_emcy_speed.MaxLength = 12
        Me.t_emcy_speed.Name = "t_emcy_speed"
        Me.t_emcy_speed.Size = New System.Drawing.Size(100, 20)
        Me.t_emcy_speed.TabIndex = 29
        Me.t_emcy_speed.Text = "10"
        't_ON_time
        Me.t_ON_time.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_ON_time.Location = New System.Drawing.Point(142, 102)
        Me.t_ON_time.Name = "t_ON_time"
        Me.t_ON_time.ReadOnly = True
        Me.t_ON_time.Size = New System.Drawing.Size(100, 20)
        Me.t_ON_time.TabIndex = 1
        Me.t_ON_time.TabStop = False
        Me.t_ON_time.Text = "50"
        't_floor_level
        Me.t_floor_level.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_floor_level.Location = New System.Drawing.Point(142, 43)
        Me.t_floor_level.MaxLength = 12
        Me.t_floor_level.Name = "t_floor_level"
        Me.t_floor_level.Size = New System.Drawing.Size(100, 20)
        Me.t_floor_level.TabIndex = 28
        Me.t_floor_level.Text = "5"
        't_speed
        Me.t_speed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_speed.Location = New System.Drawing.Point(142, 23)
        Me.t_speed.MaxLength = 12
        Me.t_speed.Name = "t_speed"
        Me.t_speed.Size = New System.Drawing.Size(100, 20)
        Me.t_speed.TabIndex = 27
        Me.t_speed.Text = "1"
        'lb_s_40
        Me.lb_s_40.AutoSize = True
        Me.lb_s_40.Location = New System.Drawing.Point(248, 105)
        Me.lb_s_40.Name = "lb_s_40"
        Me.lb_s_40.Size = New System.Drawing.Size(12, 13)
        Me.lb_s_40.TabIndex = 1
        Me.lb_s_40.Text = "s"
        'lb_ON_time
        Me.lb_ON_time.AutoSize = True
        Me.lb_ON_time.Location = New System.Drawing.Point(6, 105)
        Me.lb_ON_time.Name = "lb_ON_time"
        Me.lb_ON_time.Size = New System.Drawing.Size(88, 13)
        Me.lb_ON_time.TabIndex = 1
        Me.lb_ON_time.Text = """Power ON"" time"
        'lb_m_40
        Me.lb_m_40.AutoSize = True
        Me.lb_m_40.Location = New System.Drawing.Point(248, 46)
        Me.lb_m_40.Name = "lb_m_40"
        Me.lb_m_40.Size = New System.Drawing.Size(15, 13)
        Me.lb_m_40.TabIndex = 1
        Me.lb_m_40.Text = "m"
        'lb_mps_40
        Me.lb_mps_40.AutoSize = True
        Me.lb_mps_40.Location = New System.Drawing.Point(248, 26)
        Me.lb_mps_40.Name = "lb_mps_40"
        Me.lb_mps_40.Size = New System.Drawing.Size(25, 13)
        Me.lb_mps_40.TabIndex = 1
        Me.lb_mps_40.Text = "m/s"
        'lb_floor_level
        Me.lb_floor_level.AutoSize = True
        Me.lb_floor_level.Location = New System.Drawing.Point(6, 46)
        Me.lb_floor_level.Name = "lb_floor_level"
        Me.lb_floor_level.Size = New System.Drawing.Size(102, 13)
        Me.lb_floor_level.TabIndex = 1
        Me.lb_floor_level.Text = "Floor Level distance"
        'lb_Nominal_speed
        Me.lb_Nominal_speed.AccessibleDescription = ""
        Me.lb_Nominal_speed.AutoSize = True
        Me.lb_Nominal_speed.Location = New System.Drawing.Point(6, 26)
        Me.lb_Nominal_speed.Name = "lb_Nominal_speed"
        Me.lb_Nominal_speed.Size = New System.Drawing.Size(77, 13)
        Me.lb_Nominal_speed.TabIndex = 1
        Me.lb_Nominal_speed.Text = "Nominal speed"
        'UPS_group
        Me.UPS_group.Controls.Add(Me.t_Max_CF)
        Me.UPS_group.Controls.Add(Me.t_Overload)
        Me.UPS_group.Controls.Add(Me.lb_1)
        Me.UPS_group.Controls.Add(Me.lb_perc_50)
        Me.UPS_group.Controls.Add(Me.lb_max_CF)
        Me.UPS_group.Controls.Add(Me.lb_Overload)
        Me.UPS_group.Location = New System.Drawing.Point(12, 451)
        Me.UPS_group.Name = "UPS_group"
        Me.UPS_group.Size = New System.Drawing.Size(366, 72)
        Me.UPS_group.TabIndex = 1003
        Me.UPS_group.TabStop = False
        Me.UPS_group.Text = "UPS characteristics"
        't_Max_CF
        Me.t_Max_CF.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Max_CF.Location = New System.Drawing.Point(142, 43)
        Me.t_Max_CF.MaxLength = 12
        Me.t_Max_CF.Name = "t_Max_CF"
        Me.t_Max_CF.Size = New System.Drawing.Size(100, 20)
        Me.t_Max_CF.TabIndex = 19
        Me.t_Max_CF.Text = "2.0"
        't_Overload
        Me.t_Overload.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Overload.Location = New System.Drawing.Point(142, 23)
        Me.t_Overload.MaxLength = 12
        Me.t_Overload.Name = "t_Overload"
        Me.t_Overload.Size = New System.Drawing.Size(100, 20)
        Me.t_Overload.TabIndex = 17
        Me.t_Overload.Text = "100"
        'lb_1
        Me.lb_1.AutoSize = True
        Me.lb_1.Location = New System.Drawing.Point(248, 46)
        Me.lb_1.Name = "lb_1"
        Me.lb_1.Size = New System.Drawing.Size(16, 13)
        Me.lb_1.TabIndex = 1
        Me.lb_1.Text = ":1"
        'lb_perc_50
        Me.lb_perc_50.AutoSize = True
        Me.lb_perc_50.Location = New System.Drawing.Point(248, 26)
        Me.lb_perc_50.Name = "lb_perc_50"
        Me.lb_perc_50.Size = New System.Drawing.Size(15, 13)
        Me.lb_perc_50.TabIndex = 1
        Me.lb_perc_50.Text = "%"
        'lb_max_CF
        Me.lb_max_CF.AutoSize = True
        Me.lb_max_CF.Location = New System.Drawing.Point(6, 46)
        Me.lb_max_CF.Name = "lb_max_CF"
        Me.lb_max_CF.Size = New System.Drawing.Size(87, 13)
        Me.lb_max_CF.TabIndex = 1
        Me.lb_max_CF.Text = "Max Crest-Factor"
        'lb_Overload
        Me.lb_Overload.AccessibleDescription = ""
        Me.lb_Overload.AutoSize = True
        Me.lb_Overload.Location = New System.Drawing.Point(6, 26)
        Me.lb_Overload.Name = "lb_Overload"
        Me.lb_Overload.Size = New System.Drawing.Size(98, 13)
        Me.lb_Overload.TabIndex = 1
        Me.lb_Overload.Text = "Overload Capability"
        'Results_group
        Me.Results_group.Controls.Add(Me.lb_W_10)
        Me.Results_group.Controls.Add(Me.t_hoisting_W)
        Me.Results_group.Controls.Add(Me.lb_hoisting_W)
        Me.Results_group.Controls.Add(Me.lb_W_60)
        Me.Results_group.Controls.Add(Me.t_DC_React)
        Me.Results_group.Controls.Add(Me.lb_DC_React)
        Me.Results_group.Controls.Add(Me.ch_Reactor)
        Me.Results_group.Controls.Add(Me.ch_In_Load)
        Me.Results_group.Controls.Add(Me.lb_UPS_size)
        Me.Results_group.Controls.Add(Me.t_UPS_total)
        Me.Results_group.Controls.Add(Me.lb_VA_52)
        Me.Results_group.Controls.Add(Me.lb_UPS_total)
        Me.Results_group.Controls.Add(Me.t_Min_power)
        Me.Results_group.Controls.Add(Me.lb_VA_50)
        Me.Results_group.Controls.Add(Me.lb_Min_total_power)
        Me.Results_group.Controls.Add(Me.lb_drive_power)
        Me.Results_group.Controls.Add(Me.lb_VA_51)
        Me.Results_group.Controls.Add(Me.lb_perc_60)
        Me.Results_group.Controls.Add(Me.t_total_power)
        Me.Results_group.Controls.Add(Me.lb_drive_total)
        Me.Results_group.Controls.Add(Me.t_Crest)
        Me.Results_group.Controls.Add(Me.lb_crest)
        Me.Results_group.Controls.Add(Me.t_Uk)
        Me.Results_group.Controls.Add(Me.t_internal_L)
        Me.Results_group.Controls.Add(Me.t_Drive_Active)
        Me.Results_group.Controls.Add(Me.lb_mH_50)
        Me.Results_group.Controls.Add(Me.lb_total_uk)
        Me.Results_group.Controls.Add(Me.lb_Internal_inductance)
        Me.Results_group.Controls.Add(Me.lb_mH_51)
        Me.Results_group.Controls.Add(Me.lb_act_Power)
        Me.Results_group.Controls.Add(Me.lb_Power_Calc)
        Me.Results_group.Controls.Add(Me.lb_W_53)
        Me.Results_group.Controls.Add(Me.lb_W_52)
        Me.Results_group.Controls.Add(Me.lb_W_51)
        Me.Results_group.Controls.Add(Me.t_inv_losses)
        Me.Results_group.Controls.Add(Me.lb_Inv_Losses)
        Me.Results_group.Controls.Add(Me.t_Motor_losses)
        Me.Results_group.Controls.Add(Me.lb_Motor_losses)
        Me.Results_group.Controls.Add(Me.t_Gear_losses)
        Me.Results_group.Controls.Add(Me.t_Hoisting_curr)
        Me.Results_group.Controls.Add(Me.t_Mec_power)
        Me.Results_group.Controls.Add(Me.lb_A_50)
        Me.Results_group.Controls.Add(Me.lb_Gear_losses)
        Me.Results_group.Controls.Add(Me.lb_Hoisting_cur)
        Me.Results_group.Controls.Add(Me.lb_W_50)
        Me.Results_group.Controls.Add(Me.lb_Mec_power)
        Me.Results_group.Location = New System.Drawing.Point(756, 91)
        Me.Results_group.Name = "Results_group"
        Me.Results_group.Size = New System.Drawing.Size(285, 458)
        Me.Results_group.TabIndex = 1007
        Me.Results_group.TabStop = False
        Me.Results_group.Text = "Results"
        'lb_W_10
        Me.lb_W_10.AutoSize = True
        Me.lb_W_10.Location = New System.Drawing.Point(248, 91)
        Me.lb_W_10.Name = "lb_W_10"
        Me.lb_W_10.Size = New System.Drawing.Size(18, 13)
        Me.lb_W_10.TabIndex = 47
        Me.lb_W_10.Text = "W"
        't_hoisting_W
        Me.t_hoisting_W.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_hoisting_W.Location = New System.Drawing.Point(142, 88)
        Me.t_hoisting_W.Name = "t_hoisting_W"
        Me.t_hoisting_W.ReadOnly = True
        Me.t_hoisting_W.Size = New System.Drawing.Size(100, 20)
        Me.t_hoisting_W.TabIndex = 46
        Me.t_hoisting_W.TabStop = False
        'lb_hoisting_W
        Me.lb_hoisting_W.AutoSize = True
        Me.lb_hoisting_W.Location = New System.Drawing.Point(6, 91)
        Me.lb_hoisting_W.Name = "lb_hoisting_W"
        Me.lb_hoisting_W.Size = New System.Drawing.Size(77, 13)
        Me.lb_hoisting_W.TabIndex = 45
        Me.lb_hoisting_W.Text = "Hoisting power"
        'lb_W_60
        Me.lb_W_60.AutoSize = True
        Me.lb_W_60.Location = New System.Drawing.Point(248, 292)
        Me.lb_W_60.Name = "lb_W_60"
        Me.lb_W_60.Size = New System.Drawing.Size(18, 13)
        Me.lb_W_60.TabIndex = 35
        Me.lb_W_60.Text = "W"
        't_DC_React
        Me.t_DC_React.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_DC_React.Location = New System.Drawing.Point(142, 248)
        Me.t_DC_React.Name = "t_DC_React"
        Me.t_DC_React.ReadOnly = True
        Me.t_DC_React.Size = New System.Drawing.Size(100, 20)
        Me.t_DC_React.TabIndex = 43
        Me.t_DC_React.TabStop = False
        'lb_DC_React
        Me.lb_DC_React.AutoSize = True
        Me.lb_DC_React.Location = New System.Drawing.Point(6, 251)
        Me.lb_DC_React.Name = "lb_DC_React"
        Me.lb_DC_React.Size = New System.Drawing.Size(63, 13)
        Me.lb_DC_React.TabIndex = 44
        Me.lb_DC_React.Text = "DC Reactor"
        'ch_Reactor
        Me.ch_Reactor.AutoSize = True
        Me.ch_Reactor.Location = New System.Drawing.Point(9, 230)
        Me.ch_Reactor.Name = "ch_Reactor"
        Me.ch_Reactor.Size = New System.Drawing.Size(82, 17)
        Me.ch_Reactor.TabIndex = 42
        Me.ch_Reactor.Text = "DC Reactor"
        Me.ch_Reactor.UseVisualStyleBackColor = True
        'ch_In_Load
        Me.ch_In_Load.AutoSize = True
        Me.ch_In_Load.Location = New System.Drawing.Point(9, 49)
        Me.ch_In_Load.Name = "ch_In_Load"
        Me.ch_In_Load.Size = New System.Drawing.Size(101, 17)
        Me.ch_In_Load.TabIndex = 41
        Me.ch_In_Load.Text = "In load direction"
        Me.ch_In_Load.UseVisualStyleBackColor = True
        'lb_UPS_size
        Me.lb_UPS_size.AccessibleDescription = ""
        Me.lb_UPS_size.AutoSize = True
        Me.lb_UPS_size.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_UPS_size.Location = New System.Drawing.Point(6, 407)
        Me.lb_UPS_size.Name = "lb_UPS_size"
        Me.lb_UPS_size.Size = New System.Drawing.Size(110, 16)
        Me.lb_UPS_size.TabIndex = 39
        Me.lb_UPS_size.Text = "UPS Total power"
        't_UPS_total
        Me.t_UPS_total.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_UPS_total.Location = New System.Drawing.Point(142, 431)
        Me.t_UPS_total.Name = "t_UPS_total"
        Me.t_UPS_total.ReadOnly = True
        Me.t_UPS_total.Size = New System.Drawing.Size(100, 20)
        Me.t_UPS_total.TabIndex = 37
        Me.t_UPS_total.TabStop = False
        'lb_VA_52
        Me.lb_VA_52.AutoSize = True
        Me.lb_VA_52.Location = New System.Drawing.Point(248, 434)
        Me.lb_VA_52.Name = "lb_VA_52"
        Me.lb_VA_52.Size = New System.Drawing.Size(21, 13)
        Me.lb_VA_52.TabIndex = 36
        Me.lb_VA_52.Text = "VA"
        'lb_UPS_total
        Me.lb_UPS_total.AutoSize = True
        Me.lb_UPS_total.Location = New System.Drawing.Point(6, 434)
        Me.lb_UPS_total.Name = "lb_UPS_total"
        Me.lb_UPS_total.Size = New System.Drawing.Size(89, 13)
        Me.lb_UPS_total.TabIndex = 38
        Me.lb_UPS_total.Text = "UPS Total Power"
        't_Min_power
        Me.t_Min_power.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Min_power.Location = New System.Drawing.Point(142, 308)
        Me.t_Min_power.Name = "t_Min_power"
        Me.t_Min_power.ReadOnly = True
        Me.t_Min_power.Size = New System.Drawing.Size(100, 20)
        Me.t_Min_power.TabIndex = 33
        Me.t_Min_power.TabStop = False
        'lb_VA_50
        Me.lb_VA_50.AutoSize = True
        Me.lb_VA_50.Location = New System.Drawing.Point(248, 311)
        Me.lb_VA_50.Name = "lb_VA_50"
        Me.lb_VA_50.Size = New System.Drawing.Size(21, 13)
        Me.lb_VA_50.TabIndex = 35
        Me.lb_VA_50.Text = "VA"
        'lb_Min_total_power
        Me.lb_Min_total_power.AutoSize = True
        Me.lb_Min_total_power.Location = New System.Drawing.Point(6, 311)
        Me.lb_Min_total_power.Name = "lb_Min_total_power"
        Me.lb_Min_total_power.Size = New System.Drawing.Size(83, 13)
        Me.lb_Min_total_power.TabIndex = 34
        Me.lb_Min_total_power.Text = "Min. total Power"
        'lb_drive_power
        Me.lb_drive_power.AccessibleDescription = ""
        Me.lb_drive_power.AutoSize = True
        Me.lb_drive_power.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_drive_power.Location = New System.Drawing.Point(6, 203)
        Me.lb_drive_power.Name = "lb_drive_power"
        Me.lb_drive_power.Size = New System.Drawing.Size(81, 16)
        Me.lb_drive_power.TabIndex = 31
        Me.lb_drive_power.Text = "Drive Power"
        'lb_VA_51
        Me.lb_VA_51.AutoSize = True
        Me.lb_VA_51.Location = New System.Drawing.Point(248, 381)
        Me.lb_VA_51.Name = "lb_VA_51"
        Me.lb_VA_51.Size = New System.Drawing.Size(21, 13)
        Me.lb_VA_51.TabIndex = 30
        Me.lb_VA_51.Text = "VA"
        'lb_perc_60
        Me.lb_perc_60.AutoSize = True
        Me.lb_perc_60.Location = New System.Drawing.Point(248, 331)
        Me.lb_perc_60.Name = "lb_perc_60"
        Me.lb_perc_60.Size = New System.Drawing.Size(15, 13)
        Me.lb_perc_60.TabIndex = 28
        Me.lb_perc_60.Text = "%"
        't_total_power
        Me.t_total_power.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.t_total_power.Location = New System.Drawing.Point(142, 378)
        Me.t_total_power.Name = "t_total_power"
        Me.t_total_power.ReadOnly = True
        Me.t_total_power.Size = New System.Drawing.Size(100, 20)
        Me.t_total_power.TabIndex = 26
        Me.t_total_power.TabStop = False
        'lb_drive_total
        Me.lb_drive_total.AutoSize = True
        Me.lb_drive_total.Location = New System.Drawing.Point(6, 381)
        Me.lb_drive_total.Name = "lb_drive_total"
        Me.lb_drive_total.Size = New System.Drawing.Size(87, 13)
        Me.lb_drive_total.TabIndex = 27
        Me.lb_drive_total.Text = "Drive total power"
        't_Crest
        Me.t_Crest.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Crest.Location = New System.Drawing.Point(142, 348)
        Me.t_Crest.Name = "t_Crest"
        Me.t_Crest.ReadOnly = True
        Me.t_Crest.Size = New System.Drawing.Size(100, 20)
        Me.t_Crest.TabIndex = 25
        Me.t_Crest.TabStop = False
        'lb_crest
        Me.lb_crest.AutoSize = True
        Me.lb_crest.Location = New System.Drawing.Point(6, 351)
        Me.lb_crest.Name = "lb_crest"
        Me.lb_crest.Size = New System.Drawing.Size(90, 13)
        Me.lb_crest.TabIndex = 24
        Me.lb_crest.Text = "Crest-Factor drive"
        't_Uk
        Me.t_Uk.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Uk.Location = New System.Drawing.Point(142, 328)
        Me.t_Uk.Name = "t_Uk"
        Me.t_Uk.ReadOnly = True
        Me.t_Uk.Size = New System.Drawing.Size(100, 20)
        Me.t_Uk.TabIndex = 17
        Me.t_Uk.TabStop = False
        't_internal_L
        Me.t_internal_L.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_internal_L.Location = New System.Drawing.Point(142, 268)
        Me.t_internal_L.Name = "t_internal_L"
        Me.t_internal_L.ReadOnly = True
        Me.t_internal_L.Size = New System.Drawing.Size(100, 20)
        Me.t_internal_L.TabIndex = 18
        Me.t_internal_L.TabStop = False
        't_Drive_Active
        Me.t_Drive_Active.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Drive_Active.Location = New System.Drawing.Point(142, 288)
        Me.t_Drive_Active.Name = "t_Drive_Active"
        Me.t_Drive_Active.ReadOnly = True
        Me.t_Drive_Active.Size = New System.Drawing.Size(100, 20)
        Me.t_Drive_Active.TabIndex = 15
        Me.t_Drive_Active.TabStop = False
        'lb_mH_50
        Me.lb_mH_50.AutoSize = True
        Me.lb_mH_50.Location = New System.Drawing.Point(248, 251)
        Me.lb_mH_50.Name = "lb_mH_50"
        Me.lb_mH_50.Size = New System.Drawing.Size(23, 13)
        Me.lb_mH_50.TabIndex = 16
        Me.lb_mH_50.Text = "mH"
        'lb_total_uk
        Me.lb_total_uk.AutoSize = True
        Me.lb_total_uk.Location = New System.Drawing.Point(6, 331)
        Me.lb_total_uk.Name = "lb_total_uk"
        Me.lb_total_uk.Size = New System.Drawing.Size(59, 13)
        Me.lb_total_uk.TabIndex = 19
        Me.lb_total_uk.Text = "Total Uk %"
        'lb_Internal_inductance
        Me.lb_Internal_inductance.AutoSize = True
        Me.lb_Internal_inductance.Location = New System.Drawing.Point(6, 271)
        Me.lb_Internal_inductance.Name = "lb_Internal_inductance"
        Me.lb_Internal_inductance.Size = New System.Drawing.Size(125, 13)
        Me.lb_Internal_inductance.TabIndex = 22
        Me.lb_Internal_inductance.Text = "Internal drive Inductance"
        'lb_mH_51
        Me.lb_mH_51.AutoSize = True
        Me.lb_mH_51.Location = New System.Drawing.Point(248, 271)
        Me.lb_mH_51.Name = "lb_mH_51"
        Me.lb_mH_51.Size = New System.Drawing.Size(23, 13)
        Me.lb_mH_51.TabIndex = 23
        Me.lb_mH_51.Text = "mH"
        'lb_act_Power
        Me.lb_act_Power.AutoSize = True
        Me.lb_act_Power.Location = New System.Drawing.Point(6, 291)
        Me.lb_act_Power.Name = "lb_act_Power"
        Me.lb_act_Power.Size = New System.Drawing.Size(97, 13)
        Me.lb_act_Power.TabIndex = 20
        Me.lb_act_Power.Text = "Drive Active power"
        'lb_Power_Calc
        Me.lb_Power_Calc.AccessibleDescription = ""
        Me.lb_Power_Calc.AutoSize = True
        Me.lb_Power_Calc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_Power_Calc.Location = New System.Drawing.Point(6, 23)
        Me.lb_Power_Calc.Name = "lb_Power_Calc"
        Me.lb_Power_Calc.Size = New System.Drawing.Size(115, 16)
        Me.lb_Power_Calc.TabIndex = 12
        Me.lb_Power_Calc.Text = "Power Calculation"
        'lb_W_53
        Me.lb_W_53.AutoSize = True
        Me.lb_W_53.Location = New System.Drawing.Point(248, 171)
        Me.lb_W_53.Name = "lb_W_53"
        Me.lb_W_53.Size = New System.Drawing.Size(18, 13)
        Me.lb_W_53.TabIndex = 11
        Me.lb_W_53.Text = "W"
        'lb_W_52
        Me.lb_W_52.AutoSize = True
        Me.lb_W_52.Location = New System.Drawing.Point(248, 151)
        Me.lb_W_52.Name = "lb_W_52"
        Me.lb_W_52.Size = New System.Drawing.Size(18, 13)
        Me.lb_W_52.TabIndex = 9
        Me.lb_W_52.Text = "W"
        'lb_W_51
        Me.lb_W_51.AutoSize = True
        Me.lb_W_51.Location = New System.Drawing.Point(248, 131)
        Me.lb_W_51.Name = "lb_W_51"
        Me.lb_W_51.Size = New System.Drawing.Size(18, 13)
        Me.lb_W_51.TabIndex = 8
        Me.lb_W_51.Text = "W"
        't_inv_losses
        Me.t_inv_losses.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_inv_losses.Location = New System.Drawing.Point(142, 168)
        Me.t_inv_losses.Name = "t_inv_losses"
        Me.t_inv_losses.ReadOnly = True
        Me.t_inv_losses.Size = New System.Drawing.Size(100, 20)
        Me.t_inv_losses.TabIndex = 4
        Me.t_inv_losses.TabStop = False
        'lb_Inv_Losses
        Me.lb_Inv_Losses.AutoSize = True
        Me.lb_Inv_Losses.Location = New System.Drawing.Point(6, 171)
        Me.lb_Inv_Losses.Name = "lb_Inv_Losses"
        Me.lb_Inv_Losses.Size = New System.Drawing.Size(75, 13)
        Me.lb_Inv_Losses.TabIndex = 5
        Me.lb_Inv_Losses.Text = "Inverter losses"
        't_Motor_losses
        Me.t_Motor_losses.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Motor_losses.Location = New System.Drawing.Point(142, 148)
        Me.t_Motor_losses.Name = "t_Motor_losses"
        Me.t_Motor_losses.ReadOnly = True
        Me.t_Motor_losses.Size = New System.Drawing.Size(100, 20)
        Me.t_Motor_losses.TabIndex = 3
        Me.t_Motor_losses.TabStop = False
        'lb_Motor_losses
        Me.lb_Motor_losses.AutoSize = True
        Me.lb_Motor_losses.Location = New System.Drawing.Point(6, 151)
        Me.lb_Motor_losses.Name = "lb_Motor_losses"
        Me.lb_Motor_losses.Size = New System.Drawing.Size(66, 13)
        Me.lb_Motor_losses.TabIndex = 2
        Me.lb_Motor_losses.Text = "Motor losses"
        't_Gear_losses
        Me.t_Gear_losses.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Gear_losses.Location = New System.Drawing.Point(142, 128)
        Me.t_Gear_losses.Name = "t_Gear_losses"
        Me.t_Gear_losses.ReadOnly = True
        Me.t_Gear_losses.Size = New System.Drawing.Size(100, 20)
        Me.t_Gear_losses.TabIndex = 1
        Me.t_Gear_losses.TabStop = False
        't_Hoisting_curr
        Me.t_Hoisting_curr.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Hoisting_curr.Location = New System.Drawing.Point(142, 68)
        Me.t_Hoisting_curr.Name = "t_Hoisting_curr"
        Me.t_Hoisting_curr.Size = New System.Drawing.Size(100, 20)
        Me.t_Hoisting_curr.TabIndex = 1
        Me.t_Hoisting_curr.TabStop = False
        't_Mec_power
        Me.t_Mec_power.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Mec_power.Location = New System.Drawing.Point(142, 108)
        Me.t_Mec_power.Name = "t_Mec_power"
        Me.t_Mec_power.ReadOnly = True
        Me.t_Mec_power.Size = New System.Drawing.Size(100, 20)
        Me.t_Mec_power.TabIndex = 1
        Me.t_Mec_power.TabStop = False
        'lb_A_50
        Me.lb_A_50.AutoSize = True
        Me.lb_A_50.Location = New System.Drawing.Point(248, 71)
        Me.lb_A_50.Name = "lb_A_50"
        Me.lb_A_50.Size = New System.Drawing.Size(14, 13)
        Me.lb_A_50.TabIndex = 1
        Me.lb_A_50.Text = "A"
        'lb_Gear_losses
        Me.lb_Gear_losses.AutoSize = True
        Me.lb_Gear_losses.Location = New System.Drawing.Point(6, 131)
        Me.lb_Gear_losses.Name = "lb_Gear_losses"
        Me.lb_Gear_losses.Size = New System.Drawing.Size(79, 13)
        Me.lb_Gear_losses.TabIndex = 1
        Me.lb_Gear_losses.Text = "Gearbox losses"
        'lb_Hoisting_cur
        Me.lb_Hoisting_cur.AutoSize = True
        Me.lb_Hoisting_cur.Location = New System.Drawing.Point(6, 71)
        Me.lb_Hoisting_cur.Name = "lb_Hoisting_cur"
        Me.lb_Hoisting_cur.Size = New System.Drawing.Size(81, 13)
        Me.lb_Hoisting_cur.TabIndex = 1
        Me.lb_Hoisting_cur.Text = "Hoisting current"
        'lb_W_50
        Me.lb_W_50.AutoSize = True
        Me.lb_W_50.Location = New System.Drawing.Point(248, 111)
        Me.lb_W_50.Name = "lb_W_50"
        Me.lb_W_50.Size = New System.Drawing.Size(18, 13)
        Me.lb_W_50.TabIndex = 1
        Me.lb_W_50.Text = "W"
        'lb_Mec_power
        Me.lb_Mec_power.AutoSize = True
        Me.lb_Mec_power.Location = New System.Drawing.Point(6, 111)
        Me.lb_Mec_power.Name = "lb_Mec_power"
        Me.lb_Mec_power.Size = New System.Drawing.Size(94, 13)
        Me.lb_Mec_power.TabIndex = 1
        Me.lb_Mec_power.Text = "Mechanical power"
        'bt_Calculate
        Me.bt_Calculate.Location = New System.Drawing.Point(757, 555)
        Me.bt_Calculate.Name = "bt_Calculate"
        Me.bt_Calculate.Size = New System.Drawing.Size(285, 57)
        Me.bt_Calculate.TabIndex = 13
        Me.bt_Calculate.Text = "Calculate"
        Me.bt_Calculate.UseVisualStyleBackColor = True
        'red_timer
        Me.red_timer.Interval = 1000
        'UPS_form
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1056, 619)
        Me.Controls.Add(Me.bt_Calculate)
        Me.Controls.Add(Me.Results_group)
        Me.Controls.Add(Me.UPS_group)
        Me.Controls.Add(Me.Time_group)
        Me.Controls.Add(Me.Motor_group)
        Me.Controls.Add(Me.Inv_group)
        Me.Controls.Add(Me.Mech_group)
        Me.Controls.Add(Me.External_group)
        Me.Controls.Add(Me.Project_group)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "UPS_form"
        Me.Text = "UPS tool "
        Me.Project_group.ResumeLayout(False)
        Me.Project_group.PerformLayout()
        Me.External_group.ResumeLayout(False)
        Me.External_group.PerformLayout()
        Me.Mech_group.ResumeLayout(False)
        Me.Mech_group.PerformLayout()
        Me.Inv_group.ResumeLayout(False)
        Me.Inv_group.PerformLayout()
        Me.Motor_group.ResumeLayout(False)
        Me.Motor_group.PerformLayout()
        Me.Time_group.ResumeLayout(False)
        Me.Time_group.PerformLayout()
        Me.UPS_group.ResumeLayout(False)
        Me.UPS_group.PerformLayout()
        Me.Results_group.ResumeLayout(False)
        Me.Results_group.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Project_group As System.Windows.Forms.GroupBox
    Friend WithEvents External_group As System.Windows.Forms.GroupBox
    Friend WithEvents bt_NO_Ext As System.Windows.Forms.Button
    Friend WithEvents lb_VA_1 As System.Windows.Forms.Label
    Friend WithEvents lb_W_5 As System.Windows.Forms.Label
    Friend WithEvents lb_W_4 As System.Windows.Forms.Label
    Friend WithEvents lb_total_ext As System.Windows.Forms.Label
    Friend WithEvents lb_ext_cos As System.Windows.Forms.Label
    Friend WithEvents lb_Active_ext As System.Windows.Forms.Label
    Friend WithEvents lb_W_2 As System.Windows.Forms.Label
    Friend WithEvents lb_brake As System.Windows.Forms.Label
    Friend WithEvents lb_controller As System.Windows.Forms.Label
    Friend WithEvents lb_W_3 As System.Windows.Forms.Label
    Friend WithEvents lb_w_1 As System.Windows.Forms.Label
    Friend WithEvents lb_door_drives As System.Windows.Forms.Label
    Friend WithEvents lb_light As System.Windows.Forms.Label
    Friend WithEvents Mech_group As System.Windows.Forms.GroupBox
    Friend WithEvents lb_perc_10 As System.Windows.Forms.Label
    Friend WithEvents lb_perc_11 As System.Windows.Forms.Label
    Friend WithEvents lb_kg_15 As System.Windows.Forms.Label
    Friend WithEvents lb_kg_14 As System.Windows.Forms.Label
    Friend WithEvents lb_gear_eff As System.Windows.Forms.Label
    Friend WithEvents lb_shaft_eff As System.Windows.Forms.Label
    Friend WithEvents lb_load_move As System.Windows.Forms.Label
    Friend WithEvents lb_kg_11 As System.Windows.Forms.Label
    Friend WithEvents lb_counter_mass As System.Windows.Forms.Label
    Friend WithEvents lb_car_mass As System.Windows.Forms.Label
    Friend WithEvents lb_kg_12 As System.Windows.Forms.Label
    Friend WithEvents lb_kg_10 As System.Windows.Forms.Label
    Friend WithEvents lb_rope_mass As System.Windows.Forms.Label
    Friend WithEvents lb_Load_mass As System.Windows.Forms.Label
    Friend WithEvents Inv_group As System.Windows.Forms.GroupBox
    Friend WithEvents lb_A_20 As System.Windows.Forms.Label
    Friend WithEvents lb_W_21 As System.Windows.Forms.Label
    Friend WithEvents lb_Full_current As System.Windows.Forms.Label
    Friend WithEvents lb_full_losses As System.Windows.Forms.Label
    Friend WithEvents lb_W_20 As System.Windows.Forms.Label
    Friend WithEvents lb_stby_losses As System.Windows.Forms.Label
    Friend WithEvents Motor_group As System.Windows.Forms.GroupBox
    Friend WithEvents lb_A_30 As System.Windows.Forms.Label
    Friend WithEvents lb_motor_PF As System.Windows.Forms.Label
    Friend WithEvents lb_motor_current As System.Windows.Forms.Label
    Friend WithEvents lb_perc_30 As System.Windows.Forms.Label
    Friend WithEvents lb_W_30 As System.Windows.Forms.Label
    Friend WithEvents lb_motor_eff As System.Windows.Forms.Label
    Friend WithEvents lb_motor_power As System.Windows.Forms.Label
    Friend WithEvents Time_group As System.Windows.Forms.GroupBox
    Friend WithEvents lb_s_40 As System.Windows.Forms.Label
    Friend WithEvents lb_ON_time As System.Windows.Forms.Label
    Friend WithEvents lb_m_40 As System.Windows.Forms.Label
    Friend WithEvents lb_mps_40 As System.Windows.Forms.Label
    Friend WithEvents lb_floor_level As System.Windows.Forms.Label
    Friend WithEvents lb_Nominal_speed As System.Windows.Forms.Label
    Friend WithEvents UPS_group As System.Windows.Forms.GroupBox
    Friend WithEvents lb_1 As System.Windows.Forms.Label
    Friend WithEvents lb_perc_50 As System.Windows.Forms.Label
    Friend WithEvents lb_max_CF As System.Windows.Forms.Label
    Friend WithEvents lb_Overload As System.Windows.Forms.Label
    Friend WithEvents Results_group As System.Windows.Forms.GroupBox
    Friend WithEvents lb_UPS_size As System.Windows.Forms.Label
    Friend WithEvents t_UPS_total As System.Windows.Forms.TextBox
    Friend WithEvents lb_VA_52 As System.Windows.Forms.Label
    Friend WithEvents lb_UPS_total As System.Windows.Forms.Label
    Friend WithEvents t_Min_power As System.Windows.Forms.TextBox
    Friend WithEvents lb_VA_50 As System.Windows.Forms.Label
    Friend WithEvents lb_Min_total_power As System.Windows.Forms.Label
    Friend WithEvents lb_drive_power As System.Windows.Forms.Label
    Friend WithEvents lb_VA_51 As System.Windows.Forms.Label
    Friend WithEvents lb_perc_60 As System.Windows.Forms.Label
    Friend WithEvents t_total_power As System.Windows.Forms.TextBox
    Friend WithEvents lb_drive_total As System.Windows.Forms.Label
    Friend WithEvents t_Crest As System.Windows.Forms.TextBox
    Friend WithEvents lb_crest As System.Windows.Forms.Label
    Friend WithEvents t_Uk As System.Windows.Forms.TextBox
    Friend WithEvents t_internal_L As System.Windows.Forms.TextBox
    Friend WithEvents t_Drive_Active As System.Windows.Forms.TextBox
    Friend WithEvents lb_mH_50 As System.Windows.Forms.Label
    Friend WithEvents lb_total_uk As System.Windows.Forms.Label
    Friend WithEvents lb_Internal_inductance As System.Windows.Forms.Label
    Friend WithEvents lb_mH_51 As System.Windows.Forms.Label
    Friend WithEvents lb_act_Power As System.Windows.Forms.Label
    Friend WithEvents lb_Power_Calc As System.Windows.Forms.Label
    Friend WithEvents lb_W_53 As System.Windows.Forms.Label
    Friend WithEvents lb_W_52 As System.Windows.Forms.Label
    Friend WithEvents lb_W_51 As System.Windows.Forms.Label
    Friend WithEvents t_inv_losses As System.Windows.Forms.TextBox
    Friend WithEvents lb_Inv_Losses As System.Windows.Forms.Label
    Friend WithEvents t_Motor_losses As System.Windows.Forms.TextBox
    Friend WithEvents lb_Motor_losses As System.Windows.Forms.Label
    Friend WithEvents t_Gear_losses As System.Windows.Forms.TextBox
    Friend WithEvents t_Hoisting_curr As System.Windows.Forms.TextBox
    Friend WithEvents t_Mec_power As System.Windows.Forms.TextBox
    Friend WithEvents lb_A_50 As System.Windows.Forms.Label
    Friend WithEvents lb_Gear_losses As System.Windows.Forms.Label
    Friend WithEvents lb_Hoisting_cur As System.Windows.Forms.Label
    Friend WithEvents lb_W_50 As System.Windows.Forms.Label
    Friend WithEvents lb_Mec_power As System.Windows.Forms.Label
    Friend WithEvents bt_Calculate As System.Windows.Forms.Button
    Friend WithEvents lb_customer As System.Windows.Forms.Label
    Friend WithEvents lb_comments As System.Windows.Forms.Label
    Friend WithEvents lb_project As System.Windows.Forms.Label
    Friend WithEvents ch_Reactor As System.Windows.Forms.CheckBox
    Friend WithEvents ch_In_Load As System.Windows.Forms.CheckBox
    Friend WithEvents t_DC_React As System.Windows.Forms.TextBox
    Friend WithEvents lb_DC_React As System.Windows.Forms.Label
    Friend WithEvents lb_W_60 As System.Windows.Forms.Label
    Public WithEvents PrintDoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents lb_W_10 As System.Windows.Forms.Label
    Friend WithEvents t_hoisting_W As System.Windows.Forms.TextBox
    Friend WithEvents lb_hoisting_W As System.Windows.Forms.Label
    Friend WithEvents lb_emcy_speed As System.Windows.Forms.Label
    Friend WithEvents lb_perc_20 As System.Windows.Forms.Label
    Friend WithEvents red_timer As System.Windows.Forms.Timer
    Public WithEvents t_total_ext As System.Windows.Forms.TextBox
    Public WithEvents t_ext_cos As System.Windows.Forms.TextBox
    Public WithEvents t_Active_ext As System.Windows.Forms.TextBox
    Public WithEvents t_brake As System.Windows.Forms.TextBox
    Public WithEvents t_controller As System.Windows.Forms.TextBox
    Public WithEvents t_door_drives As System.Windows.Forms.TextBox
    Public WithEvents t_light As System.Windows.Forms.TextBox
    Public WithEvents t_gear_eff As System.Windows.Forms.TextBox
    Public WithEvents t_shaft_eff As System.Windows.Forms.TextBox
    Public WithEvents t_load_move As System.Windows.Forms.TextBox
    Public WithEvents t_counter_mass As System.Windows.Forms.TextBox
    Public WithEvents t_car_mass As System.Windows.Forms.TextBox
    Public WithEvents t_rope_mass As System.Windows.Forms.TextBox
    Public WithEvents t_load_mass As System.Windows.Forms.TextBox
    Public WithEvents cb_Inv As System.Windows.Forms.ComboBox
    Public WithEvents t_full_current As System.Windows.Forms.TextBox
    Public WithEvents t_full_losses As System.Windows.Forms.TextBox
    Public WithEvents t_stby_losses As System.Windows.Forms.TextBox
    Public WithEvents t_motor_PF As System.Windows.Forms.TextBox
    Public WithEvents t_motor_current As System.Windows.Forms.TextBox
    Public WithEvents t_motor_eff As System.Windows.Forms.TextBox
    Public WithEvents t_Motor_power As System.Windows.Forms.TextBox
    Public WithEvents t_ON_time As System.Windows.Forms.TextBox
    Public WithEvents t_floor_level As System.Windows.Forms.TextBox
    Public WithEvents t_speed As System.Windows.Forms.TextBox
    Public WithEvents t_Max_CF As System.Windows.Forms.TextBox
    Public WithEvents t_Overload As System.Windows.Forms.TextBox
    Public WithEvents t_date As System.Windows.Forms.DateTimePicker
    Public WithEvents t_project As System.Windows.Forms.TextBox
    Public WithEvents t_customer As System.Windows.Forms.TextBox
    Public WithEvents t_comments As System.Windows.Forms.TextBox
    Public WithEvents t_emcy_speed As System.Windows.Forms.TextBox
    Public WithEvents cb_series As System.Windows.Forms.ComboBox
    Friend WithEvents lb_series As System.Windows.Forms.Label
    Friend WithEvents bt_saved_button As System.Windows.Forms.Button
End Class
