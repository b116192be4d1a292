' Moves a lift sizing project between this form's controls and the Sizing_Data object held in
' internal_data. store_data reads every input and result control, parsing numeric text through
' Get_decimal, and load_data writes the same fields back, mostly formatted to two decimals.
' Keystroke filtering on the numeric input boxes accepts only digits, one decimal separator and
' backspace, and each accepted edit clears all computed result boxes through DeleteResults. The
' loading_data flag stops that clearing, and a dash in a stock resistor box is stored as -999 and
' shown as a dash again on load.
Imports System
Imports System.IO
Imports System.Text
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Reflection
Imports System.Security.Cryptography

Partial Public Class Sizing_form
    Inherits System.Windows.Forms.Form

    Public WithEvents t_project As System.Windows.Forms.TextBox
    Public WithEvents t_customer As System.Windows.Forms.TextBox
    Public WithEvents t_comments As System.Windows.Forms.TextBox
    Public WithEvents t_date As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' The one snapshot that store_data fills and load_data reads; both work on this same instance.
    ''' </summary>
    Public internal_data As Sizing_Data = New Sizing_Data()
    ''' <summary>
    ''' Set to False by DeleteResults each time the results are cleared.
    ''' </summary>
    Dim saved As Boolean = False
    Dim path As String = ""
    Dim suit_lst As New List(Of inverter)
    Public loaded As Boolean = False
    Friend WithEvents Error_unity As New ErrorProvider()
    Friend WithEvents Error_zero As New ErrorProvider()
    Public group_lst As New List(Of String)
    ''' <summary>
    ''' Looks up resources named "WindowsApplication1.WinFormStrings" in the assembly that contains
    ''' this form.
    ''' </summary>
    Public Sizing_RM As New System.Resources.ResourceManager("WindowsApplication1.WinFormStrings", GetType(Sizing_form).Assembly)
    ''' <summary>
    ''' While True, DeleteResults leaves every result box untouched, including the call at the end
    ''' of load_data.
    ''' </summary>
    Public loading_data As Boolean = False
    Friend WithEvents Error_perc As New ErrorProvider()
    Dim byteKey() As Byte = Encoding.UTF8.GetBytes("KEY_HERE")
    Dim byteIV() As Byte = Encoding.UTF8.GetBytes("IV__HERE")


    Public red_lst As New List(Of TextBox)
    Dim in_data As New Stack(Of Sizing_Data)


    ''' <summary>
    ''' Toggles the additional results group; its visibility is saved as Additional_visible by
    ''' store_data and restored by load_data.
    ''' </summary>
    Private Sub bt_show_add_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_Show_Add.Click
        Try
            If Not Add_Res_group.Visible Then
                Add_Res_group.Visible = True
            Else
                Add_Res_group.Visible = False
            End If
        Catch ex As Exception
            ' Each handler here reports its own code, 201 to 205, so a message shows which step
            ' failed.
            MessageBox.Show("Error 201: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' One handler for all numeric input boxes. Example with decimal_point ".": in a box holding
    ''' "12.5", a typed "." is rejected because IndexOf finds one already, while a typed "7" is
    ''' accepted and clears the results.
    ''' </summary>
    Private Sub Text_Keypress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles t_Lift_acc.KeyPress, t_Lift_Speed.KeyPress, t_Motor_Cos_phi.KeyPress, t_Motor_Eff.KeyPress, t_Motor_Volt.KeyPress, t_Motor_speed.KeyPress, t_Motor_Amp.KeyPress, t_Motor_inertia.KeyPress, t_Motor_Cap.KeyPress, t_Shaft_eff.KeyPress, t_Shaft_height.KeyPress, t_gear_car.KeyPress, t_Sheave_inertia.KeyPress, t_Gear_eff.KeyPress, t_Gear_motor.KeyPress, t_Sheave_diam.KeyPress, t_gear_inertia.KeyPress, t_Number_ropes.KeyPress, t_Car_weight.KeyPress, t_Car_Cap.KeyPress, t_Ropes_comp.KeyPress, t_trips.KeyPress, t_weight_comp.KeyPress
        Try
            ' Char 8 is backspace; it is let through and counts as an edit because it changes the
            ' value.
            If e.KeyChar = Convert.ToChar(8) Then
                DeleteResults()
                e.Handled = False
            ElseIf e.KeyChar = Main_window.decimal_point Then
                ' Only one separator per box; the check looks at the whole text, so a second
                ' separator is swallowed.
                If CType(sender, TextBox).Text.IndexOf(Main_window.decimal_point) <> -1 Then
                    e.Handled = True
                Else
                    DeleteResults()
                End If
            ElseIf e.KeyChar < "0"c Or e.KeyChar > "9"c Then
                e.Handled = True
            Else
                DeleteResults()
            End If
        Catch ex As Exception
            MessageBox.Show("Error 202: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Blanks every computed output, the alternative inverter fields included, so results from
    ''' earlier inputs are not left on screen; input boxes are not touched.
    ''' </summary>
    Private Sub DeleteResults()
        Try
            If Not loading_data Then
                t_calc_inv.Text = ""
                t_min_res.Text = ""
                t_inv_rated.Text = ""
                t_inv_overload.Text = ""
                t_inv_limit.Text = ""
                t_inv_overload_limit.Text = ""
                t_res_stock.Text = ""
                t_res_power.Text = ""
                t_Encoder_card.Text = ""
                t_Acc_time.Text = ""
                t_Cycle_time.Text = ""
                t_rope_weight_nc.Text = ""
                t_rope_weight.Text = ""
                t_counter.Text = ""
                t_calc_speed.Text = ""
                t_torque_dr.Text = ""
                t_acc_torque.Text = ""
                t_torque_br.Text = ""
                t_dec_torque.Text = ""
                t_RMS_torque.Text = ""
                t_Shaft_load.Text = ""
                t_max_torque.Text = ""
                t_total_inertia.Text = ""
                t_mech_power.Text = ""
                t_RMS_mech_power.Text = ""
                t_motor_torque.Text = ""
                t_motor_limit.Text = ""
                t_motor_load_limit.Text = ""
                t_inv_current_needed.Text = ""
                t_inv_overload_needed.Text = ""
                t_RMS_current.Text = ""
                t_res_peak_power.Text = ""
                t_res_RMS_power.Text = ""
                t_max_res.Text = ""
                cb_alt_inv.Text = ""
                t_min_res_alt.Text = ""
                t_inv_current_alt.Text = ""
                t_inv_overload_alt.Text = ""
                t_inv_limit_alt.Text = ""
                t_inv_over_alt.Text = ""
                t_res_stock_alt.Text = ""
                t_power_stock_alt.Text = ""
                ' Marks the form as changed since results no longer match what was shown before.
                saved = False
            End If
        Catch ex As Exception
            MessageBox.Show("Error 203: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Public Sub New()
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' Empty text becomes 0 instead of throwing. Other text goes through Decimal.Parse with the
    ''' current culture, so text such as "-" throws FormatException, which is why callers test for
    ''' "-" before calling.
    ''' </summary>
    Public Function Get_decimal(ByVal val As String) As Decimal
        If val = "" Then
            Return 0
        Else
            Return Decimal.Parse(val)
        End If
    End Function


  ''' <summary>
  ''' Copies every control into internal_data. If a parse throws, the catch shows error 204 and
  ''' stops: fields assigned before the failing one hold new values, the rest keep their previous
  ''' ones.
  ''' </summary>
  Public Sub store_data()
    Try

      With internal_data
        ' The snapshot records the main window's data version; load_data copies it the other way.
        .Data_Ver = Main_window.int_data.Data_Version

        .Project = t_project.Text
        .Customer = t_customer.Text
        ' Stored as the picker's displayed text, not as a DateTime, so its form follows the
        ' picker's display format.
        .Project_Date = t_date.Text
        .Comments = t_comments.Text
        .Lift_speed = Get_decimal(t_Lift_Speed.Text)
        .Lift_Acc = Get_decimal(t_Lift_acc.Text)
        .Shaft_height = Get_decimal(t_Shaft_height.Text)
        .Shaft_eff = Get_decimal(t_Shaft_eff.Text)
        ' Roping and rope diameter come from combo text through Get_decimal, so those items must
        ' be numeric text.
        .roping = Get_decimal(cb_roping.Text)
        .Car_capacity = Get_decimal(t_Car_Cap.Text)
        .Car_weight = Get_decimal(t_Car_weight.Text)
        .Weight_Compensation = Get_decimal(t_weight_comp.Text)
        .Ropes_number = Get_decimal(t_Number_ropes.Text)
        .Ropes_comp = Get_decimal(t_Ropes_comp.Text)
        .Ropes_Diam = Get_decimal(cb_Diam_ropes.Text)
        .IM = Op_IM.Checked
        .Motor_capacity = Get_decimal(t_Motor_Cap.Text)
        .Motor_voltage = Get_decimal(t_Motor_Volt.Text)
        .Motor_current = Get_decimal(t_Motor_Amp.Text)
        .Motor_cos_phi = Get_decimal(t_Motor_Cos_phi.Text)
        .Motor_inertia = Get_decimal(t_Motor_inertia.Text)
        .Motor_eff = Get_decimal(t_Motor_Eff.Text)
        .Motor_Speed = Get_decimal(t_Motor_speed.Text)
        .Gearless = check_gearless.Checked
        .Gear_inertia = Get_decimal(t_gear_inertia.Text)
        .Gear_eff = Get_decimal(t_Gear_eff.Text)
        .Gear_motor = Get_decimal(t_Gear_motor.Text)
        .Gear_car = Get_decimal(t_gear_car.Text)
        .Sheave_diam = Get_decimal(t_Sheave_diam.Text)
        .Sheave_inertia = Get_decimal(t_Sheave_inertia.Text)

        .Inv_series = cb_series.Text
        .Inv_rating = cb_rating.Text
        .Inv_supply = cb_supply.Text
        .Encoder = cb_Encoder.Text
        .Trips_hour = Get_decimal(t_trips.Text)

        ' Only the exact text "Yes" gives True; any other text, empty included, gives False.
        If cb_high.Text = "Yes" Then
          .High_Traff = True
        Else
          .High_Traff = False
        End If

        .Inv_Calc = t_calc_inv.Text
        .Inv_Min_Res = Get_decimal(t_min_res.Text)
        .Inv_current = Get_decimal(t_inv_rated.Text)
        .Inv_Over_current = Get_decimal(t_inv_overload.Text)
        .Inv_lim = Get_decimal(t_inv_limit.Text)
        .Inv_Over_limit = Get_decimal(t_inv_overload_limit.Text)
        ' "-" means no stock resistor; it is kept as -999 because Get_decimal would throw on a
        ' dash.
        If t_res_stock.Text = "-" Then
          .Stock_ohm = -999
        Else
          .Stock_ohm = Get_decimal(t_res_stock.Text)
        End If

        If t_res_power.Text = "-" Then
          .Stock_power = -999
        Else
          .Stock_power = Get_decimal(t_res_power.Text)
        End If

        .Encoder_card = t_Encoder_card.Text

        ' Alternative inverter values are copied only while its combo is visible; otherwise the
        ' Alt_ fields keep whatever internal_data already held.
        .Alt_visible = cb_alt_inv.Visible
        If .Alt_visible Then
          .Alt_inv = cb_alt_inv.Text
          .Alt_Min_Res = Get_decimal(t_min_res_alt.Text)
          .Alt_current = Get_decimal(t_inv_current_alt.Text)
          .Alt_Over_current = Get_decimal(t_inv_overload_alt.Text)
          .Alt_Limit = Get_decimal(t_inv_limit_alt.Text)
          .Alt_Over_limit = Get_decimal(t_inv_over_alt.Text)

          If t_res_stock_alt.Text = "-" Then
            .Alt_Stock_ohm = -999
          Else
            .Alt_Stock_ohm = Get_decimal(t_res_stock_alt.Text)
          End If
          If t_power_stock_alt.Text = "-" Then
            .Alt_Stock_power = -999
          Else
            .Alt_Stock_power = Get_decimal(t_power_stock_alt.Text)
          End If
        End If

        ' Computed results are stored too, so a reloaded project shows them without recalculating.
        .Additional_visible = Add_Res_group.Visible
        .Acc_Car_time = Get_decimal(t_Acc_time.Text)
        .Cycle_time = Get_decimal(t_Cycle_time.Text)
        .Rope_Weight_nc = Get_decimal(t_rope_weight_nc.Text)
        .Rope_Weight = Get_decimal(t_rope_weight.Text)
        .Counter_Weight = Get_decimal(t_counter.Text)
        .Calc_Motor_speed = Get_decimal(t_calc_speed.Text)
        .Inst_Load_torque_dr = Get_decimal(t_torque_dr.Text)
        .Inst_Acc_torque = Get_decimal(t_acc_torque.Text)
        .Inst_Load_torque_br = Get_decimal(t_torque_br.Text)
        .Inst_Dec_torque = Get_decimal(t_dec_torque.Text)
        .Inst_RMS_torque = Get_decimal(t_RMS_torque.Text)
        .Shaft_load = Get_decimal(t_Shaft_load.Text)
        .Inst_Max_torque = Get_decimal(t_max_torque.Text)
        .Total_Inertia = Get_decimal(t_total_inertia.Text)
        .Motor_Power = Get_decimal(t_mech_power.Text)
        .Motor_RMS_power = Get_decimal(t_RMS_mech_power.Text)
        .Motor_Rated_torque = Get_decimal(t_motor_torque.Text)
        .Motor_limit = Get_decimal(t_motor_limit.Text)
        .Motor_load_limit = Get_decimal(t_motor_load_limit.Text)
        .Inv_curr_needed = Get_decimal(t_inv_current_needed.Text)
        .Inv_over_needed = Get_decimal(t_inv_overload_needed.Text)
        .Inv_RMS_current = Get_decimal(t_RMS_current.Text)
        .Br_Pow_peak = Get_decimal(t_res_peak_power.Text)
        .Br_Pow_RMS = Get_decimal(t_res_RMS_power.Text)
        .Max_Res_value = Get_decimal(t_max_res.Text)
      End With

    Catch ex As Exception
      MessageBox.Show("Error 204: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try


  End Sub


  ''' <summary>
  ''' Writes internal_data back into the controls. Most decimals use "f2", so 1.6 shows as "1.60";
  ''' roping, rope count, rope diameter, motor inertia, gear ratios and trips use plain ToString, so
  ''' a motor inertia of 0.0125 stays "0.0125" instead of rounding to "0.01".
  ''' </summary>
  Public Sub load_data()
    Try
      With internal_data
        ' The loaded version replaces the main window's version, the reverse of store_data.
        Main_window.int_data.Data_Version = .Data_Ver
        t_project.Text = .Project
        t_customer.Text = .Customer
        t_date.Text = .Project_Date
        t_comments.Text = .Comments
        t_Lift_Speed.Text = .Lift_speed.ToString("f2")
        t_Lift_acc.Text = .Lift_Acc.ToString("f2")
        t_Shaft_height.Text = .Shaft_height.ToString("f2")
        t_Shaft_eff.Text = .Shaft_eff.ToString("f2")
        cb_roping.Text = .roping.ToString
        t_Car_Cap.Text = .Car_capacity.ToString("f2")
        t_Car_weight.Text = .Car_weight.ToString("f2")
        t_weight_comp.Text = .Weight_Compensation.ToString("f2")
        t_Number_ropes.Text = .Ropes_number.ToString
        t_Ropes_comp.Text = .Ropes_comp.ToString("f2")
        cb_Diam_ropes.Text = .Ropes_Diam.ToString
        Op_IM.Checked = .IM
        t_Motor_Cap.Text = .Motor_capacity.ToString("f2")
        t_Motor_Volt.Text = .Motor_voltage.ToString("f2")
        t_Motor_Amp.Text = .Motor_current.ToString("f2")
        t_Motor_Cos_phi.Text = .Motor_cos_phi.ToString("f2")
        t_Motor_inertia.Text = .Motor_inertia.ToString()
        t_Motor_Eff.Text = .Motor_eff.ToString("f2")
        t_Motor_speed.Text = .Motor_Speed.ToString("f2")
        check_gearless.Checked = .Gearless
        t_gear_inertia.Text = .Gear_inertia.ToString("f2")
        ' "F2" and "f2" give the same fixed two-decimal output.
        t_Gear_eff.Text = .Gear_eff.ToString("F2")
        t_Gear_motor.Text = .Gear_motor.ToString
        t_gear_car.Text = .Gear_car.ToString
        t_Sheave_diam.Text = .Sheave_diam.ToString("f2")
        t_Sheave_inertia.Text = .Sheave_inertia.ToString("f2")
        ' The inverter combos are set through SelectedItem rather than Text, so the stored value
        ' is matched against the list items instead of being typed in as free text.
        cb_series.selectedItem = .Inv_series
        cb_supply.selectedItem = .Inv_supply
        cb_rating.selectedItem = .Inv_rating
        cb_Encoder.selectedItem = .Encoder
        t_trips.Text = .Trips_hour.ToString
        ' Rebuilds the Yes/No text that store_data turned into a Boolean.
        If .High_Traff Then
          cb_high.Text = "Yes"
        Else
          cb_high.Text = "No"
        End If

        t_calc_inv.Text = .Inv_Calc
        t_min_res.Text = .Inv_Min_Res.ToString("f2")
        t_inv_rated.Text = .Inv_current.ToString("f2")
        t_inv_overload.Text = .Inv_Over_current.ToString("f2")
        t_inv_limit.Text = .Inv_lim.ToString("f2")
        t_inv_overload_limit.Text = .Inv_Over_limit.ToString("f2")
        ' -999 is turned back into the dash that store_data read it from.
        If .Stock_ohm <> -999 Then
          t_res_stock.Text = .Stock_ohm.ToString("f2")
        Else
          t_res_stock.Text = "-"
        End If
        If .Stock_power <> -999 Then
          t_res_power.Text = .Stock_power.ToString("f2")
        Else
          t_res_power.Text = "-"
        End If
        t_Encoder_card.Text = .Encoder_card

        ' Restores the additional results group to the visibility it had when saved.
        Add_Res_group.Visible = .Additional_visible
        t_Acc_time.Text = .Acc_Car_time.ToString("f2")
        t_Cycle_time.Text = .Cycle_time.ToString("f2")
        t_rope_weight_nc.Text = .Rope_Weight_nc.ToString("f2")
        t_rope_weight.Text = .Rope_Weight.ToString("f2")
        t_counter.Text = .Counter_Weight.ToString("f2")
        t_calc_speed.Text = .Calc_Motor_speed.ToString("f2")
        t_torque_dr.Text = .Inst_Load_torque_dr.ToString("f2")
        t_acc_torque.Text = .Inst_Acc_torque.ToString("f2")
        t_torque_br.Text = .Inst_Load_torque_br.ToString("f2")
        t_dec_torque.Text = .Inst_Dec_torque.ToString("f2")
        t_RMS_torque.Text = .Inst_RMS_torque.ToString("f2")
        t_Shaft_load.Text = .Shaft_load.ToString("f2")
        t_max_torque.Text = .Inst_Max_torque.ToString("f2")
        t_total_inertia.Text = .Total_Inertia.ToString("f2")
        t_mech_power.Text = .Motor_Power.ToString("f2")
        t_RMS_mech_power.Text = .Motor_RMS_power.ToString("f2")
        t_motor_torque.Text = .Motor_Rated_torque.ToString("f2")
        t_motor_limit.Text = .Motor_limit.ToString("f2")
        t_motor_load_limit.Text = .Motor_load_limit.ToString("f2")
        t_inv_current_needed.Text = .Inv_curr_needed.ToString("f2")
        t_inv_overload_needed.Text = .Inv_over_needed.ToString("f2")
        t_RMS_current.Text = .Inv_RMS_current.ToString("f2")
        t_res_peak_power.Text = .Br_Pow_peak.ToString("f2")
        t_res_RMS_power.Text = .Br_Pow_RMS.ToString("f2")
        t_max_res.Text = .Max_Res_value.ToString("f2")
        ' Alternative inverter boxes are filled only when the flag is set; otherwise they keep
        ' their current contents.
        If .Alt_visible Then
          cb_alt_inv.Text = .Alt_inv
          t_min_res_alt.Text = .Alt_Min_Res.ToString("f2")
          t_inv_current_alt.Text = .Alt_current.ToString("f2")
          t_inv_overload_alt.Text = .Alt_Over_current.ToString("f2")
          t_inv_limit_alt.Text = .Alt_Limit.ToString("f2")
          t_inv_over_alt.Text = .Alt_Over_limit.ToString("f2")
          If .Alt_Stock_ohm <> -999 Then
            t_res_stock_alt.Text = .Alt_Stock_ohm.ToString("f2")
          Else
            t_res_stock_alt.Text = "-"
          End If
          If .Alt_Stock_power <> -999 Then
            t_power_stock_alt.Text = .Alt_Stock_power.ToString("f2")
          Else
            t_power_stock_alt.Text = "-"
          End If
        End If

        ' An empty calculated inverter means no calculation was stored; the zero results above
        ' were written as "0.00", so they are cleared rather than shown as results, unless
        ' loading_data is True.
        If t_calc_inv.Text = "" Then
          DeleteResults()
        End If

      End With
    Catch ex As Exception
      ' Any failure while filling controls stops the load here, leaving later controls with their
      ' previous values.
      MessageBox.Show("Error 205: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub


End Class
