Imports System.Globalization
Imports System.Threading
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports System.Text


Public Class Opt_Form
    ''' <summary>
    ''' Key and IV handed to cTripleDES wherever the stored password is written or read in this
    ''' form. OK_Button_Click encrypts with them, and Opt_Form_Load and get_permissions decrypt with
    ''' them, so all three must use the same pair. If the pair changes, a password saved earlier
    ''' fails to decrypt; the form then shows an empty field and get_permissions clears every
    ''' permission.
    ''' </summary>
    Private desKey As Byte() = Encoding.UTF8.GetBytes("PLACEHOLDER_KEY_24_BYTES")
    Private desIV As Byte() = Encoding.UTF8.GetBytes("IV_8BYTE")

    Private Sub Opt_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Any failure to decrypt the stored setting is swallowed here, so a missing or
            ' unreadable password shows as an empty box instead of aborting the load.
            Try
                Dim cTDes As New cTripleDES(desKey, desIV)
                t_pass.Text = cTDes.Decrypt(My.Settings.Password)

            Catch ex As Exception
                t_pass.Text = ""

            End Try
            cb_culture.Items.Clear()
            cb_culture.Items.Add(New CultureInfo("en"))
            cb_culture.Items.Add(New CultureInfo("fr"))
            ' CultureInfo equality compares culture names, so only a current UI culture of exactly
            ' "en" or "fr" gets selected; a specific culture such as "en-US" leaves the combo
            ' without a selection. Setting the selection raises cb_culture_SelectedIndexChanged,
            ' whose label values the next three lines then overwrite.
            cb_culture.SelectedItem = Thread.CurrentThread.CurrentUICulture
            t_lang.Text = Thread.CurrentThread.CurrentUICulture.DisplayName
            ' The date pattern and decimal separator come from CurrentCulture, while the language
            ' name comes from CurrentUICulture, and the two can differ.
            t_format.Text = Thread.CurrentThread.CurrentCulture.DateTimeFormat.ShortDatePattern
            t_decimal.Text = Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator
            t_floor.Text = My.Settings.Floor_time.ToString("F2")
            ' The tab layout follows the flags that get_permissions last stored in
            ' Main_window.permissions. A tab the user may not use is removed, and one that was
            ' removed earlier is added back at the end of the tab list.
            If Main_window.permissions.is_UPS Then
                If My.Settings.UPS_volt.ToString <> 0 Then
                    t_UPS_Volt.Text = My.Settings.UPS_volt.ToString("f2")
                Else
                    ' A stored UPS voltage of zero is treated as unset and shown as 400.00.
                    Dim DefaultUPSVolt As Decimal = 400
                    t_UPS_Volt.Text = DefaultUPSVolt.ToString("f2")
                End If

                If TabControl1.TabPages.Contains(UPS_Tab) = False Then
                    TabControl1.TabPages.Add(UPS_Tab)
                End If

            Else
                TabControl1.TabPages.Remove(UPS_Tab)
            End If
            If Main_window.permissions.is_Batt Then
                t_float.Text = My.Settings.Floating_fact.ToString("f2")
                t_marg.Text = My.Settings.margin.ToString("F2")
                If TabControl1.TabPages.Contains(Batt_Tab) = False Then
                    TabControl1.TabPages.Add(Batt_Tab)
                End If
            Else
                TabControl1.TabPages.Remove(Batt_Tab)
            End If

            Adapt_UI()
        Catch ex As Exception
            MessageBox.Show("Error 1001: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Decodes the stored password into feature flags on Main_window.permissions, then enables or
    ''' disables the matching menu and toolbar items. It reads My.Settings.Password, not the text
    ''' box, so OK_Button_Click must save the password first. Main_window and this form's Load both
    ''' rely on the flags it sets.
    ''' </summary>
    Public Sub get_permissions()
        Dim Password As String
        Try
            Try
                Dim cTDes As New cTripleDES(desKey, desIV)
                Password = cTDes.Decrypt(My.Settings.Password)
            Catch ex As Exception
                Password = ""
            End Try

            Dim ByteStr() As Byte = System.Text.Encoding.UTF8.GetBytes(Password)

            ' The password must be exactly 9 characters with "-" as the fifth character. Anything
            ' else, including an empty string from a failed decrypt, clears every permission.
            If (Not Len(Password) = 9) Or Not (Mid(Password, 5, 1) = "-") Then
                Main_window.permissions.clear()
            Else
                ' The first byte is stored as the customer value. Each block below tests chosen
                ' bits of bytes 1 to 8 with And masks, and every test in a block must match for
                ' its flag to be set. For example, (ByteStr(1) And 240) = 80 keeps only the high
                ' four bits of byte 1 and requires them to equal 80.
                Main_window.permissions.customer = ByteStr(0)
                ' ratings adjustment
                If ((ByteStr(1) And 240) = 80 And (ByteStr(5) And 8) = 0 And (ByteStr(6) And 66) = 64 And (ByteStr(7) And 64) = 64) Then
                    Main_window.permissions.is_Ratings = True
                Else
                    Main_window.permissions.is_Ratings = False
                End If
                ' alternative
                If ((ByteStr(1) And 15) = 7 And (ByteStr(5) And 20) = 4 And (ByteStr(6) And 4) = 4 And (ByteStr(8) And 32) = 32) Then
                    Main_window.permissions.is_Alternative = True
                Else
                    Main_window.permissions.is_Alternative = False
                End If
                ' Save modifiers
                If ((ByteStr(2) And 240) = 48 And (ByteStr(5) And 1) = 0 And (ByteStr(7) And 128) = 0 And (ByteStr(8) And 17) = 17) Then
                    Main_window.permissions.is_Save = True
                Else
                    Main_window.permissions.is_Save = False
                End If
                ' UPS
                If ((ByteStr(2) And 15) = 9 And (ByteStr(6) And 32) = 32 And (ByteStr(7) And 33) = 0 And (ByteStr(8) And 8) = 8) Then
                    Main_window.permissions.is_UPS = True
                Else
                    Main_window.permissions.is_UPS = False
                End If
                ' battery
                If ((ByteStr(3) And 240) = 64 And (ByteStr(5) And 32) = 0 And (ByteStr(6) And 8) = 8 And (ByteStr(7) And 4) = 0 And (ByteStr(8) And 4) = 0) Then
                    Main_window.permissions.is_Batt = True
                Else
                    Main_window.permissions.is_Batt = False
                End If
                ' 4707 modifiers
                If ((ByteStr(3) And 15) = 10 And (ByteStr(5) And 64) = 64 And (ByteStr(6) And 16) = 0 And (ByteStr(7) And 16) = 16 And (ByteStr(8) And 2) = 0) Then
                    Main_window.permissions.is_4707 = True
                Else
                    Main_window.permissions.is_4707 = False
                End If
            End If

            ' The UI items are updated on both paths, so after a rejected password they end up
            ' disabled as well.
            Main_window.SaveToolStripButton.Enabled = Main_window.permissions.is_Save
            Main_window.SaveToolStripMenuItem.Enabled = Main_window.permissions.is_Save
            Main_window.SaveAsToolStripMenuItem.Enabled = Main_window.permissions.is_Save
            Main_window.UPSWindowToolStripMenuItem.Enabled = Main_window.permissions.is_UPS
            Main_window.BattWindowToolStripMenuItem.Enabled = Main_window.permissions.is_Batt
            Main_window.VDI4707WindowToolStripMenuItem.Enabled = Main_window.permissions.is_4707
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Main_window.permissions.clear()
            Main_window.SaveToolStripButton.Enabled = Main_window.permissions.is_Save
            Main_window.SaveToolStripMenuItem.Enabled = Main_window.permissions.is_Save
            Main_window.SaveAsToolStripMenuItem.Enabled = Main_window.permissions.is_Save
            Main_window.UPSWindowToolStripMenuItem.Enabled = Main_window.permissions.is_UPS
            Main_window.BattWindowToolStripMenuItem.Enabled = Main_window.permissions.is_Batt
            Main_window.VDI4707WindowToolStripMenuItem.Enabled = Main_window.permissions.is_4707
        End Try
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            Dim cTDes As New cTripleDES(desKey, desIV)
            ' The password is saved before get_permissions runs, because get_permissions reads the
            ' saved setting rather than the text box.
            My.Settings.Password = cTDes.Encrypt(t_pass.Text)
            get_permissions()

            My.Settings.Language = cb_culture.Text
            ' The UI culture is switched before any Adapt_UI call, so the refreshed captions can
            ' come from the newly chosen language.
            Thread.CurrentThread.CurrentUICulture = New CultureInfo(cb_culture.Text)

            Main_window.Adapt_UI()
            ' child is typed Object, so Adapt_UI is resolved at run time. An MDI child without
            ' that method raises an exception, which is reported as error 10002; the remaining
            ' settings are then not saved and the form stays open.
            For Each child As Object In Main_window.MdiChildren
                child.Adapt_UI()
            Next
            ' Values on the UPS and battery tabs are saved only when the permissions just computed
            ' allow them. This uses the new password's flags, not the ones that were active when
            ' the form opened.
            If Main_window.permissions.is_UPS Then
                My.Settings.UPS_volt = Get_decimal(t_UPS_Volt.Text)
            End If
            If Main_window.permissions.is_Batt Then
                My.Settings.Floating_fact = Get_decimal(t_float.Text)
                My.Settings.margin = Get_decimal(t_marg.Text)
            End If
            My.Settings.Floor_time = Get_decimal(t_floor.Text)

            ' The form closes only if every step above succeeded; any exception keeps it open with
            ' the error shown.
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Error 10002: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cb_culture_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_culture.SelectedIndexChanged
        Try
            Dim temp As CultureInfo = cb_culture.SelectedItem
            t_lang.Text = temp.DisplayName
            t_format.Text = temp.DateTimeFormat.ShortDatePattern
            t_decimal.Text = temp.NumberFormat.NumberDecimalSeparator
        Catch ex As Exception
            MessageBox.Show("Error 10003: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Converts numeric box text to Decimal. Empty text becomes 0. Other text is parsed with the
    ''' current culture, so "12,5" gives 12.5 under a culture whose decimal separator is a comma.
    ''' Text that cannot be parsed throws, and the caller's handler reports it.
    ''' </summary>
    Public Function Get_decimal(ByVal val As String) As Decimal
        If val = "" Then
            Return 0
        Else
            Return Decimal.Parse(val)
        End If
    End Function
    ''' <summary>
    ''' Keeps the numeric boxes to digits, one decimal point, and backspace. With "3.5" already in a
    ''' box, a second decimal point is rejected, while backspace always passes. Pasted text does not
    ''' raise KeyPress, so it is not filtered here.
    ''' </summary>
    Private Sub Text_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_UPS_Volt.KeyPress, t_float.KeyPress, t_marg.KeyPress, t_floor.KeyPress
        Try
            If e.KeyChar = Convert.ToChar(Keys.Back) Then
                e.Handled = False
            ElseIf e.KeyChar = Main_window.decimal_point Then
                If CType(sender, TextBox).Text.IndexOf(Main_window.decimal_point) <> -1 Then
                    e.Handled = True
                End If
            ElseIf e.KeyChar < "0"c Or e.KeyChar > "9"c Then
                e.Handled = True
            End If
        Catch ex As Exception
            MessageBox.Show("Error 10004: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads every caption from Main_window.LocRM by string id. It runs on Load and can be called
    ''' again whenever the language changes.
    ''' </summary>
    Public Sub Adapt_UI()
        Lang_Tab.Text = Main_window.LocRM.GetString("141")
        lb_decimal.Text = Main_window.LocRM.GetString("62")
        lb_date.Text = Main_window.LocRM.GetString("57")
        lb_lang.Text = Main_window.LocRM.GetString("262")
        Label1.Text = Main_window.LocRM.GetString("261")
        Pass_Tab.Text = Main_window.LocRM.GetString("223")
        lb_pass.Text = Main_window.LocRM.GetString("229")
        General_tab.Text = Main_window.LocRM.GetString("108")
        UPS_Tab.Text = Main_window.LocRM.GetString("292")
        lb_V.Text = Main_window.LocRM.GetString("302")
        lb_UPS_volt.Text = Main_window.LocRM.GetString("296")
        Batt_Tab.Text = Main_window.LocRM.GetString("28")
        lb_marg.Text = Main_window.LocRM.GetString("252")
        lb_float.Text = Main_window.LocRM.GetString("89")
        Cancel_Button.Text = Main_window.LocRM.GetString("40")
        OK_Button.Text = Main_window.LocRM.GetString("9")
        lb_floor.Text = Main_window.LocRM.GetString("91")
        lb_s.Text = Main_window.LocRM.GetString("251")
        Me.Text = Main_window.LocRM.GetString("221")
    End Sub
End Class
