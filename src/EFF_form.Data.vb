Imports System.IO
Imports System.Security.Cryptography
Imports System.Xml.Serialization

Partial Public Class EFF_form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These controls are declared WithEvents so that Handles clauses can bind to them; t_light is
    ''' one of the boxes filtered by Text_Keypress, while ch_AFE, cb_conv and cb_series are read and
    ''' written by store_data and load_data.
    ''' </summary>
    Public WithEvents t_light As System.Windows.Forms.TextBox
    Public WithEvents ch_AFE As System.Windows.Forms.CheckBox
    Public WithEvents cb_conv As System.Windows.Forms.ComboBox
    Public WithEvents cb_series As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Turns a text box value into a Decimal that never throws to the caller: an empty string gives
    ''' 0 silently, and unparsable text such as "abc" shows an "Error 500" box and also gives 0, so
    ''' a bad field is stored as 0 rather than stopping store_data.
    ''' </summary>
    Public Function Get_decimal(ByVal val As String) As Decimal
        Try
            If val = "" Then
                Get_decimal = 0
            Else
                ' Decimal.Parse uses the current culture, so whether "1.5" or "1,5" is accepted
                ' depends on the machine's regional settings.
                Get_decimal = Decimal.Parse(val)
            End If
        Catch ex As Exception
            MessageBox.Show("Error 500: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Get_decimal = 0
        End Try
    End Function
    ''' <summary>
    ''' Works like Get_decimal but for whole numbers: "" gives 0, and text such as "2.5" fails
    ''' Integer.Parse, shows "Error 501" and also gives 0.
    ''' </summary>
    Public Function Get_integer(ByVal val As String) As Integer
        Try
            If val = "" Then
                Get_integer = 0
            Else
                Get_integer = Integer.Parse(val)
            End If
        Catch ex As Exception
            MessageBox.Show("Error 501: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Get_integer = 0
        End Try
    End Function
    ''' <summary>
    ''' Copies every input and result control into the given energy_data, which save then
    ''' serialises. Numeric boxes go through Get_decimal or Get_integer, so empty or invalid boxes
    ''' become 0 with at most a message per field. Any other exception leaves the loop at that line:
    ''' the fields after it keep their previous values and "Error 502" is shown. A field added to
    ''' energy_data must be written both here and in load_data, or it will not round-trip.
    ''' </summary>
    Public Sub store_data(ByRef save_data As energy_data)
        Try
            ' "With" simplifies data entrance. In case of change of the structure in the future, variables should be inside "energy_data" and outside with
            ' Variables changed inside "with and "end with" must also be updated here.
            With save_data
                ' Header:
                ' Model
                .Data_ver = Main_window.int_data.Data_Version
                ' Text fields are copied as typed, with no parsing or trimming.
                .model = t_model.Text
                .Project_Date = t_date.Text
                .adress = t_address.Text
                .City = t_city.Text
                .Manufacturer = t_manufacturer.Text

                ' Lift Characteristics
                .Car_capacity = Get_decimal(t_Car_Cap.Text)
                .Weight_Compensation = Get_decimal(t_weight_comp.Text)
                .Shaft_height = Get_decimal(t_Shaft_height.Text)
                .Lift_speed = Get_decimal(t_Lift_Speed.Text)
                .Average_time = Get_decimal(t_average_trip.Text)
                .Auto_time = ch_Auto.Checked
                .Trips_day = Get_decimal(t_trips.Text)
                .Days_year = Get_decimal(t_working_days.Text)
                .Inv_series = cb_series.Text
                .Inv_used = cb_Inv.Text
                .Stby_Losses = Get_decimal(t_stby_losses.Text)
                .Full_Losses = Get_decimal(t_full_losses.Text)
                .Full_current = Get_decimal(t_full_current.Text)
                .OFF_Stby = ch_OFF.Checked
                ' Operative consumptions:
                .Light_cons = Get_decimal(t_light_op.Text)
                .Controller_cons = Get_decimal(t_controller_op.Text)
                .Doors_cons = Get_decimal(t_door_drives_op.Text)
                .Brake_cons = Get_decimal(t_brake_op.Text)
                .Active_cons = Get_decimal(t_active_op.Text)
                ' Standby Consumptions:
                .Light_cons_stby = Get_decimal(t_light.Text)
                .Controller_cons_stby = Get_decimal(t_controller.Text)
                .Doors_cons_stby = Get_decimal(t_door_drives.Text)
                .Brake_cons_stby = Get_decimal(t_brake.Text)
                .Active_cons_stby = Get_decimal(t_Active_ext.Text)

                ' Operative consumptions:
                .measured = rb_Measured.Checked
                .Lift_acc = Get_decimal(t_Lift_acc.Text)
                .Shaft_eff = Get_decimal(t_Shaft_eff.Text)
                ' The roping factor comes from the combo box text, so a value typed into the combo
                ' box is parsed as well as a listed one.
                .roping = Get_decimal(cb_roping.Text)
                .IM = Op_IM.Checked

                ' Motor Characteristics:
                .Motor_capacity = Get_decimal(t_Motor_Cap.Text)
                .Motor_voltage = Get_decimal(t_Motor_Volt.Text)
                .Motor_current = Get_decimal(t_Motor_Amp.Text)
                .Motor_cos_phi = Get_decimal(t_Motor_Cos_phi.Text)
                .Motor_inertia = Get_decimal(t_Motor_inertia.Text)
                .Motor_eff = Get_decimal(t_Motor_Eff.Text)
                .Motor_Speed = Get_decimal(t_Motor_speed.Text)

                ' Counterweight characteristics:
                .Car_weight = Get_decimal(t_Car_weight.Text)
                ' The rope count is parsed as a decimal, because the key filter allows a decimal
                ' point, and is then converted by CInt, which rounds to even: "2.5" is stored as 2
                ' and "3.5" as 4.
                .Ropes_number = CInt(Get_decimal(t_Number_ropes.Text))
                .Ropes_comp = Get_decimal(t_Ropes_comp.Text)
                .Ropes_Diam = Get_decimal(cb_Diam_ropes.Text)

                ' Gear charactyeristics:
                .Gearless = check_gearless.Checked
                .Gear_inertia = Get_decimal(t_gear_inertia.Text)
                .Gear_eff = Get_decimal(t_Gear_eff.Text)
                .Gear_motor = Get_decimal(t_Gear_motor.Text)
                .Gear_car = Get_decimal(t_gear_car.Text)
                .Sheave_diam = Get_decimal(t_Sheave_diam.Text)
                .Sheave_inertia = Get_decimal(t_Sheave_inertia.Text)

                ' Measurement Characteristics:
                .No_load = rb_no_load.Checked
                .No_load_energy = Get_decimal(t_nl_Energy.Text)
                .load_25_energy = Get_decimal(t_25_energy.Text)
                .load_50_energy = Get_decimal(t_50_energy.Text)
                .load_75_energy = Get_decimal(t_75_energy.Text)
                .meas_distance = Get_decimal(t_meas_distance.Text)

                ' Classification:
                .Usage_category = Get_integer(t_usage.Text)
                .Stby_demand = Get_decimal(t_stby_demand.Text)
                .Stby_class = t_stby_class.Text
                .Travel_demand = Get_decimal(t_travel_demand.Text)
                .Travel_class = t_travel_class.Text
                .Year_cons = Get_decimal(t_energy_year.Text)
                ' The efficiency class is taken from Eff_result, which load_data sets and passes
                ' to Draw_result, rather than from a text box.
                .Eff_class = Eff_result
                .AFE = ch_AFE.Checked


                ' Matches the selected converter name against the type of each converter in the
                ' shared list. If several match, the last one wins. If none matches, .conv keeps
                ' whatever it held before.
                For Each conv In Main_window.int_data.cnv_lst
                    If conv.type = cb_conv.SelectedItem Then
                        .conv = conv
                    End If
                Next

            End With
        Catch ex As Exception
            MessageBox.Show("Error 502: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the controls from a loaded energy_data, doing the reverse of store_data. Order
    ''' matters: setting the radio buttons and check_gearless fires their CheckedChanged handlers,
    ''' which overwrite the gear boxes with defaults and clear the results. The saved gear values
    ''' are therefore written after check_gearless, and the classification results are restored
    ''' last.
    ''' </summary>
    Public Sub load_data(ByVal data_load As energy_data)
        Try
            With data_load

                ' Copies the file's data version into the shared Main_window data, so the version
                ' is shared state, not a per-form value.
                Main_window.int_data.Data_Version = .Data_ver
                ' General
                t_model.Text = .model
                t_date.Text = .Project_Date
                t_address.Text = .adress
                t_city.Text = .City
                t_manufacturer.Text = .Manufacturer

                'Lift Charactetisctics:
                t_Car_Cap.Text = .Car_capacity.ToString("f2")
                t_weight_comp.Text = .Weight_Compensation.ToString("f2")
                t_Shaft_height.Text = .Shaft_height.ToString("f2")
                t_Lift_Speed.Text = .Lift_speed.ToString("f2")
                t_average_trip.Text = .Average_time.ToString("f2")
                ch_Auto.Checked = .Auto_time
                ' Trips and days use plain ToString, so they keep every stored digit instead of
                ' being padded or rounded to two places.
                t_trips.Text = .Trips_day.ToString
                t_working_days.Text = .Days_year.ToString
                ' The inverter combos are selected by item, so the stored strings must equal a
                ' list entry exactly to be shown.
                cb_series.SelectedItem = .Inv_series
                cb_Inv.SelectedItem = .Inv_used
                t_stby_losses.Text = .Stby_Losses.ToString("f2")
                t_full_losses.Text = .Full_Losses.ToString("f2")
                t_full_current.Text = .Full_current.ToString("f2")
                ch_OFF.Checked = .OFF_Stby

                ' Standby Consumptions:
                t_light.Text = .Light_cons_stby.ToString("f2")
                t_controller.Text = .Controller_cons_stby.ToString("f2")
                t_door_drives.Text = .Doors_cons_stby.ToString("f2")
                t_brake.Text = .Brake_cons_stby.ToString("f2")
                t_Active_ext.Text = .Active_cons_stby.ToString("f2")

                ' Operative consumptions:
                t_light_op.Text = .Light_cons.ToString("f2")
                t_controller_op.Text = .Controller_cons.ToString("f2")
                t_door_drives_op.Text = .Doors_cons.ToString("f2")
                t_brake_op.Text = .Brake_cons.ToString("f2")
                t_active_op.Text = .Active_cons.ToString("f2")

                ' Consumptions:
                If .measured Then
                    rb_Measured.Checked = True
                Else
                    rb_calculated.Checked = True
                End If
                t_Lift_acc.Text = .Lift_acc.ToString("f2")
                t_Shaft_eff.Text = .Shaft_eff.ToString("f2")
                ' The roping value is turned back into a string to find the matching list entry,
                ' so a stored 2 looks for the item "2".
                cb_roping.SelectedItem = .roping.ToString
                Op_IM.Checked = .IM

                ' Motor Characteristics:
                t_Motor_Cap.Text = .Motor_capacity.ToString("f2")
                t_Motor_Volt.Text = .Motor_voltage.ToString("f2")
                t_Motor_Amp.Text = .Motor_current.ToString("f2")
                t_Motor_Cos_phi.Text = .Motor_cos_phi.ToString("f2")
                ' Motor inertia is shown with all its digits, so a small value such as 0.0125 is
                ' not rounded to "0.01" as "f2" would do.
                t_Motor_inertia.Text = .Motor_inertia.ToString()
                t_Motor_Eff.Text = .Motor_eff.ToString("f2")
                t_Motor_speed.Text = .Motor_Speed.ToString("f2")

                ' Counterweight characteristics:
                t_Car_weight.Text = .Car_weight.ToString("f2")
                t_Number_ropes.Text = .Ropes_number.ToString
                t_Ropes_comp.Text = .Ropes_comp.ToString("f2")
                ' The rope diameter is written to the combo box text rather than selected, so a
                ' value that is not in the list is still shown.
                cb_Diam_ropes.Text = .Ropes_Diam.ToString

                ' Gear charactyeristics:
                check_gearless.Checked = .Gearless
                t_gear_inertia.Text = .Gear_inertia.ToString("f2")
                t_Gear_eff.Text = .Gear_eff.ToString("F2")
                ' Gear ratios use plain ToString, so a ratio such as 1 reads "1" and keeps its
                ' full precision.
                t_Gear_motor.Text = .Gear_motor.ToString
                t_gear_car.Text = .Gear_car.ToString
                t_Sheave_diam.Text = .Sheave_diam.ToString("f2")
                t_Sheave_inertia.Text = .Sheave_inertia.ToString("f2")

                ' Measurement Characteristics:
                rb_no_load.Checked = .No_load
                t_nl_Energy.Text = .No_load_energy.ToString("f2")
                t_25_energy.Text = .load_25_energy.ToString("f2")
                t_50_energy.Text = .load_50_energy.ToString("f2")
                t_75_energy.Text = .load_75_energy.ToString("f2")
                t_meas_distance.Text = .meas_distance.ToString("f2")

                ch_AFE.Checked = .AFE
                ' Note "conv.type" for selecting one item it's not the converter class but a string.

                cb_conv.SelectedIndex = -1
                cb_conv.SelectedItem = .conv.type

                ' Classification:
                If .Usage_category = 0 Then
                    DeleteResults()
                Else
                    t_usage.Text = .Usage_category.ToString
                    t_stby_demand.Text = .Stby_demand.ToString("f2")
                    t_stby_class.Text = .Stby_class
                    t_travel_demand.Text = .Travel_demand.ToString("f2")
                    t_travel_class.Text = .Travel_class
                    t_energy_year.Text = .Year_cons.ToString("f2")
                    Eff_result = .Eff_class
                    ' Redraws the efficiency result graphic from the restored class.
                    Draw_result(Eff_result)
                End If

            End With
        Catch ex As Exception
            MessageBox.Show("Error 503: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Encrypts and writes the form's data. When dialog is True, or no path is known yet, it asks
    ''' for a file name. Otherwise it overwrites the current path. Both branches run store_data
    ''' first, then XML-serialise internal_data through a DES CryptoStream built from byteKey and
    ''' byteIV. load_form decrypts with the same pair, so changing either one makes existing files
    ''' unreadable.
    ''' </summary>
    Public Sub save(ByVal dialog As Boolean)
        ' This routine saves the information to the hard disk
        Try

            ' The condition reduces to "dialog or path is empty", so a quick save on a file that
            ' was never saved falls back to a Save As dialog.
            If dialog Or (Not dialog And path = "") Then
                Dim myfilestream As FileStream
                Dim cryptostream As CryptoStream
                Dim save_dialog As New SaveFileDialog
                Dim des_transform As ICryptoTransform
                Dim st As String
                Dim index As Integer

                ' Preapare the Dialog:
                If My.Settings.Folder_path = "" Then
                    save_dialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                Else
                    save_dialog.InitialDirectory = My.Settings.Folder_path
                End If

                save_dialog.Filter = "Efficiency files (*.Eff)|*.Eff"

                ' Begin Serialization if the dialog is fine
                If save_dialog.ShowDialog(Me) = DialogResult.OK Then
                    st = save_dialog.FileName
                    ' Refreshes internal_data from the controls before serialising, so the file
                    ' holds what is on screen now.
                    store_data(Me.internal_data)

                    Dim mySerializer As New XmlSerializer(GetType(energy_data))
                    ' FileMode.Create truncates an existing file of the same name before the
                    ' encrypted bytes are written.
                    myfilestream = New FileStream(st, FileMode.Create, FileAccess.Write)
                    Dim myDESprovider As New System.Security.Cryptography.DESCryptoServiceProvider
                    des_transform = myDESprovider.CreateEncryptor(byteKey, byteIV)
                    cryptostream = New CryptoStream(myfilestream, des_transform, CryptoStreamMode.Write)
                    mySerializer.Serialize(cryptostream, Me.internal_data)
                    myfilestream.Flush()
                    ' FlushFinalBlock writes the last padded cipher block; it must run before the
                    ' file stream is closed, or the file ends short and cannot be decrypted.
                    cryptostream.FlushFinalBlock()
                    myfilestream.Close()

                    ' Change the path:
                    index = InStr(Me.Text, "-")
                    If index <> 0 Then
                        Me.Text = Strings.Left(Me.Text, index) & " " & save_dialog.FileName
                    Else
                        Me.Text = Me.Text & " - " & save_dialog.FileName
                    End If

                    ' Update variables:
                    path = save_dialog.FileName
                    saved = True

                    ' Update Last chosen file path.
                    Dim FI As FileInfo
                    ' Stores the chosen file's folder in the settings, which is where the next
                    ' save dialog opens.
                    FI = My.Computer.FileSystem.GetFileInfo(save_dialog.FileName)
                    My.Settings.Folder_path = FI.DirectoryName

                End If
            Else

                ' Quick save to the current path, using the same store, serialise and encrypt
                ' steps as the dialog branch. Unlike that branch, it also records an undo step.
                Dim mypath As String = path
                Dim myfilestream As FileStream
                Dim cryptostream As CryptoStream
                Dim des_transform As ICryptoTransform
                store_data(Me.internal_data)
                Dim mySerializer As New XmlSerializer(GetType(energy_data))
                myfilestream = New FileStream(mypath, FileMode.Create, FileAccess.Write)

                Dim myDESprovider As New System.Security.Cryptography.DESCryptoServiceProvider
                des_transform = myDESprovider.CreateEncryptor(byteKey, byteIV)
                cryptostream = New CryptoStream(myfilestream, des_transform, CryptoStreamMode.Write)

                mySerializer.Serialize(cryptostream, Me.internal_data)
                myfilestream.Flush()
                cryptostream.FlushFinalBlock()
                myfilestream.Close()

                saved = True
                add_undo_step()
            End If

        Catch ex As Exception
            MessageBox.Show("Error 504: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Opens an encrypted .Eff file, decrypts it with the same key and IV that save uses, and
    ''' deserialises it into energy_data. The title, path and controls are changed only after
    ''' deserialisation succeeds, so a corrupt file or a wrong key shows "Error 505" and leaves the
    ''' form as it was.
    ''' </summary>
    Public Sub load_form(ByVal load_path As String)
        ' This routine loads the information from the hard disk

        Try
            Dim deserializeData As energy_data
            Dim mySerializer As XmlSerializer
            Dim cryptostream As CryptoStream
            Dim des_transform As ICryptoTransform

            Dim index As Integer

            mySerializer = New XmlSerializer(GetType(energy_data))
            ' The Using block closes the file as soon as the object is read, before any control is
            ' touched.
            Using myfilestream As New FileStream(load_path, FileMode.Open, FileAccess.Read)
                ' The following line provides a DESCryptoServiceProvider for the program
                Dim myDESprovider As New System.Security.Cryptography.DESCryptoServiceProvider

                des_transform = myDESprovider.CreateDecryptor(byteKey, byteIV)
                cryptostream = New CryptoStream(myfilestream, des_transform, CryptoStreamMode.Read)
                deserializeData = CType(mySerializer.Deserialize(cryptostream), energy_data)
            End Using

            ' Change the path:
            index = InStr(Me.Text, "-")
            If index <> 0 Then
                Me.Text = Strings.Left(Me.Text, index) & " " & load_path
            Else
                Me.Text = Me.Text & " - " & load_path
            End If
            path = load_path ' Change path
            ' load_data fires handlers that call DeleteResults, which clears saved and adds undo
            ' steps. saved is therefore set back to True afterwards, and a final undo step records
            ' the fully loaded state.
            load_data(deserializeData) ' fills form.
            Me.internal_data = deserializeData
            saved = True
            add_undo_step()

        Catch ex As Exception
            MessageBox.Show("Error 505: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ' Event functions
    Private Sub check_gearless_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles check_gearless.CheckedChanged
        Try
            If check_gearless.Checked = True Then
                ' Recomendation.
                t_gear_inertia.Text = "0.00"
                t_Gear_eff.Text = "1.00"
                t_gear_car.Text = "1"
                t_Gear_motor.Text = "1"

                ' Invisible Inputs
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
                ' Recomendation.
                t_gear_inertia.Text = "0.2"
                t_Gear_eff.Text = "0.78"
                t_gear_car.Text = "1"
                t_Gear_motor.Text = "1"

                ' Invisible Inputs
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
            DeleteResults()
        Catch ex As Exception
            MessageBox.Show("Error 506: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Clears every result box and resets the drawing, marks the form unsaved and records an undo
    ''' step. Almost every edit calls it, including each accepted keystroke, so undo steps are added
    ''' per key. The empty usage box also makes the next save store Usage_category 0.
    ''' </summary>
    Private Sub DeleteResults()

        Try
            t_usage.Text = ""
            t_stby_demand.Text = ""
            t_stby_class.Text = ""
            t_travel_demand.Text = ""
            t_travel_class.Text = ""
            t_energy_year.Text = ""
            Draw_result("Reset")
            saved = False
            add_undo_step()

        Catch ex As Exception
            MessageBox.Show("Error 507: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Filters keystrokes in the numeric boxes: backspace, digits and a single
    ''' Main_window.decimal_point are accepted and clear the results; every other character is
    ''' dropped. For example, typing "." into "3.5" is refused because the text already contains a
    ''' point. A minus sign is also dropped, so negative values cannot be typed.
    ''' </summary>
    Private Sub Text_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_meas_distance.KeyPress, _
t_average_trip.KeyPress, t_working_days.KeyPress, _
t_brake_op.KeyPress, t_controller_op.KeyPress, _
t_Sheave_inertia.KeyPress, t_Gear_eff.KeyPress, _
t_Sheave_diam.KeyPress, t_gear_inertia.KeyPress, _
t_Motor_Amp.KeyPress, t_Motor_inertia.KeyPress, t_Ropes_comp.KeyPress, _
t_Number_ropes.KeyPress, t_Car_weight.KeyPress, _
t_Motor_Cos_phi.KeyPress, t_Car_Cap.KeyPress, t_trips.KeyPress, _
t_Shaft_height.KeyPress, _
t_Lift_Speed.KeyPress, t_gear_car.KeyPress, _
t_Motor_Cap.KeyPress, t_Shaft_eff.KeyPress, _
t_door_drives_op.KeyPress, t_light.KeyPress, t_controller.KeyPress, t_door_drives.KeyPress, t_brake.KeyPress, _
t_Motor_Eff.KeyPress, t_Motor_speed.KeyPress, t_Motor_Volt.KeyPress, _
t_Gear_motor.KeyPress, t_Lift_acc.KeyPress, t_nl_Energy.KeyPress, _
t_25_energy.KeyPress, t_50_energy.KeyPress, t_75_energy.KeyPress, _
t_weight_comp.KeyPress, t_light_op.KeyPress

        Try
            If e.KeyChar = Convert.ToChar(8) Then ' Allow Backspace 
                DeleteResults()
                e.Handled = False
            ElseIf e.KeyChar = Main_window.decimal_point Then ' Allows decimal point but only one.
                ' The check looks at the whole current text, so a new point is refused even when
                ' the existing one is selected and about to be replaced.
                If DirectCast(sender, TextBox).Text.IndexOf(Main_window.decimal_point) <> -1 Then ' if more than one decimal point
                    e.Handled = True
                Else
                    DeleteResults()
                End If
            ElseIf e.KeyChar < Chr(48) Or e.KeyChar > Chr(57) Then ' Allows number and blocks rest
                e.Handled = True
            Else
                DeleteResults()
            End If
        Catch ex As Exception
            MessageBox.Show("Error 508: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
    ''' <summary>
    ''' Handles both radio buttons, so one click runs it twice: once for the button being unchecked
    ''' and once for the one being checked. Each run reads rb_Measured.Checked, so both end in the
    ''' same layout. Measured mode shows the measured-energy group in place of the lift, motor,
    ''' counterweight and gear groups and locks the operative consumption boxes; calculated mode
    ''' reverses this.
    ''' </summary>
    Private Sub rb_Measured_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_Measured.CheckedChanged, rb_calculated.CheckedChanged
        Try
            If rb_Measured.Checked Then
                ' THis function decides wether to show measured or calculated data in the form:
                Measured_group.Location = New System.Drawing.Point(6, 96)
                Measured_group.Visible = True
                Lift_Char_group.Visible = False
                Motor_group.Visible = False
                weight_group.Visible = False
                Gear_group.Visible = False
                group_Energy.Height = 518
                t_light_op.Enabled = False
                t_controller_op.Enabled = False
                t_door_drives_op.Enabled = False
                t_brake_op.Enabled = False
                t_active_op.Enabled = False
            Else
                Measured_group.Visible = False
                Lift_Char_group.Visible = True
                Motor_group.Visible = True
                weight_group.Visible = True
                Gear_group.Visible = True
                group_Energy.Height = 518
                t_light_op.Enabled = True
                t_controller_op.Enabled = True
                t_door_drives_op.Enabled = True
                t_brake_op.Enabled = True
                t_active_op.Enabled = True
            End If
            DeleteResults()
        Catch ex As Exception
            MessageBox.Show("Error 509: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Puts a fresh blank bitmap the size of p_draw into the picture box and returns a Graphics
    ''' that draws on it, so each call discards the previous drawing. A zero width or height makes
    ''' the Bitmap constructor throw.
    ''' </summary>
    Private Function Get_graphics() As Drawing.Graphics
        Dim p_bmp As New Bitmap(p_draw.Width, p_draw.Height)
        p_draw.Image = p_bmp
        Get_graphics = Graphics.FromImage(p_bmp)
    End Function


End Class
