Imports System.IO

''' <summary>
''' Each test builds the Energy window through Measured on the main window from Ui.Main, drives it
''' by setting controls and clicking buttons, then reads back the boxes the window fills. xUnit
''' calls Dispose after each test, and Dispose calls Ui.CloseAll.
''' </summary>
Public Class EffTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test has the main window that Ui.Main
    ''' returned when this field was set. The tests change its permissions before they open the
    ''' windows that use them.
    ''' </summary>
    Private ReadOnly main As Main_window = Ui.Main()

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.CloseAll()
    End Sub

    ''' <summary>
    ''' An Energy window, opened as the licence allows it, with inverter A-4015 chosen and the
    ''' measured no-load method filled in: 5 mWh over 70 m.
    ''' </summary>
    Private Function Measured() As EFF_form
        ' The permission is granted before Ui.Open runs, so the window is opened with the licence
        ' already allowing it.
        main.permissions.is_4707 = True
        Dim eff As EFF_form = Ui.Open(Of EFF_form)(main.VDI4707WindowToolStripMenuItem)
        ' The series is chosen first. The first test checks that the inverter list then holds the
        ' four Series A models, and A-4015 is picked from that list.
        eff.cb_series.SelectedItem = "Series A"
        eff.cb_Inv.SelectedItem = "A-4015"
        eff.rb_Measured.Checked = True
        ' Only the no-load energy and the distance are typed below, and the Calculate test shows
        ' that is enough. With the spectrum variant, three more energies are needed.
        eff.rb_no_load.Checked = True
        eff.t_nl_Energy.Text = "5"
        eff.t_meas_distance.Text = "70"
        Return eff
    End Function

    <Fact>
    Public Sub Series_inverter_converter_and_loads_fill_their_boxes_and_totals()
        Dim eff As EFF_form = Measured()
        ' These are the four Series A inverters, in list order.
        Assert.Equal({"A-4005", "A-4008", "A-4015", "A-4030"}, eff.cb_Inv.Items.Cast(Of String)())
        ' With A-4015 chosen, the inverter stand-by loss reads 25.
        Assert.Equal(25D, Decimal.Parse(eff.t_stby_losses.Text))
        ' The converter box is enabled only while AFE is ticked, and it then lists two models.
        Assert.False(eff.cb_conv.Enabled)
        eff.ch_AFE.Checked = True
        Assert.True(eff.cb_conv.Enabled)
        Assert.Equal({"R-4002", "R-4015"}, eff.cb_conv.Items.Cast(Of String)())

        ' Typing 15 for the light gives an external total of 35, so the other stand-by loads of a
        ' new window already add up to 20.
        eff.t_light.Text = "15"
        Assert.Equal(35D, Decimal.Parse(eff.t_Active_ext.Text))
        ' On Calculated, typing 100 for the operation light gives an operation total of 1030, so
        ' the other operation loads add up to 930.
        eff.rb_calculated.Checked = True
        eff.t_light_op.Text = "100"
        Assert.Equal(1030D, Decimal.Parse(eff.t_active_op.Text))
        ' With Auto ticked, the average trip follows from shaft height and speed, and the expected
        ' 28 equals 42 / 1.5.
        eff.ch_Auto.Checked = True
        eff.t_Shaft_height.Text = "42"
        eff.t_Lift_Speed.Text = "1.5"
        Assert.Equal(28D, Decimal.Parse(eff.t_average_trip.Text))
    End Sub

    <Fact>
    Public Sub Method_and_gearless_show_and_hide_their_inputs()
        Dim eff As EFF_form = Measured()
        ' On Measured, the measured inputs show and the motor inputs hide. The 25 % energy box
        ' stays disabled until the spectrum variant is chosen.
        Assert.True(eff.Measured_group.Visible)
        Assert.False(eff.Motor_group.Visible Or eff.t_25_energy.Enabled)
        eff.rb_spectrum.Checked = True
        Assert.True(eff.t_25_energy.Enabled)
        eff.rb_calculated.Checked = True
        Assert.False(eff.Measured_group.Visible)
        Assert.True(eff.Motor_group.Visible)
        ' The gear efficiency box is visible only while Gearless is unticked.
        eff.check_gearless.Checked = False
        Assert.True(eff.t_Gear_eff.Visible)
        eff.check_gearless.Checked = True
        Assert.False(eff.t_Gear_eff.Visible)
    End Sub

    <Fact>
    Public Sub Calculate_gives_the_usage_demands_yearly_consumption_and_class()
        Dim eff As EFF_form = Measured()
        eff.bt_calculate.PerformClick()
        ' 300 trips of 35 s a day: 2.9 h, category 4. Stand-by: 25 W inverter and 20 W loads.
        Assert.Equal("4", eff.t_usage.Text)
        Assert.Equal(45D, Decimal.Parse(eff.t_stby_demand.Text))
        Assert.Equal("A", eff.t_stby_class.Text)
        Assert.Equal("A", eff.t_travel_class.Text)
        ' (24 - 3) h at 45 W plus 0.7 * 5 mWh per 70 m and 630 kg over 10.8 km, for 365 days.
        Assert.Equal(345.12D, Decimal.Parse(eff.t_energy_year.Text))
        ' Calculate also draws a picture into p_draw.
        Assert.NotNull(eff.p_draw.Image)

        ' Switched off in stand-by, only the 20 W of loads is left.
        eff.ch_OFF.Checked = True
        eff.bt_calculate.PerformClick()
        Assert.Equal(20D, Decimal.Parse(eff.t_stby_demand.Text))
    End Sub

    <Fact>
    Public Sub Calculate_with_incomplete_input_says_so()
        Dim eff As EFF_form = Measured()
        Dim incomplete As String = "The input data are incomplete: please fill in every field the calculation needs."
        ' A single empty distance blocks Calculate. Ui.Answering returns the texts of the dialogs
        ' it answered, and here that is exactly one message.
        eff.t_meas_distance.Text = ""
        Assert.Equal({incomplete}, Ui.Answering(Sub() eff.bt_calculate.PerformClick()))
        ' The load spectrum needs its three energies too.
        eff.t_meas_distance.Text = "70"
        eff.rb_spectrum.Checked = True
        Assert.Equal({incomplete}, Ui.Answering(Sub() eff.bt_calculate.PerformClick()))
        ' No usage category is written after a refused calculation.
        Assert.Equal("", eff.t_usage.Text)
    End Sub

    <Fact>
    Public Sub A_converter_loaded_above_its_rating_counts_at_full_efficiency()
        Dim eff As EFF_form = Measured()
        eff.rb_calculated.Checked = True
        eff.ch_AFE.Checked = True
        eff.cb_conv.SelectedItem = "R-4015"
        eff.bt_calculate.PerformClick()
        ' The demand with the larger converter is kept as the upper bound for the next run.
        Dim within_rating As Decimal = Decimal.Parse(eff.t_travel_demand.Text)
        ' The small converter runs above 100 %, where no loss is counted.
        eff.cb_conv.SelectedItem = "R-4002"
        eff.bt_calculate.PerformClick()
        ' The check uses <= rather than an exact value, because counting the overloaded converter
        ' with no loss can only lower or keep the travel demand.
        Assert.True(Decimal.Parse(eff.t_travel_demand.Text) <= within_rating)
    End Sub

    <Fact>
    Public Sub Saved_data_buttons_fill_the_motor_ropes_and_sheave()
        Dim eff As EFF_form = Measured()
        eff.rb_calculated.Checked = True
        ' Ui.Picking chooses the brand and then the model in the picker the button opens.
        Ui.Answering(Sub() eff.bt_saved_button.PerformClick(), Ui.Picking("Motor Co", "IM 4-4"))
        Assert.True(eff.Op_IM.Checked)
        Assert.Equal(1440D, Decimal.Parse(eff.t_Motor_speed.Text))
        Ui.Answering(Sub() eff.bt_Saved_Ropes.PerformClick(), Ui.Picking("Compact"))
        ' The three Compact diameters arrive as decimals, not strings.
        Assert.Equal({6.5D, 8D, 9D}, eff.cb_Diam_ropes.Items.Cast(Of Decimal)())
        Ui.Answering(Sub() eff.bt_Saved_Sheave.PerformClick(), Ui.Picking("Geared"))
        Assert.Equal(450D, Decimal.Parse(eff.t_Sheave_diam.Text))
    End Sub

    <Fact>
    Public Sub Save_As_and_Open_show_the_inputs_options_and_results_close_asks_and_print_draws_them()
        main.permissions.is_Save = True
        main.SaveAsToolStripMenuItem.Enabled = True
        ' A unique name in the temp folder with the .Eff extension is used, and the file is
        ' deleted at the end of the test.
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".Eff")
        Dim eff As EFF_form = Measured()
        eff.t_model.Text = "Panorama"
        ' The loads are found by control name through Controls.Find, which searches nested
        ' containers. They are typed with two decimals because the reopened window shows them back
        ' in that form.
        Dim loads As String() = {"t_light", "t_controller", "t_door_drives", "t_brake", "t_light_op", "t_controller_op", "t_door_drives_op", "t_brake_op"}
        Dim values As String() = {"25.00", "40.00", "10.00", "10.00", "40.00", "100.00", "150.00", "60.00"}
        For i As Integer = 0 To loads.Length - 1
            eff.Controls.Find(loads(i), True)(0).Text = values(i)
        Next
        eff.ch_Auto.Checked = True
        eff.ch_OFF.Checked = True
        eff.ch_AFE.Checked = True
        eff.cb_conv.SelectedItem = "R-4015"
        eff.bt_calculate.PerformClick()
        ' Save As is answered with the file name. Open then reads the same file into a new window,
        ' which becomes the active MDI child.
        Ui.Answering(Sub() main.SaveAsToolStripMenuItem.PerformClick(), Ui.Naming(file))

        Ui.Answering(Sub() main.OpenToolStripMenuItem.PerformClick(), Ui.Naming(file))
        Dim opened As EFF_form = CType(main.ActiveMdiChild, EFF_form)
        ' The opened window is a different instance, so every value checked on it came through the
        ' file.
        Assert.NotSame(eff, opened)
        Assert.Equal("Panorama", opened.t_model.Text)
        Assert.True(opened.ch_Auto.Checked And opened.ch_OFF.Checked And opened.ch_AFE.Checked)
        Assert.Equal("R-4015", opened.cb_conv.SelectedItem)
        Assert.Equal(values, loads.Select(Function(n) opened.Controls.Find(n, True)(0).Text))
        ' The results are compared both as opened and after recalculating, so the stored results
        ' must equal what the stored inputs compute.
        Assert.Equal(eff.t_stby_demand.Text, opened.t_stby_demand.Text)
        Assert.Equal(eff.t_energy_year.Text, opened.t_energy_year.Text)
        opened.bt_calculate.PerformClick()
        Assert.Equal(eff.t_stby_demand.Text, opened.t_stby_demand.Text)
        Assert.Equal(eff.t_energy_year.Text, opened.t_energy_year.Text)

        ' Ui.Printed gives the printed text, which must hold the model name and the yearly energy.
        ' No preview is left over.
        Dim text As String = Ui.Printed(opened.PrintDoc)
        Assert.Contains("Panorama", text)
        Assert.Contains(opened.t_energy_year.Text, text)
        Assert.Empty(Ui.Previewed())

        ' A stand-by load refuses a letter; a digit typed there clears the results and makes close ask.
        Assert.False(Ui.Typed(opened.t_light, "x"c))
        Assert.Equal(eff.t_stby_demand.Text, opened.t_stby_demand.Text)
        Assert.True(Ui.Typed(opened.t_light, "5"c))
        Assert.Equal("", opened.t_stby_demand.Text)
        ' Close asks this question, and the window is not disposed once the question is answered.
        Assert.Equal({"Would you like to save the changes?"}, Ui.Answering(Sub() opened.Close()))
        Assert.False(opened.IsDisposed)
        IO.File.Delete(file)
    End Sub

End Class
