''' <summary>
''' A modal dialog lets the user pick data groups of the active MDI child and one of the open MDI
''' children as the source. The shared import_data shows it, then matches group boxes between the
''' source and target forms by caption and copies input values between controls with the same Name.
''' find_group and inputs walk the control tree recursively to do the matching. The list of forms is
''' filled in MdiChildren order, so a list index maps straight to a child form.
''' </summary>
Public Class Source_sel

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Dialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The active child is late-bound as Object, so it must expose group_lst at run time or the
        ' load fails.
        Dim ma As Object = Main_window.ActiveMdiChild
        li_data.Items.Clear()

        For Each group As String In ma.group_lst
            li_data.Items.Add(group)
        Next

        li_form_list.Items.Clear()
        ' Index i in li_form_list equals MdiChildren(i), which import_data relies on to find the
        ' source form.
        For Each tab_formulario As Form In Main_window.MdiChildren
            li_form_list.Items.Add(tab_formulario.Text)
        Next
        Adapt_UI()

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)
        For Each selected As Object In li_form_list.SelectedItems
            MsgBox(selected)
        Next
    End Sub

    ''' <summary>
    ''' Data import into the active window target: on OK, each chosen group takes from the chosen
    ''' window the Text (and the Checked state of check and radio boxes) of the control with the
    ''' same Name in the group with the same caption. Returns True when something was copied.
    ''' </summary>
    Public Shared Function import_data(ByVal target As Form) As Boolean
        Try
            Using dialog As New Source_sel
                ' The lists are still readable here because the dialog is only disposed when the
                ' Using block ends. An early exit returns the default False.
                If dialog.ShowDialog(Main_window) <> DialogResult.OK Or dialog.li_form_list.SelectedIndex = -1 Then Exit Function
                Dim source As Form = Main_window.MdiChildren(dialog.li_form_list.SelectedIndex)
                For Each caption As String In dialog.li_data.SelectedItems
                    ' A caption missing from either form skips only that group.
                    Dim to_group As Control = find_group(target, caption)
                    Dim from_group As Control = find_group(source, caption)
                    If to_group Is Nothing Or from_group Is Nothing Then Continue For
                    ' Copied twice: a choice that refills other lists, such as the series, may come
                    ' after them in the group, and the second pass sets them from the refilled lists.
                    For pass As Integer = 1 To 2
                        For Each input As Control In inputs(to_group)
                            ' The search includes nested children, and only the first match is
                            ' used when names repeat.
                            Dim found() As Control = from_group.Controls.Find(input.Name, True)
                            If found.Length = 0 Then Continue For
                            ' This becomes True on any name match, even when the copied value is
                            ' unchanged.
                            import_data = True
                            ' The cast follows the target control's type. If the source control of
                            ' that name is another type, the cast throws, the Catch reports it,
                            ' and later groups are not copied.
                            If TypeOf input Is CheckBox Then
                                CType(input, CheckBox).Checked = CType(found(0), CheckBox).Checked
                            ElseIf TypeOf input Is RadioButton Then
                                CType(input, RadioButton).Checked = CType(found(0), RadioButton).Checked
                            Else
                                input.Text = found(0).Text
                            End If
                        Next
                    Next
                Next
            End Using
        Catch ex As Exception
            MessageBox.Show("Error 1101: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    Private Shared Function find_group(ByVal parent As Control, ByVal caption As String) As Control
        For Each ctrl As Control In parent.Controls
            ' The search is depth-first in control order, so the first group box with this caption
            ' wins. Non-matching group boxes are searched inside as well.
            If TypeOf ctrl Is GroupBox AndAlso ctrl.Text = caption Then Return ctrl
            Dim inner As Control = find_group(ctrl, caption)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    Private Shared Function inputs(ByVal parent As Control) As List(Of Control)
        Dim found As New List(Of Control)
        For Each ctrl As Control In parent.Controls
            ' A parent input comes before its own children, so values are set in
            ' control-collection order.
            If TypeOf ctrl Is TextBox Or TypeOf ctrl Is ComboBox Or TypeOf ctrl Is CheckBox Or TypeOf ctrl Is RadioButton Then found.Add(ctrl)
            found.AddRange(inputs(ctrl))
        Next
        Return found
    End Function

    Public Sub Adapt_UI()
        ' The keys name entries in the shared resource manager. A missing entry gives Nothing and
        ' leaves the caption blank.
        OK_Button.Text = Main_window.LocRM.GetString("9")
        Cancel_Button.Text = Main_window.LocRM.GetString("40")
        lb_explain.Text = Main_window.LocRM.GetString("259")
        lb_data.Text = Main_window.LocRM.GetString("231")
        Me.Text = Main_window.LocRM.GetString("271")
    End Sub
End Class
