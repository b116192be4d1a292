Partial Class EFF_form
    Inherits System.Windows.Forms.Form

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
