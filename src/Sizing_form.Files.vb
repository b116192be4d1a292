Imports System.IO
Imports System.Security.Cryptography
Imports System.Xml.Serialization

Partial Public Class Sizing_form
    Inherits System.Windows.Forms.Form

#Region "Save & Load"

#Region "Load"

    ''' <summary>
    ''' Copies every field of internal_data into the form's controls, one way only: nothing is read
    ''' back except Data_Ver, which is pushed into Main_window.int_data. show_res defaults to True,
    ''' so when load_form calls this with no argument the results are never cleared here.
    ''' </summary>
    Sub load_data(Optional ByVal show_res As Boolean = True)
        ' loads existing project data
        Try
            With internal_data

                ' General data
                Main_window.int_data.Data_Version = .Data_Ver
                t_project.Text = .Project
                t_customer.Text = .Customer
                t_date.Text = .Project_Date
                t_comments.Text = .Comments
                ' The "f2" format always shows two decimals in the current culture, so a speed of
                ' 1.6 appears as "1.60" and 0.004 would appear as "0.00".
                t_Lift_Speed.Text = .Lift_speed.ToString("f2")
                t_Lift_acc.Text = .Lift_Acc.ToString("f2")
                t_Shaft_height.Text = .Shaft_height.ToString("f2")
                t_Shaft_eff.Text = .Shaft_eff.ToString("f2")
                ' Integer fields are shown with plain ToString, so they have no decimal part.
                cb_roping.Text = .roping.ToString
                t_Car_Cap.Text = .Car_capacity.ToString("f2")
                t_Car_weight.Text = .Car_weight.ToString("f2")
                t_weight_comp.Text = .Weight_Compensation.ToString("f2")
                t_Number_ropes.Text = .Ropes_number.ToString
                t_Ropes_comp.Text = .Ropes_comp.ToString("f2")
                ' The diameter uses plain ToString, not "f2", so it keeps the digits the Decimal
                ' holds.
                cb_Diam_ropes.Text = .Ropes_Diam.ToString
                Op_IM.Checked = .IM

                ' Motor & gear data
                t_Motor_Cap.Text = .Motor_capacity.ToString("f2")
                t_Motor_Volt.Text = .Motor_voltage.ToString("f2")
                t_Motor_Amp.Text = .Motor_current.ToString("f2")
                t_Motor_Cos_phi.Text = .Motor_cos_phi.ToString("f2")
                ' No "f2" here: a small inertia such as 0.004 keeps its digits instead of rounding
                ' to "0.00".
                t_Motor_inertia.Text = .Motor_inertia.ToString()
                t_Motor_Eff.Text = .Motor_eff.ToString("f2")
                t_Motor_speed.Text = .Motor_Speed.ToString("f2")
                check_gearless.Checked = .Gearless
                t_gear_inertia.Text = .Gear_inertia.ToString("f2")
                t_Gear_eff.Text = .Gear_eff.ToString("F2")
                ' Both gear figures use plain ToString, so the full precision of the ratio stays
                ' visible.
                t_Gear_motor.Text = .Gear_motor.ToString
                t_gear_car.Text = .Gear_car.ToString
                t_Sheave_diam.Text = .Sheave_diam.ToString("f2")
                t_Sheave_inertia.Text = .Sheave_inertia.ToString("f2")

                ' Inverter data and results
                cb_series.SelectedItem = .Inv_series
                cb_supply.SelectedItem = .Inv_supply
                cb_rating.SelectedItem = .Inv_rating
                cb_Encoder.SelectedItem = .Encoder
                t_trips.Text = .Trips_hour.ToString
                ' The Boolean is turned into the combo texts "Yes" and "No".
                If .High_Traff = True Then
                    cb_high.Text = "Yes"
                Else
                    cb_high.Text = "No"
                End If
                ' This text is checked again at the end of the method to decide whether results
                ' are cleared.
                t_calc_inv.Text = .Inv_Calc
                t_min_res.Text = .Inv_Min_Res.ToString("f2")
                t_inv_rated.Text = .Inv_current.ToString("f2")
                t_inv_overload.Text = .Inv_Over_current.ToString("f2")
                t_inv_limit.Text = .Inv_lim.ToString("f2")
                t_inv_overload_limit.Text = .Inv_Over_limit.ToString("f2")
                ' A stored -999 is shown as a dash instead of a number. The same rule applies to
                ' the stock power and to the alternative inverter's stock values.
                If .Stock_ohm <> -999 Then
                    t_res_stock.Text = .Stock_ohm.ToString("f2")
                Else
                    t_res_stock.Text = "-"
                End If
                If .Stock_power <> -999 Then
                    t_res_power.Text = .Stock_power.ToString("f2")
                Else
                    t_res_power.Text = "-"
                End If
                t_Encoder_card.Text = .Encoder_card

                ' ADDITIONAL DATA
                Add_Res_group.Visible = .Additional_visible
                t_Acc_time.Text = .Acc_Car_time.ToString("f2")
                t_Cycle_time.Text = .Cycle_time.ToString("f2")
                t_rope_weight_nc.Text = .Rope_Weight_nc.ToString("f2")
                t_rope_weight.Text = .Rope_Weight.ToString("f2")
                t_counter.Text = .Counter_Weight.ToString("f2")
                t_calc_speed.Text = .Calc_Motor_speed.ToString("f2")
                t_torque_dr.Text = .Inst_Load_torque_dr.ToString("f2")
                t_acc_torque.Text = .Inst_Acc_torque.ToString("f2")
                t_torque_br.Text = .Inst_Load_torque_br.ToString("f2")
                t_dec_torque.Text = .Inst_Dec_torque.ToString("f2")
                t_RMS_torque.Text = .Inst_RMS_torque.ToString("f2")
                t_Shaft_load.Text = .Shaft_load.ToString("f2")
                t_max_torque.Text = .Inst_Max_torque.ToString("f2")
                t_total_inertia.Text = .Total_Inertia.ToString("f2")
                t_mech_power.Text = .Motor_Power.ToString("f2")
                t_RMS_mech_power.Text = .Motor_RMS_power.ToString("f2")
                t_motor_torque.Text = .Motor_Rated_torque.ToString("f2")
                t_motor_limit.Text = .Motor_limit.ToString("f2")
                t_motor_load_limit.Text = .Motor_load_limit.ToString("f2")
                t_inv_current_needed.Text = .Inv_curr_needed.ToString("f2")
                t_inv_overload_needed.Text = .Inv_over_needed.ToString("f2")
                t_RMS_current.Text = .Inv_RMS_current.ToString("f2")
                t_res_peak_power.Text = .Br_Pow_peak.ToString("f2")
                t_res_RMS_power.Text = .Br_Pow_RMS.ToString("f2")
                t_max_res.Text = .Max_Res_value.ToString("f2")

                ' ALTERNATIVE INVERTER DATA
                If .Alt_visible = True Then
                    ' The alternative inverter fields are written only when Alt_visible is True.
                    ' Otherwise those controls keep whatever text they already had.
                    cb_alt_inv.Text = .Alt_inv
                    t_min_res_alt.Text = .Alt_Min_Res.ToString("f2")
                    t_inv_current_alt.Text = .Alt_current.ToString("f2")
                    t_inv_overload_alt.Text = .Alt_Over_current.ToString("f2")
                    t_inv_limit_alt.Text = .Alt_Limit.ToString("f2")
                    t_inv_over_alt.Text = .Alt_Over_limit.ToString("f2")
                    If .Alt_Stock_ohm <> -999 Then
                        t_res_stock_alt.Text = .Alt_Stock_ohm.ToString("f2")
                    Else
                        t_res_stock_alt.Text = "-"
                    End If
                    If .Alt_Stock_power <> -999 Then
                        t_power_stock_alt.Text = .Alt_Stock_power.ToString("f2")
                    Else
                        t_power_stock_alt.Text = "-"
                    End If

                End If


                ' Results are cleared only when no inverter was calculated and the caller passed
                ' show_res = False.
                If t_calc_inv.Text = "" And show_res = False Then
                    DeleteResults()
                End If

            End With

        Catch ex As Exception
            ' An exception stops the copying partway, and controls set before the failure keep
            ' their new values.
            MessageBox.Show("Error 205: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' dialog True always asks for a file name (Save As). dialog False asks only when no path is
    ''' known yet, and otherwise overwrites path. Both branches call store_data first, then write
    ''' internal_data as XML through a DES encrypting stream.
    ''' </summary>
    Sub save(ByVal dialog As Boolean)
        ' saves the current file; asks whether to overwrite it, or to store with a different path.
        Try
            ' Given the Or, the second part reduces to path = "", so the first save of an unnamed
            ' project also opens the dialog.
            If dialog = True Or (dialog = False And path = "") Then
                ' open a SaveFileDialog and store
                Dim i As Integer
                Dim DialogBox As New SaveFileDialog()
                ' An empty setting falls back to the user's Documents folder.
                If My.Settings.Folder_path = "" Then
                    DialogBox.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                Else
                    DialogBox.InitialDirectory = My.Settings.Folder_path
                End If
                DialogBox.Filter = "Sizing files (*.sizing)|*.sizing"
                ' If the dialog is cancelled, nothing is written and path, saved and the title are
                ' left unchanged.
                If DialogBox.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    ' store data to file
                    Dim FILE_NAME As String
                    FILE_NAME = DialogBox.FileName
                    ' scrive su file
                    store_data()
                    Dim x As New XmlSerializer(GetType(Sizing_Data))
                    ' FileMode.Create truncates an existing file of the same name.
                    Dim TextFileStream As New FileStream(FILE_NAME, FileMode.Create, FileAccess.Write)
                    ' Key and IV must be the same as the ones load_form uses, or the file cannot
                    ' be read back.
                    Dim des As ICryptoTransform = (New DESCryptoServiceProvider() With {
                        .Key = byteKey,
                        .IV = byteIV
                    }).CreateEncryptor
                    Dim cs As New CryptoStream(TextFileStream, des, CryptoStreamMode.Write)
                    x.Serialize(cs, internal_data)
                    TextFileStream.Flush()
                    ' FlushFinalBlock writes the last padded block. Closing the file without it
                    ' would leave the ciphertext short, and deserializing it in load_form would
                    ' fail.
                    cs.FlushFinalBlock()
                    TextFileStream.Close()

                    ' InStr is 1-based. For a title "Sizing - a.sizing", i is 8, Left keeps
                    ' "Sizing -", and the new name is appended after a space. Only the first
                    ' hyphen counts.
                    i = InStr(Me.Text, "-")
                    If i <> 0 Then
                        Me.Text = Strings.Left(Me.Text, i) & " " & DialogBox.FileName
                    Else
                        Me.Text = Me.Text & " - " & DialogBox.FileName
                    End If

                    ' Remembering the path lets a later save(False) write silently to the same
                    ' file.
                    path = DialogBox.FileName
                    saved = True

                    Dim fileReader As System.IO.FileInfo
                    fileReader = My.Computer.FileSystem.GetFileInfo(DialogBox.FileName)
                    ' The chosen folder becomes the starting folder for the next dialog.
                    My.Settings.Folder_path = fileReader.DirectoryName

                End If

            Else
                ' store data to file
                Dim FILE_NAME As String
                ' This branch is reached only with dialog False and a known path. The title and
                ' the stored folder are not touched.
                FILE_NAME = path
                ' scrive su file
                store_data()
                Dim x As New XmlSerializer(GetType(Sizing_Data))
                Dim TextFileStream As New FileStream(FILE_NAME, FileMode.Create, FileAccess.Write)
                Dim des As ICryptoTransform = (New DESCryptoServiceProvider() With {
                    .Key = byteKey,
                    .IV = byteIV
                }).CreateEncryptor
                Dim cs As New CryptoStream(TextFileStream, des, CryptoStreamMode.Write)
                x.Serialize(cs, internal_data)
                TextFileStream.Flush()
                cs.FlushFinalBlock()
                TextFileStream.Close()
                saved = True

            End If
        Catch ex As Exception
            ' A failure before saved = True leaves the saved flag as it was.
            MessageBox.Show("Error 206: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Decrypts and deserializes the file into a new Sizing_Data that replaces internal_data, then
    ''' updates the title and path and fills the controls through load_data. If reading fails, the
    ''' assignment never happens, so internal_data, the title and path keep their old values.
    ''' </summary>
    Sub load_form(ByVal load_path As String)
        ' Loads file
        Try
            Dim x As New XmlSerializer(GetType(Sizing_Data))
            ' Using closes the file stream even when deserialization throws.
            Using TextFileStream As New System.IO.FileStream(load_path, FileMode.Open, FileAccess.Read)
                Dim des As ICryptoTransform = (New DESCryptoServiceProvider() With {
                    .Key = byteKey,
                    .IV = byteIV
                }).CreateDecryptor
                Dim cs As New CryptoStream(TextFileStream, des, CryptoStreamMode.Read)
                ' A file not written by save with the same key fails here and is reported as Error
                ' 207.
                internal_data = CType(x.Deserialize(cs), Sizing_Data)
            End Using

            Dim i As Integer
            i = InStr(Me.Text, "-")
            If i <> 0 Then
                Me.Text = Strings.Left(Me.Text, i) & " " & load_path
            Else
                Me.Text = Me.Text & " - " & load_path
            End If

            path = load_path
            ' loading_data is raised only while load_data runs. load_data catches its own
            ' exceptions, so the flag is always lowered again.
            loading_data = True
            load_data()
            ' saved is set after load_data, so the freshly loaded project counts as saved whatever
            ' the control updates did.
            saved = True
            loading_data = False
        Catch ex As Exception
            MessageBox.Show("Error 207: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#End Region


    ''' <summary>
    ''' Sets up the form once when it loads. Permissions decide which groups and rating controls are
    ''' shown, and the series combo is filled from Main_window.int_data. The decimal separator and
    ''' UI are adapted, group captions are recorded, and a rope family and its diameters are chosen.
    ''' loaded and saved become True only if every step succeeds.
    ''' </summary>
    Private Sub Sizing_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' when the form is loaded - THE FIRST ONE
        Try
            ' visibility of Alternative inverter group
            Alternative_group.Visible = Main_window.permissions.is_Alternative

            ' visibility of rating inverter choice
            If Main_window.permissions.is_Ratings = True Then
                ' add rating box
                cb_rating.Enabled = True
                ' The rating label and combo are shown or hidden together with the permission.
                cb_rating.Visible = True
                lb_rating.Visible = True
            Else
                cb_rating.Visible = False
                cb_rating.Enabled = False
                lb_rating.Visible = False
            End If

            ' inverter series list
            cb_series.Items.Clear()
            ' Series are added in the order of series_lst.
            For Each elem As String In Main_window.int_data.series_lst
                cb_series.Items.Add(elem)
            Next

            ' change decimal point if necessary
            If Main_window.decimal_point <> "." Then
                ' change_decimal runs only when the application's decimal separator is not ".".
                change_decimal()
            End If

            ' adapts ui to recent data/events
            Adapt_UI()
            ' Seven group captions are stored in this order.
            With group_lst
                .Add(project_group.Text)
                .Add(Lift_Char_group.Text)
                .Add(weight_group.Text)
                .Add(Motor_group.Text)
                .Add(Gear_group.Text)
                .Add(Traffic_group.Text)
                .Add(Inverter_Group.Text)
            End With

            ' add ropes base
            If internal_data.ext_ropes.name = "" Then
                ' no ropes has been selected yet: standard
                For Each item As rope_fam In Main_window.ext_db.rope_lst
                    ' The loop does not stop at a match, so the last family named "Standard" wins.
                    ' With none, the name stays empty.
                    If item.name = "Standard" Then
                        internal_data.ext_ropes = item
                    End If
                Next
            End If

            ' add ropes diameters
            cb_Diam_ropes.Text = ""
            cb_Diam_ropes.Items.Clear()
            ' With an empty d_lst, the Items(0) read below throws, Error 208 is shown, and loaded
            ' and saved stay unset.
            For Each diam As rope_fam.diam_data In internal_data.ext_ropes.d_lst
                cb_Diam_ropes.Items.Add(diam.diam)
            Next
            ' add first diameter
            cb_Diam_ropes.Text = cb_Diam_ropes.Items(0)

            ' These are reached only when no earlier step threw.
            loaded = True
            saved = True

        Catch ex As Exception
            ' Any failure aborts the rest of the setup, and steps already done stay applied.
            MessageBox.Show("Error 208: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
