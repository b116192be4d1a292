Partial Class Sizing_form
    Inherits System.Windows.Forms.Form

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
