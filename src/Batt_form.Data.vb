Partial Public Class Batt_form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the form loads: it picks the default radio buttons, fills the series list, adapts
    ''' the layout, records the group captions and marks the form as saved. Any exception in these
    ''' steps is caught here and reported as error 403, so the form still opens.
    ''' </summary>
    Private Sub Batt_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            rb_DC_voltage.Checked = True
            rb_Max_Speed.Checked = True
            ' The list is cleared before it is filled from Main_window.int_data.series_lst, so the
            ' combo box holds exactly the entries of that list, in the same order, with nothing
            ' left from an earlier fill.
            cb_series.Items.Clear()
            For Each item As String In Main_window.int_data.series_lst
                cb_series.Items.Add(item)
            Next
            ' At load, change_decimal runs only when the main window's decimal separator is not
            ' "."; Motor_characteristics calls it on every call after writing its default values.
            If Main_window.decimal_point <> "." Then change_decimal()
            Adapt_UI()
            ' Where a wider font makes these captions reach the boxes, the values stay on top.
            t_IM_Mag.BringToFront() : t_IM_Curr_100.BringToFront()
            ' group_lst gains the seven group captions in this fixed order, the project group
            ' first and the misc group last.
            With group_lst
                .Add(project_group.Text)
                .Add(group_calc.Text)
                .Add(Motor_group.Text)
                .Add(External_group.Text)
                .Add(Inv_group.Text)
                .Add(Weight_group.Text)
                .Add(group_Misc.Text)
            End With
            ' The saved flag is set only after every step above has completed; if one of them
            ' throws, control jumps to the Catch and saved is not set here.
            saved = True
        Catch ex As Exception
            MessageBox.Show("Error 403: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Shows, hides and places the motor input rows for one of four cases chosen by the two flags,
    ''' then writes default motor values and clears the results. The If chain covers all four
    ''' combinations, so exactly one branch runs per call. Rows follow one grid: the label at x 6,
    ''' the text box at x 142 and the unit label at x 248. There is a row every 20 pixels, and each
    ''' label sits 3 pixels below its box so the text lines up. Errors are reported as 404.
    ''' </summary>
    Private Sub Motor_characteristics(ByVal in_sizing As Boolean, ByVal in_IM As Boolean)
        Try
            ' IN_SIZING = TRUE   "TRUE,    TRUE,    FALSE,   FALSE"
            ' IN_IM = TRUE       "TRUE,    FALSE,   TRUE,    FALSE"
            If in_IM And in_sizing Then
                'IM With sizing
                'Field OFF
                lb_Phase_Current.Visible = False : t_Phase_Current.Visible = False : lb_A_6.Visible = False
                lb_Ke.Visible = False : t_Ke.Visible = False : lb_V_1k.Visible = False
                'Motor Data ON
                bt_calculate.Visible = False
                ' With sizing on, the general motor data rows are shown and the calculate button
                ' is hidden, in both the IM and the PM case.
                lb_Motor_Cap.Visible = True : t_Motor_Cap.Visible = True : lb_kW.Visible = True
                lb_Motor_speed.Visible = True : t_Motor_speed.Visible = True : lb_rpm.Visible = True
                lb_Motor_Voltage.Visible = True : t_Motor_Volt.Visible = True : lb_V.Visible = True
                lb_Motor_current.Visible = True : t_Motor_Amp.Visible = True : lb_A.Visible = True
                lb_Motor_inertia.Visible = True : t_Motor_inertia.Visible = True : lb_kgm2.Visible = True
                lb_Motor_Eff.Visible = True : t_Motor_Eff.Visible = True
                lb_Motor_Cos_phi.Visible = True : t_Motor_Cos_phi.Visible = True
                'IM Data ON
                lb_IM_Stat_res.Location = New Point(6, 269) : lb_IM_Stat_res.Visible = True : t_IM_Stat_Res.Location = New Point(142, 266)
                t_IM_Stat_Res.Visible = True : lb_Ohm.Location = New Point(248, 269) : lb_Ohm.Visible = True
                lb_IM_poles.Location = New Point(6, 289) : lb_IM_poles.Visible = True : t_IM_poles.Location = New Point(142, 286)
                t_IM_poles.Visible = True
                lb_IM_Freq.Location = New Point(6, 309) : lb_IM_Freq.Visible = True : t_IM_Freq.Location = New Point(142, 306)
                t_IM_Freq.Visible = True : lb_Hz.Location = New Point(248, 309) : lb_Hz.Visible = True
                lb_IM_Mag.Location = New Point(6, 329) : lb_IM_Mag.Visible = True : t_IM_Mag.Location = New Point(142, 326)
                t_IM_Mag.Visible = True : lb_A_2.Location = New Point(248, 329) : lb_A_2.Visible = True
                lb_IM_Curr_100.Location = New Point(6, 349) : lb_IM_Curr_100.Visible = True : t_IM_Curr_100.Location = New Point(142, 346)
                t_IM_Curr_100.Visible = True : lb_A_3.Location = New Point(248, 349) : lb_A_3.Visible = True
                'IM Con condition OFF
                lb_IM_Speed.Visible = False : t_IM_Speed.Visible = False : lb_rpm_2.Visible = False
                lb_IM_Volt.Visible = False : t_IM_Volt.Visible = False : lb_V_2.Visible = False
                'PM Data OFF
                lb_PM_Stat_res.Visible = False : t_PM_Stat_Res.Visible = False : lb_Ohm_2.Visible = False
                lb_PM_Current.Visible = False : t_PM_Current.Visible = False : lb_A_4.Visible = False
                lb_PM_Des_Torque.Visible = False : t_PM_Des_Torque.Visible = False : lb_perc_5.Visible = False
                lb_PM_Curr_Torque.Visible = False : t_PM_Curr_Torque.Visible = False : lb_A_5.Visible = False
                lb_PM_poles.Visible = False : t_PM_poles.Visible = False
                lb_PM_Back_EMF.Visible = False : t_PM_Back_EMF.Visible = False : lb_V_5.Visible = False
                'Resize code
                Motor_group.Size = New System.Drawing.Size(286, 415)
            ElseIf in_sizing And Not in_IM Then
                'PM With Sizing
                lb_Phase_Current.Visible = False : t_Phase_Current.Visible = False : lb_A_6.Visible = False
                'Motor Data ON
                bt_calculate.Visible = False
                lb_Motor_Cap.Visible = True : t_Motor_Cap.Visible = True : lb_kW.Visible = True
                lb_Motor_speed.Visible = True : t_Motor_speed.Visible = True : lb_rpm.Visible = True
                lb_Motor_Voltage.Visible = True : t_Motor_Volt.Visible = True : lb_V.Visible = True
                lb_Motor_current.Visible = True : t_Motor_Amp.Visible = True : lb_A.Visible = True
                lb_Motor_inertia.Visible = True : t_Motor_inertia.Visible = True : lb_kgm2.Visible = True
                lb_Motor_Eff.Visible = True : t_Motor_Eff.Visible = True
                ' The PM case with sizing shows efficiency but hides cos phi, which the IM case
                ' with sizing shows.
                lb_Motor_Cos_phi.Visible = False : t_Motor_Cos_phi.Visible = False
                'PM Data ON
                lb_PM_Stat_res.Location = New Point(6, 269) : lb_PM_Stat_res.Visible = True
                t_PM_Stat_Res.Location = New Point(142, 266) : t_PM_Stat_Res.Visible = True
                lb_Ohm_2.Location = New Point(248, 269) : lb_Ohm_2.Visible = True
                lb_PM_poles.Location = New Point(6, 289) : lb_PM_poles.Visible = True : t_PM_poles.Location = New Point(142, 286)
                t_PM_poles.Visible = True
                'In sizing these values are shkwn decoupled from in field values
                lb_PM_Back_EMF.Location = New Point(6, 329) : lb_PM_Back_EMF.Visible = True : t_PM_Back_EMF.Location = New Point(142, 326)
                t_PM_Back_EMF.Visible = True : lb_V_5.Location = New Point(248, 329) : lb_V_5.Visible = True
                lb_Ke.Location = New Point(6, 349) : lb_Ke.Visible = True : t_Ke.Location = New Point(142, 346) : t_Ke.Visible = True
                '## Arbitrary: As ke is calculated here, it will be set as read-only. ##
                t_Ke.BackColor = t_peak_curr.BackColor
                lb_V_1k.Location = New Point(248, 349) : lb_V_1k.Visible = True
                'Remainder condition OFF
                lb_PM_Current.Visible = False : t_PM_Current.Visible = False : lb_A_4.Visible = False
                lb_PM_Des_Torque.Visible = False : t_PM_Des_Torque.Visible = False : lb_perc_5.Visible = False
                lb_PM_Curr_Torque.Visible = False : t_PM_Curr_Torque.Visible = False : lb_A_5.Visible = False
                lb_IM_Stat_res.Visible = False : t_IM_Stat_Res.Visible = False : lb_Ohm.Visible = False
                lb_IM_Speed.Visible = False : t_IM_Speed.Visible = False : lb_rpm_2.Visible = False
                lb_IM_Freq.Visible = False : t_IM_Freq.Visible = False : lb_Hz.Visible = False
                lb_IM_Volt.Visible = False : t_IM_Volt.Visible = False : lb_V_2.Visible = False
                lb_IM_poles.Visible = False : t_IM_poles.Visible = False
                lb_IM_Mag.Visible = False : t_IM_Mag.Visible = False : lb_A_2.Visible = False
                lb_IM_Curr_100.Visible = False : t_IM_Curr_100.Visible = False : lb_A_3.Visible = False
                'Resize code
                Motor_group.Size = New System.Drawing.Size(286, 415)
            ElseIf Not in_sizing And in_IM Then
                'IM Without Sizing 
                'Motor Data OFF
                lb_Motor_Cap.Visible = False : t_Motor_Cap.Visible = False : lb_kW.Visible = False
                lb_Motor_speed.Visible = False : t_Motor_speed.Visible = False : lb_rpm.Visible = False
                lb_Motor_Voltage.Visible = False : t_Motor_Volt.Visible = False : lb_V.Visible = False
                lb_Motor_current.Visible = False : t_Motor_Amp.Visible = False : lb_A.Visible = False
                lb_Motor_inertia.Visible = False : t_Motor_inertia.Visible = False : lb_kgm2.Visible = False
                lb_Motor_Eff.Visible = False : t_Motor_Eff.Visible = False
                lb_Motor_Cos_phi.Visible = False : t_Motor_Cos_phi.Visible = False
                'Field ON
                lb_Phase_Current.Visible = True : t_Phase_Current.Visible = True : lb_A_6.Visible = True
                'Calculate button ON
                bt_calculate.Visible = True
                'IM Data ON
                lb_IM_Stat_res.Location = New Point(6, 160) : lb_IM_Stat_res.Visible = True
                t_IM_Stat_Res.Location = New Point(142, 157) : t_IM_Stat_Res.Visible = True
                lb_Ohm.Location = New Point(248, 160) : lb_Ohm.Visible = True
                lb_IM_Speed.Location = New Point(6, 180) : lb_IM_Speed.Visible = True
                t_IM_Speed.Location = New Point(142, 177) : t_IM_Speed.Visible = True
                lb_rpm_2.Location = New Point(248, 180) : lb_rpm_2.Visible = True
                lb_IM_Freq.Location = New Point(6, 200) : lb_IM_Freq.Visible = True
                t_IM_Freq.Location = New Point(142, 197) : t_IM_Freq.Visible = True
                lb_Hz.Location = New Point(248, 200) : lb_Hz.Visible = True
                lb_IM_Volt.Location = New Point(6, 220) : lb_IM_Volt.Visible = True
                t_IM_Volt.Location = New Point(142, 217) : t_IM_Volt.Visible = True
                lb_V_2.Location = New Point(248, 220) : lb_V_2.Visible = True
                lb_IM_poles.Location = New Point(6, 240) : lb_IM_poles.Visible = True
                t_IM_poles.Location = New Point(142, 237) : t_IM_poles.Visible = True
                'Ke OFF
                lb_Ke.Visible = False : t_Ke.Visible = False : lb_V_1k.Visible = False
                'PM Data OFF
                lb_PM_Stat_res.Visible = False : t_PM_Stat_Res.Visible = False : lb_Ohm_2.Visible = False
                lb_PM_Current.Visible = False : t_PM_Current.Visible = False : lb_A_4.Visible = False
                lb_PM_Des_Torque.Visible = False : t_PM_Des_Torque.Visible = False : lb_perc_5.Visible = False
                lb_PM_Curr_Torque.Visible = False : t_PM_Curr_Torque.Visible = False : lb_A_5.Visible = False
                lb_PM_poles.Visible = False : t_PM_poles.Visible = False
                lb_PM_Back_EMF.Visible = False : t_PM_Back_EMF.Visible = False : lb_V_5.Visible = False
                'Resize code
                Motor_group.Size = New System.Drawing.Size(286, 300)
            ElseIf Not in_sizing And Not in_IM Then
                'PM Without Sizing 
                'Motor Data OFF
                lb_Motor_Cap.Visible = False : t_Motor_Cap.Visible = False : lb_kW.Visible = False
                lb_Motor_speed.Visible = False : t_Motor_speed.Visible = False : lb_rpm.Visible = False
                lb_Motor_Voltage.Visible = False : t_Motor_Volt.Visible = False : lb_V.Visible = False
                lb_Motor_current.Visible = False : t_Motor_Amp.Visible = False : lb_A.Visible = False
                lb_Motor_inertia.Visible = False : t_Motor_inertia.Visible = False : lb_kgm2.Visible = False
                lb_Motor_Eff.Visible = False : t_Motor_Eff.Visible = False
                lb_Motor_Cos_phi.Visible = False : t_Motor_Cos_phi.Visible = False
                'Field ON
                lb_Phase_Current.Visible = True : t_Phase_Current.Visible = True : lb_A_6.Visible = True
                'Calculate button ON
                bt_calculate.Visible = True
                'PM Data ON
                lb_Ke.Location = New Point(6, 80) : lb_Ke.Visible = True : t_Ke.Location = New Point(142, 77)
                t_Ke.Visible = True
                'Arbitrary: see previous case.
                t_Ke.BackColor = t_light_op.BackColor
                lb_V_1k.Location = New Point(248, 80) : lb_V_1k.Visible = True
                ' The PM rows use the same five positions as the IM case without sizing, y 160 to
                ' 240, so both cases fit the group height of 300.
                lb_PM_Stat_res.Location = New Point(6, 160) : lb_PM_Stat_res.Visible = True
                t_PM_Stat_Res.Location = New Point(142, 157) : t_PM_Stat_Res.Visible = True
                lb_Ohm_2.Location = New Point(248, 160) : lb_Ohm_2.Visible = True
                lb_PM_Current.Location = New Point(6, 180) : lb_PM_Current.Visible = True
                t_PM_Current.Location = New Point(142, 177) : t_PM_Current.Visible = True
                lb_A_4.Location = New Point(248, 180) : lb_A_4.Visible = True
                lb_PM_Des_Torque.Location = New Point(6, 200) : lb_PM_Des_Torque.Visible = True
                t_PM_Des_Torque.Location = New Point(142, 197) : t_PM_Des_Torque.Visible = True
                lb_perc_5.Location = New Point(248, 200) : lb_perc_5.Visible = True
                lb_PM_Curr_Torque.Location = New Point(6, 220) : lb_PM_Curr_Torque.Visible = True
                t_PM_Curr_Torque.Location = New Point(142, 217) : t_PM_Curr_Torque.Visible = True
                lb_A_5.Location = New Point(248, 220) : lb_A_5.Visible = True
                lb_PM_poles.Location = New Point(6, 240) : lb_PM_poles.Visible = True
                t_PM_poles.Location = New Point(142, 237) : t_PM_poles.Visible = True
                'IM Data OFF
                lb_Phase_Current.Visible = False : t_Phase_Current.Visible = False : lb_A_6.Visible = False
                lb_IM_Stat_res.Visible = False : t_IM_Stat_Res.Visible = False : lb_Ohm.Visible = False
                lb_IM_Speed.Visible = False : t_IM_Speed.Visible = False : lb_rpm_2.Visible = False
                lb_IM_Freq.Visible = False : t_IM_Freq.Visible = False : lb_Hz.Visible = False
                lb_IM_Volt.Visible = False : t_IM_Volt.Visible = False : lb_V_2.Visible = False
                lb_IM_poles.Visible = False : t_IM_poles.Visible = False
                lb_IM_Mag.Visible = False : t_IM_Mag.Visible = False : lb_A_2.Visible = False
                lb_IM_Curr_100.Visible = False : t_IM_Curr_100.Visible = False : lb_A_3.Visible = False
                'Resize code
                Motor_group.Size = New System.Drawing.Size(286, 300)
            End If
            ' Default motor values are written whatever the sizing flag is, including into boxes
            ' the branch above has just hidden. IM gets 6.5, 1450, 400, 8.5 and 0.022; PM gets
            ' 4.5, 120, 360, 8.5 and 0.35. All of them are written with "." as the separator.
            If in_IM = True Then
                t_Motor_Cap.Text = "6.5" : t_Motor_speed.Text = "1450" : t_Motor_Volt.Text = "400"
                t_Motor_Amp.Text = "8.5" : t_Motor_inertia.Text = "0.022"
            Else
                t_Motor_Cap.Text = "4.5" : t_Motor_speed.Text = "120" : t_Motor_Volt.Text = "360"
                t_Motor_Amp.Text = "8.5" : t_Motor_inertia.Text = "0.35"
            End If
            ' change_decimal runs only after the default strings are in place, and Delete_Results
            ' runs last, so every change of case ends with the results cleared.
            change_decimal()
            Delete_Results()
        Catch ex As Exception
            MessageBox.Show("Error 404: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Turns a text box value into a Decimal. Empty text gives 0 without a message, and so does
    ''' Nothing, which Visual Basic compares as equal to "". Decimal.Parse reads the text with the
    ''' current culture's separators. Text it cannot parse, or a value outside the Decimal range,
    ''' shows error 405 and also returns 0, so callers never receive an exception and cannot tell a
    ''' bad entry from a real 0.
    ''' </summary>
    Public Function Get_decimal(ByVal val As String) As Decimal
        Try
            If val = "" Then Return (0)
            Return (Decimal.Parse(val))
        Catch ex As Exception
            MessageBox.Show("Error 405: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Follows the same rules as Get_decimal for whole numbers. Empty text gives 0 silently. Text
    ''' with a fraction such as "2.5", non-numeric text or a value beyond the Integer range shows
    ''' error 406 and returns 0.
    ''' </summary>
    Public Function Get_integer(ByVal val As String) As Integer
        Try
            If val = "" Then Return (0)
            Return (Integer.Parse(val))
        Catch ex As Exception
            MessageBox.Show("Error 406: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Copies the form's fields into internal_data, one property per control. Get_decimal and
    ''' Get_integer catch their own errors, so a bad entry shows its own 405 or 406 message, is
    ''' stored as 0, and the copy carries on with the next field. Error 407 covers only other
    ''' failures, which stop the copy at that point and leave the later properties as they were.
    ''' </summary>
    Public Sub store_data()
        Try
            With internal_data
                ' The data version comes from the main window, not from this form, so the stored
                ' value is whatever Main_window.int_data holds at the moment of storing.
                .Data_Ver = Main_window.int_data.Data_Version
                .Project = t_project.Text
                .Customer = t_customer.Text
                .Project_Date = t_date.Text
                .Comments = t_comments.Text
                ' Only rb_Max_Speed is stored; load_data sets rb_DC_voltage to the opposite of
                ' this flag.
                .Batt_Speed = rb_Max_Speed.Checked
                .Sizing = ch_sizing.Checked
                'if change in variable name, change here and in load_data too
                .Max_Speed = Get_decimal(t_Des_Speed.Text)
                .DC_Voltage = Get_decimal(t_DC_Bus.Text)
                .Phase_Current = Get_decimal(t_Phase_Current.Text)
                .Ke = Get_decimal(t_Ke.Text)
                .IM = Op_IM.Checked
                .IM_Stator_Resistance = Get_decimal(t_IM_Stat_Res.Text)
                .IM_Speed = Get_decimal(t_IM_Speed.Text)
                .IM_Frequency = Get_decimal(t_IM_Freq.Text)
                .IM_voltage = Get_decimal(t_IM_Volt.Text)
                ' Pole counts go through Get_decimal, so the text "4" written by load_data reads
                ' back as 4.
                .IM_poles = Get_decimal(t_IM_poles.Text)
                .IM_Magnetizing = Get_decimal(t_IM_Mag.Text)
                .IM_Current_At_100 = Get_decimal(t_IM_Curr_100.Text)
                .PM_Stator_Resistance = Get_decimal(t_PM_Stat_Res.Text)
                .PM_Motor_current = Get_decimal(t_PM_Current.Text)
                .PM_Desired_Torque = Get_decimal(t_PM_Des_Torque.Text)
                .PM_Current_At_Torque = Get_decimal(t_PM_Curr_Torque.Text)
                .PM_Motor_Poles = Get_decimal(t_PM_poles.Text)
                .PM_Back_EMF = Get_decimal(t_PM_Back_EMF.Text)
                .Motor_capacity = Get_decimal(t_Motor_Cap.Text)
                .Motor_voltage = Get_decimal(t_Motor_Volt.Text)
                .Motor_current = Get_decimal(t_Motor_Amp.Text)
                .Motor_cos_phi = Get_decimal(t_Motor_Cos_phi.Text)
                .Motor_inertia = Get_decimal(t_Motor_inertia.Text)
                .Motor_eff = Get_decimal(t_Motor_Eff.Text)
                .Motor_Speed = Get_decimal(t_Motor_speed.Text)
                .Light_cons = Get_decimal(t_light_op.Text)
                .Controller_cons = Get_decimal(t_controller_op.Text)
                .Doors_cons = Get_decimal(t_door_drives_op.Text)
                .Brake_cons = Get_decimal(t_brake_op.Text)
                .Active_cons = Get_decimal(t_active_op.Text)
                .Working_time = Get_decimal(t_working_time.Text)
                ' Series and inverter are stored as the combo boxes' current text rather than as a
                ' selected index.
                .Inv_series = cb_series.Text
                .Inv_used = cb_Inv.Text
                .Stby_Losses = Get_decimal(t_stby_losses.Text)
                .Full_Losses = Get_decimal(t_full_losses.Text)
                .Full_current = Get_decimal(t_full_current.Text)
                .Car_capacity = Get_decimal(t_load_mass.Text)
                .Car_weight = Get_decimal(t_car_mass.Text)
                .Rope_Weight = Get_decimal(t_rope_mass.Text)
                .Counter_Weight = Get_decimal(t_counter_mass.Text)
                .Ropes_comp = Get_decimal(t_ropes_comp.Text)
                .Shaft_eff = Get_decimal(t_Shaft_eff.Text)
                ' Roping goes through Get_decimal before the conversion because load_data writes
                ' it with "F2": the text "2.00" parses to 2.00 and Convert.ToInt32 gives 2. A
                ' fractional entry is rounded to the nearest integer, with ties going to the even
                ' number, so "2.5" becomes 2 and "3.5" becomes 4.
                .roping = Convert.ToInt32(Get_decimal(cb_roping.Text))
                .Gearless = check_gearless.Checked
                .Gear_inertia = Get_decimal(t_gear_inertia.Text)
                .Gear_eff = Get_decimal(t_Gear_eff.Text)
                .Gear_motor = Get_decimal(t_Gear_motor.Text)
                .Gear_car = Get_decimal(t_gear_car.Text)
                .Sheave_diam = Get_decimal(t_Sheave_diam.Text)
                .Sheave_inertia = Get_decimal(t_Sheave_inertia.Text)
                .Lift_Acc = Get_decimal(t_lift_acc.Text)
                .Floor_Level = Get_decimal(t_floor_dist.Text)
                .Max_Drive_Out_Voltage = Get_decimal(t_max_out_V.Text)
                .Max_Output_Freq = Get_decimal(t_Max_out_Freq.Text)
                .Max_Output_Speed = Get_decimal(t_Max_out_Speed.Text)
                .Min_AC_voltage = Get_decimal(t_min_AC.Text)
                .Min_DC_voltage = Get_decimal(t_min_DC.Text)
                .Rescue_Time = Get_decimal(t_rescue_time.Text)
                .Average_RMS_Current = Get_decimal(t_RMS_Curr.Text)
                .Peak_Current = Get_decimal(t_peak_curr.Text)
                .Capacity_Needed = Get_decimal(t_needed_cap.Text)
                .Mech_Energy = Get_decimal(t_mech_energy.Text)
                .Batt_Capacity = Get_decimal(t_batt_cap.Text)
                ' The two counts use Get_integer. load_data writes them with plain ToString, so
                ' their text has no decimal part for Integer.Parse to reject.
                .Num_Branches = Get_integer(t_num_branch.Text)
                .Modules_Branch = Get_integer(t_mod_branch.Text)
                .Max_Peak_Current_Batt = Get_decimal(t_peak_batt.Text)
            End With
        Catch ex As Exception
            MessageBox.Show("Error 407: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Writes every value of internal_data back into the controls, the reverse of store_data. Most
    ''' numbers are shown with two decimals, so a stored 1.234 appears as 1.23 and the next
    ''' store_data keeps 1.23. ToString and Decimal.Parse both follow the current culture, so the
    ''' separator written here is the one Get_decimal expects. Errors are reported as 408.
    ''' </summary>
    Public Sub load_data()
        ' External_TextChanged writes into internal_data, so the values are read from this
        ' reference while a scratch object takes those writes.
        Dim shown_data As Batt_data = internal_data
        internal_data = New Batt_data
        Try
            With shown_data
                ' Loading also pushes the stored data version into the main window's data, the
                ' reverse of the copy in store_data.
                Main_window.int_data.Data_Version = .Data_Ver
                t_project.Text = .Project
                t_customer.Text = .Customer
                t_date.Text = .Project_Date
                t_comments.Text = .Comments
                rb_Max_Speed.Checked = .Batt_Speed
                ' Both radio buttons are set from the single stored flag, so exactly one of them
                ' ends up checked.
                rb_DC_voltage.Checked = Not .Batt_Speed
                ch_sizing.Checked = .Sizing
                t_Phase_Current.Text = .Phase_Current.ToString("F2")
                t_Ke.Text = .Ke.ToString("F2")
                ' The lowercase "f2" gives the same two-decimal text as "F2", because .NET numeric
                ' format specifiers are not case sensitive.
                t_Des_Speed.Text = .Max_Speed.ToString("f2")
                t_DC_Bus.Text = .DC_Voltage.ToString("F2")
                ' Op_IM is set before the motor data boxes below. If this changes its state,
                ' Op_IM_CheckedChanged fills those boxes with defaults, and the stored values
                ' written afterwards replace them.
                Op_IM.Checked = .IM
                t_IM_Stat_Res.Text = .IM_Stator_Resistance.ToString("F2")
                t_IM_Speed.Text = .IM_Speed.ToString("F2")
                t_IM_Freq.Text = .IM_Frequency.ToString("F2")
                t_IM_Volt.Text = .IM_voltage.ToString("F2")
                ' Poles are shown with "F0", so a stored 4 reads as "4" and any fraction is
                ' rounded away in the text.
                t_IM_poles.Text = .IM_poles.ToString("F0")
                t_IM_Mag.Text = .IM_Magnetizing.ToString("F2")
                t_IM_Curr_100.Text = .IM_Current_At_100.ToString("F2")
                t_PM_Stat_Res.Text = .PM_Stator_Resistance.ToString("F2")
                t_PM_Current.Text = .PM_Motor_current.ToString("F2")
                t_PM_Des_Torque.Text = .PM_Desired_Torque.ToString("F2")
                t_PM_Curr_Torque.Text = .PM_Current_At_Torque.ToString("F2")
                t_PM_poles.Text = .PM_Motor_Poles.ToString("F0")
                t_PM_Back_EMF.Text = .PM_Back_EMF.ToString("F2")
                t_Motor_Cap.Text = .Motor_capacity.ToString("F2")
                t_Motor_Volt.Text = .Motor_voltage.ToString("F2")
                t_Motor_Amp.Text = .Motor_current.ToString("F2")
                t_Motor_Cos_phi.Text = .Motor_cos_phi.ToString("F2")
                ' Written without a format so that values such as the default inertia of 0.022
                ' keep all their decimals on the next store_data. The pole fields use "F0".
                t_Motor_inertia.Text = .Motor_inertia.ToString()
                t_Motor_Eff.Text = .Motor_eff.ToString("F2")
                t_Motor_speed.Text = .Motor_Speed.ToString("F2")
                t_light_op.Text = .Light_cons.ToString("F2")
                t_controller_op.Text = .Controller_cons.ToString("F2")
                t_door_drives_op.Text = .Doors_cons.ToString("F2")
                t_brake_op.Text = .Brake_cons.ToString("F2")
                t_active_op.Text = .Active_cons.ToString("F2")
                t_working_time.Text = .Working_time.ToString("F2")
                cb_series.Text = .Inv_series
                cb_Inv.Text = .Inv_used
                t_stby_losses.Text = .Stby_Losses.ToString("F2")
                t_full_losses.Text = .Full_Losses.ToString("F2")
                t_full_current.Text = .Full_current.ToString("F2")
                t_load_mass.Text = .Car_capacity.ToString("F2")
                t_car_mass.Text = .Car_weight.ToString("F2")
                t_rope_mass.Text = .Rope_Weight.ToString("F2")
                t_counter_mass.Text = .Counter_Weight.ToString("F2")
                t_ropes_comp.Text = .Ropes_comp.ToString("F2")
                t_Shaft_eff.Text = .Shaft_eff.ToString("F2")
                ' roping is an Integer shown with "F2", so 2 appears as "2.00"; store_data reads
                ' this back through Get_decimal and converts it to 2.
                cb_roping.Text = .roping.ToString("F2")
                check_gearless.Checked = .Gearless
                t_gear_inertia.Text = .Gear_inertia.ToString("F2")
                t_Gear_eff.Text = .Gear_eff.ToString("F2")
                t_Gear_motor.Text = .Gear_motor.ToString("F2")
                t_gear_car.Text = .Gear_car.ToString("F2")
                t_Sheave_diam.Text = .Sheave_diam.ToString("F2")
                t_Sheave_inertia.Text = .Sheave_inertia.ToString("F2")
                t_lift_acc.Text = .Lift_Acc.ToString("F2")
                t_floor_dist.Text = .Floor_Level.ToString("F2")
                t_max_out_V.Text = .Max_Drive_Out_Voltage.ToString("F2")
                t_Max_out_Freq.Text = .Max_Output_Freq.ToString("F2")
                t_Max_out_Speed.Text = .Max_Output_Speed.ToString("F2")
                t_min_AC.Text = .Min_AC_voltage.ToString("F2")
                t_min_DC.Text = .Min_DC_voltage.ToString("F2")
                t_rescue_time.Text = .Rescue_Time.ToString("F2")
                t_RMS_Curr.Text = .Average_RMS_Current.ToString("F2")
                t_peak_curr.Text = .Peak_Current.ToString("F2")
                t_needed_cap.Text = .Capacity_Needed.ToString("F2")
                t_mech_energy.Text = .Mech_Energy.ToString("F2")
                t_batt_cap.Text = .Batt_Capacity.ToString("F2")
                ' The branch and module counts are Integers written with plain ToString, which
                ' keeps them readable by Get_integer in store_data.
                t_num_branch.Text = .Num_Branches.ToString()
                t_mod_branch.Text = .Modules_Branch.ToString()
                t_peak_batt.Text = .Max_Peak_Current_Batt.ToString("F2")
            End With
        Catch ex As Exception
            MessageBox.Show("Error 408: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The Finally restores the loaded object even when a control assignment throws. Writes
            ' caught by the scratch object during the load are dropped with it, and internal_data
            ' is never left pointing at that object.
            internal_data = shown_data
        End Try
    End Sub

    ''' <summary>
    ''' Changing the motor type rebuilds the motor group for the current sizing state. Through
    ''' Motor_characteristics, this also resets the motor data boxes to the defaults of the new type
    ''' and clears the results.
    ''' </summary>
    Private Sub Op_IM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Op_IM.CheckedChanged
        Motor_characteristics(ch_sizing.Checked, Op_IM.Checked)
    End Sub
End Class
