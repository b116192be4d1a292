Imports System.ComponentModel
Imports System.IO
Imports System.Security.Cryptography
Imports System.Xml.Serialization
Partial Public Class UPS_form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps the form's boxes and the shared internal_data object in step, and writes that object
    ''' to disk and reads it back. store_data parses every box into internal_data and load_data
    ''' writes it back into the boxes. save and load_form wrap these two with XML serialization
    ''' through a DES CryptoStream keyed by byteKey and byteIV. While the user types, TextChanged
    ''' handlers rebuild derived inputs directly in internal_data, KeyPress filters characters, and
    ''' Validating handlers keep focus in a box whose value is out of range. Accepted keystrokes,
    ''' inverter changes and option changes call Delete_results, which blanks the results and clears
    ''' saved; save and load_form set saved again.
    ''' </summary>
    Public Sub save(ByVal dialog As Boolean)
        Try
            ' And binds tighter than Or, so this reads dialog Or (Not dialog And path = ""). A
            ' dialog appears when one is asked for or when no file has been chosen yet; otherwise
            ' the Else branch rewrites the current path without asking.
            If dialog = True Or dialog = False And path = "" Then
                Dim point1 As Integer 'Take out "- " from text
                Dim saveFileDialog1 As New SaveFileDialog()
                'mod folder path save
                If My.Settings.Folder_path = "" Then
                    ' An empty stored folder means no save has set one yet, so the dialog opens in
                    ' My Documents.
                    saveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                Else
                    saveFileDialog1.InitialDirectory = My.Settings.Folder_path
                End If
                saveFileDialog1.Filter = "UPS Sizing files (*.UPS)|*.UPS"
                ' Cancelling the dialog skips everything below, so path, title and saved stay as
                ' they were.
                If (saveFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
                    Dim save_path As String = saveFileDialog1.FileName   'store the new path, it will be the path used for the autosave
                    ' store_data runs first so the serialized object matches the boxes, including
                    ' any result values currently shown.
                    store_data()
                    'serialize to xml file
                    Dim mySerializer As XmlSerializer = New XmlSerializer(GetType(ups_data))
                    ' FileMode.Create replaces any existing file of that name.
                    Dim myFileStream As FileStream = New FileStream(save_path, FileMode.Create, FileAccess.Write)
                    Dim myDESCryptoProviderEncrypt As New DESCryptoServiceProvider With {.Key = byteKey, .IV = byteIV}
                    Dim myEncryptor As ICryptoTransform = myDESCryptoProviderEncrypt.CreateEncryptor()
                    ' The serializer writes into the CryptoStream, which encrypts with DES under
                    ' byteKey and byteIV before the bytes reach the file; load_form must use the
                    ' same key and IV to read the file back.
                    Dim myCryptoStreamEncrypt = New CryptoStream(myFileStream, myEncryptor, CryptoStreamMode.Write)
                    mySerializer.Serialize(myCryptoStreamEncrypt, internal_data)
                    myFileStream.Flush()
                    ' FlushFinalBlock pads and encrypts the last partial block into the file
                    ' stream, and Close then writes that stream's buffer to disk; without it the
                    ' file would lack its final block.
                    myCryptoStreamEncrypt.FlushFinalBlock()
                    myFileStream.Close()
                    ' InStr is 1-based and returns 0 when the title has no hyphen. For the title
                    ' "UPS - old.UPS" it returns 5, Left keeps "UPS -", and the new title becomes
                    ' "UPS - new.UPS"; a title without a hyphen just gets " - " and the path
                    ' appended.
                    point1 = InStr(Me.Text, "-") 'Take out "- " from text
                    If point1 <> 0 Then
                        Me.Text = Microsoft.VisualBasic.Left(Me.Text, point1) + " " + saveFileDialog1.FileName
                    Else
                        Me.Text = Me.Text + " - " + saveFileDialog1.FileName
                    End If
                    ' path becomes the target of later saves made without a dialog, save(False).
                    path = saveFileDialog1.FileName
                    saved = True
                    'mod folder path save
                    Dim result As IO.FileInfo
                    result = My.Computer.FileSystem.GetFileInfo(saveFileDialog1.FileName)
                    ' Remembers the chosen directory so the next save dialog opens there.
                    My.Settings.Folder_path = result.DirectoryName
                End If
            Else
                ' Same write sequence as the dialog branch, but to the remembered path and with no
                ' change to the title or folder.
                Dim save_path As String = path   'store the new path, it will be the path used for the autosave
                store_data()
                'serialize to xml file
                Dim mySerializer As XmlSerializer = New XmlSerializer(GetType(ups_data))
                Dim myFileStream As FileStream = New FileStream(save_path, FileMode.Create, FileAccess.Write)
                Dim myDESCryptoProviderEncrypt As New DESCryptoServiceProvider With {.Key = byteKey, .IV = byteIV}
                Dim myEncryptor As ICryptoTransform = myDESCryptoProviderEncrypt.CreateEncryptor()
                Dim myCryptoStreamEncrypt = New CryptoStream(myFileStream, myEncryptor, CryptoStreamMode.Write)
                mySerializer.Serialize(myCryptoStreamEncrypt, internal_data)
                myFileStream.Flush()
                myCryptoStreamEncrypt.FlushFinalBlock()
                myFileStream.Close()
                saved = True
            End If

        Catch ex As Exception
            ' Errors from the dialog, the file or the serializer end here, and saved keeps its old
            ' value.
            MessageBox.Show("Error 301: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Blanks every result box and marks the project unsaved, so results are not left next to
    ''' edited inputs; called from keystrokes, inverter selection and the option check boxes.
    ''' </summary>
    Private Sub Delete_results()
        Try
            t_Hoisting_curr.Text = ""
            t_hoisting_W.Text = ""
            t_Mec_power.Text = ""
            t_Gear_losses.Text = ""
            t_Motor_losses.Text = ""
            t_inv_losses.Text = ""
            t_DC_React.Text = ""
            t_internal_L.Text = ""
            t_Drive_Active.Text = ""
            t_Min_power.Text = ""
            t_Uk.Text = ""
            t_Crest.Text = ""
            t_total_power.Text = ""
            t_UPS_total.Text = ""
            saved = False
        Catch ex As Exception
            MessageBox.Show("Error 302: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Turns box text into a Decimal: empty text gives 0, the literal "ERROR" gives -1, and
    ''' anything else goes through Decimal.Parse with the current culture, which matches the "f2"
    ''' text that load_data writes. Unparsable text shows error 303 and returns 0, so callers cannot
    ''' tell it apart from an empty box.
    ''' </summary>
    Public Function Get_decimal(ByVal val As String) As Decimal
        Try
            If val = "" Then
                Get_decimal = 0
            ElseIf val = "ERROR" Then
                Get_decimal = -1
            Else
                Get_decimal = Decimal.Parse(val)
            End If

        Catch ex As Exception
            MessageBox.Show("Error 303: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Get_decimal = 0
        End Try
    End Function

    ''' <summary>
    ''' Copies every box into internal_data, computed and result boxes included. The calculate
    ''' handler calls this first and then overwrites the fields it derives, so inputs come from the
    ''' boxes while derived values are refreshed.
    ''' </summary>
    Public Sub store_data()
        Try
            With internal_data
                ' The data version is taken from the main window, so each saved object carries the
                ' version current at save time.
                .Data_ver = Main_window.int_data.Data_Version
                .Project = t_project.Text
                .Customer = t_customer.Text
                .Project_Date = t_date.Text
                .Comments = t_comments.Text

                .Light_cons = Get_decimal(t_light.Text)
                .Controller_cons = Get_decimal(t_controller.Text)
                .Doors_cons = Get_decimal(t_door_drives.Text)
                .Brake_cons = Get_decimal(t_brake.Text)
                .Active_cons = Get_decimal(t_Active_ext.Text)
                .Phi_cos = Get_decimal(t_ext_cos.Text)
                ' Total_cons is read from its box rather than recomputed, so it holds whatever
                ' External_TextChanged last wrote there.
                .Total_cons = Get_decimal(t_total_ext.Text)
                .Emcy_speed = Get_decimal(t_emcy_speed.Text)
                .Load_Mass = Get_decimal(t_load_mass.Text)
                .Car_Mass = Get_decimal(t_car_mass.Text)
                .Rope_Mass = Get_decimal(t_rope_mass.Text)
                .Counter_Mass = Get_decimal(t_counter_mass.Text)
                .Load_Move = Get_decimal(t_load_move.Text)
                .Shaft_Eff = Get_decimal(t_shaft_eff.Text)
                .Gear_Eff = Get_decimal(t_gear_eff.Text)
                ' Result boxes are read too; blank ones become 0 through Get_decimal.
                .Hoisting_Power = Get_decimal(t_hoisting_W.Text)
                .Inv_series = cb_series.Text
                ' The combo boxes' text is stored, and load_data later selects the item with that
                ' exact text.
                .Inv_used = cb_Inv.Text
                .Stby_Losses = Get_decimal(t_stby_losses.Text)
                .Full_Losses = Get_decimal(t_full_losses.Text)
                .Full_current = Get_decimal(t_full_current.Text)
                .Motor_Power = Get_decimal(t_Motor_power.Text)
                .Motor_Current = Get_decimal(t_motor_current.Text)
                .Motor_Eff = Get_decimal(t_motor_eff.Text)
                .Motor_PF = Get_decimal(t_motor_PF.Text)
                .Rated_Speed = Get_decimal(t_speed.Text)
                .Floor_Distance = Get_decimal(t_floor_level.Text)
                .ON_time = Get_decimal(t_ON_time.Text)
                .Overload_Capacity = Get_decimal(t_Overload.Text)
                .Max_CF = Get_decimal(t_Max_CF.Text)
                .In_Load = ch_In_Load.Checked
                .Hoisting_Current = Get_decimal(t_Hoisting_curr.Text)
                .Mech_Power = Get_decimal(t_Mec_power.Text)
                .Gear_Loss = Get_decimal(t_Gear_losses.Text)
                .Motor_Loss = Get_decimal(t_Motor_losses.Text)
                .Inv_Loss = Get_decimal(t_inv_losses.Text)
                .DC_Reactor = ch_Reactor.Checked
                .DC_React_mH = Get_decimal(t_DC_React.Text)
                .Int_Induc = Get_decimal(t_internal_L.Text)
                .Dr_Act_Pow = Get_decimal(t_Drive_Active.Text)
                .Min_Power = Get_decimal(t_Min_power.Text)
                .Uk_perc = Get_decimal(t_Uk.Text)
                .CF_drive = Get_decimal(t_Crest.Text)
                .Dr_Total_Pow = Get_decimal(t_total_power.Text)
                .UPS_Total_Pow = Get_decimal(t_UPS_total.Text)
            End With
        Catch ex As Exception
            MessageBox.Show("Error 304: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Writes every internal_data field back into its control with two decimals. "f2" rounds, so a
    ''' later store_data reads the rounded value: 0.8567 comes back as 0.86.
    ''' </summary>
    Public Sub load_data()
        ' The boxes' TextChanged handlers write into internal_data, so the values are read from
        ' this reference while a scratch object takes those writes.
        Dim shown_data As ups_data = internal_data
        internal_data = New ups_data
        Try
            With shown_data
                'Project
                'Tab
                Main_window.int_data.Data_Version = .Data_ver
                t_project.Text = .Project
                t_customer.Text = .Customer
                t_date.Text = .Project_Date
                t_comments.Text = .Comments
                'External
                t_light.Text = .Light_cons.ToString("f2")
                t_controller.Text = .Controller_cons.ToString("f2")
                t_door_drives.Text = .Doors_cons.ToString("f2")
                t_brake.Text = .Brake_cons.ToString("f2")
                t_Active_ext.Text = .Active_cons.ToString("f2")
                t_ext_cos.Text = .Phi_cos.ToString("f2")
                t_total_ext.Text = .Total_cons.ToString("f2")
                t_emcy_speed.Text = .Emcy_speed.ToString("f2")
                'Mechanical
                t_load_mass.Text = .Load_Mass.ToString("f2")
                t_car_mass.Text = .Car_Mass.ToString("f2")
                t_rope_mass.Text = .Rope_Mass.ToString("f2")
                t_counter_mass.Text = .Counter_Mass.ToString("f2")
                t_load_move.Text = .Load_Move.ToString("f2")
                t_shaft_eff.Text = .Shaft_Eff.ToString("f2")
                t_gear_eff.Text = .Gear_Eff.ToString("f2")
                ' Setting these check boxes can raise CheckedChanged, which calls Delete_results,
                ' and setting cb_Inv can raise its SelectedIndexChanged, which refills the loss
                ' boxes and also clears results. For that reason the result boxes are written
                ' last, after these events; written earlier, they would be blanked.
                ch_In_Load.Checked = .In_Load
                ch_Reactor.Checked = .DC_Reactor
                'UPS_drive
                cb_series.SelectedItem = .Inv_series
                cb_Inv.SelectedItem = .Inv_used
                t_hoisting_W.Text = .Hoisting_Power.ToString("f2")
                ' The stored losses and current overwrite whatever the inverter lookup just put
                ' into these boxes.
                t_stby_losses.Text = .Stby_Losses.ToString("f2")
                t_full_losses.Text = .Full_Losses.ToString("f2")
                t_full_current.Text = .Full_current.ToString("f2")
                t_Motor_power.Text = .Motor_Power.ToString("f2")
                t_motor_current.Text = .Motor_Current.ToString("f2")
                t_motor_eff.Text = .Motor_Eff.ToString("f2")
                t_motor_PF.Text = .Motor_PF.ToString("f2")
                'Time_calculation
                t_speed.Text = .Rated_Speed.ToString("f2")
                t_floor_level.Text = .Floor_Distance.ToString("f2")
                t_ON_time.Text = .ON_time.ToString("f2")
                t_Overload.Text = .Overload_Capacity.ToString("f2")
                t_Max_CF.Text = .Max_CF.ToString("f2")
                'Results
                t_Hoisting_curr.Text = .Hoisting_Current.ToString("f2")
                t_Mec_power.Text = .Mech_Power.ToString("f2")
                t_Gear_losses.Text = .Gear_Loss.ToString("f2")
                t_Motor_losses.Text = .Motor_Loss.ToString("f2")
                t_inv_losses.Text = .Inv_Loss.ToString("f2")
                t_DC_React.Text = .DC_React_mH.ToString("f2")
                t_internal_L.Text = .Int_Induc.ToString("f2")
                t_Drive_Active.Text = .Dr_Act_Pow.ToString("f2")
                t_Min_power.Text = .Min_Power.ToString("f2")
                t_Uk.Text = .Uk_perc.ToString("f2")
                t_Crest.Text = .CF_drive.ToString("f2")
                t_total_power.Text = .Dr_Total_Pow.ToString("f2")
                t_UPS_total.Text = .UPS_Total_Pow.ToString("f2")
            End With
        Catch ex As Exception
            MessageBox.Show("Error 305: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Finally
            ' Finally restores the loaded object even after an error, dropping whatever the
            ' handlers wrote into the scratch object.
            internal_data = shown_data
        End Try
    End Sub

    ''' <summary>
    ''' Reads a .UPS file written by save. The file stream is decrypted with the same DES key and IV
    ''' and deserialized into internal_data, and then the title, path and boxes follow.
    ''' </summary>
    Public Sub load_form(ByVal load_path As String)
        Try
            Dim mySerializer As XmlSerializer = New XmlSerializer(GetType(ups_data))
            Using myFileStream As FileStream = New FileStream(load_path, FileMode.Open, FileAccess.Read)
                Dim myDESCryptoProviderDecypt As New DESCryptoServiceProvider With {.Key = byteKey, .IV = byteIV}
                Dim myDecryptor As ICryptoTransform = myDESCryptoProviderDecypt.CreateDecryptor()
                Dim myCryptoStreamDecrypt = New CryptoStream(myFileStream, myDecryptor, CryptoStreamMode.Read)
                ' internal_data is replaced only if deserialization succeeds; an unreadable file
                ' stops here with error 306, and the previous data, title and path stay.
                internal_data = CType(mySerializer.Deserialize(myCryptoStreamDecrypt), ups_data)
            End Using
            Dim point1 As Integer
            point1 = InStr(Me.Text, "-")
            If point1 <> 0 Then
                Me.Text = Microsoft.VisualBasic.Left(Me.Text, point1) + " " + load_path
            Else
                Me.Text = Me.Text + " - " + load_path
            End If
            path = load_path
            ' load_data fires change handlers that clear saved, so saved is set only after it
            ' returns.
            load_data()
            saved = True
        Catch ex As Exception
            MessageBox.Show("Error 306: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Filters typing in the numeric input boxes: backspace, digits and one decimal separator get
    ''' through and clear the results, and every other character is swallowed through e.Handled.
    ''' </summary>
    Private Sub Text_Keypress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles t_light.KeyPress, t_controller.KeyPress, t_door_drives.KeyPress, _
        t_brake.KeyPress, t_ext_cos.KeyPress, t_load_mass.KeyPress, t_car_mass.KeyPress, t_rope_mass.KeyPress, _
        t_counter_mass.KeyPress, t_shaft_eff.KeyPress, t_gear_eff.KeyPress, _
        t_Motor_power.KeyPress, t_motor_current.KeyPress, t_motor_eff.KeyPress, t_motor_PF.KeyPress, _
        t_speed.KeyPress, t_floor_level.KeyPress, t_emcy_speed.KeyPress, _
        t_Overload.KeyPress, t_Max_CF.KeyPress

        Try
            'Check that only one decimal point is acceptable
            If e.KeyChar = Convert.ToChar(Keys.Back) Then   'Manage correctly when using "back space"
                Delete_results()
                e.Handled = False
                Exit Sub
            End If
            ' Main_window.decimal_point is the separator the form uses, so a box that already
            ' holds one rejects a second; "1.5" ignores a further ".".
            If e.KeyChar = Main_window.decimal_point Then
                If CType(sender, TextBox).Text.IndexOf(Main_window.decimal_point) <> -1 Then
                    e.Handled = True
                Else
                    Delete_results()
                End If
            Else
                ' Chars compare by code, so minus signs, letters and control keys other than
                ' backspace are dropped, and negative values cannot be typed.
                If e.KeyChar < "0"c Or e.KeyChar > "9"c Then
                    e.Handled = True
                Else
                    Delete_results()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Error 307: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

    End Sub

    Private Sub External_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles t_light.TextChanged, _
        t_controller.TextChanged, t_door_drives.TextChanged, t_brake.TextChanged, t_ext_cos.TextChanged
        Try
            With internal_data
                ' Every change rereads all five boxes, so the totals do not depend on which box
                ' raised the event.
                .Light_cons = Get_decimal(t_light.Text)
                .Controller_cons = Get_decimal(t_controller.Text)
                .Doors_cons = Get_decimal(t_door_drives.Text)
                .Brake_cons = Get_decimal(t_brake.Text)
                .Phi_cos = Get_decimal(t_ext_cos.Text)
                'Active Consumption
                .Active_cons = .Light_cons + .Controller_cons + .Doors_cons + .Brake_cons
                t_Active_ext.Text = .Active_cons.ToString("f2")
                'Total Consumption
                If .Phi_cos > 0 And .Phi_cos <= 1 Then
                    ' With Active_cons 100 + 200 + 300 + 400 = 1000 and cos φ 0.8, Total_cons is
                    ' 1250. Outside 0 < cos φ ≤ 1 the total and its box keep their previous
                    ' values, which also avoids a division by zero.
                    .Total_cons = .Active_cons / .Phi_cos
                    t_total_ext.Text = .Total_cons.ToString("f2")
                End If
            End With
        Catch ex As Exception
            MessageBox.Show("Error 308: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub t_ext_cos_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles t_ext_cos.Validated
        Error_cos.Clear()
    End Sub

    ''' <summary>
    ''' Reads Phi_cos from internal_data, which External_TextChanged keeps current, and cancels so
    ''' focus stays until 0 &lt; cos φ ≤ 1; an empty box reads 0 and is refused. Validated then
    ''' removes the error mark.
    ''' </summary>
    Private Sub t_ext_cos_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles t_ext_cos.Validating
        Try
            If internal_data.Phi_cos <= 0 Or internal_data.Phi_cos > 1 Then
                e.Cancel = True
                t_ext_cos.SelectAll()
                Error_cos.SetError(t_ext_cos, "Must be a value between 0 and 1")
            End If
        Catch ex As Exception
            MessageBox.Show("Error 309: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub Mass_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles t_load_mass.TextChanged, _
        t_car_mass.TextChanged, t_rope_mass.TextChanged, t_counter_mass.TextChanged
        Try
            With internal_data
                .Load_Mass = Get_decimal(t_load_mass.Text)
                .Car_Mass = Get_decimal(t_car_mass.Text)
                .Rope_Mass = Get_decimal(t_rope_mass.Text)
                .Counter_Mass = Get_decimal(t_counter_mass.Text)
                ' The moving load is load + car + rope − counterweight: 630 + 900 + 50 − 1200
                ' gives 380.
                .Load_Move = .Load_Mass + .Car_Mass + .Rope_Mass - .Counter_Mass
                t_load_move.Text = .Load_Move.ToString("f2")
            End With
        Catch ex As Exception
            MessageBox.Show("Error 310: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub load_mass_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles t_load_mass.Validated, _
        t_car_mass.Validated, t_rope_mass.Validated, t_counter_mass.Validated
        Error_load.Clear()
    End Sub

    Private Sub load_mass_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles t_load_mass.Validating, _
        t_car_mass.Validating, t_rope_mass.Validating, t_counter_mass.Validating
        Try
            Dim textbox1 As New TextBox
            textbox1 = CType(sender, TextBox)
            ' Only a negative Load_Move cancels leaving any of the four mass boxes; the box being
            ' left is selected, but the error mark goes on t_load_move.
            If internal_data.Load_Move < 0 Then
                e.Cancel = True
                textbox1.SelectAll()
                Error_load.SetError(t_load_move, "Must be bigger than zero")
            End If
        Catch ex As Exception
            MessageBox.Show("Error 311: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub perc_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles t_gear_eff.Validated, t_motor_eff.Validated, _
        t_shaft_eff.Validated
        Error_perc.Clear()
    End Sub
    Private Sub perc_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles t_gear_eff.Validating, _
        t_shaft_eff.Validating, t_motor_eff.Validating
        Try
            Dim textbox1 As New TextBox
            textbox1 = CType(sender, TextBox)

            ' Efficiencies must lie in 0–100 inclusive because the calculation divides them as
            ' percentages; an empty box reads 0 and passes, while "ERROR" reads -1 and fails.
            If Get_decimal(textbox1.Text) < 0 Or Get_decimal(textbox1.Text) > 100 Then
                e.Cancel = True
                textbox1.SelectAll()
                Error_perc.SetError(textbox1, Message_1)
            End If
        Catch ex As Exception
            MessageBox.Show("Error 312: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub Speed_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles t_speed.Validating, _
        t_emcy_speed.Validating
        Try
            Dim textbox1 As New TextBox
            textbox1 = CType(sender, TextBox)

            ' Zero, which includes an empty box, cancels, because the ON time divides by both
            ' speeds.
            If Get_decimal(textbox1.Text) = 0 Then
                e.Cancel = True
                textbox1.SelectAll()
                Error_speed.SetError(textbox1, Message_2)
            End If

        Catch ex As Exception
            MessageBox.Show("Error 313: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub Speed_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles t_speed.Validated, t_emcy_speed.Validated
        Error_speed.Clear()
    End Sub

    Private Sub Power_ON_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles t_emcy_speed.TextChanged, _
        t_speed.TextChanged, t_floor_level.TextChanged
        Try
            With internal_data
                .Emcy_speed = Get_decimal(t_emcy_speed.Text)
                .Rated_Speed = Get_decimal(t_speed.Text)
                .Floor_Distance = Get_decimal(t_floor_level.Text)
                'ON time
                If .Emcy_speed <> 0 And .Rated_Speed <> 0 Then
                    ' ON_time = distance / (rated speed × emergency % / 100): a distance of 3 at
                    ' speed 1 and 50 % gives 6. If either speed is zero, the box keeps its old
                    ' value.
                    .ON_time = .Floor_Distance / (.Rated_Speed * (.Emcy_speed / 100))
                    t_ON_time.Text = .ON_time.ToString("f2")
                End If
            End With
        Catch ex As Exception
            MessageBox.Show("Error 314: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Fills the series list from the main window's data and switches the form to the main window's
    ''' decimal separator when it is not "."; the group captions are recorded as they stand after
    ''' Adapt_UI.
    ''' </summary>
    Private Sub UPS_form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            cb_series.Items.Clear()
            For Each str As String In Main_window.int_data.series_lst
                cb_series.Items.Add(str)
            Next

            If Main_window.decimal_point <> Convert.ToString(".") Then
                change_decimal()
            End If

            Adapt_UI()
            With group_lst
                .Add(Project_group.Text)
                .Add(External_group.Text)
                .Add(Mech_group.Text)
                .Add(UPS_group.Text)
                .Add(Inv_group.Text)
                .Add(Motor_group.Text)
                .Add(Time_group.Text)
            End With
        Catch ex As Exception
            MessageBox.Show("Error 315: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub cb_Inv_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cb_Inv.SelectedIndexChanged
        Try
            ' Every matching inverter overwrites the three boxes, so with duplicate types the last
            ' one in inv_lst wins, and no match leaves the old values.
            For Each drv As inverter In Main_window.int_data.inv_lst
                If drv.inv_type = cb_Inv.SelectedItem Then
                    t_stby_losses.Text = drv.Losses_Stby.ToString("f2")
                    t_full_losses.Text = drv.Losses_Full.ToString("f2")
                    t_full_current.Text = drv.Rated_Current_DC.ToString("f2")
                End If
            Next
            ' Results are cleared even when load_data sets the selection, which is why load_data
            ' writes the results after it.
            Delete_results()
        Catch ex As Exception
            MessageBox.Show("Error 316: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub Auto_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles t_total_ext.TextChanged, t_Active_ext.TextChanged, t_load_move.TextChanged, _
        t_full_current.TextChanged, t_full_losses.TextChanged, t_stby_losses.TextChanged, t_ON_time.TextChanged
        Try
            Dim txtbox As New TextBox
            txtbox = CType(sender, TextBox)
            ' A computed box turns green when its text changes, and red_timer's tick sets it back.
            txtbox.ForeColor = Color.Green
            red_timer.Enabled = True
        Catch ex As Exception
            MessageBox.Show("Error 317: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub red_timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles red_timer.Tick
        Try
            ' All seven computed boxes take t_light's colour again, and the timer is then stopped
            ' so the flash ends after one tick.
            t_Active_ext.ForeColor = t_light.ForeColor
            t_total_ext.ForeColor = t_light.ForeColor
            t_load_move.ForeColor = t_light.ForeColor
            t_stby_losses.ForeColor = t_light.ForeColor
            t_full_losses.ForeColor = t_light.ForeColor
            t_full_current.ForeColor = t_light.ForeColor
            t_ON_time.ForeColor = t_light.ForeColor
            red_timer.Enabled = False
        Catch ex As Exception
            MessageBox.Show("Error 318: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

End Class
