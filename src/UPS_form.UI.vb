' Holds the UI side of a form that gathers inputs for sizing a UPS for a lift drive, plus a nested
' class whose fields mirror those inputs and the computed results. Other code reads the raw text
' of input boxes through accessor functions keyed by a selection string. Event handlers reset
' fields, rebuild the inverter list from the chosen series and pick a stored motor, and most of
' them call Delete_results once inputs change. The shared `saved` flag is cleared by edits to the
' project boxes, set by change_decimal and checked when the form closes. Each handler catches its
' own exceptions and shows a numbered error box.
Imports System.IO.Ports
Imports System.Drawing.Drawing2D
Imports System.Text

Partial Public Class UPS_form
    Inherits System.Windows.Forms.Form

#Region "Variables"

    '******************** Form variables *******************s************




    Public Class ups_data
        ''' <summary>
        ''' Project header values are kept as strings, while all physical inputs and results below
        ''' are Decimal.
        ''' </summary>
        Public Data_ver As String
        Public Project As String
        Public Customer As String
        Public Project_Date As String
        Public Comments As String


        'Ext_infos
        Public Light_cons As Decimal
        Public Controller_cons As Decimal
        Public Doors_cons As Decimal
        Public Brake_cons As Decimal
        Public Active_cons As Decimal
        Public Phi_cos As Decimal
        Public Total_cons As Decimal


        'Mech_data
        Public Emcy_speed As Decimal
        Public Load_Mass As Decimal
        Public Car_Mass As Decimal
        Public Rope_Mass As Decimal
        Public Counter_Mass As Decimal
        Public Load_Move As Decimal
        Public Shaft_Eff As Decimal
        Public Gear_Eff As Decimal
        Public Hoisting_Power As Decimal

        'Inverter choice
        Public Inv_series As String
        Public Inv_used As String
        Public Stby_Losses As Decimal
        Public Full_Losses As Decimal
        Public Full_current As Decimal

        'Motor data

        Public Motor_Power As Decimal
        Public Motor_Current As Decimal
        Public Motor_Eff As Decimal
        Public Motor_PF As Decimal
        ''' <summary>
        ''' Created together with the object, so it is not Nothing unless code replaces it later.
        ''' </summary>
        Public ext_motor As New motor_data

        'Time data
        Public Rated_Speed As Decimal
        Public Floor_Distance As Decimal
        Public ON_time As Decimal

        'UPS data
        Public Overload_Capacity As Decimal
        Public Max_CF As Decimal
        ''' <summary>
        ''' Boolean option; ch_In_Load is the check box labelled with the same key.
        ''' </summary>
        Public In_Load As Boolean

        'Results
        'Hoisting
        Public Hoisting_Current As Decimal
        Public Mech_Power As Decimal
        Public Gear_Loss As Decimal
        Public Motor_Loss As Decimal
        Public Inv_Loss As Decimal
        'Drives
        Public DC_Reactor As Boolean
        Public DC_React_mH As Decimal
        Public Int_Induc As Decimal
        Public Dr_Act_Pow As Decimal
        Public Min_Power As Decimal
        Public Uk_perc As Decimal
        Public CF_drive As Decimal
        Public Dr_Total_Pow As Decimal

        'UPS
        Public UPS_Total_Pow As Decimal
        Public UPS_Size As Decimal

        ''' <summary>
        ''' Sets nothing itself, so every field keeps its language default (0D, Nothing or False)
        ''' except ext_motor, which its initializer creates.
        ''' </summary>
        Sub New()
            'Sheet1 - Ext_infos
        End Sub
    End Class


#End Region


