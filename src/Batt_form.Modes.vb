' Switches the form between input modes: maximum speed versus design speed, geared versus gearless
' drive, and a compact versus full sizing layout. Each handler shows, hides and moves labels and
' text boxes at fixed pixel positions. It then either clears earlier results through
' Delete_Results or refreshes them through Motor_characteristics. The max-speed handler writes
' ch_sizing.Checked, and WinForms raises CheckedChanged only when that value actually changes, so
' the speed mode also drives the sizing layout. Any exception in a handler is caught and shown in
' a message box with its own error number.
Partial Public Class Batt_form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declaring these boxes WithEvents lets handlers in the class attach to them with Handles
    ''' clauses.
    ''' </summary>
    Public WithEvents t_Gear_eff As System.Windows.Forms.TextBox
    Public WithEvents t_Gear_motor As System.Windows.Forms.TextBox
    Public WithEvents t_Sheave_diam As System.Windows.Forms.TextBox
    Public WithEvents t_gear_inertia As System.Windows.Forms.TextBox
    Public WithEvents t_IM_Curr_100 As System.Windows.Forms.TextBox
    Public WithEvents t_IM_poles As System.Windows.Forms.TextBox
    Public WithEvents t_IM_Speed As System.Windows.Forms.TextBox
    Public WithEvents t_IM_Mag As System.Windows.Forms.TextBox
    Public WithEvents t_IM_Freq As System.Windows.Forms.TextBox
    Public WithEvents t_IM_Volt As System.Windows.Forms.TextBox
    Public WithEvents t_IM_Stat_Res As System.Windows.Forms.TextBox
    Public WithEvents t_PM_Stat_Res As System.Windows.Forms.TextBox
    Public WithEvents t_PM_Curr_Torque As System.Windows.Forms.TextBox
    Public WithEvents t_PM_Des_Torque As System.Windows.Forms.TextBox
    Public WithEvents t_PM_poles As System.Windows.Forms.TextBox
    Public WithEvents t_PM_Back_EMF As System.Windows.Forms.TextBox
    Public WithEvents t_PM_Current As System.Windows.Forms.TextBox
    Public WithEvents t_Phase_Current As System.Windows.Forms.TextBox
    Public WithEvents t_working_time As System.Windows.Forms.TextBox
    Public WithEvents t_Motor_Cap As System.Windows.Forms.TextBox
    Public WithEvents cb_series As System.Windows.Forms.ComboBox
    Public WithEvents t_Ke As System.Windows.Forms.TextBox


    ''' <summary>
    ''' The same handler runs for both checking and unchecking, so each branch must fully restore
    ''' its own layout and hide the other mode's controls.
    ''' </summary>
    Private Sub rb_Max_Speed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_Max_Speed.CheckedChanged
        Try
            If rb_Max_Speed.Checked = True Then
                ' The DC bus row and the design speed row share one slot, at label (9,89), box
                ' (145,86) and unit (251,86), so only one of them is ever visible.
                lb_DC_Bus.Location = New Point(9, 89)
                t_DC_Bus.Location = New Point(145, 86)
                lb_V_1.Location = New Point(251, 86)

                lb_DC_Bus.Visible = True
                t_DC_Bus.Visible = True
                lb_V_1.Visible = True

                lb_Des_Speed.Visible = False
                t_Des_Speed.Visible = False
                lb_rpm_1.Visible = False

                ' Clearing ch_sizing here fires ch_sizing_CheckedChanged if it was checked, which
                ' collapses the form to the compact layout. Disabling the box stops the user from
                ' turning sizing back on in this mode.
                ch_sizing.Checked = False
                ch_sizing.Enabled = False

                ' Rows are 20 px apart, with labels at y 22, 42 and 62 and boxes 3 px higher at
                ' 19, 39 and 59. The boxes sit 136 px right of their labels and the units 106 px
                ' further.
                With lb_max_out_V
                    .Visible = True
                    .Location = New Point(6, 22)
                End With

                With t_max_out_V
                    .Visible = True
                    .Location = New Point(142, 19)
                End With

                With lb_V_40
                    .Visible = True
                    .Location = New Point(248, 22)
                End With

                With lb_Max_out_Freq
                    .Visible = True
                    .Location = New Point(6, 42)
                End With

                With t_Max_out_Freq
                    .Visible = True
                    .Location = New Point(142, 39)
                End With


                With lb_Hz_40
                    .Visible = True
                    .Location = New Point(248, 42)
                End With

                With lb_Max_out_speed
                    .Visible = True
                    .Location = New Point(6, 62)
                End With

                With t_Max_out_Speed
                    .Visible = True
                    .Location = New Point(142, 59)
                End With


                With lb_rpm_40
                    .Visible = True
                    .Location = New Point(248, 62)
                End With

                ' The minimum AC and DC rows use the same first two row positions as the maximum
                ' voltage and frequency rows, so they must be hidden to avoid overlap.
                lb_min_AC.Visible = False
                t_min_AC.Visible = False
                lb_VAC.Visible = False
                lb_min_DC.Visible = False
                t_min_DC.Visible = False
                lb_VDC.Visible = False


            Else
                ' This branch is the reverse: design speed takes the shared slot that the DC bus
                ' row used.
                lb_Des_Speed.Location = New Point(9, 89)
                t_Des_Speed.Location = New Point(145, 86)
                lb_rpm_1.Location = New Point(251, 86)

                lb_Des_Speed.Visible = True
                t_Des_Speed.Visible = True
                lb_rpm_1.Visible = True

                lb_DC_Bus.Visible = False
                t_DC_Bus.Visible = False
                lb_V_1.Visible = False

                ' Checking ch_sizing brings back the full sizing layout through its own handler,
                ' whenever the value was previously false.
                ch_sizing.Checked = True
                ch_sizing.Enabled = True

                With lb_min_AC
                    .Visible = True
                    .Location = New Point(6, 22)
                End With

                With t_min_AC
                    .Visible = True
                    .Location = New Point(142, 19)
                End With

                With lb_VAC
                    .Visible = True
                    .Location = New Point(248, 22)
                End With

                With lb_min_DC
                    .Visible = True
                    .Location = New Point(6, 42)
                End With

                With t_min_DC
                    .Visible = True
                    .Location = New Point(142, 39)
                End With


                With lb_VDC
                    .Visible = True
                    .Location = New Point(248, 42)
                End With

                ' Frequency drops from the second row (y 42) to the third row (y 62), because
                ' minimum AC and DC now fill the first two rows.
                With lb_Max_out_Freq
                    .Visible = True
                    .Location = New Point(6, 62)
                End With

                With t_Max_out_Freq
                    .Visible = True
                    .Location = New Point(142, 59)
                End With

                With lb_Hz_40
                    .Visible = True
                    .Location = New Point(248, 62)
                End With


                ' Maximum output speed has no slot in this mode, so its row is hidden rather than
                ' moved.
                lb_max_out_V.Visible = False
                t_max_out_V.Visible = False
                lb_V_40.Visible = False
                lb_Max_out_speed.Visible = False
                t_Max_out_Speed.Visible = False
                lb_rpm_40.Visible = False


            End If
            ' This runs after either branch. An exception above skips it and goes straight to the
            ' Error 400 message.
            Delete_Results()
        Catch ex As Exception
            MessageBox.Show("Error 400: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Checking gearless writes neutral gear values before hiding the fields, so the hidden boxes
    ''' still hold numbers that other code can read.
    ''' </summary>
    Private Sub check_gearless_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles check_gearless.CheckedChanged
        Try
            If check_gearless.Checked = True Then
                ' The neutral values are zero gear inertia, efficiency 1.00 and both ratio terms
                ' 1, which makes the gear stage behave as a direct drive.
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
                ' Unchecking writes fixed defaults of 0.2 inertia and 0.78 efficiency, overwriting
                ' whatever the user had typed before gearless was selected.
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
            ' This is called only after all four gear texts are set, and before the results are
            ' cleared.
            change_decimal()
            Delete_Results()
        Catch ex As Exception
            MessageBox.Show("Error 401: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The handler fires both from the user and from rb_Max_Speed_CheckedChanged setting Checked,
    ''' so the layout follows the speed mode too.
    ''' </summary>
    Private Sub ch_sizing_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ch_sizing.CheckedChanged
        Try
            If ch_sizing.Checked = True Then
                External_group.Visible = True
                Inv_group.Visible = True
                group_Misc.Visible = True
                Weight_group.Visible = True
                ' In the expanded layout the results group is 286×336 at (968,83). The calculate
                ' button goes below it at y 439, which is 83 + 336 + 20.
                With Results_group
                    .Size = New Size(286, 336)
                    .Location = New Point(968, 83)
                End With
                bt_calc.Location = New Point(968, 439)
                ' The save button is enabled and shown only while sizing is on.
                bt_saved_button.Enabled = True
                bt_saved_button.Visible = True
            Else
                External_group.Visible = False
                Inv_group.Visible = False
                group_Misc.Visible = False
                Weight_group.Visible = False
                ' In the compact layout the group shrinks to 286×95 at (304,83), and the button
                ' follows the same rule: 83 + 95 + 20 = 198.
                With Results_group
                    .Size = New Size(286, 95)
                    .Location = New Point(304, 83)
                End With
                bt_calc.Location = New Point(304, 198)
                bt_saved_button.Enabled = False
                bt_saved_button.Visible = False

            End If

            ' Motor_characteristics receives the new sizing state together with the Op_IM
            ' selection, so it runs on every toggle, including the one triggered by the speed mode
            ' handler.
            Motor_characteristics(ch_sizing.Checked, Op_IM.Checked)
        Catch ex As Exception
            MessageBox.Show("Error 402: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
