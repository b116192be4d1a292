''' <summary>
''' Computes a motor phase current from the motor current, the magnetizing current and a desired
''' torque percentage, and returns OK or Cancel as a dialog. Editing the motor or magnetizing box
''' recomputes the full-torque current into t_Curr_100, and that box's own TextChanged then
''' recomputes t_Phase_Current, so the two handlers form a chain. The text "ERROR" travels down this
''' chain as a sentinel and blocks acceptance. On load, the text boxes are converted to
''' Main_window.decimal_point, both results are computed once, and the labels are localized.
''' </summary>
Public Class Phase_current_form


    ''' <summary>
    ''' Treats an empty box as zero. Any other text goes to Decimal.Parse, which throws on malformed
    ''' input, so every caller wraps it in Try and reports the failure in a message box.
    ''' </summary>
    Public Function Get_decimal(ByVal val As String) As Decimal
        Dim res As Decimal
        If val = "" Then
            res = 0
        Else
            res = Decimal.Parse(val)
        End If
        Return res
    End Function

    Private Sub Current_rate_torque(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_Motor_Amp.TextChanged, t_IM_Mag.TextChanged

        Try
            Dim lno As Decimal = Get_decimal(t_Motor_Amp.Text)
            Dim mag As Decimal = Get_decimal(t_IM_Mag.Text)
            Dim res As Decimal
            Dim part As Decimal

            ' The full-torque current is the quadrature difference of the two currents: motor 10
            ' and magnetizing 6 give 100 - 36 = 64, so 8.00 is shown.
            part = System.Math.Pow(lno, 2) - System.Math.Pow(mag, 2)

            ' A magnetizing current above the motor current would need the root of a negative
            ' number, so the sentinel is written instead. Either text change also fires
            ' Current_desired.
            If part >= 0 Then
                res = System.Math.Sqrt(part)
                t_Curr_100.Text = res.ToString("F2")
            Else
                t_Curr_100.Text = "ERROR"
            End If

        Catch ex As Exception
            MessageBox.Show("Error 11001: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub Current_desired(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_Curr_100.TextChanged, t_Des_Torque.TextChanged

        Try

            ' The sentinel is passed along rather than parsed, because parsing it would throw.
            If t_Curr_100.Text = "ERROR" Then
                t_Phase_Current.Text = "ERROR"
            Else

                Dim Lno_100 As Decimal = Get_decimal(t_Curr_100.Text)
                Dim deseado As Decimal = Get_decimal(t_Des_Torque.Text)

                Dim mag As Decimal = Get_decimal(t_IM_Mag.Text)
                Dim sum As Decimal

                ' Scales the full-torque current by the percentage and adds it back in quadrature
                ' to the magnetizing current: 8 at full torque, 50 percent and magnetizing 6 give
                ' the root of 36 + 16, shown as 7.21.
                sum = System.Math.Sqrt(System.Math.Pow(mag, 2) + System.Math.Pow(Lno_100 * (deseado / 100), 2))

                t_Phase_Current.Text = sum.ToString("F2")
            End If

        Catch ex As Exception
            MessageBox.Show("Error 11002: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub bt_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Cancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub bt_accept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_accept.Click
        ' While the result is the sentinel, Accept does nothing and the dialog stays open.
        If Not t_Phase_Current.Text = "ERROR" Then
            DialogResult = Windows.Forms.DialogResult.OK
            Close()
        End If
    End Sub

    Private Sub Phase_current_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim control As Object
        Try
            ' Values written with a period are rewritten with the configured separator, so they
            ' match the separator the key filter accepts.
            If Not Main_window.decimal_point = "." Then
                For Each control In Me.Controls
                    If control.GetType = GetType(System.Windows.Forms.TextBox) Then
                        control.text = Replace$(control.text, ".", Main_window.decimal_point.ToString)
                    End If

                Next
            End If
            ' The results are computed from the boxes shown.
            Current_rate_torque(Me, EventArgs.Empty)
            ' TextChanged fires only when the text actually changes, so this explicit call makes
            ' sure the phase current is computed even when the full-torque value is unchanged.
            Current_desired(Me, EventArgs.Empty)

            Adapt_UI()

        Catch ex As Exception
            MessageBox.Show("Error 11003: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Lets through backspace, digits and one decimal separator per box. Every other key, including
    ''' a minus sign, is swallowed, so negative values cannot be typed.
    ''' </summary>
    Private Sub Text_Keypress_Dec(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_Motor_Amp.KeyPress, t_IM_Mag.KeyPress, t_Des_Torque.KeyPress
        Try
            If e.KeyChar = Convert.ToChar(8) Then
                e.Handled = False
            ElseIf e.KeyChar = Main_window.decimal_point Then
                If CType(sender, TextBox).Text.IndexOf(Main_window.decimal_point) <> -1 Then
                    e.Handled = True
                End If
            ElseIf e.KeyChar < "0"c Or e.KeyChar > "9"c Then
                e.Handled = True
            End If

        Catch ex As Exception
            MessageBox.Show("Error 11004: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Key 7 is shared by all four unit labels.
    ''' </summary>
    Public Sub Adapt_UI()

        Try
            bt_accept.Text = Main_window.LocRM.GetString("9")
            bt_Cancel.Text = Main_window.LocRM.GetString("40")
            lb_A.Text = Main_window.LocRM.GetString("7")
            lb_Motor_current.Text = Main_window.LocRM.GetString("197")
            lb_IM_Mag.Text = Main_window.LocRM.GetString("192")
            lb_A_2.Text = Main_window.LocRM.GetString("7")
            lb_A_3.Text = Main_window.LocRM.GetString("7")
            lb_Curr_100.Text = Main_window.LocRM.GetString("284")
            lb_Des_Torque.Text = Main_window.LocRM.GetString("66")
            lb_perc_5.Text = Main_window.LocRM.GetString("2")
            lb_Phase_Current.Text = Main_window.LocRM.GetString("226")
            lb_A_6.Text = Main_window.LocRM.GetString("7")
            Me.Text = Main_window.LocRM.GetString("228")


        Catch ex As Exception
            MessageBox.Show("Error 11005: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
