Partial Class UPS_form
    Inherits System.Windows.Forms.Form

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
