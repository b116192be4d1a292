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
        ' The active MDI child must exist and expose group_lst; it is typed Object, so that member
        ' is bound only at run time.
        Dim ma As Object = Main_window.ActiveMdiChild
        li_data.Items.Clear()

        For Each group As String In ma.group_lst
            li_data.Items.Add(group)
        Next

        li_form_list.Items.Clear()
        ' Items are window captions in MdiChildren order at load time, so a selected index maps
        ' back to that order.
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

    Public Sub Adapt_UI()
        OK_Button.Text = Main_window.LocRM.GetString("9")
        Cancel_Button.Text = Main_window.LocRM.GetString("40")
        lb_explain.Text = Main_window.LocRM.GetString("259")
        lb_data.Text = Main_window.LocRM.GetString("231")
        Me.Text = Main_window.LocRM.GetString("271")
    End Sub
End Class
