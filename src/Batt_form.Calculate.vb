' Runs the form's drive and battery calculations when the calculate button is pressed, and guards
' the closing of the form against unsaved changes. The click handler refreshes Ke and calls
' Store_data. It then works on internal_data in one of three modes: the maximum speed reachable
' from a DC voltage, the minimum DC voltage for a speed, or battery sizing for a rescue run.
' load_data is called last. Exceptions in either handler end in a numbered error box instead of
' propagating.
Imports System.Math
Partial Public Class Batt_form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Usable AC voltage is taken as 0.95·V_dc/√2, and the voltage paths invert it as V_ac·√2/0.95,
    ''' so the modes agree; e.g. 48 V DC gives about 32.2 V AC and back. With no mode radio checked
    ''' nothing is computed.
    ''' </summary>
    Private Sub bt_calc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_calc.Click

        Try
            ' t and adj are reassigned to unrelated quantities further down, so each read depends
            ' on which assignment came last.
            Dim t, ecc, acc_brake, I_s, I_g, I_c, I_m, I_tot, I_f, adj As Decimal
            Dim F_acc, I_t, W_m, P_a, E_fl_d, Cap_req As Decimal
            Dim I_a_acc, I_a_dec, I_a_rt, I_a_st, Av_a_rms As Decimal
            Dim E_a_rms As Decimal
            ' In sizing, Ke follows the back EMF and speed shown, also when neither was typed.
            ke_calc(Me, EventArgs.Empty)
            Store_data()

            With internal_data

                If (rb_Max_Speed.Checked = True) Then
                    If (Op_IM.Checked = True) Then
                        .Max_Drive_Out_Voltage = 0.95 * (.DC_Voltage / Sqrt(2))
                        .Max_Output_Freq = (.Max_Drive_Out_Voltage - Sqrt(3) * .IM_Stator_Resistance * .Phase_Current) * (.IM_Frequency / .IM_voltage)
                        ' Clamps to zero when the stator resistance drop exceeds the available
                        ' voltage.
                        .Max_Output_Freq = Max(.Max_Output_Freq, 0)
                        ' Synchronous speed at that frequency minus the rated slip; e.g. 4 poles,
                        ' 50 Hz, 1450 rpm rated gives 50 rpm slip, so 20 Hz yields 600 − 50 = 550
                        ' rpm.
                        .Max_Output_Speed = .Max_Output_Freq * (120 / .IM_poles) - (.IM_Frequency * (120 / .IM_poles) - .IM_Speed)
                    Else
                        .Max_Drive_Out_Voltage = 0.95 * (.DC_Voltage / Sqrt(2))
                        ' Ke is applied per 1000 rpm; e.g. 30 V left after the resistive drop with
                        ' Ke 100 gives 300 rpm.
                        .Max_Output_Speed = (.Max_Drive_Out_Voltage - Sqrt(3) * .PM_Stator_Resistance * .PM_Current_At_Torque) * (1000 / .Ke)
                        .Max_Output_Speed = Max(.Max_Output_Speed, 0)
                        ' Revolutions per second times pole pairs.
                        .Max_Output_Freq = (.Max_Output_Speed / 60) * (.PM_Motor_Poles / 2)
                    End If

                ElseIf (rb_DC_voltage.Checked = True And ch_sizing.Checked = False) Then
                    If (Op_IM.Checked = True) Then
                        ' Inverse of the maximum-speed path: the rated slip is added back before
                        ' converting to frequency, then the V/f ratio plus the resistive drop
                        ' gives the AC voltage.
                        .Max_Output_Freq = (.IM_poles / 120) * (.Max_Speed + (.IM_Frequency * 120 / .IM_poles) - .IM_Speed)
                        .Min_AC_voltage = (.Max_Output_Freq * (.IM_voltage / .IM_Frequency)) + (Sqrt(3) * .IM_Stator_Resistance * .Phase_Current)
                        .Min_DC_voltage = .Min_AC_voltage * Sqrt(2) / 0.95
                    Else
                        .Max_Output_Freq = (.PM_Motor_Poles / 120) * .Max_Speed
                        .Min_AC_voltage = (.Max_Speed * .Ke / 1000) + (Sqrt(3) * .PM_Stator_Resistance * .PM_Current_At_Torque)
                        .Min_DC_voltage = .Min_AC_voltage * Sqrt(2) / 0.95
                    End If
                ElseIf (rb_DC_voltage.Checked = True And ch_sizing.Checked = True) Then
                    ' Without an inverter selection only the message appears and nothing is sized,
                    ' but load_data still runs.
                    If cb_Inv.SelectedIndex = -1 Then
                        MsgBox(Message_6)
                    Else

                        W_m = .Max_Speed * (2 * PI) / 60
                        ' Rated torque in N·m from kW and rpm; e.g. 5 kW at 1500 rpm gives
                        ' 5000/157.08 ≈ 31.8.
                        Cap_req = .Motor_capacity * 1000 / (.Motor_Speed * (2 * PI / 60))

                        ' ecc is the out-of-balance mass held at constant speed; acc_brake is the
                        ' total moving mass, with rope compensation acting in opposite directions.
                        ecc = (.Car_capacity + .Car_weight - .Counter_Weight + .Rope_Weight * (1 - (.Ropes_comp / 100)))
                        acc_brake = (.Car_capacity + .Car_weight + .Counter_Weight + .Rope_Weight * (1 + (.Ropes_comp / 100)))
                        adj = .Gear_motor / .Gear_car
                        ' Car speed in m/s: motor rpm through gear ratio and roping onto the
                        ' sheave circumference, diameter in mm.
                        t = (.Max_Speed / (adj * .roping * 60)) * (.Sheave_diam * PI / 1000)
                        ' Car acceleration converted to motor angular acceleration, with the
                        ' sheave radius in metres.
                        F_acc = ((.Lift_Acc * .roping * adj) / (.Sheave_diam / 2000))
                        ' Static motor torque from a power balance: weight force times car speed
                        ' over efficiency times motor angular speed.
                        I_c = (9.81 * ecc * t / ((.Shaft_eff * .Gear_eff) * (2 * PI * .Max_Speed / 60)))
                        I_t = t / .Lift_Acc ' Acceleration Time in seconds
                        ' Time at full speed over the floor distance; adding the acceleration time
                        ' gives the rescue time.
                        I_f = .Floor_Level / t
                        .Rescue_Time = I_f + I_t

                        'Energy
                        I_g = ((.Sheave_inertia / (adj ^ 2)) * ((2 * PI * .Max_Speed / 60) / (I_t * .Gear_eff)))
                        ' Inertia times angular acceleration W_m/I_t; the sheave term above is
                        ' reflected through the square of the gear ratio.
                        I_s = (.Gear_inertia * (2 * PI * .Max_Speed / 60) / I_t)
                        I_m = (.Motor_inertia * (2 * PI * .Max_Speed / 60) / I_t)
                        ' From here adj no longer holds the gear ratio.
                        adj = ((acc_brake * .Lift_Acc * t) / ((2 * PI * .Max_Speed / 60) * .Gear_eff * .Shaft_eff)) ' adj= car acceleration/deceleration torque
                        I_tot = I_g + I_s + I_m + adj

                        P_a = (I_c * W_m * I_t) - (I_c * F_acc) * (((.Rescue_Time ^ 2) - I_f ^ 2) / 2 - (I_f * I_t))
                        ' W_m²/(2·F_acc) is the angle turned while accelerating, so dynamic torque
                        ' acts over that angle and static torque over the full-speed travel, plus
                        ' P_a.
                        .Mech_Energy = ((I_tot - I_c) * (W_m ^ 2 / (2 * F_acc))) + (I_c * W_m * I_f) + P_a

                        'Calculate Peak Current per Phase
                        adj = Max(1, .Max_Speed / .Motor_Speed)
                        If (Op_IM.Checked = True) Then
                            ' Only the active component scales with the torque ratio; the reactive
                            ' part stays at its rated value. For PM motors current is proportional
                            ' to torque.
                            .Peak_Current = Sqrt(((I_c + I_tot) / Cap_req * .Motor_current * .Motor_cos_phi * adj) ^ 2 + (1 - .Motor_cos_phi ^ 2) * .Motor_current ^ 2)
                            I_a_acc = Sqrt(((I_c + I_tot) / Cap_req * .Motor_current * .Motor_cos_phi * adj) ^ 2 + (1 - .Motor_cos_phi ^ 2) * .Motor_current ^ 2)
                            I_a_dec = Sqrt(((I_c) / Cap_req * .Motor_current * .Motor_cos_phi * adj) ^ 2 + (1 - .Motor_cos_phi ^ 2) * .Motor_current ^ 2)
                            I_a_rt = Sqrt(((I_c - I_tot) / Cap_req * .Motor_current * .Motor_cos_phi * adj) ^ 2 + (1 - .Motor_cos_phi ^ 2) * .Motor_current ^ 2)
                        Else
                            .Peak_Current = ((I_c + I_tot) * .Motor_current) / Cap_req
                            I_a_acc = (((I_c + I_tot) * .Motor_current) / Cap_req)
                            I_a_dec = ((I_c * .Motor_current) / Cap_req)
                            I_a_rt = (((I_c - I_tot) * .Motor_current) / Cap_req)
                        End If

                        ' Average - Is Needed for battery sizing (only for emergency operation)
                        .Average_RMS_Current = ((I_a_acc * I_t) + (I_a_dec * (I_f - I_t)) + (I_a_rt * I_t)) / .Rescue_Time
                        ' Standby losses plus full-load losses scaled by the load fraction.
                        I_a_st = .Stby_Losses + (.Full_Losses * (.Average_RMS_Current / .Full_current))

                        If (Op_IM.Checked = True) Then
                            ' Same slip-corrected frequency as before, but with Motor_Speed as
                            ' rated speed and the average current for the resistive drop.
                            .Max_Output_Freq = (.IM_poles / 2 / 60) * (.Max_Speed + (.IM_Frequency * (120 / .IM_poles)) - .Motor_Speed)
                            .Min_AC_voltage = (.Max_Output_Freq * .Motor_voltage / .IM_Frequency) + (Sqrt(3) * .IM_Stator_Resistance * .Average_RMS_Current)
                            .Min_DC_voltage = .Min_AC_voltage * Sqrt(2) / 0.95
                        Else
                            .Max_Output_Freq = .Max_Speed * .PM_Motor_Poles / 120
                            .Min_AC_voltage = (.Max_Speed * .Ke / 1000) + (Sqrt(3) * .Average_RMS_Current * .PM_Stator_Resistance)
                            .Min_DC_voltage = .Min_AC_voltage * Sqrt(2) / 0.95
                        End If

                        '**** Interface Results
                        Av_a_rms = Sqrt(3) * (.Min_AC_voltage / .Min_DC_voltage) * .Average_RMS_Current * .Motor_cos_phi
                        E_a_rms = Sqrt(3) * (.Min_AC_voltage / .Min_DC_voltage) * .Peak_Current * .Motor_cos_phi
                        ' Energy terms divided by 3600 times the DC voltage give ampere-hours when
                        ' they are in joules.
                        .Capacity_Needed = ((.Mech_Energy / .Motor_eff) + (I_a_st * .Rescue_Time) + (.Active_cons * .Working_time)) / (3600 * .Min_DC_voltage)

                        ' Rated capacity of each battery at -20c (-4f)
                        .Batt_Capacity = ((0.0077 * (Av_a_rms ^ 2)) - (0.3307 * Av_a_rms) + 4.0596) * 0.7
                        ' The allowed peak current falls slowly as acceleration time grows.
                        .Max_Peak_Current_Batt = 25.682 * (I_t ^ -0.0544)

                        'Minimum number of modules per branch
                        .Modules_Branch = 1
                        ' Smallest n with 1.1·n ≥ Min_DC_voltage; e.g. 5.0 gives 5 (4.4 fails, 5.5
                        ' passes).
                        While (.Modules_Branch * 1.1) < .Min_DC_voltage
                            .Modules_Branch += 1
                        End While

                        'This was included so the calculations would consider that the batteries could be in parallel as well
                        'If this is not desired, the batteries current need to be set to the nominal current of the battery and the max. current of all batteries
                        .Num_Branches = 1
                        t = (Av_a_rms / .Num_Branches)
                        E_fl_d = (E_a_rms / .Num_Branches)
                        ' Adds parallel branches until the per-branch average is at most 12, the
                        ' per-branch peak stays under the limit, and capacity suffices; e.g. an
                        ' average of 30 needs 3 branches. Each pass re-evaluates capacity at the
                        ' per-branch current.
                        While (t > 12) Or (E_fl_d > .Max_Peak_Current_Batt) Or ((.Batt_Capacity * .Modules_Branch * .Num_Branches) < .Capacity_Needed)
                            .Num_Branches += 1
                            t = (Av_a_rms / .Num_Branches)
                            E_fl_d = (E_a_rms / .Num_Branches)
                            .Batt_Capacity = ((0.0077 * (t ^ 2)) - (0.3307 * t) + 4.0596) * 0.7
                        End While

                    End If
                End If
            End With
            ' Skipped if anything above threw, e.g. a Decimal division by a zero input, though
            ' Store_data has already run.
            load_data()
        Catch ex As Exception
            MessageBox.Show("Error 425: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Asks only when changes are unsaved and saving is permitted: Yes saves and closes, No closes,
    ''' Cancel keeps the form open.
    ''' </summary>
    Private Sub Question_FormClosing(ByVal sender As Object, ByVal EVN As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            Dim answer As DialogResult
            If saved = False And Main_window.permissions.is_Save Then
                answer = MessageBox.Show(Message_7, Me.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If answer = DialogResult.Yes Then
                    save(False)
                ElseIf answer = DialogResult.Cancel Then
                    EVN.Cancel = True
                End If
            End If
        Catch ex As Exception
            ' If save throws, the close is not cancelled, so the form still closes.
            MessageBox.Show("Error 426: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
