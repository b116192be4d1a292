' Rewrites the periods in a fixed set of the form's numeric text boxes to the separator held in
' Main_window.decimal_point, so typed or loaded values use one consistent decimal mark. Once every
' box has been converted, it sets the form's saved flag, and any exception is reported in a
' message box rather than raised.
Imports System.Resources
#Region "Imports"

#End Region
Partial Public Class EFF_form
    Inherits System.Windows.Forms.Form

#Region "change decimal"
    Private Sub change_decimal()
        Try
            ' Each box is converted on its own, so the order of this list does not affect the
            ' result.
            Dim text_box_list As New List(Of TextBox)
            text_box_list.Add(t_Car_Cap)
            text_box_list.Add(t_weight_comp)
            text_box_list.Add(t_Shaft_height)
            text_box_list.Add(t_Lift_Speed)
            text_box_list.Add(t_average_trip)
            text_box_list.Add(t_trips)
            text_box_list.Add(t_working_days)
            text_box_list.Add(t_light_op)
            text_box_list.Add(t_controller_op)
            text_box_list.Add(t_door_drives_op)
            text_box_list.Add(t_brake_op)
            text_box_list.Add(t_Lift_acc)
            text_box_list.Add(t_Shaft_eff)
            text_box_list.Add(t_Motor_Cap)
            text_box_list.Add(t_Motor_Volt)
            text_box_list.Add(t_Motor_Amp)
            text_box_list.Add(t_Motor_Cos_phi)
            text_box_list.Add(t_Motor_inertia)
            text_box_list.Add(t_Motor_Eff)
            text_box_list.Add(t_Motor_speed)
            text_box_list.Add(t_Car_weight)
            text_box_list.Add(t_Number_ropes)
            text_box_list.Add(t_Ropes_comp)
            text_box_list.Add(t_gear_inertia)
            text_box_list.Add(t_Gear_eff)
            text_box_list.Add(t_Gear_motor)
            text_box_list.Add(t_gear_car)
            text_box_list.Add(t_Sheave_diam)
            text_box_list.Add(t_Sheave_inertia)
            text_box_list.Add(t_nl_Energy)
            text_box_list.Add(t_25_energy)
            text_box_list.Add(t_50_energy)
            text_box_list.Add(t_75_energy)
            text_box_list.Add(t_meas_distance)
            For Each item In text_box_list
                ' Every "." in the text is replaced, so "12.5" becomes "12,5" when decimal_point
                ' is ","; text without a period is unchanged.
                item.Text = Replace(item.Text, ".", Main_window.decimal_point.ToString)
            Next
            ' This is reached only if no box raised an exception; boxes converted before a failure
            ' keep their new text.
            saved = True
        Catch ex As Exception
            ' The exception is shown to the user and not rethrown, so the caller continues
            ' normally.
            MessageBox.Show("Error 525: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region
End Class
