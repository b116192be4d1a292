' Localizes the energy-calculation form, takes motor, rope and sheave picks from a shared
' selection dialog, flashes edited fields green, and keeps undo/redo snapshots of the form.
' Adapt_UI reads every caption and message string from Main_window.LocRM by numeric resource key.
' The three picker handlers open data_sel_form with a mode number, copy the accepted choice into
' internal_data and the text boxes, then call DeleteResults. The Green handler and Green_timer
' work as a pair: a TextChanged event colours a box green and starts the timer, and the tick
' restores every box. Undo and redo move energy_data snapshots between two stacks, where the top
' of undo_data always stands for the current state.
Partial Public Class EFF_form
    Inherits System.Windows.Forms.Form

#Region "Language"
    ''' <summary>
    ''' Each caption comes from the resource manager by a string key, not an index, so several
    ''' labels share a key: unit labels such as lb_W_1 to lb_W_50 all use "312". One Try wraps the
    ''' whole list, so an exception on any assignment stops the rest, and later controls keep their
    ''' old text.
    ''' </summary>
    Public Sub Adapt_UI()
        'aggiorna la lingua dell'interfaccia
        'GroupBox
        Try

            project_group.Text = Main_window.LocRM.GetString("239")
            lb_date.Text = Main_window.LocRM.GetString("56")
            lb_type.Text = Main_window.LocRM.GetString("147")
            lb_model.Text = Main_window.LocRM.GetString("145")
            lb_city.Text = Main_window.LocRM.GetString("46")
            lb_address.Text = Main_window.LocRM.GetString("16")
            lb_manufacturer.Text = Main_window.LocRM.GetString("156")
            External_group.Text = Main_window.LocRM.GetString("87")
            lb_Stby.Text = Main_window.LocRM.GetString("275")
            lb_full.Text = Main_window.LocRM.GetString("220")
            lb_W_5.Text = Main_window.LocRM.GetString("312")
            lb_W_4.Text = Main_window.LocRM.GetString("312")
            lb_Active_ext.Text = Main_window.LocRM.GetString("286")
            lb_W_2.Text = Main_window.LocRM.GetString("312")
            lb_brake.Text = Main_window.LocRM.GetString("31")
            lb_controller.Text = Main_window.LocRM.GetString("144")
            lb_W_3.Text = Main_window.LocRM.GetString("312")
            lb_w_1.Text = Main_window.LocRM.GetString("312")
            lb_door_drives.Text = Main_window.LocRM.GetString("69")
            lb_light.Text = Main_window.LocRM.GetString("149")
            lb_stby_losses.Text = Main_window.LocRM.GetString("276")
            lb_W_20.Text = Main_window.LocRM.GetString("312")
            lb_full_losses.Text = Main_window.LocRM.GetString("98")
            lb_W_21.Text = Main_window.LocRM.GetString("312")
            cb_Inv.Text = Main_window.LocRM.GetString("257")
            Inv_group.Text = Main_window.LocRM.GetString("133")
            lb_series.Text = Main_window.LocRM.GetString("132")
            lb_A_20.Text = Main_window.LocRM.GetString("7")
            lb_Full_current.Text = Main_window.LocRM.GetString("97")
            ch_AFE.Text = Main_window.LocRM.GetString("301")
            ch_OFF.Text = Main_window.LocRM.GetString("126")
            cb_conv.Text = Main_window.LocRM.GetString("256")
            Usage_group.Text = Main_window.LocRM.GetString("148")
            ch_Auto.Text = Main_window.LocRM.GetString("21")
            lb_s_99.Text = Main_window.LocRM.GetString("251")
            lb_perc.Text = Main_window.LocRM.GetString("2")
            lb_Weight_comp.Text = Main_window.LocRM.GetString("315")
            lb_working_days.Text = Main_window.LocRM.GetString("336")
            ' lb_working_days is assigned twice in a row, so the text from key "318" replaces the
            ' one from "336". lb_Energy_year below works the same way.
            lb_working_days.Text = Main_window.LocRM.GetString("318")
            lb_average_trip.Text = Main_window.LocRM.GetString("25")
            lb_days.Text = Main_window.LocRM.GetString("58")
            lb_trips.Text = Main_window.LocRM.GetString("290")
            lb_kg.Text = Main_window.LocRM.GetString("136")
            lb_lift_sp.Text = Main_window.LocRM.GetString("146")
            lb_car_cap.Text = Main_window.LocRM.GetString("42")
            lb_shaft_heigh.Text = Main_window.LocRM.GetString("264")
            lb_m.Text = Main_window.LocRM.GetString("152")
            lb_m_per_s.Text = Main_window.LocRM.GetString("153")
            group_Energy.Text = Main_window.LocRM.GetString("289")
            group_method.Text = Main_window.LocRM.GetString("171")
            rb_calculated.Text = Main_window.LocRM.GetString("37")
            rb_Measured.Text = Main_window.LocRM.GetString("166")
            Measured_group.Text = Main_window.LocRM.GetString("166")
            rb_spectrum.Text = Main_window.LocRM.GetString("299")
            rb_no_load.Text = Main_window.LocRM.GetString("300")
            lb_meas_distance.Text = Main_window.LocRM.GetString("68")
            lb_75_energy.Text = Main_window.LocRM.GetString("6")
            lb_50_energy.Text = Main_window.LocRM.GetString("5")
            lb_25_trip_energy.Text = Main_window.LocRM.GetString("4")
            lb_m10.Text = Main_window.LocRM.GetString("152")
            lb_kWh_4.Text = Main_window.LocRM.GetString("206")
            lb_kWh_3.Text = Main_window.LocRM.GetString("206")
            lb_kWh_2.Text = Main_window.LocRM.GetString("206")
            lb_nl_trip_energy.Text = Main_window.LocRM.GetString("214")
            lb_kWh_1.Text = Main_window.LocRM.GetString("206")
            Gear_group.Text = Main_window.LocRM.GetString("99")
            check_gearless.Text = Main_window.LocRM.GetString("107")
            lb_sheave_inertia.Text = Main_window.LocRM.GetString("267")
            lb_gear_car.Text = Main_window.LocRM.GetString("103")
            lb_gear_eff.Text = Main_window.LocRM.GetString("101")
            lb_kgm23.Text = Main_window.LocRM.GetString("137")
            lb_mm2.Text = Main_window.LocRM.GetString("177")
            lb_kgm22.Text = Main_window.LocRM.GetString("137")
            lb_sheave_diam.Text = Main_window.LocRM.GetString("266")
            lb_Gear_motor.Text = Main_window.LocRM.GetString("104")
            lb_Gear_Inertia.Text = Main_window.LocRM.GetString("102")
            weight_group.Text = Main_window.LocRM.GetString("314")
            lb_ropes_comp.Text = Main_window.LocRM.GetString("247")
            lb_diam_ropes.Text = Main_window.LocRM.GetString("67")
            lb_kg_2.Text = Main_window.LocRM.GetString("136")
            lb_Numer_ropes.Text = Main_window.LocRM.GetString("217")
            lb_Car_weight.Text = Main_window.LocRM.GetString("45")
            lb_mm.Text = Main_window.LocRM.GetString("177")
            lb_perc_2.Text = Main_window.LocRM.GetString("2")
            Motor_group.Text = Main_window.LocRM.GetString("182")
            Op_PMSM.Text = Main_window.LocRM.GetString("225")
            Op_IM.Text = Main_window.LocRM.GetString("116")
            lb_V.Text = Main_window.LocRM.GetString("302")
            lb_Motor_Eff.Text = Main_window.LocRM.GetString("186")
            lb_Motor_Cos_phi.Text = Main_window.LocRM.GetString("183")
            lb_rpm.Text = Main_window.LocRM.GetString("250")
            lb_Motor_Voltage.Text = Main_window.LocRM.GetString("201")
            lb_kgm2.Text = Main_window.LocRM.GetString("137")
            lb_A.Text = Main_window.LocRM.GetString("7")
            lb_Motor_speed.Text = Main_window.LocRM.GetString("199")
            lb_kW.Text = Main_window.LocRM.GetString("139")
            lb_Motor_inertia.Text = Main_window.LocRM.GetString("187")
            lb_Motor_current.Text = Main_window.LocRM.GetString("197")
            lb_Motor_Cap.Text = Main_window.LocRM.GetString("181")
            Lift_Char_group.Text = Main_window.LocRM.GetString("143")
            lb_acc.Text = Main_window.LocRM.GetString("154")
            lb_roping.Text = Main_window.LocRM.GetString("249")
            lb_Shaft_eff.Text = Main_window.LocRM.GetString("263")
            lb_Lift_acc.Text = Main_window.LocRM.GetString("142")
            Results_group.Text = Main_window.LocRM.GetString("243")
            lb_eff_class.Text = Main_window.LocRM.GetString("84")
            lb_Energy_year.Text = Main_window.LocRM.GetString("321")
            lb_Energy_year.Text = Main_window.LocRM.GetString("339")
            lb_kWh.Text = Main_window.LocRM.GetString("140")
            lb_travel_class.Text = Main_window.LocRM.GetString("83")
            lb_travel_demand.Text = Main_window.LocRM.GetString("273")
            lb_spec.Text = Main_window.LocRM.GetString("207")
            lb_usage.Text = Main_window.LocRM.GetString("298")
            lb_stby_class.Text = Main_window.LocRM.GetString("82")
            lb_eff_results.Text = Main_window.LocRM.GetString("77")
            lb_W_50.Text = Main_window.LocRM.GetString("312")
            lb_stby_demand.Text = Main_window.LocRM.GetString("274")
            bt_calculate.Text = Main_window.LocRM.GetString("35")
            bt_saved_button.Text = Main_window.LocRM.GetString("255")
            bt_Saved_Ropes.Text = Main_window.LocRM.GetString("255")
            bt_Saved_Sheave.Text = Main_window.LocRM.GetString("255")

            ' The Message and Advise fields are refreshed here along with the captions, so text
            ' built from them later follows the language active at the last Adapt_UI call.
            Message_1 = Main_window.LocRM.GetString("306")
            Message_2 = Main_window.LocRM.GetString("307")
            Message_3 = Main_window.LocRM.GetString("94")
            Message_4 = Main_window.LocRM.GetString("310")
            Advise1 = Main_window.LocRM.GetString("95")
            Advise1p5 = Main_window.LocRM.GetString("20")
            Advise2 = Main_window.LocRM.GetString("280")
            Message_5 = Main_window.LocRM.GetString("118")
            Message_6 = Main_window.LocRM.GetString("230")
            Message_7 = Main_window.LocRM.GetString("320")
            Message_8 = Main_window.LocRM.GetString("134")
            Message_9 = Main_window.LocRM.GetString("92")
            Message_10 = Main_window.LocRM.GetString("257")
            Message_11 = Main_window.LocRM.GetString("346")
            Message_12 = Main_window.LocRM.GetString("347")
            Message_13 = Main_window.LocRM.GetString("348")
            Message_14 = Main_window.LocRM.GetString("349")
            Message_15 = Main_window.LocRM.GetString("350")
            Message_16 = Main_window.LocRM.GetString("298")
            Message_17 = Main_window.LocRM.GetString("352")
            Message_18 = Main_window.LocRM.GetString("353")
            Message_19 = Main_window.LocRM.GetString("354")
            message_20 = Main_window.LocRM.GetString("355")
        Catch ex As Exception
            ' Each handler in this file reports its own error number (530 to 535), which tells you
            ' which routine failed.
            MessageBox.Show("Error 530: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

#End Region
#Region "Form events"

    ''' <summary>
    ''' Mode 1 of data_sel_form is read back through chosen_motor and the dialog's motor text boxes.
    ''' </summary>
    Private Sub bt_saved_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_saved_button.Click
        'apre le finestra di selezione del motore
        Try
            Dim popup As New data_sel_form(1)
            ' Nothing is copied unless the dialog returns OK, so Cancel leaves internal_data and
            ' the fields unchanged.
            If popup.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                internal_data.ext_motor = popup.chosen_motor
                ' Both radio buttons are set explicitly from the IM flag of the chosen motor, so
                ' the motor type always matches the selection.
                If internal_data.ext_motor.IM Then
                    Op_IM.Checked = True
                    Op_PMSM.Checked = False
                Else
                    Op_IM.Checked = False
                    Op_PMSM.Checked = True
                End If

                ' The values are copied as text from the dialog's boxes rather than formatted
                ' again, so the form shows exactly what the dialog showed.
                t_Motor_Cap.Text = popup.t_Motor_Cap.Text
                t_Motor_Volt.Text = popup.t_Motor_Volt.Text
                t_Motor_Amp.Text = popup.t_Motor_Amp.Text
                t_Motor_Cos_phi.Text = popup.t_Motor_Cos_phi.Text
                t_Motor_inertia.Text = popup.t_Motor_inertia.Text
                t_Motor_Eff.Text = popup.t_Motor_Eff.Text
                t_Motor_speed.Text = popup.t_Motor_speed.Text
                DeleteResults()
            End If
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' whichever button ended the dialog.
            popup.Dispose()

        Catch ex As Exception
            MessageBox.Show("Error 531: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Mode 2 returns a rope family; only its diameters reach this form, through the combo box
    ''' list.
    ''' </summary>
    Private Sub bt_Saved_Ropes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Saved_Ropes.Click
        'apre le finestra di selezione delle corde
        Try
            Dim popup As data_sel_form
            popup = New data_sel_form(2)
            If popup.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                internal_data.ext_ropes = popup.chosen_rope
                ' Text and items are both cleared first, so no diameter from an earlier rope
                ' family survives the refill.
                cb_Diam_ropes.Text = ""
                cb_Diam_ropes.Items.Clear()
                ' d_lst can hold several entries with the same diameter, and the Contains check
                ' keeps one item per distinct value in first-seen order. For example, diameters 8,
                ' 8, 10 give the two items 8 and 10.
                For Each element In internal_data.ext_ropes.d_lst
                    If cb_Diam_ropes.Items.Contains(element.diam) = False Then cb_Diam_ropes.Items.Add(element.diam)
                Next
                DeleteResults()
            End If
            popup.Dispose()
        Catch ex As Exception
            MessageBox.Show("Error 532: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Mode 3 yields a sheave name plus one chosen diameter and inertia. Only the name is stored in
    ''' internal_data here; the numbers go to the text boxes.
    ''' </summary>
    Private Sub bt_Saved_Sheave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Saved_Sheave.Click
        'apre le finestra di selezione della puleggia
        Try
            Dim popup As data_sel_form
            popup = New data_sel_form(3)
            If popup.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                internal_data.ext_sheave.name = popup.sheave_name
                Dim sh As sheave_fam.sheave_data
                sh.diam = popup.chosen_sheave.diam
                sh.inertia = popup.chosen_sheave.inertia
                ' "f2" and "F2" are the same fixed-point format with two decimals, so 0.5 is shown
                ' as "0.50" with the current culture's decimal separator.
                t_Sheave_diam.Text = sh.diam.ToString("f2")
                t_Sheave_inertia.Text = sh.inertia.ToString("F2")
                DeleteResults()
            End If
            popup.Dispose()
        Catch ex As Exception
            MessageBox.Show("Error 533: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "input Green"
    ''' <summary>
    ''' One handler serves all the listed result and input boxes. The sender tells it which box
    ''' changed.
    ''' </summary>
    Private Sub Green(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            t_active_op.TextChanged, _
            t_usage.TextChanged, t_stby_demand.TextChanged, t_stby_class.TextChanged, t_travel_demand.TextChanged, t_travel_class.TextChanged, t_energy_year.TextChanged, _
            t_stby_losses.TextChanged, t_full_losses.TextChanged, t_average_trip.TextChanged, t_full_current.TextChanged, t_Active_ext.TextChanged
        'cambia colore in verde il campo di testo modificato per un secondo
        Try
            Dim t As New TextBox

            ' The sender is assigned to a TextBox variable through an implicit conversion, so any
            ' control wired to this handler must be a TextBox.
            t = sender
            ' And binds tighter than Or, so the test reads as (average trip AND ch_Auto checked)
            ' OR (any other box). t_average_trip turns green only while ch_Auto is checked; every
            ' other box turns green on each change.
            If t.Name = t_average_trip.Name And ch_Auto.Checked Or t.Name <> t_average_trip.Name Then
                t.ForeColor = Color.Green
                ' All boxes share one timer, and setting Enabled to True while it is already
                ' running does not restart it. A box edited just before a tick can therefore lose
                ' its green colour sooner than one edited when the timer started.
                Green_timer.Enabled = True
            End If


        Catch ex As Exception
            MessageBox.Show("Error 534: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' Every box the Green handler can colour is reset, whichever one changed, and t_light_op's
    ''' colour serves as the normal text colour.
    ''' </summary>
    Private Sub Green_timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Green_timer.Tick
        'ripristina il colore nero dinuovo
        Try
            t_stby_losses.ForeColor = t_light_op.ForeColor
            t_full_losses.ForeColor = t_light_op.ForeColor
            t_full_current.ForeColor = t_light_op.ForeColor
            t_Active_ext.ForeColor = t_light_op.ForeColor
            t_active_op.ForeColor = t_light_op.ForeColor
            t_usage.ForeColor = t_light_op.ForeColor
            t_stby_demand.ForeColor = t_light_op.ForeColor
            t_stby_class.ForeColor = t_light_op.ForeColor
            t_travel_demand.ForeColor = t_light_op.ForeColor
            t_travel_class.ForeColor = t_light_op.ForeColor
            t_energy_year.ForeColor = t_light_op.ForeColor
            t_average_trip.ForeColor = t_light_op.ForeColor

            ' Turning the timer off makes each flash a single tick until the Green handler turns
            ' it on again.
            Green_timer.Enabled = False
        Catch ex As Exception
            MessageBox.Show("Error 535: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "undo-redo"
    ''' <summary>
    ''' The top of undo_data is the current state, so undo moves it to redo_data and loads the
    ''' snapshot below it. undo_data needs at least two entries, because Pop or Peek on an empty
    ''' Stack throws InvalidOperationException, and there is no Try here to catch it.
    ''' </summary>
    Public Sub undo()
        'changes the subject from the undo stack to the redo stack
        redo_data.Push(undo_data.Pop())
        'applies the data
        load_data(undo_data.Peek())
    End Sub
    ''' <summary>
    ''' This mirrors undo: the newest redo snapshot becomes the current top of undo_data and is
    ''' loaded. redo_data must not be empty. add_undo_step pushes new snapshots without touching
    ''' redo_data.
    ''' </summary>
    Public Sub redo()
        undo_data.Push(redo_data.Pop())
        'applies the data
        load_data(undo_data.Peek())
    End Sub

    Public Sub ext_click()
        ' import_data receives the form itself, and results are deleted only when it returns True.
        If Source_sel.import_data(Me) Then DeleteResults()
    End Sub

    ''' <summary>
    ''' A fresh energy_data is filled by store_data from the form and pushed, so each step is its
    ''' own independent object that later edits of the form do not change.
    ''' </summary>
    Private Sub add_undo_step()
        'adds an undo step
        Dim dat As New energy_data
        store_data(dat)
        undo_data.Push(dat)
    End Sub

#End Region

    ''' <summary>
    ''' Holds one full snapshot of the form: project data, inverter, consumptions, motor, ropes,
    ''' gear, measurements and results. store_data writes it and load_data reads it back for undo
    ''' and redo.
    ''' </summary>
    Public Class energy_data
        Public Data_ver As String
        'project
        Public Manufacturer, model, Project_Date, adress, City As String
        ''' <summary>
        ''' Most numeric inputs are Decimal; Ropes_number is the one Integer among them.
        ''' </summary>
        Public Car_capacity, Weight_Compensation, Shaft_height, Lift_speed, Average_time As Decimal
        Public Auto_time As Boolean
        Public Trips_day, Days_year As Decimal
        'inverter
        Public Inv_series, Inv_used As String
        Public Stby_Losses, Full_Losses, Full_current As Decimal
        Public OFF_Stby As Boolean
        Public Light_cons, Controller_cons, Doors_cons, Brake_cons, Active_cons As Decimal
        ''' <summary>
        ''' Each consumption field above has a matching _stby field here, so every device keeps
        ''' separate active and standby values.
        ''' </summary>
        Public Light_cons_stby, Controller_cons_stby, Doors_cons_stby, Brake_cons_stby, Active_cons_stby As Decimal
        'energy/losses
        Public measured As Boolean
        Public Lift_acc, Shaft_eff, roping As Decimal
        Public IM As Boolean
        Public Motor_capacity, Motor_voltage, Motor_current, Motor_cos_phi, Motor_inertia, Motor_eff, Motor_Speed As Decimal
        ''' <summary>
        ''' ext_motor, ext_ropes and ext_sheave are created with New, so a freshly created snapshot
        ''' never holds Nothing in these three fields.
        ''' </summary>
        Public ext_motor As New motor_data
        Public Car_weight As Decimal
        Public Ropes_number As Integer
        Public Ropes_comp, Ropes_Diam As Decimal
        Public ext_ropes As New rope_fam
        Public Gearless As Boolean
        Public Gear_inertia, Gear_eff, Gear_motor, Gear_car, Sheave_diam, Sheave_inertia As Decimal
        Public ext_sheave As New sheave_fam
        Public No_load As Boolean
        Public No_load_energy, load_25_energy, load_50_energy, load_75_energy, meas_distance As Decimal

        'results
        Public Usage_category As Integer
        ''' <summary>
        ''' The result fields are part of the snapshot as well, so undo and redo bring back the
        ''' shown results together with the inputs.
        ''' </summary>
        Public Stby_demand As Decimal
        Public Stby_class As String
        Public Travel_demand As Decimal
        Public Travel_class As String
        Public Year_cons As Decimal
        Public Eff_class As String
        Public AFE As Boolean
        ''' <summary>
        ''' conv has the type Main_window.converter, so snapshots store it in the same form the main
        ''' window uses.
        ''' </summary>
        Public conv As Main_window.converter
    End Class

End Class
