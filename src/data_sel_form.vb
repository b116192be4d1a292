Public Class data_sel_form

    ''' <summary>
    ''' Selects the mode: 1 picks a motor, 2 a rope family, 3 a sheave family and diameter. Other
    ''' values show both groups, which overlap.
    ''' </summary>
    Private data_number As Integer
    ''' <summary>
    ''' The public fields hold the result the caller reads after OK. Each mode fills only its own
    ''' fields.
    ''' </summary>
    Public chosen_motor As motor_data
    Public chosen_rope As rope_fam
    Public sheave_name As String
    Public chosen_sheave As sheave_fam.sheave_data

    ''' <summary>
    ''' Set by Adapt_UI. These must be filled before a model is picked, or the type label gets
    ''' Nothing.
    ''' </summary>
    Private IM_name As String, PMSM_name As String
    ''' <summary>
    ''' GetString returns Nothing for a missing key, so a label with a missing key ends up blank.
    ''' </summary>
    Public Data_RM As System.Resources.ResourceManager = New System.Resources.ResourceManager("WindowsApplication1.WinFormStrings", GetType(Sizing_form).Assembly)

    ' Constructor for data_sel_form with one parameter
    Public Sub New(ByVal number As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        data_number = number

    End Sub

    Private Sub data_sel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Both groups have the same location and size, so exactly one may be visible in each
            ' mode.
            Select Case data_number
                Case 1 'if the form is a selection Tool for motors database
                    'show only the requested control
                    Motor_group.Visible = True
                    data_group.Visible = False
                    'initialize motor database tool
                    'reset selection tool
                    cb_manu.Text = ""
                    cb_manu.Items.Clear()
                    cb_type.Text = ""
                    cb_type.Items.Clear()
                    'clean all the texts
                    t_Motor_Cap.Text = ""
                    t_Motor_Volt.Text = ""
                    t_Motor_Amp.Text = ""
                    t_Motor_Cos_phi.Text = ""
                    t_Motor_inertia.Text = ""
                    t_Motor_Eff.Text = ""
                    t_Motor_speed.Text = ""
                    'populate manufacturer box
                    For Each m As motor_data In Main_window.ext_db.motor_lst 'for each motor in the DB
                        ' The database has one entry per motor, so brands repeat and must be
                        ' de-duplicated here.
                        If Not cb_manu.Items.Contains(m.Motor_Brand) Then 'if brand is not in the box
                            cb_manu.Items.Add(m.Motor_Brand)              'add brand to the box
                        End If
                    Next
                Case 2
                    'show only the requested control
                    Motor_group.Visible = False
                    data_group.Visible = True
                    ' A rope is chosen by family name only, so the diameter grid is not needed.
                    dg_sheaves.Visible = False
                    'initialize rope data base tool
                    'reset selection tool
                    cb_fam.Text = ""
                    cb_fam.Items.Clear()
                    'populate rope databases box
                    For Each r As rope_fam In Main_window.ext_db.rope_lst 'for each rope in the DB
                        If Not cb_fam.Items.Contains(r.name) Then 'if name is not in the box
                            cb_fam.Items.Add(r.name)              'add name to the box
                        End If
                    Next
                Case 3
                    'show only the requested control
                    Motor_group.Visible = False
                    data_group.Visible = True
                    'initialize sheave data base tool
                    'reset selection tool
                    cb_fam.Text = ""
                    cb_fam.Items.Clear()
                    'populate sheave databases box
                    For Each s As sheave_fam In Main_window.ext_db.sheave_lst 'for each sheave in the DB
                        If Not cb_fam.Items.Contains(s.name) Then 'if name is not in the box
                            cb_fam.Items.Add(s.name)              'add name to the box
                        End If
                    Next
            End Select
            ' This runs after the lists are filled. It also sets IM_name and PMSM_name, which the
            ' model handler needs.
            Adapt_UI() 'translate all the UI elements
        Catch ex As Exception
            MessageBox.Show("Error 800: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '--------------------------------MOTOR DATABASE CHOICE-------------------------------'
    Private Sub cb_manu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_manu.SelectedIndexChanged
        Try
            ' A new brand makes the old model and ratings stale, so they are cleared. This leaves
            ' t_Motor_speed empty, and OK then returns Cancel.
            cb_type.Items.Clear()           'clear model box
            cb_type.Text = ""
            'clean all the texts
            t_Motor_Cap.Text = ""
            t_Motor_Volt.Text = ""
            t_Motor_Amp.Text = ""
            t_Motor_Cos_phi.Text = ""
            t_Motor_inertia.Text = ""
            t_Motor_Eff.Text = ""
            t_Motor_speed.Text = ""
            For Each m As motor_data In Main_window.ext_db.motor_lst 'for each motor in the DB
                If m.Motor_Brand = cb_manu.Text And Not cb_type.Items.Contains(m.Motor_model) Then 'if brand is equal
                    cb_type.Items.Add(m.Motor_model)              'add model to the box
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Error 801: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cb_type_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_type.SelectedIndexChanged
        Try
            'clean all the texts
            t_Motor_Cap.Text = ""
            t_Motor_Volt.Text = ""
            t_Motor_Amp.Text = ""
            t_Motor_Cos_phi.Text = ""
            t_Motor_inertia.Text = ""
            t_Motor_Eff.Text = ""
            t_Motor_speed.Text = ""
            For Each m As motor_data In Main_window.ext_db.motor_lst 'for each motor in the DB
                If m.Motor_Brand = cb_manu.Text And m.Motor_model = cb_type.Text Then 'if brand and model are equal
                    ' The loop does not stop at the first match. If a brand and model pair
                    ' repeats, the last entry wins.
                    chosen_motor = m
                    With chosen_motor
                        'Motor Type (IM or PMSM)
                        If (.IM = True) Then        'if the selected motor is an induction motor
                            lb_motor_type.Text = IM_name
                        Else
                            lb_motor_type.Text = PMSM_name  'if the selected motor is a permanent magnet motor
                        End If
                        'Motor Capacity
                        t_Motor_Cap.Text = (.Motor_capacity).ToString("F2")
                        ' F2 rounds to two decimals with the current culture's separator, so
                        ' 1234.567 shows as 1234.57.
                        t_Motor_Volt.Text = (.Motor_voltage).ToString("F2")
                        t_Motor_Amp.Text = (.Motor_current).ToString("F2")
                        t_Motor_Cos_phi.Text = (.Motor_cos_phi).ToString("F2")
                        ' Inertia below 0.005 kgm2 shows as 0.00. The full value is still held in
                        ' chosen_motor.
                        t_Motor_inertia.Text = (.Motor_inertia).ToString("F2")
                        t_Motor_Eff.Text = (.Motor_eff).ToString("F2")
                        t_Motor_speed.Text = (.Motor_Speed).ToString("F2")
                    End With
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Error 802: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '--------------------------------------------------------------------------------------'
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            Select Case data_number 'accept data selected
                Case 1
                    ' The speed box is filled only when a brand and model matched, so a non-empty
                    ' box means chosen_motor is set.
                    If t_Motor_speed.Text <> "" Then
                        ' Setting DialogResult closes the modal dialog and returns this value from
                        ' ShowDialog.
                        Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    Else
                        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                    End If
                Case 2
                    ' If several families share the name, the last one wins.
                    For Each r As rope_fam In Main_window.ext_db.rope_lst 'for each rope in the DB
                        If r.name = cb_fam.Text Then 'if rope name is equal
                            chosen_rope = r
                        End If
                    Next
                    If cb_fam.Text <> "" Then
                        Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    Else
                        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                    End If
                Case 3
                    ' Only the row of the first selected cell is used. Column 0 holds the diameter
                    ' and column 1 the inertia, as filled by cb_fam_SelectedIndexChanged.
                    If cb_fam.Text <> "" And dg_sheaves.SelectedCells.Count <> 0 Then
                        sheave_name = cb_fam.Text
                        chosen_sheave.diam = CDec(dg_sheaves.Rows(dg_sheaves.SelectedCells(0).RowIndex).Cells(0).Value) 'diameter
                        chosen_sheave.inertia = CDec(dg_sheaves.Rows(dg_sheaves.SelectedCells(0).RowIndex).Cells(1).Value) 'inertia
                        Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    Else
                        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                    End If
            End Select
        Catch ex As Exception
            MessageBox.Show("Error 803: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cb_fam_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_fam.SelectedIndexChanged
        Try
            Select Case data_number
                ' Rope mode needs nothing beyond the family name, which OK reads from cb_fam.Text.
                Case 2
                Case 3
                    ' The grid is emptied first, so a family with no match leaves it empty.
                    dg_sheaves.RowCount = 0
                    dg_sheaves.Rows.Clear()     'clear rows
                    For Each s As sheave_fam In Main_window.ext_db.sheave_lst 'for each sheave in the DB
                        If s.name = cb_fam.Text Then 'if sheave name is equal
                            ' Setting RowCount makes that many empty rows. This relies on
                            ' AllowUserToAddRows being False, so rows 0 to Count-1 are all data
                            ' rows. If a name repeats, the last family's rows replace the earlier
                            ' ones.
                            dg_sheaves.RowCount = s.d_lst.Count 'add the right number of rows
                            Dim i As Integer = 0
                            For Each sf As sheave_fam.sheave_data In s.d_lst
                                dg_sheaves.Rows(i).Cells(0).Value = sf.diam
                                dg_sheaves.Rows(i).Cells(1).Value = sf.inertia
                                i += 1
                            Next
                        End If
                    Next
            End Select
        Catch ex As Exception
            MessageBox.Show("Error 804: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    '-------------------------------------------------------------------------------'

    Public Sub Adapt_UI() 'translate all the elements
        'Motor properties
        Motor_group.Text = Data_RM.GetString("182")
        lb_V.Text = Data_RM.GetString("302")
        lb_Motor_Eff.Text = Data_RM.GetString("186")
        lb_Motor_Cos_phi.Text = Data_RM.GetString("183")
        lb_rpm.Text = Data_RM.GetString("250")
        lb_Motor_Voltage.Text = Data_RM.GetString("201")
        lb_kgm2.Text = Data_RM.GetString("137")
        lb_A.Text = Data_RM.GetString("7")
        lb_Motor_speed.Text = Data_RM.GetString("199")
        lb_kW.Text = Data_RM.GetString("139")
        lb_Motor_inertia.Text = Data_RM.GetString("187")
        lb_type.Text = Data_RM.GetString("204")
        lb_Motor_current.Text = Data_RM.GetString("197")
        lb_manu.Text = Data_RM.GetString("157")
        ' Resets the motor type label to its placeholder text until a model is chosen.
        lb_motor_type.Text = Data_RM.GetString("1")
        lb_Motor_Cap.Text = Data_RM.GetString("181")
        'Form's button
        OK_Button.Text = Data_RM.GetString("9")
        Cancel_Button.Text = Data_RM.GetString("40")
        'Data selection
        data_group.Text = Data_RM.GetString("117")
        lb_fam.Text = Data_RM.GetString("258")

        Me.Text = Data_RM.GetString("86")
        PMSM_name = Data_RM.GetString("225")
        IM_name = Data_RM.GetString("116")
    End Sub

End Class
