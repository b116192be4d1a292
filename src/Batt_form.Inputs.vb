Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Security.Cryptography

Partial Public Class Batt_form
    Inherits System.Windows.Forms.Form

    'Variabile di salvataggio e caricamento dati su/da file

    'Custom Messages

    Private Sub cb_Inv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Inv.SelectedIndexChanged
        ' Each inverter in Main_window.int_data.inv_lst is compared with the selected item, and a
        ' match copies its standby losses, full losses and rated DC current into the three boxes.
        ' The loop does not stop at the first match, so if two entries share the same inv_type,
        ' the last one in the list wins. If no entry matches, the three boxes keep their previous
        ' text.
        Try
            Dim item As inverter

            For Each item In Main_window.int_data.inv_lst
                If item.inv_type = cb_Inv.SelectedItem Then
                    ' ToString("f2") gives two decimals with the current culture's separator. For
                    ' example, 12.5 becomes "12.50", or "12,50" where the culture uses a comma.
                    t_stby_losses.Text = item.Losses_Stby.ToString("f2")
                    t_full_losses.Text = item.Losses_Full.ToString("f2")
                    t_full_current.Text = item.Rated_Current_DC.ToString("f2")
                End If
            Next

            ' The results are cleared after the inverter data change, so figures computed for the
            ' previously selected inverter do not stay on screen.
            Delete_Results()
        Catch ex As Exception
            MessageBox.Show("Error 409: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Clears each TextBox placed directly in Results_group and marks the form as unsaved. It is
    ''' called from both keypress filters and from the inverter selection, so every accepted edit
    ''' wipes the results. The type test is an exact match with TextBox, so labels in the group are
    ''' left alone. Controls nested inside a child container of the group are not reached, because
    ''' Controls lists only direct children.
    ''' </summary>
    Public Sub Delete_Results()
        Try
            Dim item As Object
            For Each item In Results_group.Controls
                If item.GetType = GetType(TextBox) Then
                    item.text = ""
                End If
            Next
            ' saved is set to False even when the group held no results, so each accepted edit
            ' counts as an unsaved change.
            saved = False
        Catch ex As Exception
            MessageBox.Show("Error 410: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'evento keypress per sole cifre con punto decimale
    Private Sub Text_Keypress_Dec(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
                t_Motor_speed.KeyPress, t_Motor_Amp.KeyPress, t_Motor_Cos_phi.KeyPress, t_Motor_Volt.KeyPress, t_Motor_Eff.KeyPress, t_Motor_inertia.KeyPress, _
                t_brake_op.KeyPress, t_controller_op.KeyPress, t_door_drives_op.KeyPress, t_light_op.KeyPress, _
                t_Des_Speed.KeyPress, t_floor_dist.KeyPress, t_lift_acc.KeyPress, _
                t_rope_mass.KeyPress, t_counter_mass.KeyPress, t_car_mass.KeyPress, t_load_mass.KeyPress, t_ropes_comp.KeyPress, _
                t_gear_car.KeyPress, t_gear_motor.KeyPress, t_Shaft_eff.KeyPress, t_Sheave_diam.KeyPress, t_Sheave_inertia.KeyPress, t_gear_inertia.KeyPress, _
                t_IM_Volt.KeyPress, t_IM_Freq.KeyPress, t_IM_Speed.KeyPress, t_IM_Mag.KeyPress, t_IM_Curr_100.KeyPress, t_IM_Stat_Res.KeyPress, _
                t_PM_Curr_Torque.KeyPress, t_PM_Des_Torque.KeyPress, t_PM_Back_EMF.KeyPress, t_PM_Current.KeyPress, t_PM_Stat_Res.KeyPress, _
                t_Phase_Current.KeyPress, t_Ke.KeyPress, t_working_time.KeyPress, t_DC_Bus.KeyPress


        ' The filter lets through backspace, one decimal separator and the digits 0 to 9. Every
        ' other key is dropped by setting Handled, including a minus sign, so a negative number
        ' can't be typed in these boxes. Main_window.decimal_point decides which separator is
        ' accepted. When it is a comma, a typed period fails the digit test and is dropped. Each
        ' accepted key first clears the results through Delete_Results.
        Try

            If e.KeyChar = Convert.ToChar(Keys.Back) Then ' se è il backspace
                Delete_Results()
                e.Handled = False
            ElseIf e.KeyChar = Main_window.decimal_point Then
                ' A second separator is refused if the text already holds one anywhere. For
                ' example, with "12.5" in the box another separator is dropped, so the text keeps
                ' at most one.
                If CType(sender, TextBox).Text.IndexOf(Main_window.decimal_point) <> -1 Then  'se il punto è già inserito
                    e.Handled = True
                Else
                    Delete_Results()
                End If

            ElseIf e.KeyChar < "0" Or e.KeyChar > "9" Then
                e.Handled = True
            Else
                Delete_Results()
            End If

        Catch ex As Exception
            MessageBox.Show("Error 411: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' This is the integer version of the decimal filter, used for the two pole-count boxes.
    ''' Backspace and digits pass and clear the results, and any separator is rejected, so "4" can
    ''' be typed but "4.5" cannot.
    ''' </summary>
    Private Sub Text_Keypress_Int(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_IM_poles.KeyPress, t_PM_poles.KeyPress
        Try
            If e.KeyChar = Convert.ToChar(Keys.Back) Then ' se è il backspace
                Delete_Results()
                e.Handled = False
            ElseIf e.KeyChar < "0" Or e.KeyChar > "9" Then
                e.Handled = True
            Else
                Delete_Results()
            End If
        Catch ex As Exception
            MessageBox.Show("Error 412: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'SUB per conversione in punto decimale italiano o in virgola inglese
    Private Sub change_decimal()
        ' Walks the TextBoxes directly inside seven groups and replaces each "." with
        ' Main_window.decimal_point. The conversion goes one way only: a comma already in the text
        ' is left as it is. When decimal_point is itself ".", the replacement changes nothing.
        ' Each group gets its own loop because a Controls collection lists only its direct
        ' children.
        Try
            Dim item As Object
            Dim text_list As New List(Of TextBox)
            For Each item In group_calc.Controls
                If item.GetType = GetType(TextBox) Then
                    item.Text = Replace(item.Text, ".", Main_window.decimal_point.ToString)
                End If
            Next

            For Each item In Motor_group.Controls
                If item.GetType = GetType(TextBox) Then
                    item.Text = Replace(item.Text, ".", Main_window.decimal_point.ToString)
                End If
            Next

            For Each item In External_group.Controls
                If item.GetType = GetType(TextBox) Then
                    item.Text = Replace(item.Text, ".", Main_window.decimal_point.ToString)
                End If
            Next

            For Each item In Inv_group.Controls
                If item.GetType = GetType(TextBox) Then
                    item.Text = Replace(item.Text, ".", Main_window.decimal_point.ToString)
                End If
            Next

            For Each item In group_Misc.Controls
                If item.GetType = GetType(TextBox) Then
                    item.Text = Replace(item.Text, ".", Main_window.decimal_point.ToString)
                End If
            Next

            For Each item In Weight_group.Controls
                If item.GetType = GetType(TextBox) Then
                    item.Text = Replace(item.Text, ".", Main_window.decimal_point.ToString)
                End If
            Next

            For Each item In Results_group.Controls
                If item.GetType = GetType(TextBox) Then
                    item.Text = Replace(item.Text, ".", Main_window.decimal_point.ToString)
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Error 413: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'EVENTI di VALIDATING
    'Validating evento details: Oggetto tipo "unity_validating" si occupa di:
    ' testare il valore inserito nella Text_box.Text e, se si verificano le condizioni, impedire al cursore di lasciare la Text_box e segnalazione dell'errore in Error_unity
    Private Sub unity_validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles _
                t_Motor_Cos_phi.Validating, t_Shaft_eff.Validating, t_Motor_Eff.Validating, _
                t_Gear_eff.Validating
        ' Accepts values in the range (0, 1]. For example, 0.85 and 1 pass, while 0 or 1.2 is
        ' refused. On refusal, the focus change is cancelled, the whole text is selected so the
        ' next keystroke replaces it, and Message_1 appears beside the box through Error_unity. A
        ' percentage such as 85 is therefore refused. Get_decimal is called twice because Or
        ' evaluates both sides.
        Try
            Dim input As New TextBox

            input = CType(sender, TextBox)


            If Get_decimal(input.Text) <= 0 Or Get_decimal(input.Text) > 1 Then
                e.Cancel = True
                input.SelectAll()
                Error_unity.SetError(input, Message_1)
            End If

        Catch ex As Exception
            MessageBox.Show("Error 414: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    'Validated evento details: evento accessorio di "unity_validating": azzera il contenuto di Error_unity
    ' evento attivato dall'oggetto "unity_validating" se non vengono avverate le condizioni
    Private Sub unity_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            t_Motor_Cos_phi.Validated, t_Shaft_eff.Validated, t_Motor_Eff.Validated, _
            t_Gear_eff.Validated

        ' Clear removes every error set on Error_unity, not only the one for the sender.
        Error_unity.Clear()

    End Sub

    'Validating evento details: Oggetto tipo "Speed_validating" si occupa di:
    ' testare il valore inserito nella Text_box.Text e, se si verificano le condizioni, impedire al cursore di lasciare la Text_box e segnalazione dell'errore in Error_speed
    Private Sub Speed_validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles _
                t_Motor_Speed.Validating, t_Des_Speed.Validating, t_lift_acc.Validating, _
                t_Sheave_diam.Validating, t_IM_poles.Validating, t_PM_poles.Validating, _
                t_Motor_cap.Validating
        ' Only an exact zero is refused here. A value of 0.5, or any other non-zero value, passes.
        ' On refusal the box keeps focus, its text is selected and Message_2 is shown through
        ' Error_speed.
        Try
            Dim input As New TextBox

            input = CType(sender, TextBox)


            If Get_decimal(input.Text) = 0 Then
                e.Cancel = True
                input.SelectAll()
                Error_speed.SetError(input, Message_2)
            End If

        Catch ex As Exception
            MessageBox.Show("Error 415: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    'Validated evento details: evento accessorio di "Speed_validating": azzera il contenuto di Error_speed
    ' evento attivato dall'oggetto "Speed_validating" se non vengono avverate le condizioni
    Private Sub Speed_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            t_Motor_speed.Validated, t_Des_Speed.Validated, t_lift_acc.Validated, _
            t_Sheave_diam.Validated, t_IM_poles.Validated, t_PM_poles.Validated, _
            t_Motor_Cap.Validated

        ' As with Error_unity, Clear drops all errors on Error_speed as soon as any one of these
        ' boxes validates.
        Error_speed.Clear()

    End Sub

    Private Sub External_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_brake_op.TextChanged, t_controller_op.TextChanged, t_door_drives_op.TextChanged, t_light_op.TextChanged
        ' Runs on a text change in any of the four consumer boxes and re-reads all four, not only
        ' the sender, so the four fields and their total in internal_data follow the screen after
        ' every keystroke. For example, light 100, controller 50, doors 30 and brake 20 give an
        ' Active_cons of 200, shown as "200.00".
        Try
            With internal_data
                'aggiorno struttura
                .Light_cons = Get_decimal(t_light_op.Text)
                .Controller_cons = Get_decimal(t_controller_op.Text)
                .Doors_cons = Get_decimal(t_door_drives_op.Text)
                .Brake_cons = Get_decimal(t_brake_op.Text)

                ' calcolo consumi attivi
                .Active_cons = .Light_cons + .Controller_cons + .Doors_cons + .Brake_cons

                ' stampo consumi attivi
                t_active_op.Text = .Active_cons.ToString("f2")
            End With
        Catch ex As Exception
            MessageBox.Show("Error 416: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'evento che calcola il coefficiente di forza elettromotrice (Ke) e lo stampa nella text_box
    Private Sub ke_calc(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_Motor_speed.TextChanged, t_PM_Back_EMF.TextChanged
        Dim ke As Decimal
        Try
            ' When the speed reads as zero, the division is skipped and ke keeps its default of 0.
            ' Otherwise ke is 1000 times the back EMF divided by the speed. For example, a back
            ' EMF of 300 and a speed of 1500 give 1000 × 300 / 1500 = 200.
            If Get_decimal(t_Motor_speed.Text) <> 0 Then
                ke = (1000 * Get_decimal(t_PM_Back_EMF.Text)) / Get_decimal(t_Motor_speed.Text)
            End If

            ' t_Ke is written only when Op_IM is not checked and ch_sizing is checked. Otherwise
            ' it keeps whatever it held, such as a value copied back from Ke_calc_form. F0 rounds
            ' to a whole number, so 199.6 shows as "200".
            If Not Op_IM.Checked And ch_sizing.Checked Then
                t_Ke.Text = ke.ToString("F0")
            End If

        Catch ex As Exception
            MessageBox.Show("Error 417: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'SUB che calcola il valor medio in un ciclo di lavoro della corrente nella macchina a magneti permanenti
    'ingresso: coppia massima richiesta durante il ciclo di lavoro e corrente sulle fasi
    'uscita: valor medio della corrente del ciclo di lavoro
    Private Sub PM_curr_calc(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_PM_Current.TextChanged, t_PM_Des_Torque.TextChanged
        Try
            Dim rms_curr As Decimal

            ' The desired torque acts as a percentage of the phase current. For example, 20 A at
            ' 80 gives 20 × 80 / 100 = 16, shown as "16.00". A torque of 0 gives 0.
            rms_curr = Get_decimal(t_PM_Current.Text) * (Get_decimal(t_PM_Des_Torque.Text) / 100)
            t_PM_Curr_Torque.Text = rms_curr.ToString("F2")

        Catch ex As Exception
            MessageBox.Show("Error 418: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the rated current into two legs of a right triangle. One leg is current × cos phi,
    ''' and the other is the magnetizing part that makes up the rest. With 10 A and cos phi 0.8,
    ''' Im_curr is 8 and Im_mag is √(100 − 64) = 6. These are shown as "8.00" and "6.00".
    ''' </summary>
    Private Sub IM_curr_calc(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_Motor_Amp.TextChanged, t_Motor_Cos_phi.TextChanged
        Dim input_1, input_2 As Decimal
        Dim Im_curr, Im_mag As Decimal

        Try
            input_1 = Get_decimal(t_Motor_Amp.Text)
            input_2 = Get_decimal(t_Motor_Cos_phi.Text)
            'corrente al 100%
            Im_curr = input_1 * input_2

            ' The difference is input_1² × (1 − cos phi²), so it turns negative only when cos phi
            ' exceeds 1 in magnitude. In that case Im_mag stays at its default of 0 and Math.Sqrt
            ' is never given a negative number.
            If input_1 ^ 2 - Im_curr ^ 2 >= 0 Then
                Im_mag = Math.Sqrt(input_1 ^ 2 - Im_curr ^ 2)
            End If

            t_IM_Mag.Text = Im_mag.ToString("F2")
            t_IM_Curr_100.Text = Im_curr.ToString("F2")

        Catch ex As Exception
            MessageBox.Show("Error 420: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'SUB per salvare il contenuto di tutte le text_box in formato xml
    Public Sub save(ByVal dialog As Boolean)
        ' dialog = True always opens the Save dialog. dialog = False writes straight to the
        ' current path, unless no path exists yet, in which case the dialog opens as well. The
        ' first save of a new form therefore behaves like Save As.
        Try
            Dim tmp_path, old_path As String
            Dim index As Integer
            If dialog Or (Not dialog And path = "") Then
                Dim save_dialog As New SaveFileDialog

                ' The dialog starts in the folder of the last successful save, kept in
                ' My.Settings.Folder_path. It falls back to My Documents when no folder is stored.
                If My.Settings.Folder_path = "" Then
                    save_dialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                Else
                    save_dialog.InitialDirectory = My.Settings.Folder_path
                End If

                save_dialog.Filter = "BATT Sizing files (*.BATT)|*.BATT"
                ' If the dialog is cancelled, everything below is skipped: no file is written, the
                ' title and path stay as they were, and saved keeps its value.
                If save_dialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    tmp_path = save_dialog.FileName

                    'salvo i dati nella struttura
                    store_data()

                    ' store_data has just run, so internal_data holds the current form values when
                    ' the serializer writes it.
                    Dim serializer As New XmlSerializer(GetType(Batt_data))

                    'salvo con crittografia
                    Using fs As New FileStream(tmp_path, FileMode.Create, FileAccess.Write)
                    Using DES As New DESCryptoServiceProvider
                    Dim desencrypt As ICryptoTransform
                    ' The XML is written through a DES CryptoStream keyed with byteKey and byteIV.
                    ' load_form decrypts with the same two values, so a file saved here can be
                    ' read back only while both stay the same.
                    DES.Key = byteKey
                    DES.IV = byteIV
                    desencrypt = DES.CreateEncryptor()
                    Using cryptostream As New CryptoStream(fs, desencrypt, CryptoStreamMode.Write)
                    serializer.Serialize(cryptostream, internal_data)
                    fs.Flush()
                    ' FlushFinalBlock pads and writes the last cipher block before the End Using
                    ' blocks close the crypto stream and the file.
                    cryptostream.FlushFinalBlock()
                    End Using
                    End Using
                    End Using

                    ' The title keeps everything up to and including its first "-" and replaces
                    ' the rest with the file name. For example, "BATT - C:\a.BATT" saved as
                    ' C:\b.BATT becomes "BATT - C:\b.BATT". A title without a dash gets " - " and
                    ' the name appended.
                    index = InStr(Me.Text, "-")
                    If index <> 0 Then
                        Me.Text = Microsoft.VisualBasic.Left(Me.Text, index) & " " & save_dialog.FileName
                    Else
                        Me.Text = Me.Text & " - " & save_dialog.FileName
                    End If

                    ' path remembers the file, so a later save(False) overwrites it without
                    ' asking.
                    path = save_dialog.FileName

                    saved = True

                    Dim file As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(save_dialog.FileName)
                    ' Only the folder part is stored, so the next dialog opens where this file was
                    ' saved.
                    My.Settings.Folder_path = file.DirectoryName

                End If

            Else
                ' This branch rewrites the file at path. FileMode.Create truncates the old
                ' contents before the new encrypted data is written.
                old_path = path
                'salvo i dati nella struttura
                store_data()

                Dim serializer As New XmlSerializer(GetType(Batt_data))

                'salvo con crittografia
                Using fs As New FileStream(old_path, FileMode.Create, FileAccess.Write)
                Using DES As New DESCryptoServiceProvider
                Dim desencrypt As ICryptoTransform
                DES.Key = byteKey
                DES.IV = byteIV
                desencrypt = DES.CreateEncryptor()
                Using cryptostream As New CryptoStream(fs, desencrypt, CryptoStreamMode.Write)
                serializer.Serialize(cryptostream, internal_data)
                fs.Flush()
                cryptostream.FlushFinalBlock()
                End Using
                End Using
                End Using

                saved = True
            End If
        Catch ex As Exception
            ' Any failure, such as a file that cannot be opened for writing, lands here. saved
            ' keeps its previous value, because it is set only after the write completes.
            MessageBox.Show("Error 421: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'SUB per caricare tutti i dati salvati in formato xml
    Public Sub load_form(ByVal load_path As String)
        ' Reading mirrors save. The file is decrypted with the same byteKey and byteIV, and the
        ' XML is deserialized into a new Batt_data. internal_data is replaced only after
        ' Deserialize returns. A file that fails to decrypt or parse therefore leaves the current
        ' data, title and path untouched and only shows error 422.
        Try
            Dim index As Integer

            Dim deserializer As New XmlSerializer(GetType(Batt_data))

            'carico con decrittografia
            Using fs As New FileStream(load_path, FileMode.Open, FileAccess.Read)
            Using des As New DESCryptoServiceProvider
            Dim desdecrypt As ICryptoTransform
            des.Key = byteKey
            des.IV = byteIV
            desdecrypt = des.CreateDecryptor()
            Using cryptostream As New CryptoStream(fs, desdecrypt, CryptoStreamMode.Read)
            Dim reader_settings As New XmlReaderSettings
            ' The reader refuses any document that contains a DTD and resolves no external
            ' resources. Such a file raises an exception inside Deserialize, and the Catch below
            ' reports it.
            reader_settings.DtdProcessing = DtdProcessing.Prohibit
            reader_settings.XmlResolver = Nothing
            Dim reader As XmlReader = XmlReader.Create(cryptostream, reader_settings)
            internal_data = CType(deserializer.Deserialize(reader), Batt_data)
            End Using
            End Using
            End Using

            ' Same title rule as in save: the text after the first dash is replaced by the loaded
            ' path.
            index = InStr(Me.Text, "-")
            If index <> 0 Then
                Me.Text = Microsoft.VisualBasic.Left(Me.Text, index) & " " & load_path
            Else
                Me.Text = Me.Text & " - " & load_path
            End If
            path = load_path

            ' load_data runs after internal_data has been replaced, so it works on the loaded
            ' values. saved is set afterwards, so the form ends up marked as saved whatever
            ' load_data's control updates did to the flag.
            load_data()

            saved = True

        Catch ex As Exception
            MessageBox.Show("Error 422: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'Subroutine chiamatadal pulsante calculate. Carica la finestra di calcolo della corrente e forza elettromotrice e poi
    'stampa il risultato. Queste due subroutine devono accettare oggetti generici (non solo textbox o altro)
    Private Sub bt_calculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_calculate.Click
        Try
            ' The motor type picks the calculator. With Op_IM checked, Phase_current_form supplies
            ' the phase current; otherwise Ke_calc_form supplies Ke. The result is copied back as
            ' text, and only when the dialog closes with OK.
            If Op_IM.Checked Then
                If Phase_current_form.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    t_Phase_Current.Text = Phase_current_form.t_Phase_Current.Text
                End If
            Else
                If Ke_calc_form.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    t_Ke.Text = Ke_calc_form.t_Ke.Text
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Error 423: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
End Class
