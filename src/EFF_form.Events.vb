' These handlers drive a lift energy classification form. Input controls feed the shared
' internal_data record, and most edits call DeleteResults so stale results are not shown. The
' calculate button runs store_data, then Input_Data_ok, then derives the usage category, the
' standby and travel classes and the overall efficiency class from the lim_usage, energy_stby_lim,
' energy_travel_lim and classes tables. It then hands the record back through load_data and
' add_undo_step. Draw_result paints a coloured arrow for a class letter, and the saved flag
' decides whether closing prompts.
Imports System.ComponentModel

Partial Public Class EFF_form
    Inherits System.Windows.Forms.Form





    ''' <summary>
    ''' Multiplies the no-load energy when Weight_Compensation is 30 or less.
    ''' </summary>
    Private Const Coef_no_comp As Double = 1.2
    ''' <summary>
    ''' Multiplies the no-load energy when Weight_Compensation is between 40 and 50 inclusive.
    ''' </summary>
    Private Const Coef_half_comp As Double = 0.7
    ''' <summary>
    ''' Used twice: as the weight of the 25% load energy in the spectrum sum, and as the x ratio of
    ''' the arrow shoulders in Draw_result.
    ''' </summary>
    Private Const spec_ratio_25 As Double = 0.3

    ''' <summary>
    ''' Maps a letter A to G to a row centre y, spaced about 31 pixels apart from 30 to 215, and to
    ''' a colour. It then draws a left-pointing arrow 40 pixels tall with its tip at 10% of p_draw
    ''' width. For "C" the centre is 92, so the arrow spans y 72 to 112.
    ''' </summary>
    Private Sub Draw_result(ByVal result As String)
        Try

            Dim gr As Graphics = Get_graphics()
            gr.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

            Dim y As Integer, Points(4) As PointF

            Dim pen As New Pen(Brushes.Black, 3)
            Dim brush As SolidBrush
            Dim font As New Font("Arial", 30)

            Dim Color_A As Color = Color.FromArgb(0, 102, 0)
            Dim Color_B As Color = Color.FromArgb(51, 153, 51)
            Dim Color_C As Color = Color.FromArgb(146, 208, 80)
            Dim Color_D As Color = Color.FromArgb(255, 255, 0)
            Dim Color_E As Color = Color.FromArgb(255, 204, 102)
            Dim Color_F As Color = Color.FromArgb(255, 204, 153)
            Dim Color_G As Color = Color.FromArgb(255, 0, 0)

            Select Case result
                Case "A"
                    y = 30
                    brush = New SolidBrush(Color_A)
                Case "B"
                    y = 61
                    brush = New SolidBrush(Color_B)
                Case "C"
                    y = 92
                    brush = New SolidBrush(Color_C)
                Case "D"
                    y = 123
                    brush = New SolidBrush(Color_D)
                Case "E"
                    y = 153
                    brush = New SolidBrush(Color_E)
                Case "F"
                    y = 184
                    brush = New SolidBrush(Color_F)
                Case "G"
                    y = 215
                    brush = New SolidBrush(Color_G)
                Case Else
                    ' A y of zero marks an unknown letter, and the If below then clears the
                    ' drawing instead of painting an arrow.
                    y = 0
                    'last value used to initialize the variable
                    ' otherwise compiler throws a warning

                    brush = New SolidBrush(Color.White)
            End Select

            If y <> 0 Then
                ' The points run from the right edge (width minus 3) to the shoulder at 30% of
                ' width, to the tip, and back. The Double positions are converted to whole pixels
                ' by Point.
                Points(4) = New Point(p_draw.Width - 3, y - 20)
                Points(3) = New Point(p_draw.Width * spec_ratio_25, y - 20)
                Points(2) = New Point(p_draw.Width * 0.1, y)
                Points(1) = New Point(p_draw.Width * spec_ratio_25, y + 20)
                Points(0) = New Point(p_draw.Width - 3, y + 20)

                gr.DrawPolygon(pen, Points)
                gr.FillPolygon(brush, Points)

                ' The letter is drawn in black offset by 2 pixels and then in white on top, which
                ' gives it a drop shadow. The text is centred vertically on y using the font
                ' height.
                gr.DrawString(result, font, Brushes.Black, CSng(p_draw.Width * 0.275 + 2), CSng(y - font.Height / 2 + 2))
                gr.DrawString(result, font, Brushes.White, CSng(p_draw.Width * 0.275), CSng(y - font.Height / 2))
            Else
                ' Wipes any earlier arrow when the letter is not A to G.
                gr.Clear(Color.Transparent)
            End If


        Catch ex As Exception
            MessageBox.Show("Error 511: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Runs for both radio buttons. The 25, 50 and 75% load energy inputs and their labels are
    ''' enabled only while no-load is not chosen.
    ''' </summary>
    Private Sub rb_no_load_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rb_spectrum.CheckedChanged, rb_no_load.CheckedChanged
        Try
            If rb_no_load.Checked Then
                lb_25_trip_energy.Enabled = False
                t_25_energy.Enabled = False
                lb_kWh_2.Enabled = False
                lb_50_energy.Enabled = False
                t_50_energy.Enabled = False
                lb_kWh_3.Enabled = False
                lb_75_energy.Enabled = False
                t_75_energy.Enabled = False
                lb_kWh_4.Enabled = False
            Else
                lb_25_trip_energy.Enabled = True
                t_25_energy.Enabled = True
                lb_kWh_2.Enabled = True
                lb_50_energy.Enabled = True
                t_50_energy.Enabled = True
                lb_kWh_3.Enabled = True
                lb_75_energy.Enabled = True
                t_75_energy.Enabled = True
                lb_kWh_4.Enabled = True
            End If

            ' Switching the measurement mode invalidates any shown result.
            DeleteResults()

        Catch ex As Exception
            MessageBox.Show("Error 512: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Fills the series and converter lists from Main_window.int_data and gathers the group
    ''' captions into group_lst. It picks a default rope family and fills the diameter list.
    ''' </summary>
    Private Sub EFF_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Measured_group.Location = New Point(6, 96)

            cb_series.Items.Clear()
            For Each ty In Main_window.int_data.series_lst
                cb_series.Items.Add(ty)
            Next

            cb_conv.Items.Clear()
            For Each conv In Main_window.int_data.cnv_lst
                cb_conv.Items.Add(conv.type)
            Next
            cb_conv.Enabled = False


            ' Controls are converted only when the shared decimal separator is not a point.
            If Main_window.decimal_point <> "."c Then change_decimal()

            Adapt_UI()

            With group_lst
                .Add(project_group.Text)
                .Add(Lift_Char_group.Text)
                .Add(Inv_group.Text)
                .Add(External_group.Text)
                .Add(group_method.Text)

                .Add(Motor_group.Text)

                .Add(weight_group.Text)

                .Add(Gear_group.Text)
                .Add(Measured_group.Text)


            End With

            If Me.internal_data.ext_ropes.name = "" Then
                ' The loop does not stop at the first match, so if several families are named
                ' "Standard" the last one is kept.
                For Each diam As rope_fam In Main_window.ext_db.rope_lst
                    If diam.name = "Standard" Then
                        Me.internal_data.ext_ropes = diam
                    End If
                Next
            End If


            cb_Diam_ropes.Text = ""
            cb_Diam_ropes.Items.Clear()
            For Each l_diam In Me.internal_data.ext_ropes.d_lst
                With cb_Diam_ropes
                    .Items.Add(l_diam.diam)
                End With
            Next

            ' Preselects the first diameter. If the family has no diameters, Items(0) throws, and
            ' the catch shows Error 513 before saved is set.
            cb_Diam_ropes.Text = cb_Diam_ropes.Items(0)

            ' Marks the freshly loaded form as saved, so closing at once does not ask to save.
            saved = True
        Catch ex As Exception
            MessageBox.Show("Error 513: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub cb_Inv_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cb_Inv.SelectedIndexChanged
        Try
            ' Finds the inverter whose inv_type equals the selected item and copies its standby
            ' losses, full losses and rated DC current with two decimals. If nothing matches, the
            ' fields keep their old text.
            For Each inv In Main_window.int_data.inv_lst
                With inv
                    If .inv_type = cb_Inv.SelectedItem Then
                        t_stby_losses.Text = .Losses_Stby.ToString("f2")
                        t_full_losses.Text = .Losses_Full.ToString("f2")
                        t_full_current.Text = .Rated_Current_DC.ToString("f2")
                    End If
                End With
            Next

            DeleteResults()

        Catch ex As Exception
            MessageBox.Show("Error 514: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' A change of rope diameter or roping only clears the results.
    ''' </summary>
    Private Sub SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cb_Diam_ropes.SelectedIndexChanged, cb_roping.SelectedIndexChanged
        DeleteResults()
    End Sub
    Private Sub ch_OFF_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ch_OFF.CheckedChanged
        DeleteResults()
    End Sub
    Private Sub ch_Auto_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ch_Auto.CheckedChanged
        Try
            DeleteResults()

            ' In automatic mode the average trip time is computed and locked as Shaft_height /
            ' Lift_speed. For example, 30 and 1.5 give 20.00. A speed of zero leaves the previous
            ' time in place.
            If ch_Auto.Checked Then
                t_average_trip.ReadOnly = True


                With internal_data
                    .Shaft_height = Get_decimal(t_Shaft_height.Text)
                    .Lift_speed = Get_decimal(t_Lift_Speed.Text)

                    If .Lift_speed <> 0 Then
                        .Average_time = .Shaft_height / .Lift_speed
                        t_average_trip.Text = .Average_time.ToString("F2")
                    End If
                End With

            Else
                t_average_trip.ReadOnly = False
            End If

        Catch ex As Exception
            MessageBox.Show("Error 515: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Any of the four operational inputs recomputes the total from all four. For example, 10 + 20
    ''' + 30 + 5 shows 65.00 in t_active_op.
    ''' </summary>
    Private Sub OP_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles t_brake_op.TextChanged, t_controller_op.TextChanged, t_door_drives_op.TextChanged, t_light_op.TextChanged
        Try
            With internal_data
                .Light_cons = Get_decimal(t_light_op.Text)
                .Controller_cons = Get_decimal(t_controller_op.Text)
                .Doors_cons = Get_decimal(t_door_drives_op.Text)
                .Brake_cons = Get_decimal(t_brake_op.Text)

                .Active_cons = .Light_cons + .Controller_cons + .Doors_cons + .Brake_cons


                t_active_op.Text = .Active_cons.ToString("F2")
            End With
        Catch ex As Exception
            MessageBox.Show("Error 516: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' This is the standby counterpart of OP_TextChanged: all four standby values are reread and
    ''' summed into Active_cons_stby.
    ''' </summary>
    Private Sub Stby_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles t_brake.TextChanged, t_controller.TextChanged, t_door_drives.TextChanged, t_light.TextChanged
        Try
            With internal_data
                .Light_cons_stby = Get_decimal(t_light.Text)
                .Controller_cons_stby = Get_decimal(t_controller.Text)
                .Doors_cons_stby = Get_decimal(t_door_drives.Text)
                .Brake_cons_stby = Get_decimal(t_brake.Text)
                .Active_cons_stby = .Light_cons_stby + .Controller_cons_stby + .Doors_cons_stby + .Brake_cons_stby

                t_Active_ext.Text = .Active_cons_stby.ToString("F2")
            End With

        Catch ex As Exception
            MessageBox.Show("Error 517: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the average trip time in step with shaft height and speed, but only while automatic
    ''' mode is on. It uses the same zero-speed guard as ch_Auto_CheckedChanged.
    ''' </summary>
    Private Sub Average_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles t_Shaft_height.TextChanged, t_Lift_Speed.TextChanged
        Try
            If ch_Auto.Checked Then
                With internal_data
                    .Shaft_height = Get_decimal(t_Shaft_height.Text)
                    .Lift_speed = Get_decimal(t_Lift_Speed.Text)
                    If .Lift_speed <> 0 Then
                        .Average_time = .Shaft_height / .Lift_speed
                        t_average_trip.Text = .Average_time.ToString("F2")
                    End If
                End With
            End If
        Catch ex As Exception
            MessageBox.Show("Error 518: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub t_Lift_Speed_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_Lift_Speed.Validated
        ' Runs only after Validating has let focus leave, so the speed is nonzero here.
        Error_speed.Clear()
    End Sub

    Private Sub t_Lift_Speed_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles t_Lift_Speed.Validating
        Try

            ' A speed that reads as zero cancels the focus change. The text is selected and an
            ' error marker is shown until a valid value is entered.
            If Get_decimal(t_Lift_Speed.Text) = 0 Then
                e.Cancel = True
                t_Lift_Speed.SelectAll()

                Error_speed.SetError(t_Lift_Speed, Message_2)
            End If
        Catch ex As Exception
            MessageBox.Show("Error 519: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1.TextChanged
        Try
            ' Any text other than a single letter A to G makes Draw_result clear the drawing.
            Draw_result(TextBox1.Text)
        Catch ex As Exception
            MessageBox.Show("Error 520: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Question_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Asks only when there are unsaved changes and the user may save. Yes saves, Cancel
            ' keeps the form open, and No closes without saving.
            If Not saved And Main_window.permissions.is_Save Then
                Dim answer As DialogResult = MessageBox.Show(Message_7, Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If answer = DialogResult.Yes Then
                    save(False)

                ElseIf answer = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Error 521: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bt_calculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_calculate.Click

        Try

            'ENERGY CALCULATION
            Dim energy_ava As Decimal

            ' The form values must be copied into internal_data first, because Input_Data_ok and
            ' every formula below read the record, not the controls.
            store_data(internal_data)


            If Input_Data_ok() Then

                ' Measured energy is used as entered and is not rescaled like the computed energy
                ' below.
                If internal_data.measured Then

                    If internal_data.No_load Then
                        ' A Weight_Compensation above 30 and below 40, or above 50, has no
                        ' coefficient on the measured no-load path. That case stops with
                        ' Message_11 and no result.
                        If internal_data.Weight_Compensation <= 30 Then
                            energy_ava = Coef_no_comp * internal_data.No_load_energy
                        ElseIf internal_data.Weight_Compensation >= 40 And internal_data.Weight_Compensation <= 50 Then
                            energy_ava = Coef_half_comp * internal_data.No_load_energy
                        Else
                            MsgBox(Message_11)
                            Exit Sub
                        End If

                    Else
                        ' The four load cases are weighted 0.5, 0.3, 0.1 and 0.1, which sum to 1.
                        ' For example, energies of 10, 12, 14 and 16 give 5 + 3.6 + 1.4 + 1.6 =
                        ' 11.6.
                        energy_ava = 0.5 * internal_data.No_load_energy + spec_ratio_25 * internal_data.load_25_energy + 0.1 * internal_data.load_50_energy + 0.1 * internal_data.load_75_energy

                    End If
                Else
                    ' In the computed path, compensation outside both ranges falls back to the
                    ' spectrum weighting instead of stopping. The AFE checkbox is passed to every
                    ' calculate_energy call.
                    If internal_data.Weight_Compensation <= 30 Then
                        energy_ava = Coef_no_comp * calculate_energy(0, ch_AFE.Checked)
                    ElseIf internal_data.Weight_Compensation >= 40 And internal_data.Weight_Compensation <= 50 Then
                        energy_ava = Coef_half_comp * calculate_energy(0, ch_AFE.Checked)
                    Else
                        energy_ava = 0.5 * calculate_energy(0, ch_AFE.Checked) + spec_ratio_25 * calculate_energy(25, ch_AFE.Checked) + 0.1 * calculate_energy(50, ch_AFE.Checked) + 0.1 * calculate_energy(75, ch_AFE.Checked)
                    End If

                    ' The computed case takes one trip up and down the shaft as the reference
                    ' distance.
                    internal_data.meas_distance = 2 * internal_data.Shaft_height

                    ' Scales the computed energy by 1000/3600, so 3.6 becomes 1.0.
                    energy_ava = energy_ava * 1000 / 3600
                End If


                'USAGE CATEGORY

                Dim usage_i As Decimal

                ' Daily running hours are trips times the trip time in seconds, divided by 3600.
                ' For example, 300 trips of 20 s give 6000 s, which is about 1.67 h.
                usage_i = internal_data.Trips_day * (internal_data.Average_time / 3600)


                ' lim_usage is read as ascending hour limits. The first limit that is not exceeded
                ' gives categories 1 to 5.
                If usage_i <= lim_usage(0) Then
                    internal_data.Usage_category = 1
                ElseIf usage_i <= lim_usage(1) Then
                    internal_data.Usage_category = 2
                ElseIf usage_i <= lim_usage(2) Then
                    internal_data.Usage_category = 3
                ElseIf usage_i <= lim_usage(3) Then
                    internal_data.Usage_category = 4
                ElseIf usage_i <= lim_usage(4) Then
                    internal_data.Usage_category = 5
                Else
                    ' Usage above the last limit is rejected. The method exits before any class is
                    ' stored or loaded back.
                    internal_data.Usage_category = 0
                    MsgBox(Message_12)
                    Exit Sub
                End If

                'STANDBY ENERGY


                Dim i As Integer = 0

                ' With ch_OFF checked, the Stby_Losses value is left out of the standby demand. An
                ' AFE converter always adds its own standby loss.
                If ch_OFF.Checked Then
                    internal_data.Stby_demand = internal_data.Active_cons_stby
                Else
                    internal_data.Stby_demand = internal_data.Stby_Losses + internal_data.Active_cons_stby
                End If
                If ch_AFE.Checked Then
                    internal_data.Stby_demand += internal_data.conv.stby_loss
                End If

                ' Steps to the first limit that the demand does not exceed, capped at 6. classes
                ' is therefore indexed from 0 to 6.
                While internal_data.Stby_demand > energy_stby_lim(i) And i < 6
                    i += 1
                End While

                internal_data.Stby_class = classes(i)


                'TRAFIC ENERGY
                Dim j As Integer = 0
                ' Travel demand is energy per metre per unit of car capacity over the reference
                ' distance.
                internal_data.Travel_demand = energy_ava / (internal_data.meas_distance * internal_data.Car_capacity)

                While internal_data.Travel_demand > energy_travel_lim(j) And j < 6
                    j += 1
                End While

                internal_data.Travel_class = classes(j)

                'Final energy
                Dim Usage As Integer = internal_data.Usage_category - 1
                'indexing lower case
                Usage = Math.Max(0, Usage)

                ' The category is turned back into a lim_usage index, and the Math.Max above keeps
                ' category 0 at index 0. The travel distance is the hours times 3600 times the
                ' speed, so 0.5 h at 1 m/s gives 1800.
                Dim trav_distance As Decimal = lim_usage(Usage) * 3600 * internal_data.Lift_speed

                ' Converts the travel demand back into energy for that distance.
                Dim Travel As Decimal = internal_data.Travel_demand * internal_data.Car_capacity * trav_distance / 1000
                ' Daily energy is the standby demand over the hours not spent travelling, plus the
                ' travel energy.
                Dim Energy_cons As Decimal = (24 - lim_usage(Usage)) * internal_data.Stby_demand + Travel

                ' The daily energy times days per year is divided by 1000 for the yearly figure.
                internal_data.Year_cons = Energy_cons * internal_data.Days_year / 1000


                'efficiency class
                Dim value As Decimal = Energy_cons * 1000 / (internal_data.Car_capacity * trav_distance)

                Dim k As Integer
                Dim lim(6) As Decimal

                ' Each class limit combines the travel limit with the standby limit spread over
                ' the same distance and capacity. This puts it in the same unit as value, so the
                ' two can be compared directly.
                For k = 0 To 5 Step +1
                    lim(k) = energy_travel_lim(k) + (energy_stby_lim(k) * (24 - lim_usage(Usage))) * 1000 / _
                                                    (internal_data.Car_capacity * internal_data.Lift_speed * lim_usage(Usage) * 3600)
                Next

                ' Limit 6 is set to -1 as the final slot. The loop below stops at index 6 through
                ' its counter anyway.
                lim(6) = -1

                k = 0

                ' Same first-not-exceeded search as for the standby and travel classes.
                While value > lim(k) And k < 6
                    k += 1
                End While

                internal_data.Eff_class = classes(k)

                ' Pushes the computed fields back to the form and then records the state for undo.
                ' Both happen only on a complete calculation.
                load_data(internal_data)
                add_undo_step()
            Else
                ' Invalid input shows Message_13. Only the store_data copy has changed by then.
                MsgBox(Message_13)
            End If
        Catch ex As Exception
            MessageBox.Show("Error 522: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Standby losses, shaft height, average time and speed must all be nonzero. Measured no-load
    ''' also needs energy and distance, and the load spectrum all four energies and the distance.
    ''' The computed path returns True once the common checks pass.
    ''' </summary>
    Public Function Input_Data_ok() As Boolean
        Try

            ' These four values are needed by both paths, because later steps divide by speed and
            ' average time.
            If (internal_data.Stby_Losses = 0 Or internal_data.Shaft_height = 0 _
                   Or internal_data.Average_time = 0 Or internal_data.Lift_speed = 0) Then

                Input_Data_ok = False

            ElseIf internal_data.measured Then

                If internal_data.No_load Then
                    ' Measured no-load values need a nonzero energy and distance. The load
                    ' energies are not checked here.
                    If internal_data.No_load_energy = 0 Or internal_data.meas_distance = 0 Then
                        Input_Data_ok = False
                    Else
                        Input_Data_ok = True
                    End If
                Else
                    Dim Data_80_ok As Boolean

                    ' Data_80_ok is True when any spectrum value is missing, so the result is its
                    ' negation.
                    Data_80_ok = internal_data.No_load_energy = 0 Or internal_data.meas_distance = 0 _
                                        Or internal_data.load_25_energy = 0 Or internal_data.load_50_energy = 0 _
                                         Or internal_data.load_75_energy = 0

                    Input_Data_ok = Not Data_80_ok
                End If
            Else
                Input_Data_ok = True
            End If


        Catch ex As Exception
            MessageBox.Show("Error 523: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' An exception counts as invalid input, so bt_calculate also shows Message_13 after
            ' the error box.
            Input_Data_ok = False
        End Try
    End Function


End Class
