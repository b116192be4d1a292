' Sizing_form drives the lift sizing calculation. Choosing a series fills the encoder and supply
' lists, and choosing a supply fills the rating list and suit_lst from the same filter over
' Main_window.int_data.inv_lst, so series must be chosen before supply and supply before
' calculating. bt_calculate_Click copies the inputs into internal_data through store_data, then
' derives speeds, torques, currents and braking power. It picks the first entry of suit_lst whose
' fits check passes and hands the outcome to load_data. Mech_data, inv_data and motor_data return
' single input or result values as strings, which other code can read without touching the
' controls.
Partial Public Class Sizing_form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Marking every key press as handled throws away typed characters, so these combo boxes change
    ''' only by picking an item from their lists.
    ''' </summary>
    Private Sub cbs_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cb_high.KeyPress, cb_alt_inv.KeyPress, cb_Encoder.KeyPress, cb_Diam_ropes.KeyPress, cb_rating.KeyPress, cb_roping.KeyPress, cb_supply.KeyPress, cb_series.KeyPress

        e.Handled = True

    End Sub

    ''' <summary>
    ''' Each of these selections feeds the calculation, so DeleteResults runs on any change of them.
    ''' </summary>
    Private Sub cb_roping_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_roping.SelectedIndexChanged, cb_rating.SelectedIndexChanged, cb_Diam_ropes.SelectedIndexChanged, cb_Encoder.SelectedIndexChanged

        DeleteResults()

    End Sub

    ''' <summary>
    ''' These text boxes only mark the form as unsaved; they do not call DeleteResults.
    ''' </summary>
    Private Sub t_project_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_project.TextChanged, t_comments.TextChanged, t_customer.TextChanged

        saved = False

    End Sub

    ''' <summary>
    ''' Two passes use the same series and voltage filter. The first fills cb_rating from one
    ''' matching inverter only. The second collects every match into cb_alt_inv and suit_lst,
    ''' keeping the order of inv_lst, which later decides which inverter bt_calculate_Click tries
    ''' first.
    ''' </summary>
    Private Sub cb_supply_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_supply.SelectedIndexChanged

        Try
            cb_rating.Items.Clear()
            For Each sup_inv In Main_window.int_data.inv_lst
                If (sup_inv.inv_series = cb_series.Text) And (sup_inv.inv_voltage = cb_supply.Text) Then
                    For Each rate As inverter.rating_data In sup_inv.lst
                        cb_rating.Items.Add(rate.rating_name)
                    Next
                    ' Only the first matching inverter supplies rating names; rating lists of
                    ' later matches are not merged in.
                    Exit For
                End If
            Next

            DeleteResults()
            cb_alt_inv.Items.Clear()
            suit_lst.Clear()
            For Each sup_inv In Main_window.int_data.inv_lst
                If (sup_inv.inv_series = cb_series.Text) And (sup_inv.inv_voltage = cb_supply.Text) Then
                    cb_alt_inv.Items.Add(sup_inv.inv_type)
                    suit_lst.Add(sup_inv)
                End If
            Next

            ' At 1.6 m/s or more the rating is forced to the speed rating. The box is enabled
            ' briefly so SelectedItem can be set, then disabled so the user cannot change it. For
            ' example, a speed text of 2.0 locks the rating, while 1.0 leaves it free.
            If (Convert.ToDouble(Get_decimal(t_Lift_Speed.Text)) >= 1.6) Then
                lb_rating.Enabled = False
                cb_rating.Enabled = True
                cb_rating.SelectedItem = "Speed 1.6m/s"
                cb_rating.Enabled = False
            End If

        Catch ex As Exception
            ' Each handler shows its own error number, so a message can be traced to the handler
            ' that raised it.
            MessageBox.Show("Error 210: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    ''' <summary>
    ''' Encoder, supply and rating are emptied first, so no choice from the previous series
    ''' survives. Rating stays empty until a supply is picked. Encoder types come from the first
    ''' inverter of the series only.
    ''' </summary>
    Private Sub cb_series_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_series.SelectedIndexChanged

        Try
            Dim flag As Boolean

            cb_Encoder.Text = ""
            cb_Encoder.Items.Clear()
            cb_supply.Text = ""
            cb_supply.Items.Clear()
            cb_rating.Text = ""
            cb_rating.Items.Clear()
            For Each track In Main_window.int_data.inv_lst
                If track.inv_series = cb_series.Text Then
                    For Each encoder In track.enc_lst
                        cb_Encoder.Items.Add(encoder.Encoder_type)
                    Next
                    Exit For
                End If
            Next

            ' Supply voltages are collected from every inverter of the series, and duplicates are
            ' skipped by a linear search of the items already added. For example, entries with
            ' 400, 400 and 230 give the list 400, 230, in order of first appearance.
            For Each sup_inv In Main_window.int_data.inv_lst
                If (sup_inv.inv_series = cb_series.Text) Then
                    flag = False
                    For Each vol As String In cb_supply.Items
                        If (sup_inv.inv_voltage = vol) Then
                            flag = True
                            Exit For
                        End If
                    Next
                    If flag = False Then
                        cb_supply.Items.Add(sup_inv.inv_voltage)
                    End If
                End If
            Next

            DeleteResults()

        Catch ex As Exception
            MessageBox.Show("Error 211: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Gearless sets gear inertia to 0, efficiency to 1 and a 1:1 ratio. With those values
    ''' gear_acc_torque becomes zero and gear_ratio is 1 in the calculation, and the gear fields are
    ''' hidden. Unchecking restores the geared defaults of 0.2 and 0.78.
    ''' </summary>
    Private Sub check_gearless_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles check_gearless.CheckedChanged

        Try

            If check_gearless.Checked = True Then
                t_gear_inertia.Text = "0.00"
                t_Gear_eff.Text = "1.00"
                t_gear_car.Text = "1"
                t_Gear_motor.Text = "1"
                lb_Gear_Inertia.Visible = False
                lb_gear_eff.Visible = False
                lb_gear_car.Visible = False
                lb_Gear_motor.Visible = False
                lb_kgm22.Visible = False
                t_gear_inertia.Visible = False
                t_Gear_eff.Visible = False
                t_gear_car.Visible = False
                t_Gear_motor.Visible = False
            Else
                t_gear_inertia.Text = "0.2"
                t_Gear_eff.Text = "0.78"
                t_gear_car.Text = "1"
                t_Gear_motor.Text = "1"
                lb_Gear_Inertia.Visible = True
                lb_gear_eff.Visible = True
                lb_gear_car.Visible = True
                lb_Gear_motor.Visible = True
                lb_kgm22.Visible = True
                t_gear_inertia.Visible = True
                t_Gear_eff.Visible = True
                t_gear_car.Visible = True
                t_Gear_motor.Visible = True
            End If

            ' The literals above are written with a period, so change_decimal runs when the
            ' application uses another decimal separator.
            If Not Main_window.decimal_point = "."c Then
                change_decimal()
            End If

            DeleteResults()

        Catch ex As Exception
            MessageBox.Show("Error 212: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' The guard needs series, supply, encoder and a rope diameter. A rating selection is needed
    ''' only when permissions.is_Ratings is set. Anything missing shows Message_12 and calculates
    ''' nothing.
    ''' </summary>
    Private Sub bt_calculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_calculate.Click

        Try
            If (cb_series.SelectedIndex <> -1) And (cb_supply.SelectedIndex <> -1) And ((Not (Main_window.permissions.is_Ratings)) Or (cb_rating.SelectedIndex <> -1)) And (cb_Encoder.SelectedIndex <> -1) And (cb_Diam_ropes.Text <> "") Then
                Dim found As Boolean
                Dim found_rope As Boolean

                DeleteResults()
                ' store_data must run before the With block, since every formula below reads
                ' internal_data.
                Call store_data()

                With internal_data

                    ' Acceleration time is speed over acceleration, e.g. 1.0 / 0.5 = 2 s, and the
                    ' cycle is 3600 / trips, e.g. 3600 / 180 = 20 s. Motor rpm is gear ratio ×
                    ' roping × v × 60 over the sheave circumference in m, e.g. 1 × 2 × 1 × 60 /
                    ' (0.4π) ≈ 95.5 rpm.
                    .Acc_Car_time = .Lift_speed / .Lift_Acc
                    .Cycle_time = 3600 / .Trips_hour
                    .gear_ratio = .Gear_motor / .Gear_car
                    .Calc_Motor_speed = (.gear_ratio * .roping * .Lift_speed * 60) / (.Sheave_diam * Math.PI / 1000)

                    ' The rope weight per metre comes from the ext_ropes entry whose diameter
                    ' equals the chosen one; with several matches the last wins. With no match
                    ' weight_cable keeps whatever value it already held.
                    For Each elem_d In internal_data.ext_ropes.d_lst
                        If CDbl(cb_Diam_ropes.Text) = Convert.ToDouble(elem_d.diam) Then
                            .weight_cable = elem_d.weight
                        End If
                    Next

                    ' Rope mass is kg/m × ropes × roping × shaft height, e.g. 0.361 × 5 × 2 × 30 =
                    ' 108.3 kg.
                    .Rope_Weight = .weight_cable * .Ropes_number * .roping * .Shaft_height

                    .Acc_Car_time = .Lift_speed / .Lift_Acc
                    ' The uncompensated rope mass drops by the compensation percentage, so 50 %
                    ' halves it.
                    .Rope_Weight_nc = .Rope_Weight * (1 - (.Ropes_comp / 100))
                    ' The counterweight is car weight plus the balanced share of capacity, e.g.
                    ' 1000 + 630 × 50 / 100 = 1315 kg.
                    .Counter_Weight = .Car_weight + ((.Car_capacity * .Weight_Compensation) / 100)
                    .Cycle_time = 3600 / .Trips_hour
                    .gear_ratio = .Gear_motor / .Gear_car
                    .Calc_Motor_speed = (.gear_ratio * .roping * .Lift_speed * 60) / (.Sheave_diam * Math.PI / 1000)

                    Dim Motor_angular_acc As Decimal
                    Dim Motor_Rated_angular_speed As Decimal

                    ' Motor_angular_acc is the angular acceleration in rad/s²: rated angular
                    ' speed divided by the acceleration time. For example, 151.8
                    ' rad/s over 2 s gives 75.9 rad/s².
                    Motor_Rated_angular_speed = 2 * Math.PI * .Calc_Motor_speed / 60
                    Motor_angular_acc = Motor_Rated_angular_speed / .Acc_Car_time

                    ' The moving mass sums counterweight, capacity, car and rope, with the rope
                    ' raised by the compensation percentage.
                    .total_load = .Counter_Weight + .Car_capacity + .Rope_Weight * (1 + (.Ropes_comp / 100)) + .Car_weight
                    .motor_acc_torque = .Motor_inertia * Motor_angular_acc
                    .gear_acc_torque = .Gear_inertia * Motor_angular_acc
                    ' Sheave inertia is reflected to the motor through the square of the gear
                    ' ratio. During acceleration the gearbox losses add torque, so the term is
                    ' divided by Gear_eff.
                    .sheave_torque_acc = .Sheave_inertia / (.gear_ratio ^ 2) * Motor_angular_acc / .Gear_eff
                    .sheave_torque_dec = (.Sheave_inertia / (.gear_ratio ^ 2)) * Motor_angular_acc * .Gear_eff 'gear_eff not 1/gear_eff
                    ' Load torque is power m·a·v over motor angular speed. The acceleration case
                    ' divides by both efficiencies, while the deceleration case below multiplies
                    ' by them.
                    .load_torque_acc = ((.total_load * .Lift_Acc * .Lift_speed) / (Motor_Rated_angular_speed * .Gear_eff * .Shaft_eff))
                    .load_torque_dec = ((.total_load * .Lift_Acc * .Lift_speed) / (Motor_Rated_angular_speed / (.Gear_eff * .Shaft_eff)))
                    ' The out-of-balance mass sets the static torque, e.g. 630 + 1000 + 50 − 1315
                    ' = 365 kg. Motoring divides by the efficiencies, and the braking version
                    ' below multiplies by them.
                    .Inst_Load_torque_dr = 9.81 * (.Car_capacity + .Car_weight + .Rope_Weight_nc - .Counter_Weight) * .Lift_speed / (.Shaft_eff * .Gear_eff * Motor_Rated_angular_speed)
                    .Inst_Acc_torque = .sheave_torque_acc + .gear_acc_torque + .motor_acc_torque + .load_torque_acc

                    .Inst_Load_torque_br = 9.81 * (.Car_capacity + .Car_weight + .Rope_Weight_nc - .Counter_Weight) * .Lift_speed * .Shaft_eff * .Gear_eff / Motor_Rated_angular_speed
                    .Inst_Dec_torque = .sheave_torque_dec + .gear_acc_torque + .motor_acc_torque + .load_torque_dec

                    ' Rated torque is power in W over rated angular speed, e.g. 7500 / (2π × 1450
                    ' / 60) ≈ 49.4 N·m.
                    .Motor_Rated_torque = (.Motor_capacity * 1000) / (2 * Math.PI * .Motor_Speed / 60)

                    ' flux_factor never drops below 1. It rises when the calculated speed is above
                    ' rated, e.g. 1600 / 1450 ≈ 1.10.
                    Dim flux_factor As Decimal = Math.Max(1, (.Calc_Motor_speed / .Motor_Speed))
                    Dim braking_factor As Decimal
                    Dim inv_car_needed As Decimal
                    Dim inv_car_dec_needed As Decimal
                    ' For the induction motor the torque-producing current, scaled by flux_factor,
                    ' is combined in quadrature with the magnetising part √(1 − cos²φ)·I.
                    ' Otherwise current is taken as proportional to torque. In both branches
                    ' braking_factor uses the same formula as Inv_over_needed, and inv_car_needed
                    ' the same as Inv_curr_needed.
                    If Op_IM.Checked = True Then
                        .Inv_curr_needed = Math.Sqrt(((.Inst_Load_torque_dr / .Motor_Rated_torque * .Motor_current * .Motor_cos_phi * flux_factor) ^ 2) + ((1 - (.Motor_cos_phi ^ 2)) * (.Motor_current ^ 2)))
                        .Inv_over_needed = Math.Sqrt((((.Inst_Load_torque_dr + .Inst_Acc_torque) / .Motor_Rated_torque * .Motor_current * .Motor_cos_phi * flux_factor) ^ 2) + ((1 - (.Motor_cos_phi ^ 2)) * (.Motor_current ^ 2)))
                        braking_factor = Math.Sqrt((((.Inst_Load_torque_dr + .Inst_Acc_torque) / .Motor_Rated_torque * .Motor_current * .Motor_cos_phi * flux_factor) ^ 2) + ((1 - (.Motor_cos_phi ^ 2)) * (.Motor_current ^ 2)))
                        inv_car_needed = Math.Sqrt(((.Inst_Load_torque_dr / .Motor_Rated_torque * .Motor_current * .Motor_cos_phi * flux_factor) ^ 2) + ((1 - (.Motor_cos_phi ^ 2)) * (.Motor_current ^ 2)))
                        inv_car_dec_needed = Math.Sqrt((((.Inst_Load_torque_dr - .Inst_Dec_torque) / .Motor_Rated_torque * .Motor_current * .Motor_cos_phi * flux_factor) ^ 2) + ((1 - (.Motor_cos_phi ^ 2)) * (.Motor_current ^ 2)))
                    Else
                        .Inv_curr_needed = .Inst_Load_torque_dr * .Motor_current / .Motor_Rated_torque
                        .Inv_over_needed = (.Inst_Load_torque_dr + .Inst_Acc_torque) * .Motor_current / .Motor_Rated_torque
                        braking_factor = (.Inst_Load_torque_dr + .Inst_Acc_torque) * .Motor_current / .Motor_Rated_torque

                        inv_car_needed = .Inst_Load_torque_dr * .Motor_current / .Motor_Rated_torque
                        inv_car_dec_needed = (.Inst_Load_torque_dr - .Inst_Dec_torque) * .Motor_current / .Motor_Rated_torque
                    End If

                    ' Constant-speed time is 7 s minus both ramps and never goes below zero. Ramps
                    ' of 2 s leave 3 s, and ramps of 4 s leave 0.
                    .travel_time = Math.Max(7 - (2 * .Acc_Car_time), 0)
                    ' The currents of acceleration, constant run and deceleration are weighted by
                    ' their durations and divided by the cycle time.
                    .Inv_RMS_current = ((braking_factor * .Acc_Car_time) + (inv_car_needed * .travel_time) + (inv_car_dec_needed * .Acc_Car_time)) / .Cycle_time

                    'Resistor braking calculations
                    If Op_IM.Checked = True Then
                        ' Peak braking power in kW has 0.2 kW subtracted. Only the induction motor
                        ' branch multiplies by cos φ.
                        .Br_Pow_peak = (((.Inst_Load_torque_br + .Inst_Dec_torque) * .Motor_cos_phi * Motor_Rated_angular_speed) / 1000) - 0.2
                    Else
                        .Br_Pow_peak = (((.Inst_Load_torque_br + .Inst_Dec_torque) * Motor_Rated_angular_speed) / 1000) - 0.2
                    End If

                    ' Shaft height over speed gives the full-travel time. Its share of travel,
                    ' ramp and My.Settings.Floor_time scales the braking power, and the result is
                    ' converted to kW and halved. High traffic doubles it again.
                    Dim start_eff_stop As Decimal = .Shaft_height / .Lift_speed
                    .Br_Pow_RMS = ((((.Inst_Load_torque_br * .Motor_eff * Motor_Rated_angular_speed) - 200) * start_eff_stop / (start_eff_stop + .Acc_Car_time + My.Settings.Floor_time)) / 1000) / 2

                    If .High_Traff Then
                        .Br_Pow_RMS *= 2
                    End If

                    ' Suspended masses are raised by 1.2 and divided by roping, then the
                    ' compensated rope mass is added.
                    .Shaft_load = ((1.2 * (.Car_weight + .Car_capacity + .Counter_Weight) / .roping) + (.Rope_Weight * (1 + (.Ropes_comp / 100))))

                    ' Moving mass per roping times the square of the sheave radius in m, since the
                    ' diameter is in mm and divided by 2000.
                    .Total_Inertia = ((.Counter_Weight + .Car_weight + .Car_capacity + (.Rope_Weight * (1 + (.Ropes_comp / 100)))) / .roping) * ((.Sheave_diam / 2000) ^ 2)

                    ' time_run switches the RMS torque. At 0 the motoring and braking cycle sums
                    ' are averaged by dividing by 2. At 1, in high traffic, the braking sum is
                    ' dropped and the divisor becomes 1.
                    Dim time_run As Decimal = 0
                    'Correction on May/10/2013
                    If .High_Traff Then
                        time_run = 1
                    End If

                    '%%%HidenRMStorque####
                    .Inst_RMS_torque = Math.Sqrt((((( _
                        (.Inst_Load_torque_dr ^ 2) + _
                        (.Inst_Acc_torque ^ 2)) * 2 * .Acc_Car_time) + _
                        ((.Inst_Load_torque_dr ^ 2) * .travel_time)) / .Cycle_time + _
                        ((1 - time_run) * (( _
                        ((.Inst_Load_torque_br ^ 2) + _
                        (.Inst_Dec_torque ^ 2)) * 2 * .Acc_Car_time) + _
                        ((.Inst_Load_torque_br ^ 2) * .travel_time)) / .Cycle_time)) / (2 - time_run))

                    ' The peak motoring torque is divided by the gear ratio; with a gearless drive
                    ' the ratio is 1 and the value is unchanged.
                    .Inst_Max_torque = (.Inst_Load_torque_dr + .Inst_Acc_torque) / .gear_ratio
                    .Motor_Power = ((.Inst_Load_torque_dr * Motor_Rated_angular_speed) / 1000)
                    .Motor_RMS_power = ((.Inst_RMS_torque * Motor_Rated_angular_speed) / 1000)
                    ' Limits are percentages of rated torque, e.g. an RMS of 40 against 49.4 N·m
                    ' gives about 81 %.
                    .Motor_limit = (.Inst_RMS_torque / .Motor_Rated_torque) * 100
                    .Motor_load_limit = ((.Inst_Load_torque_dr + .Inst_Acc_torque) / .Motor_Rated_torque) * 100

                    'This is for inverter stock values and
                    found = False
                    ' Inverters are tried in suit_lst order, and the first one that fits is used.
                    ' Max_Res_value depends on each inverter's braking level, so it is recomputed
                    ' before each fits check.
                    For Each inv In suit_lst
                        .Max_Res_value = ((((inv.Braking_level ^ 2) / .Br_Pow_peak) / 1000))
                        If inv.fits(.Inv_rating, .Motor_capacity, .Inv_curr_needed, .Inv_over_needed, .Max_Res_value, 2 * .Acc_Car_time + .travel_time) Then
                            .Inv_Calc = inv.inv_type
                            .Inv_Min_Res = inv.min_resistor
                            .Inv_current = inv.Find_rated(.Inv_rating)
                            .Inv_Over_current = inv.Find_overload(.Inv_rating)
                            .Inv_lim = (.Inv_curr_needed / .Inv_current) * 100
                            .Inv_Over_limit = (.Inv_over_needed / .Inv_Over_current) * 100

                            Dim res_num As Integer

                            .Encoder_card = inv.Get_Card(.Encoder)
                            res_num = inv.Get_Resistor(.Shaft_height, .Trips_hour, .Motor_current, .High_Traff)

                            ' -999 marks that no stock resistor applies. This happens when the
                            ' speed reaches the inverter's braking limit, when Get_Resistor
                            ' returns -1, or when the resistor's power is below the RMS braking
                            ' power in W. For example, 1.5 kW RMS needs at least 1500 W.
                            If (.Lift_speed >= inv.Max_Speed_br) Or (res_num = -1) Then
                                .Stock_ohm = -999
                                .Stock_power = -999
                            ElseIf (inv.Resistor(res_num).Power < (.Br_Pow_RMS * 1000)) Then
                                .Stock_ohm = -999
                                .Stock_power = -999
                            Else
                                .Stock_ohm = inv.Resistor(res_num).Ohmic_value
                                .Stock_power = inv.Resistor(res_num).Power
                            End If

                            found = True
                            Exit For
                        End If
                    Next
                    ' found_rope is true only when no inverter fitted; load_data receives it as a
                    ' flag.
                    found_rope = False
                    If Not found Then
                        MsgBox(Message_11)
                        found_rope = True
                    End If
                    Call load_data(found_rope)
                End With
            Else
                MsgBox(Message_12)
            End If

        Catch ex As Exception
            MessageBox.Show("Error 213: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Returns one mechanical value as text, with an empty string for an unknown key and Nothing
    ''' after an error. Rope and Counter call store_data and recompute. Rope uses a fixed table by
    ''' diameter instead of ext_ropes, and an unlisted diameter keeps the previous weight_cable.
    ''' </summary>
    Public Function Mech_data(ByVal selection As String) As String

        Try
            Dim result_mech As String = ""
            Select Case selection
                Case "Load"
                    result_mech = t_Car_Cap.Text
                Case "Car"
                    result_mech = t_Car_weight.Text
                Case "Rope"
                    Call store_data()
                    With internal_data
                        Select Case .Ropes_Diam
                            Case 6
                                .weight_cable = 0.13
                            Case 8
                                .weight_cable = 0.231
                            Case 10
                                .weight_cable = 0.361
                            Case 11
                                .weight_cable = 0.437
                            Case 13
                                .weight_cable = 0.61
                            Case 16
                                .weight_cable = 0.924
                        End Select
                        .Rope_Weight = .weight_cable * .Ropes_number * .roping * .Shaft_height
                        result_mech = .Rope_Weight.ToString("f2")
                    End With
                Case "Counter"
                    Call store_data()

                    With internal_data
                        .Counter_Weight = .Car_weight + ((.Car_capacity * .Weight_Compensation) / 100)
                        result_mech = .Counter_Weight.ToString("f2")
                    End With

                Case "Shaft_Eff"
                    ' Efficiencies are held as fractions and returned as percentages, e.g. 0.78
                    ' becomes "78.00".
                    result_mech = (Get_decimal(t_Shaft_eff.Text) * 100).ToString("f2")
                Case "Gear_Eff"
                    result_mech = (Get_decimal(t_Gear_eff.Text) * 100).ToString("f2")
            End Select

            Return (result_mech)

        Catch ex As Exception
            MessageBox.Show("Error 214: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return (Nothing)
        End Try

    End Function

    ''' <summary>
    ''' The string "-1" stands for no calculated inverter, both when the result box is empty and
    ''' after an error.
    ''' </summary>
    Public Function inv_data() As String

        Try
            If t_calc_inv.Text = "" Then
                Return ("-1")
            Else
                Return (t_calc_inv.Text)
            End If
        Catch ex As Exception
            MessageBox.Show("Error 215: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ("-1")
        End Try

    End Function

    Public Function motor_data(ByVal selection As String) As String

        Try
            Dim result_mech As String = ""
            Select Case selection
                Case "Power"
                    ' Motor power is entered in kW and returned in W, e.g. 7.5 becomes "7500.00";
                    ' efficiency is returned as a percentage.
                    result_mech = (Get_decimal(t_Motor_Cap.Text) * 1000).ToString("f2")
                Case "Current"
                    result_mech = t_Motor_Amp.Text
                Case "Eff"
                    result_mech = (Get_decimal(t_Motor_Eff.Text) * 100).ToString("f2")
                Case "PF"
                    result_mech = t_Motor_Cos_phi.Text
            End Select
            Return (result_mech)

        Catch ex As Exception
            MessageBox.Show("Error 216: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return (Nothing)
        End Try

    End Function

End Class
