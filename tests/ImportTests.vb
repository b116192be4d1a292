Public Class ImportTests
    Implements IDisposable

    Private ReadOnly main As Main_window = Ui.Main()

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.CloseAll()
    End Sub

    ''' <summary>
    ''' Answers the Source_sel dialog: picks the groups and the window, then presses the button.
    ''' </summary>
    Private Shared Function Choosing(ByVal source As Form, ByVal press_ok As Boolean, ByVal ParamArray groups() As String) As Action(Of Form)
        Return Sub(f)
                   Dim dialog As Source_sel = CType(f, Source_sel)
                   dialog.li_form_list.SelectedItem = source.Text
                   For Each group As String In groups
                       dialog.li_data.SetSelected(dialog.li_data.Items.IndexOf(group), True)
                   Next
                   If press_ok Then dialog.OK_Button.PerformClick() Else dialog.Cancel_Button.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub Data_import_copies_the_chosen_groups_from_the_chosen_window_and_Cancel_copies_nothing()
        main.permissions.is_4707 = True
        main.permissions.is_Save = True
        main.permissions.is_Ratings = True
        Dim sizing As Sizing_form = Ui.Open(Of Sizing_form)(main.SizingToolStripMenuItem)
        sizing.t_Car_Cap.Text = "800"
        sizing.t_Lift_acc.Text = "0.6"
        sizing.Op_IM.Checked = True
        sizing.t_Motor_speed.Text = "1450"
        Dim eff As EFF_form = Ui.Open(Of EFF_form)(main.VDI4707WindowToolStripMenuItem)

        Ui.Answering(Sub() main.DataImportToolStripMenuItem.PerformClick(), Choosing(sizing, False, "Motor Characteristics"))
        Assert.False(eff.Op_IM.Checked)

        Ui.Answering(Sub() main.DataImportToolStripMenuItem.PerformClick(), Choosing(sizing, True, "Motor Characteristics", "Lift Characteristics"))
        Assert.True(eff.Op_IM.Checked)
        Assert.Equal("1450", eff.t_Motor_speed.Text)
        Assert.Equal("0.6", eff.t_Lift_acc.Text)
        ' The weights were not chosen.
        Assert.NotEqual("800", eff.t_Car_Cap.Text)

        ' The other way round, the Sizing window lists its own groups.
        eff.t_Number_ropes.Text = "6"
        sizing.Activate()
        Ui.Answering(Sub() main.ButtonToolStripButton.PerformClick(), Choosing(eff, True, "Weight Characteristics"))
        Assert.Equal("6", sizing.t_Number_ropes.Text)

        ' From a Series B window into a calculated Series A one: the series is set before the
        ' lists that follow from it, and the old results go.
        Dim series_b As Sizing_form = Ui.Open(Of Sizing_form)(main.SizingToolStripMenuItem)
        series_b.cb_series.SelectedItem = "Series B"
        series_b.cb_supply.SelectedItem = "400V"
        series_b.cb_rating.SelectedItem = "Standard"
        series_b.cb_Encoder.SelectedItem = "Incremental"
        Dim series_a As Sizing_form = SizingTests.Chosen()
        series_a.cb_rating.SelectedItem = "Speed 1.6m/s"
        series_a.bt_calculate.PerformClick()
        Assert.Equal("A-4015", series_a.t_calc_inv.Text)
        Ui.Answering(Sub() main.ButtonToolStripButton.PerformClick(), Choosing(series_b, True, "Inverter characteristics"))
        Assert.Equal({"Series B", "400V", "Standard", "Incremental"}, {series_a.cb_series.SelectedItem, series_a.cb_supply.SelectedItem, series_a.cb_rating.SelectedItem, series_a.cb_Encoder.SelectedItem})
        Assert.Equal("", series_a.t_calc_inv.Text)
        Assert.Empty(Ui.Answering(Sub() series_a.bt_calculate.PerformClick()))
        Assert.StartsWith("B-", series_a.t_calc_inv.Text)

        ' Imported weights clear the counterweight they change, and a saved window asks on close.
        sizing.cb_Diam_ropes.SelectedItem = 8D
        Ui.Answering(Sub() main.ButtonToolStripButton.PerformClick(), Choosing(sizing, True, "Weight Characteristics"))
        Assert.Equal("800", series_a.t_Car_Cap.Text)
        Assert.Equal("", series_a.t_counter.Text)
        Dim fresh As Sizing_form = Ui.Open(Of Sizing_form)(main.SizingToolStripMenuItem)
        Ui.Answering(Sub() main.ButtonToolStripButton.PerformClick(), Choosing(sizing, True, "Weight Characteristics"))
        Assert.Equal({"Would you like to save the data before closing?"}, Ui.Answering(Sub() fresh.Close()))

        ' At 1.6 m/s and above the window locks its rating, and the import leaves it so.
        Dim fast As Sizing_form = SizingTests.Chosen()
        fast.t_Lift_Speed.Text = "1.75"
        Ui.Answering(Sub() main.ButtonToolStripButton.PerformClick(), Choosing(series_b, True, "Inverter characteristics"))
        Assert.Equal("Speed 1.6m/s", fast.cb_rating.SelectedItem)
        Assert.False(fast.cb_rating.Enabled)
        Assert.Empty(Ui.Answering(Sub() fast.bt_calculate.PerformClick()))
        ' B-4012 at that rating: 9.6 A (12 A at the Standard rating).
        Assert.Equal(9.6D, Decimal.Parse(fast.t_inv_rated.Text))
        ' With a slower source's speed the source's rating is taken and free again.
        Ui.Answering(Sub() main.ButtonToolStripButton.PerformClick(), Choosing(series_b, True, "Lift Characteristics", "Inverter characteristics"))
        Assert.Equal("Standard", fast.cb_rating.SelectedItem)
        Assert.True(fast.cb_rating.Enabled)
        Assert.Empty(Ui.Answering(Sub() fast.bt_calculate.PerformClick()))
        Assert.Equal(12D, Decimal.Parse(fast.t_inv_rated.Text))
        ' An imported fast speed alone locks the rating as leaving the speed box does.
        series_b.t_Lift_Speed.Text = "1.75"
        Ui.Answering(Sub() main.ButtonToolStripButton.PerformClick(), Choosing(series_b, True, "Lift Characteristics"))
        Assert.Equal("Speed 1.6m/s", fast.cb_rating.SelectedItem)
        Assert.False(fast.cb_rating.Enabled)

        ' Energy: the operation loads, which a new window on Measured disables, come with the
        ' Calculated method although their group is listed before it.
        Dim calculated As EFF_form = Ui.Open(Of EFF_form)(main.VDI4707WindowToolStripMenuItem)
        calculated.rb_calculated.Checked = True
        calculated.t_light_op.Text = "60"
        calculated.t_controller_op.Text = "120"
        calculated.t_door_drives_op.Text = "150"
        calculated.t_brake_op.Text = "50"
        Dim target As EFF_form = Ui.Open(Of EFF_form)(main.VDI4707WindowToolStripMenuItem)
        Ui.Answering(Sub() main.ButtonToolStripButton.PerformClick(), Choosing(calculated, True, target.External_group.Text, target.group_method.Text))
        Assert.True(target.rb_calculated.Checked)
        Assert.Equal({"60", "120", "150", "50"}, {target.t_light_op.Text, target.t_controller_op.Text, target.t_door_drives_op.Text, target.t_brake_op.Text})
    End Sub

End Class
