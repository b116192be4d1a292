' Partial form class that gathers inputs for a calculation, shows localized captions and flags
' changed values for a moment. The nested Batt_data class is a plain data record for header text,
' calculation inputs, motor, inverter, car, gear and sheave data, and results. Adapt_UI loads
' every caption and message string from Main_window.LocRM. The series combo and the two selection
' buttons change inputs and then call Delete_Results so old results are not shown. Green and
' Green_timer work as a pair: a watched box turns green, and on the next timer tick every watched
' box gets back the colour of t_light_op. Editing the header clears the saved flag.
Partial Class Batt_form
    Inherits System.Windows.Forms.Form
#Region " My program stuff"
    ''' <summary>
    ''' Holds public fields with no logic of its own; the comment lines inside split them into
    ''' header, motor, inverter, car, gear, sheave and results groups, and every group is filled or
    ''' read by code elsewhere.
    ''' </summary>
    Public Class Batt_data
        'version
        Public Data_Ver As String
        'calculation data
        'header
        Public Project, Customer, Project_Date, Comments As String
        'Calculation data
        Public Batt_Speed As Boolean
        Public Sizing As Boolean
        Public Max_Speed, DC_Voltage As Decimal
        'motor
        Public IM As Boolean
        Public Phase_Current As Decimal
        Public Ke As Decimal
        Public IM_Stator_Resistance As Decimal
        Public IM_Speed As Decimal
        Public IM_Frequency As Decimal
        Public IM_voltage As Decimal
        Public IM_poles As Decimal
        Public IM_Magnetizing As Decimal
        Public IM_Current_At_100 As Decimal
        Public PM_Stator_Resistance As Decimal
        Public PM_Motor_current As Decimal
        Public PM_Desired_Torque As Decimal
        Public PM_Current_At_Torque As Decimal
        Public PM_Motor_Poles As Decimal
        Public PM_Back_EMF As Decimal
        Public Motor_capacity As Decimal
        Public Motor_voltage As Decimal
        Public Motor_current As Decimal
        Public Motor_cos_phi As Decimal
        Public Motor_inertia As Decimal
        Public Motor_eff As Decimal
        Public Motor_Speed As Decimal
        ''' <summary>
        ''' Created along with the object, so it is not Nothing at first; bt_saved_button_Click
        ''' makes the form's internal_data point to the chosen motor object instead.
        ''' </summary>
        Public ext_motor As New motor_data
        'light/doors/controller etc
        Public Light_cons, Controller_cons, Doors_cons, Brake_cons, Active_cons As Decimal
        Public Working_time As Decimal
        'inverter
        Public Inv_series As String
        Public Inv_used As String
        Public Stby_Losses As Decimal
        Public Full_Losses As Decimal
        Public Full_current As Decimal
        Public OFF_Stby As Boolean
        'external data
        'Car
        Public Car_capacity, Car_weight, Rope_Weight, Counter_Weight As Decimal
        Public Ropes_comp, Shaft_eff As Decimal
        Public roping As Integer
        Public Gearless As Boolean
        'gear
        Public Gear_inertia, Gear_eff, Gear_motor, Gear_car As Decimal
        'sheave
        Public Sheave_diam, Sheave_inertia As Decimal
        ''' <summary>
        ''' Created along with the object; the sheave selection button sets only its name, while the
        ''' diameter and inertia go to the text boxes.
        ''' </summary>
        Public ext_sheave As New sheave_fam
        'miscellaneous
        Public Lift_Acc As Decimal
        Public Floor_Level As Decimal
        'Results
        'min bus
        Public Max_Drive_Out_Voltage As Decimal
        Public Max_Output_Freq As Decimal
        Public Max_Output_Speed As Decimal
        Public Min_AC_voltage As Decimal
        Public Min_DC_voltage As Decimal
        Public Rescue_Time As Decimal
        Public Average_RMS_Current As Decimal
        Public Peak_Current As Decimal
        Public Capacity_Needed As Decimal
        Public Mech_Energy As Decimal
        Public Batt_Capacity As Decimal
        Public Num_Branches As Integer
        Public Modules_Branch As Integer
        Public Max_Peak_Current_Batt As Decimal
    End Class
#End Region
#Region "undo/redo whenever shitcast"
    ''' <summary>
    ''' Only shows a message box with the form caption (Text) added to the end; no form state is
    ''' changed.
    ''' </summary>
    Public Sub undo()
        MsgBox("Clicked on undo" + Text)
    End Sub
    Public Sub redo()
        MsgBox("Clicked on redo" + Text)
    End Sub
    ''' <summary>
    ''' Results are cleared only when import_data returns True, so an import that fails or is
    ''' cancelled leaves the current results on screen.
    ''' </summary>
    Public Sub ext_click()
        If Source_sel.import_data(Me) Then Delete_Results()
    End Sub
#End Region
#Region "Localization"
    ''' <summary>
    ''' Sets each caption by looking up a numeric resource key; one key can serve many controls, for
    ''' example "7" for every ampere unit label and "312" for every watt label. If one lookup
    ''' throws, the assignments after it are skipped, so those controls keep their old text and the
    ''' error box with code 429 is shown.
    ''' </summary>
    Public Sub Adapt_UI()
        Try
            With Main_window.LocRM
                'headers

                project_group.Text = .GetString("239")
                lb_customer.Text = .GetString("53")
                lb_comments.Text = .GetString("47")
                lb_project.Text = .GetString("238")
                'Calculation
                group_calc.Text = .GetString("64")
                lb_rpm_1.Text = .GetString("250")
                lb_V_1.Text = .GetString("302")
                lb_Des_Speed.Text = .GetString("65")
                lb_DC_Bus.Text = .GetString("59")
                ch_sizing.Text = .GetString("29")
                rb_DC_voltage.Text = .GetString("61")
                rb_Max_Speed.Text = .GetString("163")
                'motor
                Motor_group.Text = .GetString("182")
                lb_Phase_Current.Text = .GetString("226")
                lb_A_6.Text = .GetString("7")
                lb_Ke.Text = .GetString("188")
                lb_V_1k.Text = .GetString("303")
                lb_PM_poles.Text = .GetString("194")
                lb_A_4.Text = .GetString("7")
                lb_PM_Stat_res.Text = .GetString("277")
                lb_PM_Des_Torque.Text = .GetString("66")
                lb_V_5.Text = .GetString("302")
                lb_PM_Current.Text = .GetString("197")
                lb_Ohm_2.Text = .GetString("218")
                lb_A_5.Text = .GetString("7")
                lb_PM_Back_EMF.Text = .GetString("179")
                lb_perc_5.Text = .GetString("2")
                lb_A_3.Text = .GetString("7")
                lb_IM_Curr_100.Text = .GetString("284")
                lb_IM_Stat_res.Text = .GetString("277")
                lb_IM_Freq.Text = .GetString("198")
                lb_IM_Volt.Text = .GetString("201")
                lb_Ohm.Text = .GetString("218")
                lb_IM_Mag.Text = .GetString("192")
                lb_Hz.Text = .GetString("113")
                lb_V_2.Text = .GetString("302")
                lb_IM_Speed.Text = .GetString("199")
                lb_A_2.Text = .GetString("7")
                lb_IM_poles.Text = .GetString("194")
                lb_rpm_2.Text = .GetString("250")
                bt_calculate.Text = .GetString("35")
                Op_PMSM.Text = .GetString("225")
                Op_IM.Text = .GetString("116")
                lb_V.Text = .GetString("302")
                lb_Motor_Eff.Text = .GetString("186")
                lb_Motor_Cos_phi.Text = .GetString("183")
                lb_rpm.Text = .GetString("250")
                lb_Motor_Voltage.Text = .GetString("201")
                lb_kgm2.Text = .GetString("137")
                lb_A.Text = .GetString("7")
                lb_Motor_speed.Text = .GetString("199")
                lb_kW.Text = .GetString("139")
                lb_Motor_inertia.Text = .GetString("187")
                lb_Motor_current.Text = .GetString("197")
                lb_Motor_Cap.Text = .GetString("181")
                'External data
                External_group.Text = .GetString("87")
                lb_s.Text = .GetString("251")
                'working time lamps
                lb_W_5.Text = .GetString("312")
                lb_W_4.Text = .GetString("312")
                lb_working_time.Text = .GetString("319")
                ' The same label is assigned twice in a row, so the text from key "337" is the one
                ' that stays.
                lb_working_time.Text = .GetString("337")
                lb_Active_ext.Text = .GetString("286")
                lb_W_2.Text = .GetString("312")
                lb_brake.Text = .GetString("31")
                lb_controller.Text = .GetString("144")
                lb_W_3.Text = .GetString("312")
                lb_w_1.Text = .GetString("312")
                lb_door_drives.Text = .GetString("69")
                lb_light.Text = .GetString("149")
                'inverter
                Inv_group.Text = .GetString("133")
                lb_A_20.Text = .GetString("7")
                lb_series.Text = .GetString("132")
                lb_Full_current.Text = .GetString("97")
                ' The prompt that shows in the inverter combo before any series is chosen.
                cb_Inv.Text = .GetString("257")
                lb_W_21.Text = .GetString("312")
                lb_full_losses.Text = .GetString("98")
                lb_W_20.Text = .GetString("312")
                lb_stby_losses.Text = .GetString("276")
                'miscellaneous
                group_Misc.Text = .GetString("272")
                lb_m_60.Text = .GetString("152")
                lb_floor_dist.Text = .GetString("90")
                lb_acc_30.Text = .GetString("155")
                lb_lift_acc.Text = .GetString("142")
                'cable weight
                Weight_group.Text = .GetString("313")
                check_gearless.Text = .GetString("107")
                lb_sheave_inertia.Text = .GetString("267")
                lb_gear_car.Text = .GetString("103")
                'gear stuff

                lb_gear_eff.Text = .GetString("101")
                lb_kgm23.Text = .GetString("137")
                lb_mm2.Text = .GetString("177")
                lb_kgm22.Text = .GetString("137")
                lb_sheave_diam.Text = .GetString("266")
                lb_Gear_motor.Text = .GetString("104")
                lb_Gear_Inertia.Text = .GetString("102")
                'car stuff
                lb_roping.Text = .GetString("249")
                lb_Shaft_eff.Text = .GetString("263")
                lb_perc_90.Text = .GetString("2")
                lb_kg_92.Text = .GetString("136")
                lb_ropes_comp.Text = .GetString("247")
                lb_rope_mass.Text = .GetString("245")
                lb_kg_93.Text = .GetString("136")
                lb_kg_91.Text = .GetString("136")
                lb_counter_mass.Text = .GetString("49")
                lb_car_mass.Text = .GetString("44")
                lb_kg_90.Text = .GetString("136")
                lb_load_mass.Text = .GetString("150")
                'results
                Results_group.Text = .GetString("243")
                lb_VAC.Text = .GetString("305")
                lb_peak_batt.Text = .GetString("162")
                lb_Hz_40.Text = .GetString("113")
                lb_mod_branch.Text = .GetString("178")
                lb_A_42.Text = .GetString("7")
                lb_min_AC.Text = .GetString("175")
                lb_needed_cap.Text = .GetString("41")
                lb_batt_cap.Text = .GetString("30")
                lb_Ah_40.Text = .GetString("17")
                lb_RMS_curr.Text = .GetString("24")
                lb_Ah_41.Text = .GetString("17")
                lb_A_41.Text = .GetString("7")
                lb_kJ_40.Text = .GetString("138")
                lb_A_40.Text = .GetString("7")
                lb_s_40.Text = .GetString("251")
                lb_Max_out_Freq.Text = .GetString("165")
                lb_num_branch.Text = .GetString("216")
                lb_VDC.Text = .GetString("308")
                lb_peak_curr.Text = .GetString("224")
                lb_mech_energy.Text = .GetString("168")
                lb_rpm_40.Text = .GetString("250")
                lb_rescue_time.Text = .GetString("242")
                lb_V_40.Text = .GetString("302")
                lb_min_DC.Text = .GetString("176")
                lb_Max_out_speed.Text = .GetString("161")
                lb_max_out_V.Text = .GetString("160")
                bt_calc.Text = .GetString("35")
                bt_sheave_saved_button.Text = .GetString("255")
                bt_saved_button.Text = .GetString("255")
                lb_PM_Curr_Torque.Text = .GetString("52")
                'messages
                Message_1 = .GetString("306")
                Message_2 = .GetString("307")
                Message_3 = .GetString("94")
                Message_4 = .GetString("310")
                Advise1 = .GetString("95")
                Advise1p5 = .GetString("20")
                Advise2 = .GetString("280")
                Message_5 = .GetString("118")
                Message_6 = .GetString("230")
                Message_7 = .GetString("320")
                Message_8 = .GetString("134")
                Message_9 = .GetString("92")
                ' Uses the same key as cb_Inv.Text above, so after a series change the inverter
                ' combo shows the same prompt as at start-up.
                Message_10 = .GetString("257")
            End With
        Catch ex As Exception
            MessageBox.Show("Error 429: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region
#Region "Combos"
    ''' <summary>
    ''' Rebuilds the inverter choices each time the series changes, then clears every value that
    ''' came from the inverter chosen before.
    ''' </summary>
    Private Sub cb_series_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_series.SelectedIndexChanged
        Try
            cb_Inv.Items.Clear()
            ' Adds the inv_type of each inverter whose inv_series equals the combo text; for
            ' example, if three entries in inv_lst match the chosen series, the combo ends up with
            ' exactly three items, and none if no entry matches.
            For Each inv As inverter In Main_window.int_data.inv_lst
                If inv.inv_series = cb_series.Text Then
                    cb_Inv.Items.Add(inv.inv_type)
                End If
            Next
            ' The item list was just cleared, so this text shows as a prompt and no inverter
            ' counts as chosen until the user picks one.
            cb_Inv.Text = Message_10
            ' These three boxes are in Green's Handles list, so clearing them also turns them
            ' green and starts Green_timer.
            t_stby_losses.Text = ""
            t_full_losses.Text = ""
            t_full_current.Text = ""
            ' Results worked out with the old inverter no longer match the inputs, so they are
            ' removed.
            Delete_Results()
        Catch ex As Exception
            MessageBox.Show("Error 428: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region
#Region "Buttons"
    ''' <summary>
    ''' Opens the selection form modally with argument 3 and takes values from it only when it
    ''' closes with OK.
    ''' </summary>
    Private Sub bt_sheave_saved_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sheave_saved_button.Click
        Try
            Dim sel_form As New data_sel_form(3)
            If sel_form.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' Only the sheave name is kept in internal_data; the diameter and inertia are
                ' copied into a local sheave_data and from there only into the text boxes.
                internal_data.ext_sheave.name = sel_form.sheave_name
                Dim sheave As New sheave_fam.sheave_data
                sheave.diam = sel_form.chosen_sheave.diam
                sheave.inertia = sel_form.chosen_sheave.inertia
                ' "f2" and "F2" give the same result: two decimals, so a diameter of 0.5 shows as
                ' "0.50".
                t_Sheave_diam.Text = sheave.diam.ToString("f2")
                t_Sheave_inertia.Text = sheave.inertia.ToString("F2")
                Delete_Results()
            End If
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' after its values have been read.
            sel_form.Dispose()
        Catch ex As Exception
            MessageBox.Show("Error 430: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the selection form modally with argument 1; on OK the chosen motor replaces the motor
    ''' data and its values are copied into the motor fields.
    ''' </summary>
    Private Sub bt_saved_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_saved_button.Click
        Try
            Dim sel_form As New data_sel_form(1)
            If sel_form.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                'assign
                internal_data.ext_motor = sel_form.chosen_motor
                'radio buttons
                If internal_data.ext_motor.IM Then
                    Op_IM.Checked = True
                    Op_PMSM.Checked = False
                Else
                    Op_IM.Checked = False
                    Op_PMSM.Checked = True
                End If
                'paste
                t_Motor_Cap.Text = sel_form.t_Motor_Cap.Text
                t_Motor_Volt.Text = sel_form.t_Motor_Volt.Text
                t_Motor_Amp.Text = sel_form.t_Motor_Amp.Text
                t_Motor_Cos_phi.Text = sel_form.t_Motor_Cos_phi.Text
                t_Motor_inertia.Text = sel_form.t_Motor_inertia.Text
                t_Motor_Eff.Text = sel_form.t_Motor_Eff.Text
                t_Motor_speed.Text = sel_form.t_Motor_speed.Text
                ' Inputs have changed, so any results shown are removed.
                Delete_Results()
            End If
            sel_form.Dispose()
        Catch ex As Exception
            MessageBox.Show("Error 431: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region
#Region "Info changed"
    ''' <summary>
    ''' Shared TextChanged handler for the watched boxes; it marks the changed box green until
    ''' Green_timer's next tick.
    ''' </summary>
    Private Sub Green(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        t_Ke.TextChanged, _
        t_PM_Curr_Torque.TextChanged, _
        t_IM_Mag.TextChanged, _
        t_IM_Curr_100.TextChanged, _
        t_stby_losses.TextChanged, _
        t_full_losses.TextChanged, _
        t_full_current.TextChanged, _
        t_max_out_V.TextChanged, _
        t_Max_out_Freq.TextChanged, _
        t_Max_out_Speed.TextChanged, _
        t_min_DC.TextChanged, _
        t_min_AC.TextChanged, _
        t_rescue_time.TextChanged, _
        t_RMS_Curr.TextChanged, _
        t_peak_curr.TextChanged, _
        t_needed_cap.TextChanged, _
        t_mech_energy.TextChanged, _
        t_batt_cap.TextChanged, _
        t_num_branch.TextChanged, _
        t_mod_branch.TextChanged, _
        t_peak_batt.TextChanged

        Try
            Dim box As New TextBox
            box = CType(sender, TextBox)
            'check for status
            'everything but if in sizing the Ke is changed
            If (box.Name = t_Ke.Name And ch_sizing.Checked) Or _
                box.Name <> t_Ke.Name Then
                box.ForeColor = Color.Green
                ' Green_timer_Tick turns this off again, so each burst of changes leads to one
                ' tick that resets the colours.
                Green_timer.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show("Error 432: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Gives each watched box the colour of t_light_op again, using it as the normal colour. The
    ''' list here has the same 21 boxes as Green's Handles list; a box added there but not here
    ''' would stay green.
    ''' </summary>
    Private Sub Green_timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Green_timer.Tick
        Try
            t_Ke.ForeColor = t_light_op.ForeColor
            t_PM_Curr_Torque.ForeColor = t_light_op.ForeColor
            t_IM_Mag.ForeColor = t_light_op.ForeColor
            t_IM_Curr_100.ForeColor = t_light_op.ForeColor
            t_stby_losses.ForeColor = t_light_op.ForeColor
            t_full_losses.ForeColor = t_light_op.ForeColor
            t_full_current.ForeColor = t_light_op.ForeColor
            t_max_out_V.ForeColor = t_light_op.ForeColor
            t_Max_out_Freq.ForeColor = t_light_op.ForeColor
            t_Max_out_Speed.ForeColor = t_light_op.ForeColor
            t_min_DC.ForeColor = t_light_op.ForeColor
            t_min_AC.ForeColor = t_light_op.ForeColor
            t_rescue_time.ForeColor = t_light_op.ForeColor
            t_RMS_Curr.ForeColor = t_light_op.ForeColor
            t_peak_curr.ForeColor = t_light_op.ForeColor
            t_needed_cap.ForeColor = t_light_op.ForeColor
            t_mech_energy.ForeColor = t_light_op.ForeColor
            t_batt_cap.ForeColor = t_light_op.ForeColor
            t_num_branch.ForeColor = t_light_op.ForeColor
            t_mod_branch.ForeColor = t_light_op.ForeColor
            t_peak_batt.ForeColor = t_light_op.ForeColor
            ' Turning the timer off makes the reset run only once for each time Green turns it on.
            Green_timer.Enabled = False
        Catch ex As Exception
            MessageBox.Show("Error 433: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Any change to the project, customer, date or comments marks the data as not saved; the date
    ''' uses ValueChanged because it is a date picker, not a text box.
    ''' </summary>
    Private Sub t_info_changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        t_project.TextChanged, _
        t_customer.TextChanged, _
        t_date.ValueChanged, _
        t_comments.TextChanged
        saved = False
    End Sub
#End Region
End Class
