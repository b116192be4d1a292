''' <summary>
''' Sizing form containing input user data
''' </summary>
''' <remarks></remarks>
Partial Public Class Sizing_form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the lift speed exactly as typed, with no conversion, so the caller receives whatever
    ''' decimal separator the user entered.
    ''' </summary>
    Public Function speed_data() As String
        Return t_Lift_Speed.Text

    End Function
    ''' <summary>
    ''' Report impending form closing
    ''' </summary>
    ''' <param name="sender">Calling object</param>
    ''' <param name="e">FormClosingEventArgs</param>
    ''' <remarks></remarks>
    Private Sub Question_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            ' The prompt appears only when there are unsaved edits and the user's permissions
            ' allow saving; otherwise the form closes without asking.
            If saved = False And Main_window.permissions.is_Save Then
                Dim result As DialogResult
                result = MessageBox.Show("Would you like to save the data before closing?", Me.Text, _
                                          MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

                ' Yes saves and then lets the close go ahead, No closes and discards the edits,
                ' and Cancel sets e.Cancel so the form stays open.
                If result = DialogResult.Yes Then
                    save(False)
                ElseIf result = DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
            ' Any exception is only reported, and e.Cancel stays as it was, so the form can still
            ' close.
            MessageBox.Show("Error 218: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub project_TextChanged(sender As Object, e As System.EventArgs) Handles t_project.TextChanged, t_customer.TextChanged, t_comments.TextChanged, t_date.TextChanged

        ' Editing any of these four text fields clears the saved flag, which makes the closing
        ' prompt appear again.
        saved = False

    End Sub
    ''' <summary>
    ''' Rewrites the numeric input boxes so that they use the application's decimal separator
    ''' instead of a period.
    ''' </summary>
    Private Sub change_decimal()
        Dim Controls_Text_collect As List(Of TextBox)
        Try
            Controls_Text_collect = New List(Of TextBox)

            Controls_Text_collect.Add(t_Lift_Speed)
            Controls_Text_collect.Add(t_Lift_acc)
            Controls_Text_collect.Add(t_Shaft_height)
            Controls_Text_collect.Add(t_Shaft_eff)
            Controls_Text_collect.Add(t_Motor_Cap)
            Controls_Text_collect.Add(t_Motor_Volt)
            Controls_Text_collect.Add(t_Motor_Amp)
            Controls_Text_collect.Add(t_Motor_Cos_phi)
            Controls_Text_collect.Add(t_Motor_inertia)
            Controls_Text_collect.Add(t_Motor_Eff)
            Controls_Text_collect.Add(t_Motor_speed)


            Controls_Text_collect.Add(t_Car_Cap)
            Controls_Text_collect.Add(t_Car_weight)
            Controls_Text_collect.Add(t_weight_comp)
            Controls_Text_collect.Add(t_Number_ropes)
            Controls_Text_collect.Add(t_Ropes_comp)
            Controls_Text_collect.Add(t_gear_inertia)
            Controls_Text_collect.Add(t_Gear_eff)
            Controls_Text_collect.Add(t_Gear_motor)

            Controls_Text_collect.Add(t_gear_car)
            Controls_Text_collect.Add(t_Sheave_diam)
            Controls_Text_collect.Add(t_Sheave_inertia)
            Controls_Text_collect.Add(t_trips)

            ' Only periods are replaced, so a box holding "1.6" becomes "1,6" when decimal_point
            ' is a comma, and text that already uses a comma is left as it is.
            For Each Ctrl As TextBox In Controls_Text_collect
                Ctrl.Text = Replace(Ctrl.Text, ".", Main_window.decimal_point.ToString)
            Next
        Catch ex As Exception
            MessageBox.Show("Error 219: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Validate input is above 0 and not exceeding 1
    ''' </summary>
    ''' <param name="sender">Calling object</param>
    ''' <param name="e">CancelEventArgs</param>
    ''' <remarks></remarks>
    Private Sub unity_validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles t_Motor_Cos_phi.Validating, t_Motor_Eff.Validating, t_Shaft_eff.Validating, t_Gear_eff.Validating
        Try
            Dim input_box As New TextBox

            input_box = DirectCast(sender, TextBox)


            ' The accepted range is above 0 up to and including 1. For example, 0.95 passes, while
            ' 0 and 1.2 are rejected.
            If Get_decimal(input_box.Text) <= 0 Or Get_decimal(input_box.Text) > 1 Then

                ' Cancelling validation keeps focus in the box, and selecting its text lets the
                ' user type over the bad value straight away.
                e.Cancel = True
                input_box.SelectAll()

                Error_unity.SetError(input_box, Message_1)

            End If
        Catch ex As Exception
            MessageBox.Show("Error 220: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Clear error detection after reset
    ''' </summary>
    ''' <param name="sender">Calling object</param>
    ''' <param name="e">Generic EventArgs</param>
    ''' <remarks></remarks>
    Private Sub unity_Validated(sender As Object, e As System.EventArgs) Handles t_Motor_Cos_phi.Validated, t_Motor_Eff.Validated, t_Shaft_eff.Validated, t_Gear_eff.Validated

        ' Clears every error shown by Error_unity, not only the one for the box that just passed,
        ' because all four boxes share this provider.
        Error_unity.Clear()

    End Sub

    ''' <summary>
    ''' Disable rating selection if lift speed is 1.6m/s or higher
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub t_Lift_Speed_TextChanged(sender As Object, e As System.EventArgs) Handles t_Lift_Speed.LostFocus
        Try
            ' Until loaded is set, leaving the box changes nothing.
            If loaded Then

                ' Below 1.6 the rating list stays enabled, but users without the Ratings
                ' permission have their current choice cleared.
                If Convert.ToDouble(Get_decimal(t_Lift_Speed.Text)) < 1.6 Then
                    If Not Main_window.permissions.is_Ratings Then
                        cb_rating.SelectedIndex = -1
                    End If

                    cb_rating.Enabled = True
                    lb_rating.Enabled = True

                Else
                    ' From 1.6 upward, the rating is forced to the speed item and locked. The
                    ' combo box is enabled briefly, its item is set, and then it is disabled
                    ' again.
                    lb_rating.Enabled = False
                    cb_rating.Enabled = True
                    cb_rating.SelectedItem = "Speed 1.6m/s"
                    cb_rating.Enabled = False
                End If
            End If
        Catch ex As Exception
            ' Text that cannot be converted ends up here, and the rating controls keep their
            ' previous state.
            MessageBox.Show("Error 221: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


End Class
