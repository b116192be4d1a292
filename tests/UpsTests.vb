Imports System.IO

''' <summary>
''' Each test gets a fresh instance of this class, and Dispose closes its windows and resets the
''' permissions.
''' </summary>
Public Class UpsTests
    Implements IDisposable

    Private ReadOnly main As Main_window = Ui.Main()

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.CloseAll()
    End Sub

    ''' <summary>
    ''' A UPS window, opened as the licence allows it, with the form's default data and inverter
    ''' B-4012 of the second series chosen.
    ''' </summary>
    Private Function Chosen() As UPS_form
        ' The UPS licence flag is set before opening, since the window opens only as the licence
        ' allows.
        main.permissions.is_UPS = True
        Dim ups As UPS_form = Ui.Open(Of UPS_form)(main.UPSWindowToolStripMenuItem)
        ' The series is chosen before the inverter because choosing it fills the inverter list.
        ups.cb_series.SelectedItem = "Series B"
        ups.cb_Inv.SelectedItem = "B-4012"
        Return ups
    End Function

    <Fact>
    Public Sub Choosing_a_series_lists_its_inverters_and_an_inverter_shows_its_losses_and_current()
        Dim ups As UPS_form = Chosen()
        Assert.Equal({"B-4006", "B-4012", "B-4024"}, ups.cb_Inv.Items.Cast(Of String)())
        ' Choosing B-4012 alone fills its losses and full current, with no calculation.
        Assert.Equal(21D, Decimal.Parse(ups.t_stby_losses.Text))
        Assert.Equal(220D, Decimal.Parse(ups.t_full_losses.Text))
        Assert.Equal(14.4D, Decimal.Parse(ups.t_full_current.Text))
    End Sub

    <Fact>
    Public Sub Loads_masses_and_speeds_give_their_totals_and_No_external_zeroes_the_loads()
        Dim ups As UPS_form = Chosen()
        ups.t_light.Text = "100"
        ups.t_ext_cos.Text = "0.5"
        ' 2060 is the active 1030 W divided by the 0.5 power factor just typed.
        Assert.Equal(1030D, Decimal.Parse(ups.t_Active_ext.Text))
        Assert.Equal(2060D, Decimal.Parse(ups.t_total_ext.Text))
        ups.t_load_mass.Text = "630"
        Assert.Equal(405D, Decimal.Parse(ups.t_load_move.Text))
        ups.t_floor_level.Text = "3"
        ups.t_speed.Text = "1.5"
        ups.t_emcy_speed.Text = "20"
        Assert.Equal(10D, Decimal.Parse(ups.t_ON_time.Text))

        ' No external sets all four loads to zero, and the active total follows at zero.
        ups.bt_NO_Ext.PerformClick()
        Assert.Equal(0D, Decimal.Parse(ups.t_light.Text) + Decimal.Parse(ups.t_controller.Text) + Decimal.Parse(ups.t_door_drives.Text) + Decimal.Parse(ups.t_brake.Text))
        Assert.Equal(0D, Decimal.Parse(ups.t_Active_ext.Text))
    End Sub

    <Fact>
    Public Sub Saved_data_fills_the_motor_in_watts_and_percent()
        Dim ups As UPS_form = Chosen()
        Ui.Answering(Sub() ups.bt_saved_button.PerformClick(), Ui.Picking("Motor Co", "IM 7-4"))
        Assert.Equal(7500D, Decimal.Parse(ups.t_Motor_power.Text))
        Assert.Equal(16D, Decimal.Parse(ups.t_motor_current.Text))
        Assert.Equal(87D, Decimal.Parse(ups.t_motor_eff.Text))
    End Sub

    <Fact>
    Public Sub Calculate_takes_the_chosen_inverter_and_interpolates_the_crest_factor()
        Dim ups As UPS_form = Chosen()
        ' No inputs are typed, so the form's defaults (225 kg, 1 m/s) feed the worked values
        ' below.
        ups.bt_Calculate.PerformClick()
        ' 225 kg at 1 m/s through 80 % and 100 %: 9.81 * 225 / 0.8 W.
        Assert.Equal(2759.06D, Decimal.Parse(ups.t_hoisting_W.Text))
        ' The motor's power factor is 1, so the current is the rated one scaled by the power.
        Assert.Equal(6.59D, Decimal.Parse(ups.t_Hoisting_curr.Text))
        ' B-4012's own inductances, not those of the second inverter of the first series.
        Assert.Equal(3.33D, Decimal.Parse(ups.t_DC_React.Text))
        Assert.Equal(0.67D, Decimal.Parse(ups.t_internal_L.Text))
        ' Uk stays at its floor of 0.4 %, between the table's 0.2 (2.8) and 0.5 (2.6).
        Assert.Equal(0.4D, Decimal.Parse(ups.t_Uk.Text))
        Assert.Equal(2.67D, Decimal.Parse(ups.t_Crest.Text))

        ' A reactor raises Uk above its 0.4 floor, and the crest factor falls with it.
        ups.ch_Reactor.Checked = True
        ups.bt_Calculate.PerformClick()
        Assert.True(Decimal.Parse(ups.t_Uk.Text) > 0.4D)
        Assert.True(Decimal.Parse(ups.t_Crest.Text) < 2.67D)

        ' In the load direction only the share lost in shaft and gear is drawn: 20 % of 6.59 A.
        ups.ch_In_Load.Checked = True
        ups.bt_Calculate.PerformClick()
        Assert.Equal(1.32D, Decimal.Parse(ups.t_Hoisting_curr.Text))
    End Sub

    <Fact>
    Public Sub Calculate_without_an_inverter_asks_for_one()
        main.permissions.is_UPS = True
        Dim ups As UPS_form = Ui.Open(Of UPS_form)(main.UPSWindowToolStripMenuItem)
        ' Without an inverter the calculation stops at the message, and the total stays empty.
        Assert.Equal({"Please select an inverter."}, Ui.Answering(Sub() ups.bt_Calculate.PerformClick()))
        Assert.Equal("", ups.t_UPS_total.Text)
    End Sub

    <Fact>
    Public Sub Save_As_and_Open_show_the_saved_values_close_asks_and_print_draws_them()
        main.permissions.is_Save = True
        main.SaveAsToolStripMenuItem.Enabled = True
        ' A GUID name keeps the file unique in the temp folder; it is deleted at the end.
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".UPS")
        Dim ups As UPS_form = Chosen()
        ups.t_project.Text = "Block C"
        ups.t_light.Text = "120"
        ups.t_controller.Text = "240"
        ups.t_door_drives.Text = "360"
        ups.t_brake.Text = "180"
        ups.t_ext_cos.Text = "0.9"
        ups.t_load_mass.Text = "630"
        ups.t_car_mass.Text = "900"
        ups.t_rope_mass.Text = "50"
        ups.t_counter_mass.Text = "1215"
        ups.t_speed.Text = "1.6"
        ups.t_emcy_speed.Text = "25"
        ups.t_floor_level.Text = "3.5"
        ' Both boxes are checked so that the file must carry them back, as checked after loading.
        ups.ch_In_Load.Checked = True
        ups.ch_Reactor.Checked = True
        ups.bt_Calculate.PerformClick()
        Ui.Answering(Sub() main.SaveAsToolStripMenuItem.PerformClick(), Ui.Naming(file))

        ' A window that holds other values opens the file.
        Dim other As UPS_form = Chosen()
        ' The inverter is cleared so that only loading the file can set B-4012 again.
        other.cb_Inv.SelectedIndex = -1
        ' load_form is called directly rather than through File > Open, so it fills this window in
        ' place.
        other.load_form(file)
        ' Controls.Find searches nested containers too; the first match in each window is compared
        ' by text.
        For Each name As String In {"t_project", "t_light", "t_controller", "t_door_drives", "t_brake", "t_ext_cos", "t_Active_ext", "t_total_ext",
                                    "t_load_mass", "t_car_mass", "t_rope_mass", "t_counter_mass", "t_load_move", "t_speed", "t_emcy_speed",
                                    "t_floor_level", "t_ON_time", "t_hoisting_W", "t_Hoisting_curr", "t_Mec_power", "t_Gear_losses",
                                    "t_Motor_losses", "t_inv_losses", "t_DC_React", "t_UPS_total"}
            Assert.Equal(ups.Controls.Find(name, True)(0).Text, other.Controls.Find(name, True)(0).Text)
        Next
        Assert.Equal("B-4012", other.cb_Inv.SelectedItem)
        Assert.True(other.ch_In_Load.Checked And other.ch_Reactor.Checked)

        ' The window that loaded the file is printed, so the page shows what was loaded.
        Dim text As String = Ui.Printed(other.PrintDoc)
        Assert.Contains("Block C", text)
        Assert.Contains(other.t_UPS_total.Text, text)
        Assert.Contains(other.t_Hoisting_curr.Text, text)
        Assert.Empty(Ui.Previewed())
        ' Recalculating from the loaded inputs gives the same total, so the file holds every input
        ' the result needs.
        other.bt_Calculate.PerformClick()
        Assert.Equal(ups.t_UPS_total.Text, other.t_UPS_total.Text)

        other.t_project.Text = "Block D"
        ' This window asks in its own words, and the default Cancel reply keeps it open.
        Assert.Equal({"Would you like to save the changes?"}, Ui.Answering(Sub() other.Close()))
        Assert.False(other.IsDisposed)
        IO.File.Delete(file)
    End Sub

End Class
