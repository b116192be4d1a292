' Edits a private working copy of the auxiliary database of motors, rope families and sheave
' families, and hands it back only when OK is pressed. Load deep-copies Main_window.ext_db into
' internal_data and fills the motor grid and the two family combo boxes from it. Motors are edited
' in DG_motors and its textboxes, and reach internal_data only inside OK_Button_Click. Rope and
' sheave diameters are rewritten into internal_data whenever a grid cell edit ends. That rewrite
' finds its family by the combo box text, so a family must be selected before its grid is edited.
' OK then replaces Main_window.ext_db with the copy and serializes it to ext_db.xml in the startup
' folder.
Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports System.Reflection.Assembly
Imports System.Xml.XPath
Imports System.Xml.Serialization

Imports System.Resources

Imports Microsoft
Public Class Aux_data_form
    'this form handles in a unitary manner all of the base data on motors, ropes, sheaves and batteries
    Dim internal_data As New aux_data
    ''' <summary>
    ''' One provider shared by the cos phi and efficiency boxes. The Validated handler clears it for
    ''' every control at once.
    ''' </summary>
    Friend WithEvents Error_unity As New ErrorProvider
    ''' <summary>
    ''' Localized label texts are looked up here by numeric string keys, from the WinFormStrings
    ''' resource embedded in this form's assembly.
    ''' </summary>
    Public Aux_form_RM As New ResourceManager("WindowsApplication1.WinFormStrings", GetType(Aux_data_form).Assembly)


    Private Sub Aux_data_form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'copies the external database internally for ease of modifications
        Try
            ' A copy through XML, so that only OK hands the edits to Main_window.ext_db.
            Dim copier As New XmlSerializer(GetType(aux_data))
            Dim copy_stream As New MemoryStream
            copier.Serialize(copy_stream, Main_window.ext_db)
            copy_stream.Position = 0
            ' Deserializing from the rewound stream yields a new object graph, so grid and family
            ' edits change only internal_data until OK assigns it back.
            internal_data = CType(copier.Deserialize(copy_stream), aux_data)
            DG_motors.Rows.Clear()
            ' Sizing the grid first lets the loop below fill row i from motor_lst item i. Cells 0
            ' to 9 follow the same order that OK_Button_Click reads them back in.
            DG_motors.RowCount = internal_data.motor_lst.Count
            Dim bat_ind As Integer = 0
            With internal_data.motor_lst
                For Each cell As DataGridViewRow In DG_motors.Rows
                    cell.Cells(0).Value = .Item(bat_ind).Motor_Brand
                    cell.Cells(1).Value = .Item(bat_ind).Motor_model
                    cell.Cells(2).Value = .Item(bat_ind).IM
                    cell.Cells(3).Value = .Item(bat_ind).Motor_capacity
                    cell.Cells(4).Value = .Item(bat_ind).Motor_voltage
                    cell.Cells(5).Value = .Item(bat_ind).Motor_current
                    cell.Cells(6).Value = .Item(bat_ind).Motor_cos_phi
                    cell.Cells(7).Value = .Item(bat_ind).Motor_inertia
                    cell.Cells(8).Value = .Item(bat_ind).Motor_eff
                    cell.Cells(9).Value = .Item(bat_ind).Motor_Speed
                    bat_ind = bat_ind + 1
                Next

            End With

            ' The combo boxes are refilled before the two selection handlers run, because those
            ' handlers look up their family by the combo text.
            Populates_ropes()
            populates_sheaves()
            ' The grids too show the copy, not what an earlier opening left in them.
            cb_group_sel_SelectedIndexChanged(sender, e)
            cb_sh_group_sel_SelectedIndexChanged(sender, e)
            ' Runs last, so the localized texts replace the designer captions after the data is in
            ' place.
            Adapt_ui()
        Catch ex As Exception
            MessageBox.Show("Error 600: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    'numeric control for any textbox requiring numbers only
    Private Sub Text_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles t_Motor_Cap.KeyPress, t_Motor_inertia.KeyPress, t_Motor_Volt.KeyPress, t_Motor_Amp.KeyPress, t_Motor_Cos_phi.KeyPress, _
    t_Motor_Eff.KeyPress, t_Motor_speed.KeyPress
        ' Accepts backspace, digits 0 to 9 and a single Main_window.decimal_point. Every other
        ' key, including a minus sign, is swallowed by setting Handled. Pasted text does not pass
        ' through this handler.
        Try
            'allows backspace
            If e.KeyChar = Convert.ToChar(8) Then
                e.Handled = False
            ElseIf e.KeyChar = Main_window.decimal_point Then 'only allows one point
                ' A second decimal point is refused. For example, with "1.5" already in the box,
                ' another point keystroke is dropped.
                If CType(sender, TextBox).Text.IndexOf(Main_window.decimal_point) <> -1 Then
                    e.Handled = True
                End If
            ElseIf e.KeyChar < Chr(48) Or e.KeyChar > Chr(57) Then
                ' Chr(48) to Chr(57) are the ASCII digits, so any key outside that range that was
                ' not caught above is rejected.
                e.Handled = True
            End If
        Catch ex As Exception
            MessageBox.Show("Error 601: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub DG_motors_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG_motors.DoubleClick
        Try
            'double clicking a cell will load the selected row info into the textboxes 
            If DG_motors.Rows.Count > 0 Then

                ' Takes the row of the first selected cell, so double clicking anywhere in a row
                ' loads the whole row into the edit boxes.
                Dim cc As Integer = DG_motors.SelectedCells(0).RowIndex
                With DG_motors.Rows(cc)

                    t_brand.Text = .Cells(0).Value
                    t_type.Text = .Cells(1).Value
                    ' The IM cell holds the Boolean written by bt_motor_save_Click or taken from
                    ' motor_data.IM, and it drives the radio button directly.
                    Op_IM.Checked = .Cells(2).Value
                    t_Motor_Cap.Text = .Cells(3).Value
                    t_Motor_Volt.Text = .Cells(4).Value
                    t_Motor_Amp.Text = .Cells(5).Value
                    t_Motor_Cos_phi.Text = .Cells(6).Value
                    t_Motor_inertia.Text = .Cells(7).Value
                    t_Motor_Eff.Text = .Cells(8).Value
                    t_Motor_speed.Text = .Cells(9).Value

                End With
            End If
        Catch ex As Exception
            MessageBox.Show("Error 602: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bt_motor_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_motor_save.Click
        'saves collected data in the relevant data structure
        Try
            Dim Insert As Boolean = False
            ' A row matches only when both brand and type equal the textboxes. Every matching row
            ' is overwritten, and Insert records that at least one match was found.
            For Each cell As DataGridViewRow In DG_motors.Rows
                'if it is already present in the datagrid, it overwrite the datas (checking only brand and type)
                If cell.Cells(0).Value = t_brand.Text And cell.Cells(1).Value = Me.t_type.Text Then
                    cell.Cells(2).Value = Op_IM.Checked
                    cell.Cells(3).Value = t_Motor_Cap.Text
                    cell.Cells(4).Value = t_Motor_Volt.Text
                    cell.Cells(5).Value = t_Motor_Amp.Text
                    cell.Cells(6).Value = t_Motor_Cos_phi.Text
                    cell.Cells(7).Value = t_Motor_inertia.Text
                    cell.Cells(8).Value = t_Motor_Eff.Text
                    cell.Cells(9).Value = t_Motor_speed.Text
                    Insert = True
                End If
            Next
            'else it adds the motor to the datagrid
            If Insert = False Then
                ' Growing RowCount by one appends an empty row at the end, which is then filled
                ' with the new motor. Values are stored as textbox strings until OK converts them.
                DG_motors.RowCount = DG_motors.RowCount + 1
                With DG_motors.Rows(DG_motors.RowCount - 1)
                    .Cells(0).Value = t_brand.Text
                    .Cells(1).Value = Me.t_type.Text
                    .Cells(2).Value = Op_IM.Checked
                    .Cells(3).Value = t_Motor_Cap.Text
                    .Cells(4).Value = t_Motor_Volt.Text
                    .Cells(5).Value = t_Motor_Amp.Text
                    .Cells(6).Value = t_Motor_Cos_phi.Text
                    .Cells(7).Value = t_Motor_inertia.Text
                    .Cells(8).Value = t_Motor_Eff.Text
                    .Cells(9).Value = t_Motor_speed.Text
                End With
            End If
            'resets the textboxes
            t_brand.Text = ""
            ' The boxes are emptied after both the overwrite and the append paths, so the next
            ' entry starts blank.
            Me.t_type.Text = ""
            t_Motor_Cap.Text = ""
            t_Motor_Volt.Text = ""
            t_Motor_Amp.Text = ""
            t_Motor_Cos_phi.Text = ""
            t_Motor_inertia.Text = ""
            t_Motor_Eff.Text = ""
            t_Motor_speed.Text = ""
        Catch ex As Exception
            MessageBox.Show("Error 603: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bt_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_add.Click
        'adds a rope type, with no diameters
        Try
            Dim present As Boolean = False
            ' An empty name is ignored. A duplicate name is not added, but it still clears the box
            ' and refreshes the combo, so names in rope_lst stay unique.
            If t_add.Text = "" Then
            Else
                For Each cc As rope_fam In internal_data.rope_lst
                    If cc.name = t_add.Text Then
                        present = True
                    End If
                Next
                If present = False Then
                    Dim test As New rope_fam
                    test.name = t_add.Text
                    internal_data.rope_lst.Add(test)
                End If
                t_add.Text = ""
                Populates_ropes()
            End If
        Catch ex As Exception
            MessageBox.Show("Error 604: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bt_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_delete.Click
        'del rope
        Try
            If MessageBox.Show(Me, "Are you sure you want to delete the selected rope data?", MsgBoxStyle.Question, MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.OK Then

                Dim delcount As Integer = 0
                Dim found As Integer = -1
                ' The loop does not stop early, so found ends as the index of the last family
                ' whose name matches. The earlier uniqueness check means there is at most one.
                For Each rp As rope_fam In internal_data.rope_lst
                    If rp.name = cb_group_sel.Text Then
                        found = delcount
                    End If
                    delcount = delcount + 1
                Next

                ' When no family has the selected name, found stays -1, so the indexer throws and
                ' Error 605 is shown instead of a family being deleted.
                internal_data.rope_lst.Remove(internal_data.rope_lst(found))
                Populates_ropes()
            End If
        Catch ex As Exception
            MessageBox.Show("Error 605: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dg_ropes_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg_ropes.CellEndEdit
        ' Each finished cell edit rebuilds the selected family's diameter list from the whole
        ' grid.
        ropes_text(sender, e)
    End Sub

    ''' <summary>
    ''' Runs each time a cell enters edit mode and attaches cell_Keypress_rope to the editing
    ''' control, so grid cells get the same digit-only filter as the motor boxes.
    ''' </summary>
    Private Sub DataGridView1_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dg_ropes.EditingControlShowing
        'adds a custom number only control on the cells
        AddHandler e.Control.KeyPress, AddressOf cell_Keypress_rope
    End Sub

    Private Sub cell_Keypress_rope(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try

            If e.KeyChar = Convert.ToChar(8) Then
                e.Handled = False
            ElseIf e.KeyChar = Main_window.decimal_point Then
                ' The text of the live editing control is checked, not the cell value, because the
                ' cell value is not updated until the edit is committed.
                If CType(sender, DataGridViewTextBoxEditingControl).Text.IndexOf(Main_window.decimal_point) <> -1 Then
                    e.Handled = True
                End If
            ElseIf e.KeyChar < Chr(48) Or e.KeyChar > Chr(57) Then
                e.Handled = True
            End If
        Catch ex As Exception
            MessageBox.Show("Error 606: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ropes_text(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The list is cleared and rebuilt rather than patched, so deleted or reordered rows
            ' are reflected as well.
            For Each rp As rope_fam In internal_data.rope_lst
                If rp.name = cb_group_sel.Text Then
                    rp.d_lst.Clear()
                    For Each cell As DataGridViewRow In dg_ropes.Rows
                        ' Rows whose diameter is 0 are skipped. The blank trailing row holds
                        ' Nothing, which compares equal to 0 under late binding, so it is not
                        ' stored as a diameter either.
                        If Not cell.Cells(0).Value = 0 Then
                            rp.add_diam(cell.Cells(0).Value, cell.Cells(1).Value)
                        End If
                    Next
                    ' Names are unique in rope_lst, so leaving after the first match also avoids
                    ' the rest of the scan.
                    Exit For
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Error 607: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cb_group_sel_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_group_sel.SelectedIndexChanged
        'when selecting a different family, the datagridview will refresh to display only the associated datas
        Try
            ' The grid is reset to empty before filling. If no family matches the combo text, the
            ' grid is left with no rows.
            dg_ropes.RowCount = 1
            dg_ropes.Rows.Clear()
            For Each rp As rope_fam In internal_data.rope_lst
                If rp.name = cb_group_sel.Text Then
                    ' One row more than the stored diameters is made. For example, 3 stored
                    ' diameters give 4 rows: rows 0 to 2 are filled and row 3 stays blank for
                    ' entering a new diameter.
                    dg_ropes.RowCount = rp.Number_Data + 1
                    Dim cnt As Integer = 0
                    For Each cell As DataGridViewRow In dg_ropes.Rows
                        ' Number_Data is used as the count of d_lst entries, so it must not exceed
                        ' d_lst.Count or the indexer throws and Error 608 is shown.
                        If cnt < rp.Number_Data Then
                            cell.Cells(0).Value = rp.d_lst(cnt).diam
                            cell.Cells(1).Value = rp.d_lst(cnt).weight
                        End If
                        cnt = cnt + 1
                    Next
                    Exit For
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Error 608: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub bt_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'not needed!!
        Try
            For Each rp As rope_fam In internal_data.rope_lst
                If rp.name = cb_group_sel.Text Then
                    For Each cell As DataGridViewRow In dg_ropes.Rows
                        rp.add_diam(cell.Cells(0).Value, cell.Cells(1).Value)
                    Next
                    Exit For
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Error 609: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Populates_ropes()
        'lists the brand of ropes into the combo boxes
        Try
            ' The combo is rebuilt from rope_lst in list order, so a name added or deleted on the
            ' rope tab appears or disappears at once.
            cb_group_sel.Items.Clear()
            For Each rp As rope_fam In internal_data.rope_lst
                cb_group_sel.Items.Add(rp.name)
            Next
        Catch ex As Exception
            MessageBox.Show("Error 610: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '------------------------------------------------------------------------------------------------------------------------------
    '-------------------------------------------------SHEAVES----------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------------------------------------

    Private Sub bt_sh_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sh_add.Click
        'adds a new sheave family
        Try
            ' Mirrors the rope add: empty text is ignored, and a duplicate is not added but still
            ' refreshes the list and clears the box.
            If Not t_sh_add.Text = "" Then
                Dim present As Boolean = False
                For Each sh As sheave_fam In internal_data.sheave_lst
                    If sh.name = t_sh_add.Text Then
                        present = True
                    End If
                Next
                If present = False Then
                    Dim shv As New sheave_fam
                    shv.name = t_sh_add.Text
                    internal_data.sheave_lst.Add(shv)
                End If
                populates_sheaves()
                t_sh_add.Text = ""

            End If

        Catch ex As Exception
            MessageBox.Show("Error 611: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bt_sh_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sh_delete.Click
        'del sheave stuff and all its associated datas
        Try

            ' Picks the sheave family by the combo text. If no family has that name, found stays
            ' -1, so the indexer throws and Error 612 is shown instead of a family being deleted.
            If MessageBox.Show(Me, "Are you sure you want to delete the selected sheave data?", MsgBoxStyle.Question, MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.OK Then
                Dim delcount As Integer = 0
                Dim found As Integer = -1

                For Each rope As sheave_fam In internal_data.sheave_lst
                    If rope.name = cb_sh_group_sel.Text Then
                        found = delcount
                    End If
                    delcount = delcount + 1
                Next

                internal_data.sheave_lst.Remove(internal_data.sheave_lst(found))
                ' The combo text is blanked before refilling, so the deleted name is not left in
                ' the box as a selection.
                cb_sh_group_sel.Text = ""
                populates_sheaves()
            End If
        Catch ex As Exception
            MessageBox.Show("Error 612: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dg_sheaves_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg_sheaves.CellEndEdit
        ' Commits the finished cell edit into the selected sheave family, in the same way as the
        ' rope grid.
        sheave_text(sender, e)
    End Sub

    ''' <summary>
    ''' Attaches the numeric key filter to the editing control each time a sheave cell starts
    ''' editing.
    ''' </summary>
    Private Sub dg_sheaves_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dg_sheaves.EditingControlShowing
        'adds the event handler for numeric entry field
        AddHandler e.Control.KeyPress, AddressOf cell_Keypress_sheave
    End Sub

    Private Sub cell_Keypress_sheave(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        'numeric entry keypress
        Try
            ' Each accepted key (backspace, a first decimal point or a digit) also triggers
            ' sheave_text. That call reads committed cell values, so the key being typed reaches
            ' the list only when CellEndEdit runs it again.
            If e.KeyChar = Convert.ToChar(8) Then
                e.Handled = False
                sheave_text(sender, e)
            ElseIf e.KeyChar = Main_window.decimal_point Then
                If CType(sender, DataGridViewTextBoxEditingControl).Text.IndexOf(Main_window.decimal_point) <> -1 Then
                    e.Handled = True
                Else
                    sheave_text(sender, e)
                End If
            ElseIf e.KeyChar < Chr(48) Or e.KeyChar > Chr(57) Then
                e.Handled = True
            Else
                sheave_text(sender, e)
            End If
        Catch ex As Exception
            MessageBox.Show("Error 613: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub sheave_text(ByVal sender As Object, ByVal e As System.EventArgs)
        'rebuilds the diameter list of the selected sheave family from the grid
        Try
            For Each sh As sheave_fam In internal_data.sheave_lst
                If sh.name = cb_sh_group_sel.Text Then
                    ' The diameter and inertia pairs of the matching family are replaced by the
                    ' current grid contents.
                    sh.d_lst.Clear()
                    For Each cell As DataGridViewRow In dg_sheaves.Rows
                        ' Skips rows with a 0 diameter, including the blank trailing row, whose
                        ' Nothing value compares equal to 0.
                        If Not cell.Cells(0).Value = 0 Then
                            sh.add_diam(cell.Cells(0).Value, cell.Cells(1).Value)
                        End If
                    Next
                    Exit For
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Error 614: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cb_sh_group_sel_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_sh_group_sel.SelectedIndexChanged
        'select a different family and update the data
        Try
            ' Same refill as the rope grid, but the second column holds each entry's inertia
            ' instead of weight. For example, 2 stored entries give 3 rows, the last one blank.
            dg_sheaves.RowCount = 1
            dg_sheaves.Rows.Clear()
            For Each sh As sheave_fam In internal_data.sheave_lst
                If sh.name = cb_sh_group_sel.Text Then
                    dg_sheaves.RowCount = sh.Number_Data + 1
                    Dim cnt As Integer = 0
                    For Each cell As DataGridViewRow In dg_sheaves.Rows
                        If cnt < sh.Number_Data Then
                            cell.Cells(0).Value = sh.d_lst(cnt).diam
                            cell.Cells(1).Value = sh.d_lst(cnt).inertia
                        End If
                        cnt = cnt + 1
                    Next
                    Exit For
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Error 615: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub bt_sh_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            For Each sh As sheave_fam In internal_data.sheave_lst
                If sh.name = cb_sh_group_sel.Text Then
                    For Each cell As DataGridViewRow In dg_sheaves.Rows
                        sh.add_diam(cell.Cells(0).Value, cell.Cells(1).Value)
                    Next
                    Exit For
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Error 616: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub populates_sheaves()
        'lists the brand of sheaves into the combo boxes
        Try
            ' Lists the sheave family names in sheave_lst order for selection.
            cb_sh_group_sel.Items.Clear()
            For Each sh As sheave_fam In internal_data.sheave_lst
                cb_sh_group_sel.Items.Add(sh.name)
            Next
        Catch ex As Exception
            MessageBox.Show("Error 617: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        'serialization stuff
        'saves only the data and nothing else
        Try

            ' The file sits next to the executable. FileMode.Create below overwrites any earlier
            ' copy.
            Dim filepath As String = Application.StartupPath & "\" & "ext_db" & ".xml"
            'clears the motor list
            ' Motors are held only in the grid until this point. Ropes and sheaves were already
            ' written into internal_data as they were edited, and batteries are kept as loaded.
            internal_data.motor_lst.Clear()
            'collecting all the motors and passing the data back to the main form
            For Each cell As DataGridViewRow In DG_motors.Rows
                ' Each grid row becomes one motor_data, with cells 0 to 9 mapped to the properties
                ' in the same order used on Load. If a cell cannot be converted to its property's
                ' type, the exception jumps to Error 619 before ext_db is replaced or the file is
                ' written.
                Dim m_d As New motor_data With {.Motor_Brand = cell.Cells(0).Value, .Motor_model = cell.Cells(1).Value, .IM = cell.Cells(2).Value, _
                                            .Motor_capacity = cell.Cells(3).Value, .Motor_voltage = cell.Cells(4).Value, .Motor_current = cell.Cells(5).Value, _
                                            .Motor_cos_phi = cell.Cells(6).Value, .Motor_inertia = cell.Cells(7).Value, .Motor_eff = cell.Cells(8).Value, _
                                            .Motor_Speed = cell.Cells(9).Value}
                internal_data.motor_lst.Add(m_d)
            Next
            ' From here Main_window.ext_db and internal_data are the same object. The next Load
            ' makes a fresh copy again, so later edits in this form do not reach it until OK.
            Main_window.ext_db = internal_data
            Dim serial_class As New XmlSerializer(GetType(aux_data))
            ' The stream is closed only on the success path. Flush is called before Close so that
            ' the serialized XML is written out before the handle is released.
            Dim fs As FileStream = New FileStream(filepath, FileMode.Create, FileAccess.Write)
            serial_class.Serialize(fs, internal_data)
            fs.Flush()
            fs.Close()
            ' Ends the dialog without validating the new-motor boxes, which Close does under Mono.
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            MessageBox.Show("Error 619: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

     Private Sub t_Motor_Cos_phi_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles t_Motor_Cos_phi.Validating, t_Motor_Eff.Validating
        'control on cos_phi and efficency, with a warning set on the corresponding label
        Try
            Dim TB_temp As New TextBox
            TB_temp = CType(sender, TextBox)
            ' Accepts values greater than 0 and no more than 1. For example, 0.92 passes, while
            ' 1.2, 0 and an empty box (which Get_decimal turns into 0) cancel the move and keep
            ' the focus in the box.
            If Get_decimal(TB_temp.Text) <= 0 Or Get_decimal(TB_temp.Text) > 1 Then
                e.Cancel = True
                TB_temp.SelectAll()
                ' Selecting the text lets the next entry replace it, and the provider shows the
                ' localized message stored under key 306 next to the box.
                Error_unity.SetError(TB_temp, Aux_form_RM.GetString("306"))
            End If
        Catch ex As Exception
            MessageBox.Show("Error 620: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub t_Motor_Cos_phi_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_Motor_Cos_phi.Validated, t_Motor_Eff.Validated
        ' Clears the icon once the box passes validation. Clear affects every control on this
        ' provider, not only the sender.
        Error_unity.Clear()
    End Sub
    Public Function Get_decimal(ByVal val As String) As Decimal
        'converts string to numbers
        Try
            ' An empty string maps to 0, which the cos phi and efficiency check treats as out of
            ' range.
            If val = "" Then
                Return 0
            Else
                ' Decimal.Parse follows the current culture's number format.
                Return Decimal.Parse(val)
            End If
        Catch ex As Exception
            ' A parse failure is reported and then also returns 0, so the caller sees an
            ' out-of-range value rather than an exception.
            MessageBox.Show("Error 621: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End Try
    End Function
    Public Sub Adapt_ui()
        ' Every caption is fetched through Aux_form_RM with the current UI culture. The two delete
        ' buttons and the two add buttons share the keys 63 and 14.
        Motor_Tab.Text = Aux_form_RM.GetString("205")
        bt_motor_save.Text = Aux_form_RM.GetString("11")
        Op_PMSM.Text = Aux_form_RM.GetString("225")
        Op_IM.Text = Aux_form_RM.GetString("116")
        lb_V.Text = Aux_form_RM.GetString("302")
        lb_Motor_Eff.Text = Aux_form_RM.GetString("186")
        lb_Motor_Cos_phi.Text = Aux_form_RM.GetString("183")
        lb_rpm.Text = Aux_form_RM.GetString("250")
        lb_type.Text = Aux_form_RM.GetString("203")
        lb_Motor_Voltage.Text = Aux_form_RM.GetString("201")
        lb_kgm2.Text = Aux_form_RM.GetString("137")
        lb_A.Text = Aux_form_RM.GetString("7")
        lb_Motor_speed.Text = Aux_form_RM.GetString("199")
        lb_kW.Text = Aux_form_RM.GetString("139")
        lb_Motor_inertia.Text = Aux_form_RM.GetString("187")
        lb_Motor_current.Text = Aux_form_RM.GetString("197")
        lb_brand.Text = Aux_form_RM.GetString("180")
        lb_Motor_Cap.Text = Aux_form_RM.GetString("181")
        Rope_tab.Text = Aux_form_RM.GetString("248")
        Edit_group.Text = Aux_form_RM.GetString("75")
        bt_delete.Text = Aux_form_RM.GetString("63")
        Add_group.Text = Aux_form_RM.GetString("12")
        bt_add.Text = Aux_form_RM.GetString("14")
        Sheave_tab.Text = Aux_form_RM.GetString("268")
        Edit_sh_group.Text = Aux_form_RM.GetString("76")
        bt_sh_delete.Text = Aux_form_RM.GetString("63")
        add_sh_group.Text = Aux_form_RM.GetString("13")
        bt_sh_add.Text = Aux_form_RM.GetString("14")
        OK_Button.Text = Aux_form_RM.GetString("9")
        Cancel_Button.Text = Aux_form_RM.GetString("40")
        Me.Text = Aux_form_RM.GetString("23")

    End Sub
End Class
