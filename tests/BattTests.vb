Imports System.IO

''' <summary>
''' Drives the Batteries window through the main window's menus. xUnit builds a new instance of the
''' class for each Fact, so each test gets its own main window, and Dispose calls Ui.CloseAll after
''' it.
''' </summary>
Public Class BattTests
    Implements IDisposable

    Private ReadOnly main As Main_window = Ui.Main()

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.CloseAll()
    End Sub

    ''' <summary>
    ''' A Batteries window, opened as the licence allows it, with the form's default data.
    ''' </summary>
    Private Function Opened() As Batt_form
        ' Set before the menu click, so the window opens with the batteries licence flag on.
        main.permissions.is_Batt = True
        Return Ui.Open(Of Batt_form)(main.BattWindowToolStripMenuItem)
    End Function

    ''' <summary>
    ''' The DC voltage mode with sizing and inverter A-4015 chosen.
    ''' </summary>
    Private Function Sizing(ByVal batt As Batt_form) As Batt_form
        ' Returns the same form, so a test can wrap Opened() in one expression.
        batt.rb_DC_voltage.Checked = True
        batt.cb_series.SelectedItem = "Series A"
        batt.cb_Inv.SelectedItem = "A-4015"
        Return batt
    End Function

    <Fact>
    Public Sub Mode_sizing_motor_type_and_gearless_rearrange_the_inputs_and_the_motor_fields_give_their_values()
        ' The window opens with the DC bus box shown, the desired speed box hidden and sizing
        ' disabled. Choosing DC voltage swaps the two boxes and enables and checks sizing.
        Dim batt As Batt_form = Opened()
        Assert.True(batt.t_DC_Bus.Visible)
        Assert.False(batt.t_Des_Speed.Visible)
        Assert.False(batt.ch_sizing.Enabled)
        batt.rb_DC_voltage.Checked = True
        Assert.True(batt.t_Des_Speed.Visible)
        Assert.False(batt.t_DC_Bus.Visible)
        Assert.True(batt.ch_sizing.Enabled And batt.ch_sizing.Checked)
        Assert.True(batt.Inv_group.Visible And batt.External_group.Visible)
        ' The groups that code moves stay clear of those the designer placed.
        Assert.DoesNotContain(batt.Results_group.Parent.Controls.OfType(Of GroupBox)(), Function(g) g IsNot batt.Results_group AndAlso g.Bounds.IntersectsWith(batt.Results_group.Bounds))
        ' In PM sizing the motor efficiency shows, with no other box over it.
        Assert.True(batt.t_Motor_Eff.Visible)
        ' Only visible text boxes count, compared in Motor_group's own coordinates.
        Assert.DoesNotContain(batt.Motor_group.Controls.OfType(Of TextBox)(), Function(t) t IsNot batt.t_Motor_Eff AndAlso t.Visible AndAlso t.Bounds.IntersectsWith(batt.t_Motor_Eff.Bounds))
        ' Unchecking sizing hides the inverter group. Sizing is then checked again, so the field
        ' checks below run in sizing mode.
        batt.ch_sizing.Checked = False
        Assert.False(batt.Inv_group.Visible)
        batt.ch_sizing.Checked = True

        ' Each derived field is read right after a Text change, with no Calculate click, so these
        ' fields must update on the change itself.
        batt.t_light_op.Text = "100"
        Assert.Equal(1030D, Decimal.Parse(batt.t_active_op.Text))
        batt.t_PM_Back_EMF.Text = "300"
        ' Matches 1000 × 300 V / 120 rpm = 2500, the same rule the Ke calculator uses below.
        Assert.Equal(2500D, Decimal.Parse(batt.t_Ke.Text))
        batt.t_PM_Des_Torque.Text = "200"
        ' With a desired torque of 200, the torque current field is twice the phase current field.
        Assert.Equal(2D * Decimal.Parse(batt.t_PM_Current.Text), Decimal.Parse(batt.t_PM_Curr_Torque.Text))

        batt.Op_IM.Checked = True
        Assert.True(batt.t_IM_poles.Visible)
        Assert.Equal(6.5D, Decimal.Parse(batt.t_Motor_Cap.Text))
        batt.t_Motor_Amp.Text = "10"
        batt.t_Motor_Cos_phi.Text = "0.8"
        ' The torque current is 10 A × 0.8 = 8 A, and the magnetizing current is √(10² − 8²) = 6
        ' A.
        Assert.Equal(8D, Decimal.Parse(batt.t_IM_Curr_100.Text))
        Assert.Equal(6D, Decimal.Parse(batt.t_IM_Mag.Text))

        batt.check_gearless.Checked = False
        Assert.True(batt.t_Gear_motor.Visible)
        ' Turning gearless off shows the gear ratio box and fills the gear efficiency with 0.78.
        Assert.Equal(0.78D, Decimal.Parse(batt.t_Gear_eff.Text))
    End Sub

    <Fact>
    Public Sub Calculate_gives_the_maximum_speed_or_the_DC_voltage_for_a_desired_speed()
        Dim batt As Batt_form = Opened()
        ' Calculate with the form's default data. The asserted values fit 48.37 V less a drop of
        ' √3 × 15.9 A × 1 Ω = 27.54 V, which leaves 20.83 V; × 1000 / 200 gives 104.13 rpm.
        batt.bt_calc.PerformClick()
        ' 0.95 * 72 V / sqrt 2 less the 1 ohm drop of 15.9 A, at 200 V per 1000 rpm.
        Assert.Equal(48.37D, Decimal.Parse(batt.t_max_out_V.Text))
        Assert.Equal(104.13D, Decimal.Parse(batt.t_Max_out_Speed.Text))
        ' The Ke value is printed under its own caption, cut short at the sheet's edge.
        Assert.Contains("V/krpm" & vbLf & "200.00" & vbLf & "Motor K", Ui.Printed(batt.PrintDoc))
        ' So are the induction motor's speed, frequency, voltage and poles.
        batt.Op_IM.Checked = True
        ' The sheet is printed once here, and both checks below read the same text.
        Dim induction As String = Ui.Printed(batt.PrintDoc)
        Assert.Contains("rpm" & vbLf & "1450.00" & vbLf & "Motor r" & vbLf & "Hz" & vbLf & "50.00" & vbLf & "Motor Ra" & vbLf & "V" & vbLf & "400.00" & vbLf & "Motor ra", induction)
        Assert.Contains("4.00" & vbLf & "Motor num", induction)
        ' Switched back to the permanent magnet motor before the desired-speed case.
        batt.Op_IM.Checked = False

        batt.rb_DC_voltage.Checked = True
        ' Sizing is turned off here, so this Calculate needs no inverter.
        batt.ch_sizing.Checked = False
        batt.t_Ke.Text = "200"
        ' 19.8 V + 27.54 V = 47.34 V AC, and 47.34 × √2 / 0.95 gives 70.47 V DC.
        batt.bt_calc.PerformClick()
        ' 99 rpm * 200 / 1000 plus the same drop, back through 0.95 / sqrt 2.
        Assert.Equal(47.34D, Decimal.Parse(batt.t_min_AC.Text))
        Assert.Equal(70.47D, Decimal.Parse(batt.t_min_DC.Text))
        ' 99 rpm × 12 poles / 120 = 9.9 Hz.
        Assert.Equal(9.9D, Decimal.Parse(batt.t_Max_out_Freq.Text))
        batt.Op_IM.Checked = True
        ' Checked after the motor switch, with no new Calculate.
        Assert.Contains("rpm" & vbLf & "1450.00" & vbLf & "Motor r" & vbLf & "Hz", Ui.Printed(batt.PrintDoc))
    End Sub

    <Fact>
    Public Sub Calculate_with_sizing_gives_the_rescue_and_the_batteries_and_asks_for_an_inverter()
        Dim batt As Batt_form = Opened()
        batt.rb_DC_voltage.Checked = True
        ' Choosing DC voltage checks sizing on its own, so Calculate with no inverter chosen gives
        ' exactly this one message.
        Assert.Equal({"Please select an inverter."}, Ui.Answering(Sub() batt.bt_calc.PerformClick()))

        Sizing(batt).bt_calc.PerformClick()
        Assert.True(Decimal.Parse(batt.t_rescue_time.Text) > 0)
        Assert.True(Decimal.Parse(batt.t_mech_energy.Text) > 0)
        Assert.True(Decimal.Parse(batt.t_needed_cap.Text) > 0)
        ' These are only bounds: the module count × 1.1 must reach the minimum DC voltage, and
        ' there must be at least one branch.
        Assert.True(Integer.Parse(batt.t_mod_branch.Text) * 1.1D >= Decimal.Parse(batt.t_min_DC.Text))
        Assert.True(Integer.Parse(batt.t_num_branch.Text) >= 1)
        ' Permanent magnet motor: 99 rpm with its own 12 poles.
        Assert.Equal(9.9D, Decimal.Parse(batt.t_Max_out_Freq.Text))
        Dim gearless_rescue As Decimal = Decimal.Parse(batt.t_rescue_time.Text)

        ' A 20:1 gear makes the car 20 times slower at the same motor speed.
        batt.check_gearless.Checked = False
        batt.t_Gear_motor.Text = "20"
        batt.bt_calc.PerformClick()
        ' A loose bound of more than 10 times, not exactly 20.
        Assert.True(Decimal.Parse(batt.t_rescue_time.Text) > 10 * gearless_rescue)

        ' Induction motor: the rated slip is added to the desired 1200 rpm, 4 poles at 50 Hz.
        batt.check_gearless.Checked = True
        batt.Op_IM.Checked = True
        batt.t_Des_Speed.Text = "1200"
        batt.bt_calc.PerformClick()
        ' 41.67 Hz × 120 / 4 poles = 1250 rpm, so the rated slip adds 50 rpm to 1200.
        Assert.Equal(41.67D, Decimal.Parse(batt.t_Max_out_Freq.Text))
    End Sub

    <Fact>
    Public Sub Ke_and_phase_current_calculators_hand_their_result_back()
        Dim batt As Batt_form = Opened()
        ' Accepted at once, each calculator hands back what belongs to the values it opens with.
        Ui.Answering(Sub() batt.bt_calculate.PerformClick(), Sub(f) CType(f, Ke_calc_form).bt_accept.PerformClick())
        ' 1000 * 260 V / 120 rpm.
        Assert.Equal("2167", batt.t_Ke.Text)
        ' The second handler runs while the calculator dialog is open, and the nested Answering
        ' calls catch its messages.
        Ui.Answering(Sub() batt.bt_calculate.PerformClick(),
                     Sub(f)
                         Dim ke As Ke_calc_form = CType(f, Ke_calc_form)
                         ke.t_PM_Back_EMF.Text = "300"
                         ' A speed of a lone decimal point is refused with a message, and the dialog stays open.
                         Ui.Answering(Sub() ke.t_Motor_speed.Text = ".")
                         ' Single also checks that exactly one message was shown.
                         Assert.StartsWith("Error 906", Ui.Answering(Sub() ke.bt_accept.PerformClick()).Single())
                         Assert.True(ke.Visible)
                         ' 1000 × 300 V / 150 rpm = 2000.
                         ke.t_Motor_speed.Text = "150"
                         ke.bt_accept.PerformClick()
                     End Sub)
        Assert.Equal("2000", batt.t_Ke.Text)

        batt.Op_IM.Checked = True
        ' The phase current is √((torque current × torque %)² + magnetizing²), so √((4.52 × 1.5)²
        ' + 7.2²) = 9.89 A.
        Ui.Answering(Sub() batt.bt_calculate.PerformClick(), Sub(f) CType(f, Phase_current_form).bt_accept.PerformClick())
        ' 4.52 A of torque current from 8.5 A and 7.2 A, at 150 %.
        Assert.Equal(9.89D, Decimal.Parse(batt.t_Phase_Current.Text))
        ' With the box's values, the torque current is √(10² − 6²) = 8 A, and at 50 % that makes
        ' √(4² + 6²) = 7.21 A.
        Ui.Answering(Sub() batt.bt_calculate.PerformClick(),
                     Sub(f)
                         Dim phase As Phase_current_form = CType(f, Phase_current_form)
                         phase.t_Motor_Amp.Text = "10"
                         phase.t_IM_Mag.Text = "6"
                         phase.t_Des_Torque.Text = "50"
                         phase.bt_accept.PerformClick()
                     End Sub)
        ' 8 A of torque current at half the torque, with 6 A magnetizing.
        Assert.Equal(7.21D, Decimal.Parse(batt.t_Phase_Current.Text))
    End Sub

    <Fact>
    Public Sub Saved_data_buttons_fill_the_motor_and_the_sheave()
        Dim batt As Batt_form = Sizing(Opened())
        ' The two labels given to Picking choose the saved entry, and its motor capacity and speed
        ' then fill the form.
        Ui.Answering(Sub() batt.bt_saved_button.PerformClick(), Ui.Picking("Drive Works", "PM 67-95"))
        Assert.Equal(6.7D, Decimal.Parse(batt.t_Motor_Cap.Text))
        Assert.Equal(95D, Decimal.Parse(batt.t_Motor_speed.Text))
        Ui.Answering(Sub() batt.bt_sheave_saved_button.PerformClick(), Ui.Picking("Geared"))
        Assert.Equal(450D, Decimal.Parse(batt.t_Sheave_diam.Text))
        Assert.Equal(1.2D, Decimal.Parse(batt.t_Sheave_inertia.Text))
    End Sub

    <Fact>
    Public Sub Save_As_and_Open_keep_the_mode_and_the_gear_calculate_again_close_asks_and_print_draws_them()
        ' Both the save permission and the menu item are switched on before Save As is clicked.
        main.permissions.is_Save = True
        main.SaveAsToolStripMenuItem.Enabled = True
        ' A new GUID name keeps runs from writing to the same temporary file. It is deleted at the
        ' end only if every assertion before it passes.
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".BATT")
        Dim batt As Batt_form = Sizing(Me.Opened())
        batt.t_project.Text = "Hospital"
        batt.t_controller_op.Text = "250"
        batt.t_door_drives_op.Text = "400"
        batt.t_brake_op.Text = "180"
        batt.check_gearless.Checked = False
        batt.t_Gear_motor.Text = "20"
        batt.t_Motor_inertia.Text = "0.022"
        batt.bt_calc.PerformClick()
        Ui.Answering(Sub() main.SaveAsToolStripMenuItem.PerformClick(), Ui.Naming(file))

        Ui.Answering(Sub() main.OpenToolStripMenuItem.PerformClick(), Ui.Naming(file))
        ' The reopened file shows up as the active MDI child, a new form and not the saved one.
        Dim opened As Batt_form = CType(main.ActiveMdiChild, Batt_form)
        Assert.NotSame(batt, opened)
        Assert.True(opened.rb_DC_voltage.Checked And opened.ch_sizing.Checked)
        Assert.Equal(20D, Decimal.Parse(opened.t_Gear_motor.Text))
        Assert.Equal(0.022D, Decimal.Parse(opened.t_Motor_inertia.Text))
        Assert.Equal({250D, 400D, 180D}, {opened.t_controller_op, opened.t_door_drives_op, opened.t_brake_op}.Select(Function(t) Decimal.Parse(t.Text)))
        ' The rescue time is checked before any Calculate, so it must come back from the file as
        ' it was saved.
        Assert.Equal(batt.t_rescue_time.Text, opened.t_rescue_time.Text)
        ' The inverter is chosen again before Calculate. The new results must then equal the saved
        ' form's.
        opened.cb_Inv.SelectedItem = "A-4015"
        opened.bt_calc.PerformClick()
        Assert.Equal(batt.t_rescue_time.Text, opened.t_rescue_time.Text)
        Assert.Equal(batt.t_needed_cap.Text, opened.t_needed_cap.Text)

        Dim text As String = Ui.Printed(opened.PrintDoc)
        Assert.Contains("Hospital", text)
        Assert.Contains(opened.t_rescue_time.Text, text)
        ' Printing the sheet must not open a preview.
        Assert.Empty(Ui.Previewed())

        opened.t_project.Text = "Clinic"
        ' Editing the project after opening makes Close ask to save. The answer given leaves the
        ' form open and not disposed.
        Assert.Equal({"Would you like to save the changes?"}, Ui.Answering(Sub() opened.Close()))
        Assert.False(opened.IsDisposed)
        IO.File.Delete(file)
    End Sub

End Class
