Imports System.IO

''' <summary>
''' The main window is shared by all tests, since Ui.Main starts it only once; xUnit builds a new
''' instance of this class for each test and calls Dispose after it.
''' </summary>
Public Class SizingTests
    Implements IDisposable

    Private ReadOnly main As Main_window = Ui.Main()

    ''' <summary>
    ''' CloseAll closes every tool window, answering No to the unsaved-changes question, and resets
    ''' the permissions. This keeps flags such as is_Alternative or is_Save from leaking into the
    ''' next test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.CloseAll()
    End Sub

    ''' <summary>
    ''' A Sizing window with the form's default lift and motor, and series A, 400 V, EnDat and
    ''' 8 mm ropes chosen.
    ''' </summary>
    Friend Shared Function Chosen() As Sizing_form
        ' Shared, so it goes through Ui.Main() rather than the instance field; the series is set
        ' before the supply and encoder because the series fills those lists.
        Dim sizing As Sizing_form = Ui.Open(Of Sizing_form)(Ui.Main().SizingToolStripMenuItem)
        sizing.cb_series.SelectedItem = "Series A"
        sizing.cb_supply.SelectedItem = "400V"
        sizing.cb_Encoder.SelectedItem = "EnDat"
        sizing.cb_Diam_ropes.SelectedItem = 8D
        Return sizing
    End Function

    <Fact>
    Public Sub Series_and_supply_fill_the_lists_and_a_fast_lift_locks_the_speed_rating()
        Dim sizing As Sizing_form = Ui.Open(Of Sizing_form)(main.SizingToolStripMenuItem)
        ' Only the series list is filled on opening; choosing a series fills the encoder and
        ' supply lists checked below.
        Assert.Equal({"Series A", "Series B"}, sizing.cb_series.Items.Cast(Of String)())
        sizing.cb_series.SelectedItem = "Series B"
        Assert.Equal({"EnDat", "Incremental"}, sizing.cb_Encoder.Items.Cast(Of String)())
        Assert.Equal({"400V"}, sizing.cb_supply.Items.Cast(Of String)())

        ' A speed of 1.75 is set before the supply is chosen, so the rating list built then
        ' already holds the speed rating, which is selected and locked.
        sizing.t_Lift_Speed.Text = "1.75"
        sizing.cb_supply.SelectedItem = "400V"
        Assert.Equal({"Standard", "Speed 1.6m/s"}, sizing.cb_rating.Items.Cast(Of String)())
        Assert.Equal({"B-4006", "B-4012", "B-4024"}, sizing.cb_alt_inv.Items.Cast(Of String)())
        Assert.Equal("Speed 1.6m/s", sizing.cb_rating.SelectedItem)
        Assert.False(sizing.cb_rating.Enabled)
    End Sub

    <Fact>
    Public Sub Calculate_shows_the_first_inverter_that_fits_with_its_currents_resistors_and_card()
        Dim sizing As Sizing_form = Chosen()
        ' Answering returns the text of every message box shown during the click, so an empty list
        ' means the calculation raised no message.
        Dim messages = Ui.Answering(Sub() sizing.bt_calculate.PerformClick())
        Assert.Empty(messages)
        ' A-4005 is too small and A-4008 is rated for a 4 kW motor, below the 4.5 kW one.
        Assert.Equal("A-4015", sizing.t_calc_inv.Text)
        Assert.Equal(15D, Decimal.Parse(sizing.t_inv_rated.Text))
        Assert.Equal("EC-A1", sizing.t_Encoder_card.Text)
        ' 35 m and 120 trips an hour take the second resistor slot: 48 ohm, 3750 W.
        Assert.Equal(48D, Decimal.Parse(sizing.t_res_stock.Text))
        Assert.Equal(3750D, Decimal.Parse(sizing.t_res_power.Text))
        Assert.Equal(119.37D, Decimal.Parse(sizing.t_calc_speed.Text))
        ' The moving masses per roping times the square of the sheave radius, in kg·m².
        Assert.Equal(51.43D, Decimal.Parse(sizing.t_total_inertia.Text))

        ' A 16 A motor still fits A-4015, but its resistors are rated for 15 A: none in stock.
        sizing.t_Motor_Amp.Text = "16"
        ' The click sits inside Answering so a message box could not block the test; the empty
        ' list proves there was none.
        Assert.Empty(Ui.Answering(Sub() sizing.bt_calculate.PerformClick()))
        Assert.Equal("A-4015", sizing.t_calc_inv.Text)
        ' "-" is what the stock-resistor box shows when no resistor fits.
        Assert.Equal("-", sizing.t_res_stock.Text)

        ' Only a change is asserted, so the test holds whether the group starts shown or hidden.
        Dim shown As Boolean = sizing.Add_Res_group.Visible
        sizing.bt_Show_Add.PerformClick()
        Assert.NotEqual(shown, sizing.Add_Res_group.Visible)
    End Sub

    <Fact>
    Public Sub Calculate_says_when_no_inverter_fits_and_asks_for_a_missing_choice()
        Dim sizing As Sizing_form = Chosen()
        ' A 5000 kg car is too heavy for every inverter of Series A, so the calculation stops with
        ' a message and leaves the result box empty.
        sizing.t_Car_Cap.Text = "5000"
        Assert.Equal({"No inverter of this series is suitable for the data entered."}, Ui.Answering(Sub() sizing.bt_calculate.PerformClick()))
        Assert.Equal("", sizing.t_calc_inv.Text)

        ' SelectedIndex -1 clears the encoder, which makes the calculation ask for the missing
        ' choices.
        sizing.cb_Encoder.SelectedIndex = -1
        Assert.Equal({"Please choose the inverter series, supply, rating, encoder and rope diameter."}, Ui.Answering(Sub() sizing.bt_calculate.PerformClick()))
    End Sub

    <Fact>
    Public Sub Alternative_inverter_fills_its_column_and_marks_the_limits_it_exceeds()
        ' Setting the flag before the window opens makes the alternative-inverter list usable in
        ' it.
        main.permissions.is_Alternative = True
        Dim sizing As Sizing_form = Chosen()
        ' Choosing an alternative before any calculation is refused with a message, and its column
        ' stays empty.
        Assert.Equal({"No inverter has been calculated yet: press Calculate first."}, Ui.Answering(Sub() sizing.cb_alt_inv.SelectedItem = "A-4005"))
        Assert.Equal("", sizing.t_inv_current_alt.Text)

        sizing.bt_calculate.PerformClick()
        ' A-4030 is large enough, so nothing is marked and red_timer stays off.
        sizing.cb_alt_inv.SelectedItem = "A-4030"
        Assert.Equal(30D, Decimal.Parse(sizing.t_inv_current_alt.Text))
        Assert.False(sizing.red_timer.Enabled)
        sizing.cb_alt_inv.SelectedItem = "A-4005"
        Assert.Equal(5D, Decimal.Parse(sizing.t_inv_current_alt.Text))
        ' A-4005 is below need: its limit value passes 100 and red_timer starts.
        Assert.True(Decimal.Parse(sizing.t_inv_limit_alt.Text) > 100)
        Assert.True(sizing.red_timer.Enabled)
    End Sub

    <Fact>
    Public Sub Gearless_sets_and_hides_the_gear_inputs_and_out_of_range_values_are_refused()
        Dim sizing As Sizing_form = Ui.Open(Of Sizing_form)(main.SizingToolStripMenuItem)
        ' Unchecking first makes the later check a real change, so its handler runs whatever the
        ' form's default is.
        sizing.check_gearless.Checked = False
        Assert.True(sizing.t_Gear_eff.Visible)
        Assert.Equal("0.78", sizing.t_Gear_eff.Text)
        sizing.check_gearless.Checked = True
        Assert.False(sizing.t_Gear_eff.Visible)
        Assert.Equal("1.00", sizing.t_Gear_eff.Text)

        sizing.t_Motor_Cos_phi.Text = "1.2"
        ' Ui.Validates raises Validating directly, as leaving the box would; False means the
        ' handler cancelled, and the error provider then holds the message.
        Assert.False(Ui.Validates(sizing.t_Motor_Cos_phi))
        Assert.Equal("Value is out of range", sizing.Error_unity.GetError(sizing.t_Motor_Cos_phi))
        sizing.t_Motor_Cos_phi.Text = "1"
        Assert.True(Ui.Validates(sizing.t_Motor_Cos_phi))
        sizing.t_Lift_Speed.Text = "0"
        Assert.False(Ui.Validates(sizing.t_Lift_Speed))
        Assert.Equal("Value must not be 0", sizing.Error_zero.GetError(sizing.t_Lift_Speed))
    End Sub

    <Fact>
    Public Sub Saved_data_buttons_fill_the_motor_ropes_and_sheave_from_the_database()
        Dim sizing As Sizing_form = Ui.Open(Of Sizing_form)(main.SizingToolStripMenuItem)
        ' Picking with a model chooses brand and model in the data picker and presses OK.
        Ui.Answering(Sub() sizing.bt_saved_button.PerformClick(), Ui.Picking("Motor Co", "IM 7-4"))
        Assert.True(sizing.Op_IM.Checked)
        Assert.Equal(1450D, Decimal.Parse(sizing.t_Motor_speed.Text))
        ' Without a model, Picking chooses only the family; the ropes family replaces the diameter
        ' list.
        Ui.Answering(Sub() sizing.bt_Saved_Ropes.PerformClick(), Ui.Picking("Compact"))
        Assert.Equal({6.5D, 8D, 9D}, sizing.cb_Diam_ropes.Items.Cast(Of Decimal)())
        ' For sheaves, Picking also selects the first diameter row before OK.
        Ui.Answering(Sub() sizing.bt_Saved_Sheave.PerformClick(), Ui.Picking("Gearless"))
        Assert.Equal(240D, Decimal.Parse(sizing.t_Sheave_diam.Text))
    End Sub

    <Fact>
    Public Sub Save_As_writes_a_file_that_Open_shows_again_and_closing_unsaved_changes_asks()
        main.permissions.is_Save = True
        main.SaveAsToolStripMenuItem.Enabled = True
        ' A GUID name keeps each run's file apart in the shared temp folder.
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".sizing")
        Dim sizing As Sizing_form = Chosen()
        sizing.t_project.Text = "Tower 7"
        sizing.t_Car_Cap.Text = "800"
        ' Calculating first means the saved file also holds results, compared after opening.
        sizing.bt_calculate.PerformClick()
        ' Naming types the path into the file dialog's name box and presses Save.
        Ui.Answering(Sub() main.SaveAsToolStripMenuItem.PerformClick(), Ui.Naming(file))
        Assert.True(IO.File.Exists(file))

        Ui.Answering(Sub() main.OpenToolStripMenuItem.PerformClick(), Ui.Naming(file))
        ' The opened file comes up as a new window, which becomes the active MDI child.
        Dim opened As Sizing_form = CType(main.ActiveMdiChild, Sizing_form)
        Assert.NotSame(sizing, opened)
        Assert.Equal("Tower 7", opened.t_project.Text)
        Assert.Equal(800D, Decimal.Parse(opened.t_Car_Cap.Text))
        Assert.Equal("Series A", opened.cb_series.SelectedItem)
        Assert.Equal(sizing.t_calc_inv.Text, opened.t_calc_inv.Text)
        Assert.Equal(sizing.t_inv_rated.Text, opened.t_inv_rated.Text)

        opened.t_project.Text = "Tower 8"
        ' With no reply given, Answering answers the box with Cancel, so the window stays open.
        Assert.Equal({"Would you like to save the data before closing?"}, Ui.Answering(Sub() opened.Close()))
        Assert.False(opened.IsDisposed)
        ' Answering No closes without saving, and the form is disposed.
        Ui.Answering(Sub() opened.Close(), reply:=DialogResult.No)
        Assert.True(opened.IsDisposed)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub Print_draws_the_inputs_and_results_with_the_calculated_speed_and_the_maximum_resistor()
        Dim sizing As Sizing_form = Chosen()
        sizing.t_project.Text = "Tower 7"
        sizing.bt_calculate.PerformClick()
        ' bt_Show_Add toggles the group, so this only shows it when hidden; t_max_res appears on
        ' the page then.
        If Not sizing.Add_Res_group.Visible Then sizing.bt_Show_Add.PerformClick()
        ' Printed prints through the File menu to the PDF queue and returns the text of the PDF,
        ' failing after 60 seconds.
        Dim text As String = Ui.Printed(sizing.PrintDoc)
        ' Print Preview is opened and closed; an empty list means it showed no message box.
        Assert.Empty(Ui.Previewed())
        Assert.Contains("Tower 7", text)
        Assert.Contains("A-4015", text)
        ' The calculated speed, not the motor's rated 120 rpm, and the maximum braking resistor
        ' value beside the average RMS current.
        Assert.Contains(sizing.t_calc_speed.Text, text)
        ' pdftotext runs with -raw, so the label line and the value appear joined by a line feed.
        Assert.Contains("Average RMS current: ohm" & vbLf & sizing.t_max_res.Text, text)
    End Sub

End Class
