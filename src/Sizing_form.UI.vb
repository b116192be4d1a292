' Translates the sizing form into the selected language, fills its inputs from the saved-data pick
' dialogs, and gives quick visual feedback on results. Adapt_UI sets every group, label and button
' caption from Sizing_RM by numeric key and also fills the Message_ strings that the handlers
' below show later, so it must run before those handlers fire. The motor, sheave and rope buttons
' each open data_sel_form and copy the pick into internal_data and the input boxes. Choosing an
' alternative inverter recomputes its limits from suit_lst into internal_data and then calls
' load_data. The TextChanged handlers share red_lst and red_timer to flash alternative values that
' exceed their limits, while Green and Green_timer briefly colour changed result boxes green.
Imports Microsoft.VisualBasic.PowerPacks
Partial Public Class Sizing_form
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Each control's caption is set from a numbered resource key; the trailing comment gives the
  ''' English text of that key. A key is reused wherever the same text appears, so several unit
  ''' labels share one key, and changing a key's text changes all of them. Controls assigned after a
  ''' failing line keep their old text, because one Try covers the whole list.
  ''' </summary>
  Public Sub Adapt_UI()
    ' A single handler wraps every assignment, so if one lookup throws, the rest are skipped and
    ' only one error box appears.
    Try
      'ADAPT USER INTERFACE TO SELECTED LANGUAGE
      '*****************************************************************************************************************
      'INPUTS GROUP
      '*****************************************************************************************************************
      Inputs_group.Text = Sizing_RM.GetString("117") 'INPUTS
      Inverter_Group.Text = Sizing_RM.GetString("125") 'INVERTER
      lb_encoder.Text = Sizing_RM.GetString("79") 'Controller
      lb_supply.Text = Sizing_RM.GetString("234") 'Supply
      lb_rating.Text = Sizing_RM.GetString("241") 'Rating
      lb_series.Text = Sizing_RM.GetString("132") 'Frame
      Gear_group.Text = Sizing_RM.GetString("100") 'GEARBOX
      bt_Saved_Sheave.Text = Sizing_RM.GetString("255") 'SAVED DATA
      check_gearless.Text = Sizing_RM.GetString("107") 'GEARLESS
      lb_sheave_inertia.Text = Sizing_RM.GetString("267") 'Sheave Inertia
      lb_gear_car.Text = Sizing_RM.GetString("103") 'Gear Rat. : Sheave / Car
      lb_gear_eff.Text = Sizing_RM.GetString("101") 'Gear Efficiency
      ' The kgm2 labels of the gear, sheave, motor and total inertia rows all read key 137, so one
      ' translation covers all four.
      lb_kgm23.Text = Sizing_RM.GetString("137") 'kgm2
      lb_mm2.Text = Sizing_RM.GetString("177") 'mm
      lb_kgm22.Text = Sizing_RM.GetString("137") 'kgm2
      lb_sheave_diam.Text = Sizing_RM.GetString("266") 'Sheave Diameter
      lb_Gear_motor.Text = Sizing_RM.GetString("104") 'Gear Rat. : Motor / Sheave
      lb_Gear_Inertia.Text = Sizing_RM.GetString("102") 'Gear Inertia
      Traffic_group.Text = Sizing_RM.GetString("288") 'Traffic
      cb_high.Text = Sizing_RM.GetString("212") 'High
      lb_trips.Text = Sizing_RM.GetString("291") 'Trips / Hour
      lb_high.Text = Sizing_RM.GetString("110") 'High Traffic!
      weight_group.Text = Sizing_RM.GetString("314") 'WEIGHTS
      bt_Saved_Ropes.Text = Sizing_RM.GetString("255") 'SAVED DATA
      lb_ropes_comp.Text = Sizing_RM.GetString("247") 'Rope compensation
      lb_diam_ropes.Text = Sizing_RM.GetString("67") 'Diameter of ropes
      lb_kg_2.Text = Sizing_RM.GetString("136") 'kg / m
      lb_Numer_ropes.Text = Sizing_RM.GetString("217") 'Number of Ropes
      lb_Car_weight.Text = Sizing_RM.GetString("45") 'Car weight (empty)
      lb_mm.Text = Sizing_RM.GetString("177") 'mm
      lb_perc_2.Text = Sizing_RM.GetString("2") '%
      lb_perc.Text = Sizing_RM.GetString("2") '%
      lb_kg.Text = Sizing_RM.GetString("136") 'kg
      lb_Weight_comp.Text = Sizing_RM.GetString("315") 'Weight Compensation
      lb_car_cap.Text = Sizing_RM.GetString("42") 'Car capacity
      Motor_group.Text = Sizing_RM.GetString("182") 'MOTOR
      bt_saved_button.Text = Sizing_RM.GetString("255") 'SAVED DATA
      Op_PMSM.Text = Sizing_RM.GetString("225") 'PMSM
      Op_IM.Text = Sizing_RM.GetString("116") 'IM
      lb_V.Text = Sizing_RM.GetString("302") 'V
      lb_Motor_Eff.Text = Sizing_RM.GetString("186") 'Motor Efficiency
      lb_Motor_Cos_phi.Text = Sizing_RM.GetString("183") 'Motor Power Factor
      lb_rpm.Text = Sizing_RM.GetString("250") 'rpm
      lb_Motor_Voltage.Text = Sizing_RM.GetString("201") 'Motor Voltage
      lb_kgm2.Text = Sizing_RM.GetString("137") 'kgm2
      lb_A.Text = Sizing_RM.GetString("7") 'A
      lb_Motor_speed.Text = Sizing_RM.GetString("199") 'Motor speed
      lb_kW.Text = Sizing_RM.GetString("139") 'kW
      lb_Motor_inertia.Text = Sizing_RM.GetString("187") 'Motor Inertia
      lb_Motor_current.Text = Sizing_RM.GetString("197") 'Motor Current
      lb_Motor_Cap.Text = Sizing_RM.GetString("181") 'Motor Capability
      Lift_Char_group.Text = Sizing_RM.GetString("143") 'LIFT CHARACTERISTICS
      lb_acc.Text = Sizing_RM.GetString("154") 'Acceleration
      lb_roping.Text = Sizing_RM.GetString("249") 'Roping
      lb_Shaft_eff.Text = Sizing_RM.GetString("263") 'Shaft efficiency  
      lb_Lift_acc.Text = Sizing_RM.GetString("142") 'Lift acceleration
      lb_m.Text = Sizing_RM.GetString("152") 'm
      lb_m_per_s.Text = Sizing_RM.GetString("153") 'm / s
      lb_shaft_heigh.Text = Sizing_RM.GetString("264") 'Shaft Height
      lb_lift_sp.Text = Sizing_RM.GetString("146") 'Lift Speed
      Add_Res_group.Text = Sizing_RM.GetString("15") 'ADDITIONAL RESULTS
      lb_calc_speed.Text = Sizing_RM.GetString("39") 'Calculated speed
      lb_motor_load_limit.Text = Sizing_RM.GetString("190") 'Motor Load Limit
      lb_Counter.Text = Sizing_RM.GetString("50") 'As Counter Weight
      lb_total_inertia.Text = Sizing_RM.GetString("285") 'Total Inertia
      lb_dec_torque.Text = Sizing_RM.GetString("120") 'Torque during deceleration
      lb_motor_limit.Text = Sizing_RM.GetString("189") 'Motor Limit
      lb_weight_ropes.Text = Sizing_RM.GetString("316") 'Weight of ropes
      lb_max_res.Text = Sizing_RM.GetString("158") 'Max.Reg.Power 3s
      lb_RMS_current.Text = Sizing_RM.GetString("24") 'RMS current
      lb_max_torque.Text = Sizing_RM.GetString("164") 'Max Torque 3s
      lb_torque_br.Text = Sizing_RM.GetString("121") 'Torque during
      lb_Motor_torque.Text = Sizing_RM.GetString("200") 'Motor Torque
      lb_rope_weight_nc.Text = Sizing_RM.GetString("246") 'Rope weight of non compensated ropes
      lb_rpm_2.Text = Sizing_RM.GetString("250") 'rpm
      lb_res_rms_power.Text = Sizing_RM.GetString("34") 'Resulting RMS power
      lb_inv_overload_needed.Text = Sizing_RM.GetString("129") 'Inverter overload needed
      lb_Shaft_load.Text = Sizing_RM.GetString("265") 'Shaft Load
      lb_acc_torque.Text = Sizing_RM.GetString("119") 'Torque during acceleration
      lb_RMS_Mech_power.Text = Sizing_RM.GetString("202") 'RMS Mech.Power
      lb_Cycle_time.Text = Sizing_RM.GetString("54") 'Cycle Time
      lb_kgm24.Text = Sizing_RM.GetString("137") 'kgm2
      lb_Nm_4.Text = Sizing_RM.GetString("211") 'Nm
      lb_perc_3.Text = Sizing_RM.GetString("2") '%
      lb_kg_4.Text = Sizing_RM.GetString("136") 'kg
      lb_perc_4.Text = Sizing_RM.GetString("2") '%
      lb_kg_5.Text = Sizing_RM.GetString("136") 'kg
      lb_res_peak_power.Text = Sizing_RM.GetString("33") 'Resulting peak power
      lb_ohm.Text = Sizing_RM.GetString("218") 'ohm
      lb_inv_current_needed.Text = Sizing_RM.GetString("131") 'Inverter current needed
      lb_A_4.Text = Sizing_RM.GetString("7") 'A
      lb_RMS_torque.Text = Sizing_RM.GetString("123") 'RMS torque
      lb_Nm_6.Text = Sizing_RM.GetString("211") 'Nm
      lb_torque_dr.Text = Sizing_RM.GetString("122") 'Torque during
      lb_kW_5.Text = Sizing_RM.GetString("139") 'kW
      lb_Nm_3.Text = Sizing_RM.GetString("211") 'Nm
      lb_A_3.Text = Sizing_RM.GetString("7") 'A
      lb_mech_power.Text = Sizing_RM.GetString("193") 'Mech.Power
      lb_Acc_time.Text = Sizing_RM.GetString("8") 'acc
      lb_Nm_7.Text = Sizing_RM.GetString("211") 'Nm
      lb_kg_6.Text = Sizing_RM.GetString("136") 'kg
      lb_kg_3.Text = Sizing_RM.GetString("136") 'kg
      lb_Nm_2.Text = Sizing_RM.GetString("211") 'Nm
      lb_kW_4.Text = Sizing_RM.GetString("139") 'kW
      lb_kW_3.Text = Sizing_RM.GetString("139") 'kW
      lb_A_2.Text = Sizing_RM.GetString("7") 'A
      lb_s_2.Text = Sizing_RM.GetString("251") 's
      lb_Nm_5.Text = Sizing_RM.GetString("211") 'Nm
      lb_Nm.Text = Sizing_RM.GetString("211") 'Nm
      lb_kW_2.Text = Sizing_RM.GetString("139") 'kW
      lb_s.Text = Sizing_RM.GetString("251") 's
      bt_calculate.Text = Sizing_RM.GetString("36") 'Calculate
      Results_group.Text = Sizing_RM.GetString("243") 'RESULTS
      lb_ohm_21.Text = Sizing_RM.GetString("218") 'ohm
      lb_perc_20.Text = Sizing_RM.GetString("2") '%
      lb_A_20.Text = Sizing_RM.GetString("7") 'A
      lb_braking_stock.Text = Sizing_RM.GetString("32") 'Braking Resistor Stock power
      lb_drive_limit.Text = Sizing_RM.GetString("71") 'Drive limit
      ' The power units in the results group and the alternative group read key 312, while the kW
      ' labels elsewhere read key 139.
      lb_kw_20.Text = Sizing_RM.GetString("312") 'kW
      lb_inv_rated_current.Text = Sizing_RM.GetString("130") 'Inverter rated current
      lb_perc_21.Text = Sizing_RM.GetString("2") '%
      lb_encoder_card.Text = Sizing_RM.GetString("80") 'encoder card
      lb_A_21.Text = Sizing_RM.GetString("7") 'A
      lb_braking_power.Text = Sizing_RM.GetString("96") 'Braking Resistor power
      lb_ohm_20.Text = Sizing_RM.GetString("218") 'ohm
      lb_drive_overload.Text = Sizing_RM.GetString("72") 'Drive Overload
      lb_inv_overload_current.Text = Sizing_RM.GetString("128") 'Inverter overload current
      lb_min_res.Text = Sizing_RM.GetString("173") 'Minimum Resistance allowd
      lb_calc_inv.Text = Sizing_RM.GetString("38") 'Calculated inverter
      bt_Show_Add.Text = Sizing_RM.GetString("335") 'Show Add.Res
      '*****************************************************************************************************************
      '*****************************************************************************************************************
      'ALTERNATIVE GROUP
      '*****************************************************************************************************************
      Alternative_group.Text = Sizing_RM.GetString("19") 'ALTERNATIVE INVERTER
      ' The alternative group reuses the result group's keys (218, 2, 7, 32, 71, 312, 130, 96, 72,
      ' 128, 173), so both groups read the same in any language.
      lb_ohm_alt2.Text = Sizing_RM.GetString("218") ' ohm
      lb_Perc_Alt.Text = Sizing_RM.GetString("2") '%
      lb_A_alt.Text = Sizing_RM.GetString("7") 'A
      lb_res_Stock_Alt.Text = Sizing_RM.GetString("32") 'Braking Resistor Stock power
      Label19.Text = Sizing_RM.GetString("71") 'Drive limit
      lb_kW_alt.Text = Sizing_RM.GetString("312") 'kW
      lb_Inv_current_alt.Text = Sizing_RM.GetString("130") 'Inverter rated current 
      lb_perc_alt2.Text = Sizing_RM.GetString("2") '%
      lb_Drive_limit_Alt.Text = Sizing_RM.GetString("7") 'A
      lb_power_Stock_Alt.Text = Sizing_RM.GetString("96") 'Braking Resistor power
      lb_ohm_alt.Text = Sizing_RM.GetString("218") ' ohm
      lb_inv_over_alt.Text = Sizing_RM.GetString("72") 'Drive Overload
      lb_inv_overload_alt.Text = Sizing_RM.GetString("128") 'Inverter overload current
      lb_min_res_alt.Text = Sizing_RM.GetString("173") 'Minimum Resistance allowd
      lb_alt_inv.Text = Sizing_RM.GetString("18") 'Alternative Inverter
      '*****************************************************************************************************************
      '*****************************************************************************************************************
      'PROJECT GROUP
      '*****************************************************************************************************************
      project_group.Text = Sizing_RM.GetString("239") 'PROJECT
      lb_customer.Text = Sizing_RM.GetString("53") 'Customer
      lb_comments.Text = Sizing_RM.GetString("47") 'Comments
      lb_project.Text = Sizing_RM.GetString("238") 'Project
      '*****************************************************************************************************************
      '*****************************************************************************************************************
      'MESSAGES
      '*****************************************************************************************************************
      Message_1 = Sizing_RM.GetString("306") 'Observation message
      Message_2 = Sizing_RM.GetString("307") 'no 0
      Message_3 = Sizing_RM.GetString("94") 'Inverter Not recommended
      Message_4 = Sizing_RM.GetString("310") 'Possible Hole in Hoistway
      Advise1 = Sizing_RM.GetString("95")
      Advise1p5 = Sizing_RM.GetString("20")
      Advise2 = Sizing_RM.GetString("280")
      Message_5 = Sizing_RM.GetString("118") 'No inverter suitable
      Message_6 = Sizing_RM.GetString("230") 'New project
      Message_7 = Sizing_RM.GetString("320") 'Unsaved data will be lost
      Message_8 = Sizing_RM.GetString("134") 'Hydraulic group
      Message_9 = Sizing_RM.GetString("92") 'hyd lift is not selected
      Message_10 = Sizing_RM.GetString("257") 'Shaft Height too high
      Message_11 = Sizing_RM.GetString("344") 'Sheave quantity is High
      Message_12 = Sizing_RM.GetString("345") 'Sheave quantity is Max
      Message_13 = Sizing_RM.GetString("356") 'No inverter found

      ' Runs after every caption has been replaced, so nothing already on screen stays next to
      ' captions in the new language.
      DeleteResults()
    Catch exception As Exception
      ' Each handler in this file reports a distinct number (223 to 236), which shows which
      ' handler threw.
      MessageBox.Show("Error 223: " & exception.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  ''' <summary>
  ''' Opens the selection dialog on its rope list. On OK it stores the chosen rope family and
  ''' rebuilds the diameter combo from that family's entries. Unlike the sheave and motor buttons,
  ''' it does not call DeleteResults.
  ''' </summary>
  Private Sub bt_Saved_Ropes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Saved_Ropes.Click
    ' Across this file, the constructor argument picks the list the dialog offers: 1 for motors, 2
    ' for ropes, 3 for sheaves.
    Dim my_form As New data_sel_form(2)
    Try
      If my_form.ShowDialog(Me) = DialogResult.OK Then
        internal_data.ext_ropes = my_form.chosen_rope
        ' The text is blanked before the items are cleared, so no diameter from the previous
        ' family stays shown as the current choice.
        cb_Diam_ropes.Text = ""

        cb_Diam_ropes.Items.Clear()
        For Each instance As rope_fam.diam_data In internal_data.ext_ropes.d_lst
          ' Contains compares the stored values by equality, so a family whose entries have
          ' diameters 8, 8 and 10 adds only the two items 8 and 10. The items are the numeric
          ' values themselves, not formatted strings.
          If Not cb_Diam_ropes.Items.Contains(instance.diam) Then
            cb_Diam_ropes.Items.Add(instance.diam)
          End If
        Next

      End If
      my_form.Dispose()
    Catch exception As Exception
      MessageBox.Show("Error 224: " & exception.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  ''' <summary>
  ''' Opens the dialog on its sheave list. On OK only the sheave name goes straight into
  ''' internal_data.ext_sheave; diameter and inertia reach the form through the two text boxes, and
  ''' the shown results are then dropped.
  ''' </summary>
  Private Sub bt_Saved_Sheave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Saved_Sheave.Click
    Dim my_form As data_sel_form
    Dim my_sheave_data As sheave_fam.sheave_data
    Try
      my_form = New data_sel_form(3)
      If my_form.ShowDialog(Me) = DialogResult.OK Then
        internal_data.ext_sheave.name = my_form.sheave_name
        my_sheave_data.diam = my_form.chosen_sheave.diam
        my_sheave_data.inertia = my_form.chosen_sheave.inertia

        ' "f2" and "F2" are the same fixed-point format: two decimals in the current culture, so a
        ' diameter of 320 is shown as "320.00".
        t_Sheave_diam.Text = my_sheave_data.diam.ToString("f2")
        t_Sheave_inertia.Text = my_sheave_data.inertia.ToString("F2")
        DeleteResults()
      End If
      my_form.Dispose()

    Catch exception As Exception
      MessageBox.Show("Error 225: " & exception.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  ''' <summary>
  ''' Opens the dialog on its motor list. On OK it stores the chosen motor, sets the motor type from
  ''' its IM flag and copies the dialog's seven motor fields as text, unchanged.
  ''' </summary>
  Private Sub bt_saved_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_saved_button.Click
    Dim my_form As data_sel_form
    Try
      my_form = New data_sel_form(1)
      If my_form.ShowDialog(Me) = DialogResult.OK Then
        internal_data.ext_motor = my_form.chosen_motor
        ' Both option buttons are set explicitly, so the pair always shows exactly the type of the
        ' loaded motor.
        If internal_data.ext_motor.IM Then
          Op_IM.Checked = True
          Op_PMSM.Checked = False
        Else
          Op_IM.Checked = False
          Op_PMSM.Checked = True
        End If
        ' The values are copied from the dialog's own text boxes, so they keep whatever formatting
        ' that dialog gave them.
        t_Motor_Cap.Text = my_form.t_Motor_Cap.Text
        t_Motor_Volt.Text = my_form.t_Motor_Volt.Text
        t_Motor_Amp.Text = my_form.t_Motor_Amp.Text
        t_Motor_Cos_phi.Text = my_form.t_Motor_Cos_phi.Text
        t_Motor_inertia.Text = my_form.t_Motor_inertia.Text
        t_Motor_Eff.Text = my_form.t_Motor_Eff.Text
        t_Motor_speed.Text = my_form.t_Motor_speed.Text
      End If
      my_form.Dispose()
      ' This sits outside the If, so results are dropped even when the dialog is cancelled.
      DeleteResults()
    Catch exception As Exception
      MessageBox.Show("Error 226: " & exception.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  ''' <summary>
  ''' Recomputes the alternative inverter's figures for the type chosen in the combo. It only runs
  ''' once an inverter has been calculated, and not while loading_data is set, so the combo being
  ''' filled during a load does not trigger a recompute.
  ''' </summary>
  Private Sub cb_alt_inv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_alt_inv.SelectedIndexChanged
    Try
      If t_calc_inv.Text <> "" And Not loading_data Then

        ' The name is stored before the search. If no entry of suit_lst matches, Alt_inv changes
        ' while the other Alt_ values keep the figures of the previous choice.
        internal_data.Alt_inv = cb_alt_inv.Text
        ' Every entry whose inv_type equals the combo text is processed. If several match, the
        ' last one's figures are the ones that remain.
        For Each instance As inverter In suit_lst
          If instance.inv_type = cb_alt_inv.Text Then

            With internal_data
              ' Current limits are percentages of what the alternative can deliver. For example,
              ' 30 A needed against a rated 40 A gives Alt_Limit 75, and 45 A overload needed
              ' against a 60 A overload current gives Alt_Over_limit 75. Values above 100 make the
              ' matching text box flash red through the handlers below.
              .Alt_Min_Res = instance.min_resistor
              'Set the alt_Current in the alt_inv_data depending on the chosen rating
              .Alt_current = instance.Find_rated(cb_rating.Text)

              'Set the Max Over_current in the alt_inv_data depending on the chosen rating
              .Alt_Over_current = instance.Find_overload(cb_rating.Text)

              'Calculate Alt_limit()
              .Alt_Limit = (.Inv_curr_needed / .Alt_current) * 100

              'Calculate Alt_over_limit() Inverter overload/max overload
              .Alt_Over_limit = (.Inv_over_needed / .Alt_Over_current) * 100

              'Calculate stock data of inverter alternative
              Dim i As Integer
              ' Get_Resistor picks a stock braking resistor index from the shaft height, trips per
              ' hour, motor current and traffic level; -1 means none fits.
              i = instance.Get_Resistor(.Shaft_height, .Trips_hour, .Motor_current, .High_Traff)

              ' -999 marks "no stock resistor". It is used when there is no fitting index, or when
              ' the lift speed reaches or exceeds the inverter's Max_Speed_br. The speed check
              ' comes first in the Or, but both sides are evaluated, because the index was already
              ' computed above.
              If .Lift_speed >= instance.Max_Speed_br Or i = -1 Then
                .Alt_Stock_ohm = -999
                .Alt_Stock_power = -999
              Else
                .Alt_Stock_ohm = instance.Resistor(i).Ohmic_value
                .Alt_Stock_power = instance.Resistor(i).Power
              End If

            End With
          End If
        Next
        ' load_data runs after the loop, whether or not a match was found, so the screen always
        ' reflects internal_data as it now stands.
        load_data()
      ElseIf t_calc_inv.Text = "" Then
        MsgBox(Message_13)
      End If
    Catch exception As Exception
      MessageBox.Show("Error 227: " & exception.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

  End Sub

  ''' <summary>
  ''' Runs after any of these required boxes passes the zero check. Clear removes every error the
  ''' provider holds, not only the sender's.
  ''' </summary>
  Private Sub t_Zero_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_Motor_Cap.Validated, _
  t_Shaft_height.Validated, t_Lift_acc.Validated, t_Lift_Speed.Validated, t_Motor_speed.Validated, _
  t_Gear_motor.Validated, t_gear_car.Validated, t_Sheave_diam.Validated, t_trips.Validated
    Error_zero.Clear()
  End Sub

  ''' <summary>
  ''' Refuses any of these inputs for which Get_decimal returns 0. Setting Cancel keeps focus in the
  ''' box, SelectAll lets the user type over the value, and the provider shows Message_2, so
  ''' Adapt_UI must have run first.
  ''' </summary>
  Private Sub t_Zero_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles t_Motor_Cap.Validating, _
  t_Shaft_height.Validating, t_Lift_acc.Validating, t_Lift_Speed.Validating, t_Motor_speed.Validating, _
  t_Gear_motor.Validating, t_gear_car.Validating, t_Sheave_diam.Validating, t_trips.Validating
    Try
      Dim mytextbox As New TextBox
      ' The handler is attached only to text boxes, so the sender can be treated as one here.
      mytextbox = sender
      If Get_decimal(mytextbox.Text) = 0 Then
        e.Cancel = True
        mytextbox.SelectAll()
        Error_zero.SetError(mytextbox, Message_2)
      End If
    Catch exception As Exception
      MessageBox.Show("Error 228: " & exception.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  ''' <summary>
  ''' Flashes every box in red_lst. Each tick swaps a box between red and t_calc_inv's background,
  ''' which serves as the normal colour. A box added while the others are red starts in the opposite
  ''' phase, turning red as they turn back.
  ''' </summary>
  Private Sub red_timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles red_timer.Tick
    Try
      For Each t_box As TextBox In red_lst
        Dim original_color As New Color
        original_color = t_calc_inv.BackColor
        ' Any colour other than the reference one, red included, is set back to the reference
        ' colour on this tick.
        If t_box.BackColor = original_color Then
          t_box.BackColor = Color.Red
        Else
          t_box.BackColor = original_color
        End If
      Next
    Catch exception As Exception
      MessageBox.Show("Error 229: " & exception.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  ''' <summary>
  ''' The same pattern recurs in the four alternative handlers below: the box joins red_lst when its
  ''' value breaks its limit and an alternative is chosen. Otherwise it leaves the list and gets its
  ''' normal background back. red_timer then runs exactly while the list is not empty. Here the
  ''' limit is that the alternative's minimum resistance must not exceed the value in t_max_res.
  ''' </summary>
  Private Sub t_min_res_alt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_min_res_alt.TextChanged
    Try
      If Get_decimal(t_min_res_alt.Text) > Get_decimal(t_max_res.Text) And cb_alt_inv.Text <> "" Then
        ' The check stops the same box from being added twice as the text changes repeatedly.
        If Not red_lst.Contains(t_min_res_alt) Then
          red_lst.Add(t_min_res_alt)
        End If
      Else
        ' Remove returns without effect when the box is absent. The colour is reset because the
        ' timer may have stopped with the box still red.
        red_lst.Remove(t_min_res_alt)
        t_min_res_alt.BackColor = t_calc_inv.BackColor
      End If
      If red_lst.Count <> 0 Then
        red_timer.Enabled = True
      Else
        red_timer.Enabled = False
      End If
    Catch exception As Exception
      MessageBox.Show("Error 230: " & exception.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub t_inv_current_alt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_inv_current_alt.TextChanged
    Try
      ' Flags the alternative when the current needed, taken from the main results, is above the
      ' alternative's rated current; for example, 32 needed against 30 rated turns it red.
      If Get_decimal(t_inv_current_needed.Text) > Get_decimal(t_inv_current_alt.Text) And cb_alt_inv.Text <> "" Then
        If Not red_lst.Contains(t_inv_current_alt) Then
          red_lst.Add(t_inv_current_alt)
        End If
      Else
        red_lst.Remove(t_inv_current_alt)
        t_inv_current_alt.BackColor = t_calc_inv.BackColor
      End If
      If red_lst.Count <> 0 Then
        red_timer.Enabled = True
      Else
        red_timer.Enabled = False
      End If
    Catch exception As Exception
      MessageBox.Show("Error 231: " & exception.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub t_inv_over_alt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_inv_over_alt.TextChanged
    Try
      ' The box holds a percentage, so anything over 100, such as 105, is flagged.
      If Get_decimal(t_inv_over_alt.Text) > 100 And cb_alt_inv.Text <> "" Then
        If Not red_lst.Contains(t_inv_over_alt) Then
          red_lst.Add(t_inv_over_alt)
        End If
      Else
        red_lst.Remove(t_inv_over_alt)
        t_inv_over_alt.BackColor = t_calc_inv.BackColor
      End If
      If red_lst.Count <> 0 Then
        red_timer.Enabled = True
      Else
        red_timer.Enabled = False
      End If
    Catch exception As Exception
      MessageBox.Show("Error 232: " & exception.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub cb_high_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_high.SelectedIndexChanged
    ' The high-traffic choice feeds the resistor selection, so a change drops the shown results.
    DeleteResults()
  End Sub

  Private Sub t_inv_limit_alt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_inv_limit_alt.TextChanged
    Try
      ' Another percentage check: a limit of 101 flashes red, while exactly 100 does not.
      If Get_decimal(t_inv_limit_alt.Text) > 100 And cb_alt_inv.Text <> "" Then
        If Not red_lst.Contains(t_inv_limit_alt) Then
          red_lst.Add(t_inv_limit_alt)
        End If
      Else
        red_lst.Remove(t_inv_limit_alt)
        t_inv_limit_alt.BackColor = t_calc_inv.BackColor
      End If

      If red_lst.Count <> 0 Then
        red_timer.Enabled = True
      Else
        red_timer.Enabled = False
      End If
    Catch exception As Exception
      MessageBox.Show("Error 233: " & exception.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub t_inv_overload_alt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_inv_overload_alt.TextChanged
    Try
      ' Flags the alternative when the overload current needed is above the overload current it
      ' can supply.
      If Get_decimal(t_inv_overload_needed.Text) > Get_decimal(t_inv_overload_alt.Text) And cb_alt_inv.Text <> "" Then
        If Not red_lst.Contains(t_inv_overload_alt) Then
          red_lst.Add(t_inv_overload_alt)
        End If
      Else
        red_lst.Remove(t_inv_overload_alt)
        t_inv_overload_alt.BackColor = t_calc_inv.BackColor
      End If
      If red_lst.Count <> 0 Then
        red_timer.Enabled = True
      Else
        red_timer.Enabled = False
      End If
    Catch exception As Exception
      MessageBox.Show("Error 234: " & exception.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  ''' <summary>
  ''' Turns the text of any listed result box green whenever its text changes, and starts
  ''' Green_timer, so new values stand out briefly. Some of these boxes also have the red handlers
  ''' above. Those change the background and this changes the text colour, so the two effects do not
  ''' overwrite each other.
  ''' </summary>
  Private Sub Green(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_dec_torque.TextChanged, _
  t_max_res.TextChanged, t_res_RMS_power.TextChanged, t_inv_overload_needed.TextChanged, t_torque_br.TextChanged, _
  t_inv_current_needed.TextChanged, t_acc_torque.TextChanged, t_rope_weight_nc.TextChanged, t_torque_dr.TextChanged, _
  t_Acc_time.TextChanged, t_motor_torque.TextChanged, t_mech_power.TextChanged, t_calc_inv.TextChanged, t_inv_limit.TextChanged, _
  t_inv_rated.TextChanged, t_res_power.TextChanged, t_inv_overload.TextChanged, t_inv_overload_limit.TextChanged, _
  t_min_res.TextChanged, t_min_res_alt.TextChanged, t_inv_over_alt.TextChanged, t_inv_limit_alt.TextChanged, _
  t_inv_overload_alt.TextChanged, t_power_stock_alt.TextChanged, t_res_stock_alt.TextChanged, t_inv_current_alt.TextChanged, _
  t_res_stock.TextChanged, t_counter.TextChanged, t_Shaft_load.TextChanged, t_Cycle_time.TextChanged, t_motor_limit.TextChanged, _
  t_motor_load_limit.TextChanged, t_RMS_mech_power.TextChanged, t_total_inertia.TextChanged, t_rope_weight.TextChanged, _
  t_max_torque.TextChanged, t_RMS_current.TextChanged, t_res_peak_power.TextChanged, t_RMS_torque.TextChanged, t_Encoder_card.TextChanged, _
  t_calc_speed.TextChanged

    Try
      Dim mytextbox As New TextBox
      mytextbox = sender
      ' Every changed box shares the one timer, so all green boxes revert together on its next
      ' tick, however recently each one changed.
      mytextbox.ForeColor = Color.Green
      Green_timer.Enabled = True
    Catch exception As Exception
      MessageBox.Show("Error 235: " & exception.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  ''' <summary>
  ''' Puts every result box back to the text colour of t_Lift_Speed, an input box used as the
  ''' reference for normal text. A box that Green colours but that is missing from this list would
  ''' stay green.
  ''' </summary>
  Private Sub Green_timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Green_timer.Tick
    Try
      t_inv_limit.ForeColor = t_Lift_Speed.ForeColor
      t_res_stock.ForeColor = t_Lift_Speed.ForeColor
      t_inv_rated.ForeColor = t_Lift_Speed.ForeColor
      t_Encoder_card.ForeColor = t_Lift_Speed.ForeColor
      t_res_power.ForeColor = t_Lift_Speed.ForeColor
      t_inv_overload.ForeColor = t_Lift_Speed.ForeColor
      t_inv_overload_limit.ForeColor = t_Lift_Speed.ForeColor
      t_min_res.ForeColor = t_Lift_Speed.ForeColor
      t_calc_inv.ForeColor = t_Lift_Speed.ForeColor
      t_inv_limit_alt.ForeColor = t_Lift_Speed.ForeColor
      t_res_stock_alt.ForeColor = t_Lift_Speed.ForeColor
      t_inv_current_alt.ForeColor = t_Lift_Speed.ForeColor
      t_power_stock_alt.ForeColor = t_Lift_Speed.ForeColor
      t_inv_overload_alt.ForeColor = t_Lift_Speed.ForeColor
      t_inv_over_alt.ForeColor = t_Lift_Speed.ForeColor
      t_min_res_alt.ForeColor = t_Lift_Speed.ForeColor
      t_total_inertia.ForeColor = t_Lift_Speed.ForeColor
      t_calc_speed.ForeColor = t_Lift_Speed.ForeColor
      t_dec_torque.ForeColor = t_Lift_Speed.ForeColor
      t_motor_limit.ForeColor = t_Lift_Speed.ForeColor
      t_max_res.ForeColor = t_Lift_Speed.ForeColor
      t_rope_weight.ForeColor = t_Lift_Speed.ForeColor
      t_RMS_current.ForeColor = t_Lift_Speed.ForeColor
      t_max_torque.ForeColor = t_Lift_Speed.ForeColor
      t_motor_load_limit.ForeColor = t_Lift_Speed.ForeColor
      t_res_RMS_power.ForeColor = t_Lift_Speed.ForeColor
      t_counter.ForeColor = t_Lift_Speed.ForeColor
      t_inv_overload_needed.ForeColor = t_Lift_Speed.ForeColor
      t_torque_br.ForeColor = t_Lift_Speed.ForeColor
      t_Shaft_load.ForeColor = t_Lift_Speed.ForeColor
      t_res_peak_power.ForeColor = t_Lift_Speed.ForeColor
      t_inv_current_needed.ForeColor = t_Lift_Speed.ForeColor
      t_acc_torque.ForeColor = t_Lift_Speed.ForeColor
      t_motor_torque.ForeColor = t_Lift_Speed.ForeColor
      t_RMS_torque.ForeColor = t_Lift_Speed.ForeColor
      t_rope_weight_nc.ForeColor = t_Lift_Speed.ForeColor
      t_RMS_mech_power.ForeColor = t_Lift_Speed.ForeColor
      t_torque_dr.ForeColor = t_Lift_Speed.ForeColor
      t_mech_power.ForeColor = t_Lift_Speed.ForeColor
      t_Cycle_time.ForeColor = t_Lift_Speed.ForeColor
      t_Acc_time.ForeColor = t_Lift_Speed.ForeColor
      ' Disabling the timer makes the green highlight one-shot until Green starts it again.
      Green_timer.Enabled = False
    Catch exception As Exception
      MessageBox.Show("Error 236: " & exception.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  ''' <summary>
  ''' Only shows a message with the form's caption appended; no form state changes.
  ''' </summary>
  Sub undo()
    MsgBox("Clicked on undo" & Me.Text)
  End Sub

  Sub redo()
    MsgBox("Clicked on redo" & Me.Text)
  End Sub

  Public Sub ext_click()
    ' The import receives the form itself and reports success as a Boolean. When it returns False,
    ' the rating is not refreshed and the current results are kept.
    If Source_sel.import_data(Me) Then
      ' The rating follows the imported speed, as when the user leaves the speed box.
      t_Lift_Speed_TextChanged(Me, EventArgs.Empty)
      DeleteResults()
    End If
  End Sub

  ''' <summary>
  ''' Once either compensation percentage box passes validation, every error held by Error_perc is
  ''' removed.
  ''' </summary>
  Private Sub perc_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_Ropes_comp.Validated, t_weight_comp.Validated
    Error_perc.Clear()
  End Sub

End Class
