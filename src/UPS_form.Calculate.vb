' Sizes a UPS for a hoist drive from the data collected on the form. The click handler reads the
' inputs with store_data and computes hoisting power, current and losses into internal_data. It
' then interpolates a crest factor from the shared uk/crest table and picks the UPS total power.
' load_data shows the results, and the data is marked unsaved. Changing either checkbox clears the
' results because both feed the formulas.
Partial Public Class UPS_form
    Inherits System.Windows.Forms.Form

    Private Sub bt_Calculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Calculate.Click
        Dim U_dc, DC_Coeff As Decimal
        Try
            ' An inverter must be selected, because its reactor values are looked up by the
            ' selected type.
            If cb_Inv.SelectedIndex = -1 Then
                MsgBox(Message_6)
                Exit Sub
            End If

            store_data()

            With internal_data
                'Select inverter parameters
                Dim drv As inverter = Main_window.int_data.inv_lst.Find(Function(inv) inv.inv_type = cb_Inv.SelectedItem)
                .DC_React_mH = drv.DC_Reactor
                .Int_Induc = drv.Internal_Reactor

                ' A stored UPS voltage of 0 means none is set, so 400 is used as the DC voltage.
                If My.Settings.UPS_volt = 0 Then
                    U_dc = 400
                Else
                    U_dc = My.Settings.UPS_volt
                End If


                ' Both efficiencies are percentages, so their product is divided by 10000; for
                ' example, 90 and 95 give 8550.
                .Hoisting_Power = 9.81 * .Load_Move * .Rated_Speed * 10000 / (.Shaft_Eff * .Gear_Eff)

                ' The reactive part of the motor current is kept, and the active part is scaled by
                ' hoisting power over motor power.
                If ch_In_Load.Checked = False Then
                    .Hoisting_Current = Math.Sqrt(.Motor_Current ^ 2 * (1 - .Motor_PF ^ 2) + (.Motor_Current * .Motor_PF * (.Hoisting_Power / .Motor_Power)) ^ 2)
                    .Mech_Power = .Emcy_speed * .Hoisting_Power / 100
                    .Inv_Loss = .Stby_Losses + .Full_Losses * (.Hoisting_Current / .Full_current)
                Else
                    ' With ch_In_Load checked, the active current, mechanical power and full-load
                    ' inverter losses are all scaled by efficiency-based factors.
                    .Hoisting_Current = Math.Sqrt(.Motor_Current ^ 2 * (1 - .Motor_PF ^ 2) + (.Motor_Current * .Motor_PF * (.Hoisting_Power / .Motor_Power) * (1 - .Shaft_Eff * .Gear_Eff / 10000)) ^ 2)
                    .Mech_Power = .Emcy_speed * (1 - .Shaft_Eff / 100) * .Hoisting_Power / 100
                    .Inv_Loss = .Stby_Losses + .Full_Losses * (1 - .Shaft_Eff / 100) * (.Hoisting_Current / .Full_current)
                End If

                .Gear_Loss = .Mech_Power * (1 - .Gear_Eff / 100)
                .Motor_Loss = (.Hoisting_Current / .Motor_Current) ^ 2 * .Motor_Power * (1 - .Motor_Eff / 100)
                .Dr_Act_Pow = .Mech_Power + .Gear_Loss + .Motor_Loss + .Inv_Loss
                .Min_Power = .Total_cons + .Dr_Act_Pow

                If ch_Reactor.Checked Then
                    DC_Coeff = 1
                Else
                    DC_Coeff = 0
                End If

                ' The DC reactor counts only when ch_Reactor is checked, since DC_Coeff is 1 or 0.
                .Uk_perc = .Dr_Act_Pow * 2 * Math.PI * 50 * (.Int_Induc + .DC_React_mH * DC_Coeff) / 10 / U_dc ^ 2

                .Uk_perc = Math.Max(.Uk_perc, 0.4)

                'Now interpolates in the table to find the right crest factor
                Dim t As Integer = 0
                ' At or above uk(7), the last table segment is used; otherwise t becomes the first
                ' index whose uk is not below Uk_perc.
                If .Uk_perc >= Main_window.int_data.uk(7) Then
                    t = 7
                Else
                    While (.Uk_perc > Main_window.int_data.uk(t))    'Searches for the element of the table that has
                        t += 1                              'same value of given voltage. It also works if it has
                    End While                                'to interpolate, as it stops when it finds the closest point
                End If
                ' Linear interpolation between t-1 and t; for example, uk 1 and 2 with crest 2.0
                ' and 1.8 at Uk_perc 1.5 give 1.9.
                .CF_drive = Main_window.int_data.crest(t - 1) + (Main_window.int_data.crest(t) - Main_window.int_data.crest(t - 1)) / (Main_window.int_data.uk(t) - Main_window.int_data.uk(t - 1)) * (.Uk_perc - Main_window.int_data.uk(t - 1))

                .Dr_Total_Pow = .Dr_Act_Pow * .CF_drive
                'Now this implements the transition between limitation %10 CF or from capacity
                If ((.Dr_Total_Pow + .Total_cons) / (.Dr_Act_Pow + .Total_cons)) < .Max_CF * (.Overload_Capacity / 100) Then
                    .UPS_Total_Pow = .Dr_Act_Pow + .Total_cons
                ElseIf ((.Dr_Total_Pow + .Total_cons) / (.Overload_Capacity / 100 * .Max_CF) > .Dr_Act_Pow + .Total_cons) Then
                    .UPS_Total_Pow = (.Dr_Total_Pow + .Total_cons) / (.Overload_Capacity / 100 * .Max_CF)
                Else
                    .UPS_Total_Pow = .Dr_Act_Pow + .Total_cons
                End If

                load_data()
                saved = False
            End With

        Catch ex As Exception
            MessageBox.Show("Error 319: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    ''' <summary>
    ''' Both checkboxes change the formulas, so any shown results become stale and are cleared.
    ''' </summary>
    Private Sub CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ch_Reactor.CheckedChanged, ch_In_Load.CheckedChanged
        Delete_results()
    End Sub
End Class
