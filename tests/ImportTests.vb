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
    End Sub

End Class
