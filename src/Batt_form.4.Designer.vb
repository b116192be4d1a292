Partial Class Batt_form
    Inherits System.Windows.Forms.Form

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
