''' <summary>
''' A dialog that derives Ke from a back-EMF value and a motor speed, showing 1000 × EMF ÷ speed
''' rounded to a whole number whenever either text box changes. Speed must be nonzero: validation
''' keeps focus on a zero speed, and Accept returns OK only for a nonzero speed, otherwise Cancel.
''' On load it computes Ke once, swaps "." for the main window's decimal separator in the text
''' boxes, then sets localized captions. Keystrokes into both inputs are limited to digits,
''' backspace and one separator.
''' </summary>
Public Class Ke_calc_form
    Inherits System.Windows.Forms.Form

    Friend WithEvents Error_speed As New ErrorProvider

    Public Function Get_decimal(ByVal val As String) As Decimal
        ' Empty text counts as 0, so a blank speed is treated like zero and a blank EMF gives Ke
        ' 0. Other non-numeric text makes Decimal.Parse throw, which every caller catches.
        If val = "" Then
            Return 0
        Else
            Return Decimal.Parse(val)
        End If
    End Function

    Private Sub Speed_validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles t_Motor_speed.Validating
        Try
            Dim Box1 As New TextBox
            Box1 = sender
            If Get_decimal(Box1.Text) = 0 Then
                ' Cancelling keeps focus in the speed box until a nonzero value is typed.
                e.Cancel = True
                Box1.SelectAll()
                Error_speed.SetError(Box1, "Value must be bigger than 0")
            End If

        Catch ex As Exception
            MessageBox.Show("Error 901: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Speed_Validated(sender As Object, e As System.EventArgs) Handles t_Motor_speed.Validated
        ' Removes the error icon once the speed passes validation.
        Error_speed.Clear()
    End Sub

    Private Sub ke_calc(sender As Object, e As System.EventArgs) Handles t_PM_Back_EMF.TextChanged, t_Motor_speed.TextChanged
        Try
            Dim Ke As Decimal
            ' A zero or blank speed skips the division, leaving Ke at its default 0.
            If Not (Get_decimal(t_Motor_speed.Text) = 0) Then
                ' Example: EMF 50 at speed 3000 gives 1000 * 50 / 3000 = 16.67, shown as "17" by
                ' the F0 format.
                Ke = 1000 * Get_decimal(t_PM_Back_EMF.Text) / Get_decimal(t_Motor_speed.Text)
            End If
            t_Ke.Text = Ke.ToString("F0")
        Catch ex As Exception
            MessageBox.Show("Error 902: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bt_accept_Click(sender As System.Object, e As System.EventArgs) Handles bt_accept.Click
        Try
            ' A zero or blank speed closes the dialog with Cancel instead of OK.
            If Not (Get_decimal(t_Motor_speed.Text) = 0) Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show("Error 906: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub bt_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles bt_Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Ke_calc_form_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' Called directly so Ke reflects any values already in the boxes when the form opens.
            ke_calc(Me, EventArgs.Empty)

            'Copy all settings from main window
            If Not (Main_window.decimal_point = ".") Then
                ' Me.Controls holds only the form's direct children, so text boxes inside
                ' containers are not converted.
                For Each box In Me.Controls
                    If box.GetType = GetType(TextBox) Then
                        box.text = Replace(box.text, ".", Main_window.decimal_point.ToString)
                    End If
                Next
            End If

            'Adapt UI
            Adapt_UI()

        Catch ex As Exception
            MessageBox.Show("Error 903: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub Text_Keypress_Dec(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles t_PM_Back_EMF.KeyPress, t_Motor_speed.KeyPress
        Try
            If e.KeyChar = Convert.ToChar(Keys.Back) Then
                e.Handled = False
            ElseIf e.KeyChar = Main_window.decimal_point Then
                ' A second separator is rejected if the box already contains one.
                If CType(sender, TextBox).Text.IndexOf(Main_window.decimal_point) <> -1 Then
                    e.Handled = True
                End If
            ElseIf e.KeyChar < Chr(48) Or e.KeyChar > Chr(57) Then
                e.Handled = True
            End If
        Catch ex As Exception
            MessageBox.Show("Error 904: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Sub Adapt_UI()
        Try
            ' Captions are looked up by numeric key in the main window's resource manager.
            bt_Cancel.Text = Main_window.LocRM.GetString("40")
            bt_accept.Text = Main_window.LocRM.GetString("9")
            lb_rpm.Text = Main_window.LocRM.GetString("250")
            lb_Motor_speed.Text = Main_window.LocRM.GetString("199")
            lb_V_5.Text = Main_window.LocRM.GetString("302")
            lb_PM_Back_EMF.Text = Main_window.LocRM.GetString("179")
            lb_Ke.Text = Main_window.LocRM.GetString("188")
            lb_V_1k.Text = Main_window.LocRM.GetString("303")
            Me.Text = Main_window.LocRM.GetString("135")

        Catch ex As Exception
            MessageBox.Show("Error 905: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