#Region "functions"


    '****************** MESSAGING ***************************

    Public Function Mech_data(ByVal selection As String) As String
        ' Maps a selection key to the raw text of one mechanical input box; no parsing or checking
        ' is done here.
        Try
            Dim data As String = ""


            ' Only these six keys match; any other key falls through and the initial empty string
            ' is returned.
            Select Case selection
                Case "Load"
                    data = t_load_mass.Text
                Case "Car"
                    data = t_car_mass.Text
                Case "Rope"
                    data = t_rope_mass.Text
                Case "Counter"
                    data = t_counter_mass.Text
                Case "Shaft_Eff"
                    data = t_shaft_eff.Text
                Case "Gear_Eff"
                    data = t_gear_eff.Text
            End Select

            Return data
        Catch ex As Exception
            MessageBox.Show("Error 321: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' On failure it returns Nothing, unlike the empty string for an unknown key, so
            ' callers can tell the two cases apart.
            Return Nothing
        End Try
    End Function

    Public Function inv_data() As String
        Try

            ' "-1" is the marker for no selection; it is also returned on error, so callers see
            ' one value for both cases.
            If cb_Inv.SelectedIndex = -1 Then
                Return "-1"
            Else
                ' SelectedItem is an Object and is converted to String on return; the items are
                ' the inverter type values added in cb_series_SelectedIndexChanged.
                Return cb_Inv.SelectedItem
            End If


        Catch ex As Exception
            MessageBox.Show("Error 322: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return "-1"
        End Try
    End Function

    ''' <summary>
    ''' Same key-to-text lookup as Mech_data, covering the four motor boxes; unknown keys give an
    ''' empty string and errors give Nothing.
    ''' </summary>
    Public Function motor_data(ByVal selection As String) As String
        Try
            Dim data As String = ""

            Select Case selection
                Case "Power"
                    data = t_Motor_power.Text
                Case "Current"
                    data = t_motor_current.Text
                Case "Eff"
                    data = t_motor_eff.Text
                Case "PF"
                    data = t_motor_PF.Text

            End Select

            Return data
        Catch ex As Exception
            MessageBox.Show("Error 323: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns the speed box text as typed, with no error handling.
    ''' </summary>
    Public Function speed_data() As String
        Return t_speed.Text
    End Function

#End Region

#Region "Begins"

    Private Sub bt_NO_Ext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_NO_Ext.Click
        Try


            ' Writing "0" rather than clearing the boxes keeps them filled with a number.
            t_light.Text = "0"
            t_controller.Text = "0"
            t_door_drives.Text = "0"
            t_brake.Text = "0"

            ' Runs after the boxes are zeroed, because any results shown were based on the old
            ' external loads.
            Delete_results()
        Catch ex As Exception
            MessageBox.Show("Error 324: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Edits to any of the four project header boxes mark the form unsaved, so Question_FormClosing
    ''' will prompt. The numeric input boxes are not wired to this handler.
    ''' </summary>
    Private Sub project_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_date.TextChanged, t_project.TextChanged, t_customer.TextChanged, t_comments.TextChanged

        saved = False

    End Sub

#End Region

#Region "Private functions"

    ''' <summary>
    ''' Replaces every "." in the 19 listed input boxes with Main_window.decimal_point. For example,
    ''' "12.5" becomes "12,5" when that separator is a comma; when it is "." the text stays the
    ''' same.
    ''' </summary>
    Private Sub change_decimal()

        Try


            ' The boxes are listed by hand, so a new numeric input box is converted only if it is
            ' added here. The inverter loss and current boxes are not in the list.
            Dim all_text As New List(Of TextBox)

            all_text.Add(t_Motor_power)
            all_text.Add(t_motor_current)
            all_text.Add(t_motor_eff)
            all_text.Add(t_motor_PF)
            all_text.Add(t_speed)
            all_text.Add(t_floor_level)
            all_text.Add(t_Overload)
            all_text.Add(t_Max_CF)
            all_text.Add(t_light)
            all_text.Add(t_controller)
            all_text.Add(t_door_drives)
            all_text.Add(t_brake)
            all_text.Add(t_ext_cos)
            all_text.Add(t_load_mass)
            all_text.Add(t_car_mass)
            all_text.Add(t_rope_mass)
            all_text.Add(t_counter_mass)
            all_text.Add(t_shaft_eff)
            all_text.Add(t_gear_eff)


            For Each textb As TextBox In all_text
                textb.Text = Replace(textb.Text, ".", Main_window.decimal_point.ToString)
            Next

            ' Set only after every box has been rewritten; an exception part way through skips
            ' this line and leaves the flag as it was.
            saved = True

        Catch ex As Exception
            MessageBox.Show("Error 325: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Form closing"


    ''' <summary>
    ''' The prompt appears only when the form is unsaved and Main_window.permissions.is_Save allows
    ''' saving. Otherwise the form closes without asking.
    ''' </summary>
    Private Sub Question_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Not saved And Main_window.permissions.is_Save Then
                Dim response As DialogResult
                response = MessageBox.Show(Message_7, Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

                ' Yes saves and then lets the close go on, and No closes without saving. Only
                ' Cancel stops the close. If anything in this block throws, the error box is shown
                ' and the form still closes, because e.Cancel is left unset.
                If response = System.Windows.Forms.DialogResult.Yes Then
                    save(False)
                ElseIf response = System.Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Error 326: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Calcs calls"


    ''' <summary>
    ''' Rebuilds the inverter type list whenever the series changes, so cb_Inv only offers types
    ''' from the selected series.
    ''' </summary>
    Private Sub cb_series_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_series.SelectedIndexChanged

        Try
            ' Clearing the items also drops the current selection, so inv_data returns "-1" until
            ' the user picks a new type.
            cb_Inv.Items.Clear()

            For Each inv_t As inverter In Main_window.int_data.inv_lst
                ' Matches the series on the combo box text with an exact string comparison; a
                ' series with no inverters leaves the list empty.
                If inv_t.inv_series = cb_series.Text Then
                    cb_Inv.Items.Add(inv_t.inv_type)
                End If
            Next

            ' Shows the localized prompt loaded by Adapt_UI; if Adapt_UI has not run yet,
            ' Message_10 holds whatever value it had before.
            cb_Inv.Text = Message_10

            ' The loss and current values belonged to the previously chosen inverter, so they are
            ' blanked along with the results.
            t_stby_losses.Text = ""
            t_full_losses.Text = ""
            t_full_current.Text = ""

            Delete_results()
        Catch ex As Exception
            MessageBox.Show("Error 327: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "UI handling"

    ''' <summary>
    ''' Fills every caption from Main_window.LocRM using numeric string keys. Several controls share
    ''' one key, for example all watt unit labels use "312" and both reactor captions use "60".
    ''' </summary>
    Public Sub Adapt_UI()
        Try
            ' The translation is performed in the Adapt_UI methods, for each individual form.
            Project_group.Text = Main_window.LocRM.GetString("239") 'Project 
            lb_customer.Text = Main_window.LocRM.GetString("53") 'Customer
            lb_comments.Text = Main_window.LocRM.GetString("47") 'Comments
            lb_project.Text = Main_window.LocRM.GetString("238") 'Project number


            External_group.Text = Main_window.LocRM.GetString("85") 'External
            bt_NO_Ext.Text = Main_window.LocRM.GetString("213") 'NO External loads 
            lb_VA_1.Text = Main_window.LocRM.GetString("304") 'VA
            lb_W_5.Text = Main_window.LocRM.GetString("312") 'W
            lb_W_4.Text = Main_window.LocRM.GetString("312") 'W
            lb_total_ext.Text = Main_window.LocRM.GetString("286") 'Total Cons.:
            lb_ext_cos.Text = Main_window.LocRM.GetString("48") 'Cosphi:
            lb_Active_ext.Text = Main_window.LocRM.GetString("10") 'Active cons.:
            lb_W_2.Text = Main_window.LocRM.GetString("312") 'W
            lb_brake.Text = Main_window.LocRM.GetString("31") 'Brake
            lb_controller.Text = Main_window.LocRM.GetString("144") 'Controller
            lb_W_3.Text = Main_window.LocRM.GetString("312") 'W
            lb_w_1.Text = Main_window.LocRM.GetString("312") 'W
            lb_door_drives.Text = Main_window.LocRM.GetString("69") 'Door drives
            lb_light.Text = Main_window.LocRM.GetString("149") 'Light


            Mech_group.Text = Main_window.LocRM.GetString("167") 'Mechanical Data
            lb_perc_10.Text = Main_window.LocRM.GetString("2") '%
            lb_perc_11.Text = Main_window.LocRM.GetString("2") '%
            lb_kg_15.Text = Main_window.LocRM.GetString("136") 'kg
            lb_kg_14.Text = Main_window.LocRM.GetString("136") 'kg
            lb_gear_eff.Text = Main_window.LocRM.GetString("105") 'Gear_eff.
            lb_shaft_eff.Text = Main_window.LocRM.GetString("263") 'Shaft_eff.
            lb_load_move.Text = Main_window.LocRM.GetString("151") 'Load_move.
            lb_kg_11.Text = Main_window.LocRM.GetString("136") 'kg
            lb_counter_mass.Text = Main_window.LocRM.GetString("49") 'Counter_mass
            lb_car_mass.Text = Main_window.LocRM.GetString("44") 'Car_mass
            lb_kg_12.Text = Main_window.LocRM.GetString("136") 'kg
            lb_kg_10.Text = Main_window.LocRM.GetString("136") 'kg
            lb_rope_mass.Text = Main_window.LocRM.GetString("245") 'Rope_mass
            lb_Load_mass.Text = Main_window.LocRM.GetString("150") 'Load_mass


            Inv_group.Text = Main_window.LocRM.GetString("133") 'Inverter data
            lb_series.Text = Main_window.LocRM.GetString("132") 'Series
            ' Sets the same text that cb_series_SelectedIndexChanged later restores through
            ' Message_10, which uses key "257" as well.
            cb_Inv.Text = Main_window.LocRM.GetString("257") 'Inverter choice
            lb_A_20.Text = Main_window.LocRM.GetString("7") 'A
            lb_W_21.Text = Main_window.LocRM.GetString("312") 'W
            lb_Full_current.Text = Main_window.LocRM.GetString("97") 'Full_current
            lb_full_losses.Text = Main_window.LocRM.GetString("98") 'Full_losses
            lb_W_20.Text = Main_window.LocRM.GetString("312") 'W
            lb_stby_losses.Text = Main_window.LocRM.GetString("276") 'Stby_losses


            Motor_group.Text = Main_window.LocRM.GetString("185") 'Motor data
            lb_A_30.Text = Main_window.LocRM.GetString("7") 'A
            lb_motor_PF.Text = Main_window.LocRM.GetString("196") 'Motor_PF
            lb_motor_current.Text = Main_window.LocRM.GetString("184") 'Motor_current
            lb_perc_30.Text = Main_window.LocRM.GetString("2") '%
            lb_W_30.Text = Main_window.LocRM.GetString("312") 'W
            lb_motor_eff.Text = Main_window.LocRM.GetString("186") 'Efficiency
            lb_motor_power.Text = Main_window.LocRM.GetString("195") 'Motor_power


            Time_group.Text = Main_window.LocRM.GetString("233") 'Time
            lb_emcy_speed.Text = Main_window.LocRM.GetString("78") 'Empty_speed
            lb_perc_20.Text = Main_window.LocRM.GetString("2") '%
            lb_s_40.Text = Main_window.LocRM.GetString("251") 's
            lb_ON_time.Text = Main_window.LocRM.GetString("233") 'ON time
            lb_m_40.Text = Main_window.LocRM.GetString("152") 'm
            lb_mps_40.Text = Main_window.LocRM.GetString("153") 'm/s
            lb_floor_level.Text = Main_window.LocRM.GetString("90") 'Floor_level
            lb_Nominal_speed.Text = Main_window.LocRM.GetString("215") 'Nominal_speed


            UPS_group.Text = Main_window.LocRM.GetString("293") 'UPS data
            lb_1.Text = Main_window.LocRM.GetString("3") '-
            lb_perc_50.Text = Main_window.LocRM.GetString("2") '%
            lb_max_CF.Text = Main_window.LocRM.GetString("159") 'Max_CF
            lb_Overload.Text = Main_window.LocRM.GetString("222") 'Overload


            Results_group.Text = Main_window.LocRM.GetString("243") 'Results
            lb_W_10.Text = Main_window.LocRM.GetString("312") 'W
            lb_hoisting_W.Text = Main_window.LocRM.GetString("112") 'Hoist_power
            lb_W_60.Text = Main_window.LocRM.GetString("312") 'W
            lb_DC_React.Text = Main_window.LocRM.GetString("60") 'Dc_Reactor
            ch_Reactor.Text = Main_window.LocRM.GetString("60") 'Dc_Reactor
            ch_In_Load.Text = Main_window.LocRM.GetString("115") 'In_Load
            lb_UPS_size.Text = Main_window.LocRM.GetString("295") 'UPS_size
            lb_VA_52.Text = Main_window.LocRM.GetString("304") 'VA
            lb_UPS_total.Text = Main_window.LocRM.GetString("295") 'UPS_size
            lb_VA_50.Text = Main_window.LocRM.GetString("304") 'VA
            lb_Min_total_power.Text = Main_window.LocRM.GetString("174") 'Min_power
            lb_drive_power.Text = Main_window.LocRM.GetString("73") 'Dr_act_pow
            lb_VA_51.Text = Main_window.LocRM.GetString("304") 'VA
            lb_perc_60.Text = Main_window.LocRM.GetString("2") '%
            lb_drive_total.Text = Main_window.LocRM.GetString("74") 'Dr_Total_Pow
            lb_crest.Text = Main_window.LocRM.GetString("51") 'CF_drive
            lb_mH_50.Text = Main_window.LocRM.GetString("172") 'Pdc_reactor
            lb_total_uk.Text = Main_window.LocRM.GetString("287") 'Uk_perc
            lb_Internal_inductance.Text = Main_window.LocRM.GetString("124") 'Int_Induc
            lb_mH_51.Text = Main_window.LocRM.GetString("172") 'Pdc_reactor
            lb_act_Power.Text = Main_window.LocRM.GetString("70") 'act Power
            lb_Power_Calc.Text = Main_window.LocRM.GetString("232") 'Power calc
            lb_W_53.Text = Main_window.LocRM.GetString("312") 'W
            lb_W_52.Text = Main_window.LocRM.GetString("312") 'W
            lb_W_51.Text = Main_window.LocRM.GetString("312") 'W
            lb_Inv_Losses.Text = Main_window.LocRM.GetString("127") 'Inv_Loss
            lb_Motor_losses.Text = Main_window.LocRM.GetString("191") 'Motor_loss
            lb_A_50.Text = Main_window.LocRM.GetString("7") 'A
            lb_Gear_losses.Text = Main_window.LocRM.GetString("106") 'Gear_loss
            lb_Hoisting_cur.Text = Main_window.LocRM.GetString("111") 'Hoisting_current
            lb_W_50.Text = Main_window.LocRM.GetString("312") 'W
            lb_Mec_power.Text = Main_window.LocRM.GetString("169") 'Mech_Power

            bt_Calculate.Text = Main_window.LocRM.GetString("35") 'Calculate
            bt_saved_button.Text = Main_window.LocRM.GetString("255") 'Saved motors


            'MsgBoxes
            Message_1 = Main_window.LocRM.GetString("306") 'CF
            Message_2 = Main_window.LocRM.GetString("307") 'kg
            Message_3 = Main_window.LocRM.GetString("94") 'Empty Speed greater than Nominal speed
            Message_4 = Main_window.LocRM.GetString("310") 'Values not ok
            Advise1 = Main_window.LocRM.GetString("95") 'Advise: Reduce Eff and Gear_eff
            Advise1p5 = Main_window.LocRM.GetString("20") 'Advise: Reduce Overload
            Advise2 = Main_window.LocRM.GetString("280") 'Advise: Reduce Motor Cos_phi.
            Message_5 = Main_window.LocRM.GetString("118") 'Input needed in hoisting section
            Message_6 = Main_window.LocRM.GetString("230") 'Insert nominal Floor level
            Message_7 = Main_window.LocRM.GetString("320") 'Close without saving
            Message_8 = Main_window.LocRM.GetString("134") 'Please select inverter series
            Message_9 = Main_window.LocRM.GetString("92") 'Check the following code
            Message_10 = Main_window.LocRM.GetString("257") 'Inverter choice


        Catch ex As Exception
            MessageBox.Show("Error 328: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Form functions"

    Private Sub bt_saved_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_saved_button.Click
        Try
            ' The argument 1 is passed straight to data_sel_form; its meaning is defined in that
            ' class.
            Dim form_sel As New data_sel_form(1)
            Dim dec_p As Decimal
            Dim eff_new As Decimal


            ' Fields change only when the dialog returns OK; on any other result nothing is
            ' copied, but the dialog is still disposed below.
            If form_sel.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                internal_data.ext_motor = form_sel.chosen_motor


                ' Capacity is scaled by 1000 and efficiency by 100 before display. For example, if
                ' Get_decimal gives 5.5 and 0.92, the boxes show "5500.00" and "92.00" when the
                ' culture uses "." as the separator.
                dec_p = Get_decimal(form_sel.t_Motor_Cap.Text) * 1000
                eff_new = Get_decimal(form_sel.t_Motor_Eff.Text) * 100

                t_Motor_power.Text = dec_p.ToString("F2")
                ' Current and power factor are copied as the dialog's text with no scaling or
                ' reformatting.
                t_motor_current.Text = form_sel.t_Motor_Amp.Text
                t_motor_PF.Text = form_sel.t_Motor_Cos_phi.Text
                t_motor_eff.Text = eff_new.ToString("F2")


                ' Runs after all four motor boxes are updated, since any earlier results were
                ' based on the old motor.
                Delete_results()
            End If
            ' Placed after the If block so the dialog is released for both OK and non-OK results.
            form_sel.Dispose()
        Catch ex As Exception
            MessageBox.Show("Error 329: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub



#End Region

#Region "undo redo"

    Public Sub undo()
        ' Only shows a message box with the form caption appended; no state is restored.
        MsgBox("Clicked on undo" & Text)
    End Sub

    Public Sub redo()
        ' Like undo, it only reports the click along with the form caption.
        MsgBox("Clicked on redo" & Text)
    End Sub

    Public Sub ext_click()
        ' Passes this form to Source_sel.import_data and calls Delete_results only when that call
        ' returns True.
        If Source_sel.import_data(Me) Then Delete_results()
    End Sub

#End Region

End Class
