Imports System.IO
Imports System.Globalization
Imports System.Threading
Imports MyProject = WindowsApplication1.My.MyProject
Imports MySettings = WindowsApplication1.My.MySettings

''' <summary>
''' Each test gets the main window from Ui.Main itself, and Dispose calls Ui.CloseAll after every
''' test.
''' </summary>
Public Class MainWindowTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.CloseAll()
    End Sub

    <Fact>
    Public Sub New_opens_the_selector_whose_pictures_follow_the_permissions()
        Dim main As Main_window = Ui.Main()
        main.NewToolStripMenuItem.PerformClick()
        ' The selector is the default instance from My.Forms, and New opened it as a child of the
        ' main window.
        Dim selector As select_form = MyProject.Forms.select_form
        Assert.Same(main, selector.MdiParent)
        ' With no permission granted, the UPS, battery and energy pictures are hidden.
        Assert.False(selector.UPS_pict.Visible Or selector.Batt_pict.Visible Or selector.Energy_pict.Visible)

        ' Clicking a picture disposes the selector and opens the matching window as the active
        ' child.
        Ui.Click(selector.Pict_sizing)
        Assert.True(selector.IsDisposed)
        Assert.IsType(Of Sizing_form)(main.ActiveMdiChild)
        Assert.StartsWith("Sizing ", main.ActiveMdiChild.Text)

        ' The Energy menu item is enabled by hand next to its permission. The toolbar New button
        ' opens a new selector, so the default instance is fetched again.
        main.permissions.is_UPS = True
        main.permissions.is_Batt = True
        main.permissions.is_4707 = True
        main.VDI4707WindowToolStripMenuItem.Enabled = True
        main.NewToolStripButton.PerformClick()
        selector = MyProject.Forms.select_form
        Assert.True(selector.UPS_pict.Visible And selector.Batt_pict.Visible And selector.Energy_pict.Visible)
        Ui.Click(selector.Energy_pict)
        Assert.IsType(Of EFF_form)(main.ActiveMdiChild)
    End Sub

    <Fact>
    Public Sub Window_menu_numbers_arranges_and_closes_the_windows_and_view_hides_the_bars()
        Dim main As Main_window = Ui.Main()
        Dim first As Sizing_form = Ui.Open(Of Sizing_form)(main.SizingToolStripMenuItem)
        Dim second As Sizing_form = Ui.Open(Of Sizing_form)(main.SizingToolStripMenuItem)
        ' Titles have the form "Sizing n". The number is read from the first title rather than
        ' assumed, and the next window takes the next number.
        Dim number As Integer = CInt(first.Text.Split(" "c)(1))
        Assert.Equal("Sizing " & (number + 1), second.Text)

        ' Tiling vertically gives the same top with different lefts, tiling horizontally gives the
        ' same left with different tops, and cascading changes both.
        main.TileVerticalToolStripMenuItem.PerformClick()
        Assert.Equal(first.Top, second.Top)
        Assert.NotEqual(first.Left, second.Left)
        main.TileHorizontalToolStripMenuItem.PerformClick()
        Assert.Equal(first.Left, second.Left)
        Assert.NotEqual(first.Top, second.Top)
        main.CascadeToolStripMenuItem.PerformClick()
        Assert.NotEqual(first.Left, second.Left)
        Assert.NotEqual(first.Top, second.Top)

        main.CloseAllToolStripMenuItem.PerformClick()
        ' DoEvents runs the pending window messages before disposal is checked.
        Application.DoEvents()
        Assert.True(first.IsDisposed And second.IsDisposed)

        ' Each click toggles its bar, so the first pair of clicks hides both bars and the second
        ' pair shows them again.
        main.ToolBarToolStripMenuItem.PerformClick()
        main.StatusBarToolStripMenuItem.PerformClick()
        Assert.False(main.ToolStrip.Visible Or main.StatusStrip.Visible)
        main.ToolBarToolStripMenuItem.PerformClick()
        main.StatusBarToolStripMenuItem.PerformClick()
        Assert.True(main.ToolStrip.Visible And main.StatusStrip.Visible)
    End Sub

    <Fact>
    Public Sub About_shows_the_program_title_and_version()
        Dim shown As String = Nothing
        Ui.Answering(Sub() Ui.Main().AboutToolStripMenuItem.PerformClick(),
                     Sub(f)
                         Dim about As AboutBox1 = CType(f, AboutBox1)
                         ' The two labels are joined with one space and compared with the expected
                         ' title followed by the application's version.
                         shown = about.lb_title.Text & " " & about.lb_version.Text
                         about.OKButton.PerformClick()
                     End Sub)
        Assert.Equal("Lift sizing tool Version " & MyProject.Application.Info.Version.ToString, shown)
    End Sub

    <Fact>
    Public Sub Options_French_recaptions_every_window_and_is_used_at_the_next_start()
        Dim main As Main_window = Ui.Main()
        Dim sizing As Sizing_form = Ui.Open(Of Sizing_form)(main.SizingToolStripMenuItem)
        ' Finally sets the Language setting, the thread UI culture and the captions back to
        ' English, because the setting outlives this test.
        Try
            Ui.Answering(Sub() main.OptionsToolStripMenuItem.PerformClick(),
                         Sub(f)
                             Dim opt As Opt_Form = CType(f, Opt_Form)
                             ' Index 1 of the culture list is stored as "fr".
                             opt.cb_culture.SelectedIndex = 1
                             opt.OK_Button.PerformClick()
                         End Sub)
            Assert.Equal("fr", MySettings.Default.Language)
            ' Both the main menu and the already open sizing window are recaptioned.
            Assert.Equal("&Fichier", main.FileMenu.Text)
            Assert.Equal("Données d'entrée", sizing.Inputs_group.Text)

            ' The thread culture is set back to English before a second main window starts, so the
            ' French captions it shows can only come from the stored Language setting.
            Thread.CurrentThread.CurrentUICulture = New CultureInfo("en")
            Dim restarted As New Main_window
            restarted.Show()
            Application.DoEvents()
            Assert.Equal("&Fichier", restarted.FileMenu.Text)
            restarted.Close()
        Finally
            MySettings.Default.Language = "en"
            Thread.CurrentThread.CurrentUICulture = New CultureInfo("en")
            main.Adapt_UI()
        End Try
    End Sub

    <Fact>
    Public Sub Options_password_is_kept_encrypted_and_a_wrong_one_leaves_the_gated_items_off()
        Dim main As Main_window = Ui.Main()
        Dim typed As String = Nothing
        Ui.Answering(Sub() main.OptionsToolStripMenuItem.PerformClick(),
                     Sub(f)
                         Dim opt As Opt_Form = CType(f, Opt_Form)
                         opt.t_pass.Text = "1234-5678"
                         opt.t_floor.Text = "12"
                         opt.OK_Button.PerformClick()
                     End Sub)
        ' The stored password differs from the typed text, yet the next opening of the dialog
        ' shows the typed text again.
        Assert.NotEqual("1234-5678", MySettings.Default.Password)
        Assert.Equal(12D, MySettings.Default.Floor_time)
        ' The floor time is put back by hand after its check.
        MySettings.Default.Floor_time = 10D
        Ui.Answering(Sub() main.OptionsToolStripMenuItem.PerformClick(),
                     Sub(f)
                         Dim opt As Opt_Form = CType(f, Opt_Form)
                         typed = opt.t_pass.Text
                         opt.Cancel_Button.PerformClick()
                     End Sub)
        Assert.Equal("1234-5678", typed)
        ' 1234-5678 enables none of the gated items.
        Assert.False(main.SaveToolStripMenuItem.Enabled Or main.SaveAsToolStripMenuItem.Enabled)
        Assert.False(main.UPSWindowToolStripMenuItem.Enabled Or main.BattWindowToolStripMenuItem.Enabled Or main.VDI4707WindowToolStripMenuItem.Enabled)
        ' The password setting is emptied so that later tests start without it.
        MySettings.Default.Password = ""
    End Sub

    <Fact>
    Public Sub Options_UPS_and_Batteries_tabs_show_with_their_permission_and_OK_checks_the_password_first()
        Dim main As Main_window = Ui.Main()
        Dim tabs As Integer
        Ui.Answering(Sub() main.OptionsToolStripMenuItem.PerformClick(),
                     Sub(f)
                         Dim opt As Opt_Form = CType(f, Opt_Form)
                         ' The tab count without permissions is the baseline, and the two
                         ' permissions add two tabs.
                         tabs = opt.TabControl1.TabPages.Count
                         opt.Cancel_Button.PerformClick()
                     End Sub)
        main.permissions.is_UPS = True
        main.permissions.is_Batt = True
        ' The margin is set beforehand so that the Batteries tab can be seen showing 1.3.
        MySettings.Default.margin = 1.3D
        Ui.Answering(Sub() main.OptionsToolStripMenuItem.PerformClick(),
                     Sub(f)
                         Dim opt As Opt_Form = CType(f, Opt_Form)
                         Assert.Equal(tabs + 2, opt.TabControl1.TabPages.Count)
                         Assert.Equal(400D, Decimal.Parse(opt.t_UPS_Volt.Text))
                         Assert.Equal(1.3D, Decimal.Parse(opt.t_marg.Text))
                         opt.t_UPS_Volt.Text = "380"
                         opt.OK_Button.PerformClick()
                     End Sub)
        ' OK sets the permissions again from the password, which is no licence key here, so the
        ' value typed in the UPS tab is not stored.
        Assert.False(main.permissions.is_UPS)
        Assert.Equal(0D, MySettings.Default.UPS_volt)
    End Sub

    <Fact>
    Public Sub Aux_database_edits_motors_and_rope_and_sheave_families_and_OK_writes_the_file()
        Dim main As Main_window = Ui.Main()
        ' ext_db.xml next to the program is read and its text kept. Finally writes the text back
        ' and rebuilds main.ext_db from it, so later tests see the file's data again.
        Dim file_path As String = Path.Combine(Application.StartupPath, "ext_db.xml")
        Dim shipped As String = File.ReadAllText(file_path)
        Try
            ' Cancel hands nothing on: a new family and an edited diameter stay in the dialog.
            Dim compact_weight As Decimal = main.ext_db.rope_lst.Find(Function(r) r.name = "Compact").d_lst(0).weight
            Ui.Answering(Sub() main.ToolStripMenuItem1.PerformClick(),
                         Sub(f)
                             Dim aux As Aux_data_form = CType(f, Aux_data_form)
                             aux.TabControl1.SelectedTab = aux.Rope_tab
                             aux.t_add.Text = "Cancelled ropes"
                             Ui.Press(aux.bt_add)
                             aux.cb_group_sel.SelectedItem = "Compact"
                             ' Column 1 of the rope grid is the weight and column 0 the diameter,
                             ' as the check of weight(9) after the restart shows.
                             Edit(aux.dg_ropes, 1, "9.9")
                             aux.TabControl1.SelectedTab = aux.Sheave_tab
                             aux.cb_sh_group_sel.SelectedItem = "Gearless"
                             ' This edits column 0 of row 2 of the Gearless grid. The Gearless
                             ' diameters after the restart are still 240, 320 and 400, so this
                             ' cancelled value never reached the file.
                             Edit(aux.dg_sheaves, 0, "444", 2)
                             Ui.Press(aux.Cancel_Button)
                         End Sub)
            Assert.DoesNotContain(main.ext_db.rope_lst, Function(r) r.name = "Cancelled ropes")
            Assert.Equal(compact_weight, main.ext_db.rope_lst.Find(Function(r) r.name = "Compact").d_lst(0).weight)

            Ui.Answering(Sub() main.ToolStripMenuItem1.PerformClick(),
                         Sub(f)
                             Dim aux As Aux_data_form = CType(f, Aux_data_form)
                             ' The motor grid has one row per motor in the database.
                             Assert.Equal(main.ext_db.motor_lst.Count, aux.DG_motors.RowCount)
                             Assert.DoesNotContain("Cancelled ropes", aux.cb_group_sel.Items.Cast(Of String)())
                             ' Nor do the grids show what the cancelled opening left in them.
                             Assert.DoesNotContain(aux.dg_ropes.Rows.Cast(Of DataGridViewRow)(), Function(r) Convert.ToString(r.Cells(1).Value) = "9.9")
                             Assert.DoesNotContain(aux.dg_sheaves.Rows.Cast(Of DataGridViewRow)(), Function(r) Convert.ToString(r.Cells(0).Value) = "444")
                             aux.TabControl1.SelectedTab = aux.Motor_Tab
                             aux.ActiveControl = aux.t_brand
                             aux.t_brand.Text = "Test brand"
                             aux.t_type.Text = "T-1"
                             aux.Op_IM.Checked = True
                             aux.t_Motor_Cap.Text = "5.5"
                             aux.t_Motor_Volt.Text = "400"
                             aux.t_Motor_Amp.Text = "12"
                             aux.t_Motor_Cos_phi.Text = "0.8"
                             aux.t_Motor_inertia.Text = "0.04"
                             aux.t_Motor_Eff.Text = "0.85"
                             aux.t_Motor_speed.Text = "1450"
                             Ui.Press(aux.bt_motor_save)

                             aux.TabControl1.SelectedTab = aux.Rope_tab
                             aux.t_add.Text = "Test ropes"
                             Ui.Press(aux.bt_add)
                             aux.cb_group_sel.SelectedItem = "Test ropes"
                             Edit(aux.dg_ropes, 0, "9")
                             Edit(aux.dg_ropes, 1, "0.3")
                             ' A name that no family has deletes none.
                             Dim families As Integer = aux.cb_group_sel.Items.Count
                             ' A family name that matches none gives a last message starting with
                             ' "Error 605", and the family count stays the same.
                             aux.cb_group_sel.Text = "No such ropes"
                             Assert.StartsWith("Error 605", Ui.Answering(Sub() Ui.Press(aux.bt_delete), reply:=DialogResult.OK).Last())
                             Assert.Equal(families, aux.cb_group_sel.Items.Count)
                             aux.cb_group_sel.SelectedItem = "Compact"
                             ' Deleting the selected Compact family is confirmed with OK, and
                             ' after the restart no Compact family is left.
                             Ui.Answering(Sub() Ui.Press(aux.bt_delete), reply:=DialogResult.OK)

                             aux.TabControl1.SelectedTab = aux.Sheave_tab
                             aux.t_sh_add.Text = "Test sheaves"
                             Ui.Press(aux.bt_sh_add)
                             families = aux.cb_sh_group_sel.Items.Count
                             ' An empty sheave family name gives "Error 612" and deletes nothing.
                             aux.cb_sh_group_sel.Text = ""
                             Assert.StartsWith("Error 612", Ui.Answering(Sub() Ui.Press(aux.bt_sh_delete), reply:=DialogResult.OK).Last())
                             Assert.Equal(families, aux.cb_sh_group_sel.Items.Count)
                             aux.cb_sh_group_sel.SelectedItem = "Gearless"
                             ' Column 1 of the first Gearless row becomes 0.25, which is read back
                             ' as the inertia for diameter 240.
                             Edit(aux.dg_sheaves, 1, "0.25")
                             ' The new-motor boxes stay as Add left them, empty.
                             Ui.Press(aux.OK_Button)
                             Assert.Equal(DialogResult.OK, aux.DialogResult)
                         End Sub)

            ' A new main window loads the database from the file again, so the checks below see
            ' only what OK wrote there.
            Dim restarted As New Main_window
            restarted.Show()
            Application.DoEvents()
            Dim db As aux_data = restarted.ext_db
            restarted.Close()
            Assert.Contains(db.motor_lst, Function(m) m.Motor_model = "T-1" And m.IM And m.Motor_Speed = 1450)
            Assert.Equal(0.3D, db.rope_lst.Find(Function(r) r.name = "Test ropes").weight(9))
            Assert.DoesNotContain(db.rope_lst, Function(r) r.name = "Compact")
            Assert.Contains(db.sheave_lst, Function(s) s.name = "Test sheaves")
            Dim gearless As sheave_fam = db.sheave_lst.Find(Function(s) s.name = "Gearless")
            Assert.Equal({240D, 320D, 400D}, gearless.d_lst.Select(Function(d) d.diam))
            Assert.Equal(0.25D, gearless.inertia(240))
            ' The batteries, which the dialog does not show, are written back as they were read.
            Assert.NotEmpty(db.batt_lst)
        Finally
            File.WriteAllText(file_path, shipped)
            ' XmlSerializer rebuilds main.ext_db from the kept text, so the in-memory database
            ' matches the restored file.
            main.ext_db = CType(New Xml.Serialization.XmlSerializer(GetType(aux_data)).Deserialize(New StringReader(shipped)), aux_data)
        End Try
    End Sub

    ''' <summary>
    ''' Types a value into a cell of the grid, in its first row unless another is given, as a user does.
    ''' </summary>
    Private Shared Sub Edit(ByVal grid As DataGridView, ByVal column As Integer, ByVal value As String, Optional ByVal row As Integer = 0)
        ' Setting CurrentCell selects the cell, and BeginEdit(True) opens its editing control with
        ' the text selected, so the new Text replaces it. EndEdit then commits the value to the
        ' cell as a user's edit would.
        grid.CurrentCell = grid.Rows(row).Cells(column)
        grid.BeginEdit(True)
        grid.EditingControl.Text = value
        grid.EndEdit()
    End Sub

    <Fact>
    Public Sub Data_picker_hands_back_the_chosen_motor_rope_family_or_sheave()
        Ui.Main()
        ' The constructor argument chooses what the picker lists: 1 for motors, 2 for rope
        ' families and 3 for sheaves. Each choice is read from its own chosen_ field.
        Dim motors As New data_sel_form(1)
        Ui.Answering(Sub() motors.ShowDialog(), Ui.Picking("Motor Co", "PM 45-120"))
        Assert.Equal(120D, motors.chosen_motor.Motor_Speed)

        Dim ropes As New data_sel_form(2)
        Ui.Answering(Sub() ropes.ShowDialog(), Ui.Picking("Compact"))
        ' Compact has three diameters, the same three that fill the Energy window's diameter list.
        Assert.Equal(3, ropes.chosen_rope.Number_Data)

        Dim sheaves As New data_sel_form(3)
        Ui.Answering(Sub() sheaves.ShowDialog(), Ui.Picking("Geared"))
        Assert.Equal("Geared", sheaves.sheave_name)
        ' The Geared family gives 450 here, the same diameter the Energy window's sheave button
        ' fills in.
        Assert.Equal(450D, sheaves.chosen_sheave.diam)
    End Sub

End Class
