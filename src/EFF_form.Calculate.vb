' Estimates a lift's travel energy from the form's settings and keeps the inputs and results
' consistent when two controls change. Both event handlers reset the dependent inputs and then
' call DeleteResults, so stale results are never left on screen. calculate_energy reads its
' parameters from internal_data, the rope diameter combo and Op_IM. It derives speeds, masses,
' torque-scale powers, phase currents and losses, and combines one upward and one downward trip
' into a single figure. Exceptions in the handlers are shown as numbered error boxes.
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class EFF_form
    Inherits System.Windows.Forms.Form

#Region "Sub-procedures and functions"

    ''' <summary>
    ''' Unchecking clears the converter choice (index -1) and locks the combo. Checking only unlocks
    ''' it without selecting anything. Results are deleted either way because the drive type feeds
    ''' the calculation.
    ''' </summary>
    Private Sub ch_AFE_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ch_AFE.CheckedChanged
        Try
            If ch_AFE.Checked = False Then
                Me.cb_conv.SelectedIndex = -1
                Me.cb_conv.Enabled = False
            Else
                Me.cb_conv.Enabled = True
            End If
            Me.DeleteResults()
        Catch ex As Exception
            MessageBox.Show("Error 527: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Functions"

    ''' <summary>
    ''' load is a percentage of Car_capacity. The result is the energy of one trip each way, built
    ''' from power-like terms multiplied by phase durations in seconds. This function has no Try, so
    ''' conversion or division errors reach the caller.
    ''' </summary>
    Private Function calculate_energy(ByVal load As Decimal, ByVal AFE As Boolean) As Decimal

        'Declare data
        Dim int_dati As energy_data = internal_data
        Dim Car_fict_weigth, Speed_rope_pulleys, Speed_mot, Speed_sheaves As Decimal
        Dim Ropes_eq_mass, Unbalanced_mass, Acc_rad_sheaves, Mot_torque As Decimal
        Dim Input_pwr_stat_up, Input_pwr_stat_down As Decimal
        Dim t_acc, t_f_speed, Time_tot As Decimal
        Dim Dyn_sheaves_up, Dyn_gear_up, Dyn_motor_up, Dyn_masses_up, Input_pwr_dyn_up As Decimal
        Dim Dyn_sheaves_down, Dyn_gear_down, Dyn_motor_down, Dyn_masses_down, Input_pwr_dyn_down As Decimal
        Dim Acc_torque_1, Run_torque_1, Dec_torque_1, Acc_torque_2, Run_torque_2, Dec_torque_2 As Decimal
        Dim Mot_pwr_down, Mot_pwr_up As Decimal
        Dim Mot_current, Acc_current, Run_current, Dec_current, Avg_current As Decimal
        Dim Run_pwr, Stby_losses_mot_conv As Decimal


        'Retrieve rope weight
        Dim rope_unit_weight As Decimal = 0
        ' If several entries match, the last one wins. If none matches, rope_unit_weight stays 0
        ' and ropes add no mass. CDbl throws on non-numeric combo text.
        For Each r As rope_fam.diam_data In int_dati.ext_ropes.d_lst
            If CDbl(Me.cb_Diam_ropes.Text) = Convert.ToDouble(r.diam) Then
                rope_unit_weight = r.weight
            End If
        Next

        'Calculation of fictious car mass
        Ropes_eq_mass = rope_unit_weight * int_dati.Ropes_number * int_dati.roping * int_dati.Shaft_height
        ' Counterweight mass is the car weight plus Weight_Compensation percent of capacity, e.g.
        ' 1000 + 630*50/100 = 1315.
        Car_fict_weigth = int_dati.Car_weight + (int_dati.Car_capacity * int_dati.Weight_Compensation / 100)

        'Calculation of velocity of rope and motor
        Speed_mot = int_dati.Gear_motor / int_dati.Gear_car
        ' Lift_speed*60 gives metres per minute, and dividing by the sheave circumference
        ' (diameter in mm * pi / 1000) gives sheave rpm. With 1 m/s, a 400 mm sheave, roping 1 and
        ' ratio 1, this is 60/1.2566 ≈ 47.7 rpm, which the next line turns into ≈ 5.0 rad/s.
        Speed_rope_pulleys = Speed_mot * int_dati.roping * (int_dati.Lift_speed * 60) / (int_dati.Sheave_diam * Math.PI / 1000)
        Speed_sheaves = Speed_rope_pulleys * (2 * Math.PI) / 60

        'Calculation of motor rated torque
        Mot_torque = int_dati.Motor_capacity * 1000 / (int_dati.Motor_Speed * (Math.PI / 30))

        'Calculation of forces at static state
        Unbalanced_mass = ((load / 100) * int_dati.Car_capacity) + int_dati.Car_weight - Car_fict_weigth + Ropes_eq_mass * (1 - int_dati.Ropes_comp / 100)
        ' Unbalanced_mass is car side minus counterweight, and its sign chooses the branch below.
        ' Total_mass adds all moving masses for inertia. Example: 50% of 630 plus 1000 minus 1315
        ' gives 0 unbalanced and 2630 total.
        Dim Total_mass As Decimal = ((load / 100) * int_dati.Car_capacity) + int_dati.Car_weight + Car_fict_weigth + Ropes_eq_mass * (1 + int_dati.Ropes_comp / 100)
        Acc_rad_sheaves = int_dati.Lift_acc * int_dati.roping * Speed_mot / (int_dati.Sheave_diam / 2000)
        ' Dividing 9.81*m*v by the sheave's angular speed gives a torque-scale value. Going up,
        ' the efficiencies divide because the motor must also cover the losses. Going down, the
        ' next line multiplies by them.
        Input_pwr_stat_up = 9.81 * Unbalanced_mass * int_dati.Lift_speed / (int_dati.Shaft_eff * int_dati.Gear_eff * Speed_sheaves)
        Input_pwr_stat_down = 9.81 * Unbalanced_mass * int_dati.Lift_speed * int_dati.Shaft_eff * int_dati.Gear_eff / Speed_sheaves

        'Calculation of times of acceleration, full speed and travel
        t_acc = int_dati.Lift_speed / int_dati.Lift_acc
        ' With a trapezoidal profile, the ramps together cover the distance of one t_acc at full
        ' speed. Example: height 30 m, speed 1 m/s, acceleration 0.5 m/s² gives t_acc 2 s,
        ' t_f_speed 28 s and Time_tot 32 s.
        t_f_speed = int_dati.Shaft_height / int_dati.Lift_speed - t_acc
        Time_tot = t_f_speed + 2 * t_acc

        'Calculation of total power at dynamic state (acceleration + deceleration)
        Dyn_sheaves_up = int_dati.Sheave_inertia / Speed_mot ^ 2 * (Speed_sheaves / (t_acc * int_dati.Gear_eff))
        Dyn_gear_up = int_dati.Gear_inertia * Speed_sheaves / t_acc
        Dyn_motor_up = int_dati.Motor_inertia * Speed_sheaves / t_acc
        Dyn_masses_up = Total_mass * int_dati.Lift_acc * int_dati.Lift_speed / (Speed_sheaves * int_dati.Gear_eff * int_dati.Shaft_eff)
        'Total power
        Input_pwr_dyn_up = Dyn_sheaves_up + Dyn_gear_up + Dyn_motor_up + Dyn_masses_up
        Dyn_sheaves_down = int_dati.Sheave_inertia / Speed_mot ^ 2 * (Speed_sheaves / t_acc) * int_dati.Gear_eff
        Dyn_gear_down = int_dati.Gear_inertia * Speed_sheaves / t_acc
        Dyn_motor_down = int_dati.Motor_inertia * Speed_sheaves / t_acc
        Dyn_masses_down = Total_mass * int_dati.Lift_acc * int_dati.Lift_speed / Speed_sheaves * int_dati.Gear_eff * int_dati.Shaft_eff
        'Total power
        Input_pwr_dyn_down = Dyn_sheaves_down + Dyn_gear_down + Dyn_motor_down + Dyn_masses_down

        ' Set 1 takes the static value of the direction the unbalance drives, and set 2 takes the
        ' opposite one. Acceleration adds the dynamic part, and deceleration subtracts it in one
        ' set and adds it in the other.
        If Unbalanced_mass > 0 Then
            Acc_torque_1 = Input_pwr_dyn_up + Input_pwr_stat_up
            Run_torque_1 = Input_pwr_stat_up
            Dec_torque_1 = Input_pwr_stat_up - Input_pwr_dyn_down
            Acc_torque_2 = Input_pwr_stat_down - Input_pwr_dyn_up
            Run_torque_2 = Input_pwr_stat_down
            Dec_torque_2 = Input_pwr_stat_down + Input_pwr_dyn_down
        Else
            Acc_torque_1 = Input_pwr_dyn_up + Input_pwr_stat_down
            Run_torque_1 = Input_pwr_stat_down
            Dec_torque_1 = Input_pwr_stat_down - Input_pwr_dyn_down
            Acc_torque_2 = Input_pwr_stat_up - Input_pwr_dyn_up
            Run_torque_2 = Input_pwr_stat_up
            Dec_torque_2 = Input_pwr_stat_up + Input_pwr_dyn_down
        End If


        'MOTOR POWER_____________________________________________________________
        If AFE = False Then 'Only positive values for no regenerative drives
            ' The 0.5 on the ramps reflects an average speed of half of full speed. Set 2 runs at
            ' negative speed. Each phase is clipped at zero, so braking energy is not credited
            ' when AFE is False.
            Mot_pwr_down = Math.Max(0, Acc_torque_1 * t_acc * Speed_sheaves * 0.5) + Math.Max(Decimal.Zero, Run_torque_1 * Speed_sheaves * t_f_speed) + Math.Max(0, Dec_torque_1 * t_acc * Speed_sheaves * 0.5)
            Mot_pwr_up = Math.Max(0, Acc_torque_2 * t_acc * -Speed_sheaves * 0.5) + Math.Max(Decimal.Zero, Run_torque_2 * -Speed_sheaves * t_f_speed) + Math.Max(0, Dec_torque_2 * t_acc * -Speed_sheaves * 0.5)
        Else
            Mot_pwr_down = Acc_torque_1 * t_acc * Speed_sheaves * 0.5 + Run_torque_1 * Speed_sheaves * t_f_speed + Dec_torque_1 * t_acc * Speed_sheaves * 0.5
            Mot_pwr_up = Acc_torque_2 * t_acc * -Speed_sheaves * 0.5 + Run_torque_2 * -Speed_sheaves * t_f_speed + Dec_torque_2 * t_acc * -Speed_sheaves * 0.5
        End If

        'Motor current
        If Unbalanced_mass > 0 Then
            ' For Op_IM, the active part scales with the torque ratio and the magnetising part is
            ' sqrt(1-cos²)*current. At zero torque with cos 0.8, this leaves 0.6 times the rated
            ' current. Otherwise the current is simply proportional to absolute torque.
            If Op_IM.Checked = True Then
                Mot_current = Math.Sqrt((Acc_torque_1 / Mot_torque * int_dati.Motor_current * int_dati.Motor_cos_phi) ^ 2 + (1 - int_dati.Motor_cos_phi ^ 2) * int_dati.Motor_current ^ 2)
                Acc_current = Math.Sqrt((Acc_torque_1 / Mot_torque * int_dati.Motor_current * int_dati.Motor_cos_phi) ^ 2 + (1 - int_dati.Motor_cos_phi ^ 2) * int_dati.Motor_current ^ 2)
                Run_current = Math.Sqrt((Run_torque_1 / Mot_torque * int_dati.Motor_current * int_dati.Motor_cos_phi) ^ 2 + (1 - int_dati.Motor_cos_phi ^ 2) * int_dati.Motor_current ^ 2)
                Dec_current = Math.Sqrt((Dec_torque_1 / Mot_torque * int_dati.Motor_current * int_dati.Motor_cos_phi) ^ 2 + (1 - int_dati.Motor_cos_phi ^ 2) * int_dati.Motor_current ^ 2)
            Else
                Mot_current = Math.Abs(Acc_torque_1) * int_dati.Motor_current / Mot_torque
                Acc_current = Math.Abs(Acc_torque_1) * int_dati.Motor_current / Mot_torque
                Run_current = Math.Abs(Run_torque_1) * int_dati.Motor_current / Mot_torque
                Dec_current = Math.Abs(Dec_torque_1) * int_dati.Motor_current / Mot_torque
            End If

            'Power at full speed (kW)
            Run_pwr = ((Math.Abs(Run_torque_1) * Speed_sheaves) / 1000)
        Else
            If Op_IM.Checked = True Then
                Mot_current = Math.Sqrt((Acc_torque_2 / Mot_torque * int_dati.Motor_current * int_dati.Motor_cos_phi) ^ 2 + (1 - int_dati.Motor_cos_phi ^ 2) * int_dati.Motor_current ^ 2)
                Acc_current = Math.Sqrt((Acc_torque_2 / Mot_torque * int_dati.Motor_current * int_dati.Motor_cos_phi) ^ 2 + (1 - int_dati.Motor_cos_phi ^ 2) * int_dati.Motor_current ^ 2)
                Run_current = Math.Sqrt((Run_torque_2 / Mot_torque * int_dati.Motor_current * int_dati.Motor_cos_phi) ^ 2 + (1 - int_dati.Motor_cos_phi ^ 2) * int_dati.Motor_current ^ 2)
                Dec_current = Math.Sqrt((Dec_torque_2 / Mot_torque * int_dati.Motor_current * int_dati.Motor_cos_phi) ^ 2 + (1 - int_dati.Motor_cos_phi ^ 2) * int_dati.Motor_current ^ 2)

            Else
                Mot_current = Math.Abs(Acc_torque_2) * int_dati.Motor_current / Mot_torque
                Acc_current = Math.Abs(Acc_torque_2) * int_dati.Motor_current / Mot_torque
                Run_current = Math.Abs(Run_torque_2) * int_dati.Motor_current / Mot_torque
                Dec_current = Math.Abs(Dec_torque_2) * int_dati.Motor_current / Mot_torque
            End If
            'Power at full speed (kW)
            Run_pwr = ((Math.Abs(Run_torque_2) * Speed_sheaves) / 1000)
        End If

        'Calculation of mean current
        Avg_current = (Acc_current * t_acc + Run_current * t_f_speed + Dec_current * t_acc) / Time_tot
        ' Standby losses are increased by Full_Losses in proportion to average over full current.
        ' When Avg_current equals Full_current, the result is Stby_Losses + Full_Losses.
        Stby_losses_mot_conv = int_dati.Stby_Losses + (int_dati.Full_Losses * (Avg_current / int_dati.Full_current))

        ' This branch follows int_dati.AFE, not the AFE parameter used for clipping above. Losses
        ' and Active_cons are charged over 2*Time_tot, one period for each trip.
        If int_dati.AFE = False Then 'NO REGENERATIVE        
            calculate_energy = ((Mot_pwr_down + Mot_pwr_up) / int_dati.Motor_eff) + (Stby_losses_mot_conv * 2 * Time_tot) + (int_dati.Active_cons * 2 * Time_tot)
        Else 'REGENERATIVE
            'Calculation of efficiency of conv________________________________
            Dim o_motor, i_motor, o_motor_value, i_motor_value As Decimal
            Dim conv_cons_act, eff_conv As Decimal

            'Active consumption for conv + motor, in percent of full load
            conv_cons_act = 100 * (Run_pwr + Stby_losses_mot_conv / 1000) / int_dati.conv.full_load

            ' Converter efficiency is interpolated linearly within 20% load bands. Below 20%, both
            ' ends equal eff20, so the slope is zero. Above 100%, efficiency is taken as 100.
            If conv_cons_act <= 20 Then
                o_motor_value = int_dati.conv.eff20
                i_motor_value = int_dati.conv.eff20
                o_motor = 0
                i_motor = 100
            ElseIf conv_cons_act <= 40 Then
                o_motor_value = int_dati.conv.eff20
                i_motor_value = int_dati.conv.eff40
                o_motor = 20
                i_motor = 40
            ElseIf conv_cons_act <= 60 Then
                o_motor_value = int_dati.conv.eff40
                i_motor_value = int_dati.conv.eff60
                o_motor = 40
                i_motor = 60
            ElseIf conv_cons_act <= 80 Then
                o_motor_value = int_dati.conv.eff60
                i_motor_value = int_dati.conv.eff80
                o_motor = 60
                i_motor = 80
            ElseIf conv_cons_act <= 100 Then
                o_motor_value = int_dati.conv.eff80
                i_motor_value = int_dati.conv.eff100
                o_motor = 80
                i_motor = 100
            Else
                o_motor_value = 100
                i_motor_value = 100
                o_motor = 0
                i_motor = 100
            End If
            'Calculation of efficiency
            eff_conv = (o_motor_value + (((conv_cons_act - o_motor) * ((i_motor_value - o_motor_value) / (i_motor - o_motor))))) / 100

            'Power motor corrected_________________________________
            If Mot_pwr_down > 0 Then
                ' Energy drawn is divided by motor efficiency. Regenerated, negative energy is
                ' multiplied instead, so motor losses shrink what is returned.
                Mot_pwr_down /= int_dati.Motor_eff
            Else
                Mot_pwr_down *= int_dati.Motor_eff
            End If
            If Mot_pwr_up > 0 Then
                Mot_pwr_up /= int_dati.Motor_eff
            Else
                Mot_pwr_up *= int_dati.Motor_eff
            End If

            ' Motor energy and motor/converter losses pass through the converter efficiency.
            ' Active_cons is added outside that division.
            calculate_energy = ((Mot_pwr_down + Mot_pwr_up + (Stby_losses_mot_conv * 2 * Time_tot)) / eff_conv) + (int_dati.Active_cons * 2 * Time_tot)

        End If

    End Function

    ''' <summary>
    ''' The inverter list is refilled from Main_window.int_data with only the chosen series, and the
    ''' combo shows the Message_10 prompt. The loss and current fields are cleared because they
    ''' described the previous inverter.
    ''' </summary>
    Private Sub cb_series_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cb_series.SelectedIndexChanged
        Try
            Me.cb_Inv.Items.Clear()
            For Each i As inverter In Main_window.int_data.inv_lst
                If i.inv_series = Me.cb_series.Text Then
                    Me.cb_Inv.Items.Add(i.inv_type)
                End If
            Next
            Me.cb_Inv.Text = Message_10

            Me.t_stby_losses.Text = ""
            Me.t_full_losses.Text = ""
            Me.t_full_current.Text = ""

            Me.DeleteResults()
        Catch ex As Exception
            MessageBox.Show("Error 529: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
