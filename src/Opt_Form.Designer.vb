<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Opt_Form
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Lang_Tab = New System.Windows.Forms.TabPage()
        Me.t_decimal = New System.Windows.Forms.TextBox()
        Me.t_format = New System.Windows.Forms.TextBox()
        Me.t_lang = New System.Windows.Forms.TextBox()
        Me.lb_decimal = New System.Windows.Forms.Label()
        Me.lb_date = New System.Windows.Forms.Label()
        Me.lb_lang = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cb_culture = New System.Windows.Forms.ComboBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Pass_Tab = New System.Windows.Forms.TabPage()
        Me.lb_pass = New System.Windows.Forms.Label()
        Me.t_pass = New System.Windows.Forms.TextBox()
        Me.General_tab = New System.Windows.Forms.TabPage()
        Me.t_floor = New System.Windows.Forms.TextBox()
        Me.lb_s = New System.Windows.Forms.Label()
        Me.lb_floor = New System.Windows.Forms.Label()
        Me.UPS_Tab = New System.Windows.Forms.TabPage()
        Me.t_UPS_Volt = New System.Windows.Forms.TextBox()
        Me.lb_V = New System.Windows.Forms.Label()
        Me.lb_UPS_volt = New System.Windows.Forms.Label()
        Me.Batt_Tab = New System.Windows.Forms.TabPage()
        Me.t_marg = New System.Windows.Forms.TextBox()
        Me.t_float = New System.Windows.Forms.TextBox()
        Me.lb_marg = New System.Windows.Forms.Label()
        Me.lb_float = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Lang_Tab.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.Pass_Tab.SuspendLayout()
        Me.General_tab.SuspendLayout()
        Me.UPS_Tab.SuspendLayout()
        Me.Batt_Tab.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lang_Tab
        '
        Me.Lang_Tab.Controls.Add(Me.t_decimal)
        Me.Lang_Tab.Controls.Add(Me.t_format)
        Me.Lang_Tab.Controls.Add(Me.t_lang)
        Me.Lang_Tab.Controls.Add(Me.lb_decimal)
        Me.Lang_Tab.Controls.Add(Me.lb_date)
        Me.Lang_Tab.Controls.Add(Me.lb_lang)
        Me.Lang_Tab.Controls.Add(Me.Label1)
        Me.Lang_Tab.Controls.Add(Me.cb_culture)
        Me.Lang_Tab.Location = New System.Drawing.Point(4, 22)
        Me.Lang_Tab.Name = "Lang_Tab"
        Me.Lang_Tab.Padding = New System.Windows.Forms.Padding(3)
        Me.Lang_Tab.Size = New System.Drawing.Size(435, 164)
        Me.Lang_Tab.TabIndex = 1
        Me.Lang_Tab.Text = "Language"
        Me.Lang_Tab.UseVisualStyleBackColor = True
        '
        't_decimal
        '
        Me.t_decimal.Location = New System.Drawing.Point(237, 110)
        Me.t_decimal.Name = "t_decimal"
        Me.t_decimal.Size = New System.Drawing.Size(191, 20)
        Me.t_decimal.TabIndex = 17
        '
        't_format
        '
        Me.t_format.Location = New System.Drawing.Point(237, 89)
        Me.t_format.Name = "t_format"
        Me.t_format.Size = New System.Drawing.Size(191, 20)
        Me.t_format.TabIndex = 17
        '
        't_lang
        '
        Me.t_lang.Location = New System.Drawing.Point(237, 68)
        Me.t_lang.Name = "t_lang"
        Me.t_lang.Size = New System.Drawing.Size(191, 20)
        Me.t_lang.TabIndex = 17
        '
        'lb_decimal
        '
        Me.lb_decimal.AutoSize = True
        Me.lb_decimal.Location = New System.Drawing.Point(6, 113)
        Me.lb_decimal.Name = "lb_decimal"
        Me.lb_decimal.Size = New System.Drawing.Size(71, 13)
        Me.lb_decimal.TabIndex = 16
        Me.lb_decimal.Text = "Decimal point"
        '
        'lb_date
        '
        Me.lb_date.AutoSize = True
        Me.lb_date.Location = New System.Drawing.Point(6, 92)
        Me.lb_date.Name = "lb_date"
        Me.lb_date.Size = New System.Drawing.Size(65, 13)
        Me.lb_date.TabIndex = 16
        Me.lb_date.Text = "Date Format"
        '
        'lb_lang
        '
        Me.lb_lang.AutoSize = True
        Me.lb_lang.Location = New System.Drawing.Point(6, 71)
        Me.lb_lang.Name = "lb_lang"
        Me.lb_lang.Size = New System.Drawing.Size(100, 13)
        Me.lb_lang.TabIndex = 16
        Me.lb_lang.Text = "Selected Language"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Select your language"
        '
        'cb_culture
        '
        Me.cb_culture.FormattingEnabled = True
        Me.cb_culture.Location = New System.Drawing.Point(237, 29)
        Me.cb_culture.Name = "cb_culture"
        Me.cb_culture.Size = New System.Drawing.Size(192, 21)
        Me.cb_culture.TabIndex = 14
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.Pass_Tab)
        Me.TabControl1.Controls.Add(Me.Lang_Tab)
        Me.TabControl1.Controls.Add(Me.General_tab)
        Me.TabControl1.Controls.Add(Me.UPS_Tab)
        Me.TabControl1.Controls.Add(Me.Batt_Tab)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(443, 190)
        Me.TabControl1.TabIndex = 0
        '
        'Pass_Tab
        '
        Me.Pass_Tab.Controls.Add(Me.lb_pass)
        Me.Pass_Tab.Controls.Add(Me.t_pass)
        Me.Pass_Tab.Location = New System.Drawing.Point(4, 22)
        Me.Pass_Tab.Name = "Pass_Tab"
        Me.Pass_Tab.Padding = New System.Windows.Forms.Padding(3)
        Me.Pass_Tab.Size = New System.Drawing.Size(435, 164)
        Me.Pass_Tab.TabIndex = 0
        Me.Pass_Tab.Text = "Password"
        Me.Pass_Tab.UseVisualStyleBackColor = True
        '
        'lb_pass
        '
        Me.lb_pass.AutoSize = True
        Me.lb_pass.Location = New System.Drawing.Point(112, 20)
        Me.lb_pass.Name = "lb_pass"
        Me.lb_pass.Size = New System.Drawing.Size(140, 13)
        Me.lb_pass.TabIndex = 13
        Me.lb_pass.Text = "Please enter your password:"
        '
        't_pass
        '
        Me.t_pass.Location = New System.Drawing.Point(115, 59)
        Me.t_pass.Name = "t_pass"
        Me.t_pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.t_pass.Size = New System.Drawing.Size(192, 20)
        Me.t_pass.TabIndex = 12
        '
        'General_tab
        '
        Me.General_tab.Controls.Add(Me.t_floor)
        Me.General_tab.Controls.Add(Me.lb_s)
        Me.General_tab.Controls.Add(Me.lb_floor)
        Me.General_tab.Location = New System.Drawing.Point(4, 22)
        Me.General_tab.Name = "General_tab"
        Me.General_tab.Padding = New System.Windows.Forms.Padding(3)
        Me.General_tab.Size = New System.Drawing.Size(435, 164)
        Me.General_tab.TabIndex = 4
        Me.General_tab.Text = "General"
        Me.General_tab.UseVisualStyleBackColor = True
        '
        't_floor
        '
        Me.t_floor.Location = New System.Drawing.Point(208, 43)
        Me.t_floor.MaxLength = 12
        Me.t_floor.Name = "t_floor"
        Me.t_floor.Size = New System.Drawing.Size(191, 20)
        Me.t_floor.TabIndex = 22
        '
        'lb_s
        '
        Me.lb_s.AutoSize = True
        Me.lb_s.Location = New System.Drawing.Point(405, 46)
        Me.lb_s.Name = "lb_s"
        Me.lb_s.Size = New System.Drawing.Size(12, 13)
        Me.lb_s.TabIndex = 21
        Me.lb_s.Text = "s"
        '
        'lb_floor
        '
        Me.lb_floor.AutoSize = True
        Me.lb_floor.Location = New System.Drawing.Point(16, 46)
        Me.lb_floor.Name = "lb_floor"
        Me.lb_floor.Size = New System.Drawing.Size(52, 13)
        Me.lb_floor.TabIndex = 20
        Me.lb_floor.Text = "Floor time"
        '
        'UPS_Tab
        '
        Me.UPS_Tab.Controls.Add(Me.t_UPS_Volt)
        Me.UPS_Tab.Controls.Add(Me.lb_V)
        Me.UPS_Tab.Controls.Add(Me.lb_UPS_volt)
        Me.UPS_Tab.Location = New System.Drawing.Point(4, 22)
        Me.UPS_Tab.Name = "UPS_Tab"
        Me.UPS_Tab.Size = New System.Drawing.Size(435, 164)
        Me.UPS_Tab.TabIndex = 2
        Me.UPS_Tab.Text = "UPS calc"
        Me.UPS_Tab.UseVisualStyleBackColor = True
        '
        't_UPS_Volt
        '
        Me.t_UPS_Volt.Location = New System.Drawing.Point(202, 39)
        Me.t_UPS_Volt.MaxLength = 12
        Me.t_UPS_Volt.Name = "t_UPS_Volt"
        Me.t_UPS_Volt.Size = New System.Drawing.Size(191, 20)
        Me.t_UPS_Volt.TabIndex = 19
        '
        'lb_V
        '
        Me.lb_V.AutoSize = True
        Me.lb_V.Location = New System.Drawing.Point(399, 42)
        Me.lb_V.Name = "lb_V"
        Me.lb_V.Size = New System.Drawing.Size(14, 13)
        Me.lb_V.TabIndex = 18
        Me.lb_V.Text = "V"
        '
        'lb_UPS_volt
        '
        Me.lb_UPS_volt.AutoSize = True
        Me.lb_UPS_volt.Location = New System.Drawing.Point(10, 42)
        Me.lb_UPS_volt.Name = "lb_UPS_volt"
        Me.lb_UPS_volt.Size = New System.Drawing.Size(163, 13)
        Me.lb_UPS_volt.TabIndex = 18
        Me.lb_UPS_volt.Text = "UPS voltage value during rescue"
        '
        'Batt_Tab
        '
        Me.Batt_Tab.Controls.Add(Me.t_marg)
        Me.Batt_Tab.Controls.Add(Me.t_float)
        Me.Batt_Tab.Controls.Add(Me.lb_marg)
        Me.Batt_Tab.Controls.Add(Me.lb_float)
        Me.Batt_Tab.Location = New System.Drawing.Point(4, 22)
        Me.Batt_Tab.Name = "Batt_Tab"
        Me.Batt_Tab.Size = New System.Drawing.Size(435, 164)
        Me.Batt_Tab.TabIndex = 3
        Me.Batt_Tab.Text = "Batteries calculation"
        Me.Batt_Tab.UseVisualStyleBackColor = True
        '
        't_marg
        '
        Me.t_marg.Location = New System.Drawing.Point(202, 61)
        Me.t_marg.MaxLength = 12
        Me.t_marg.Name = "t_marg"
        Me.t_marg.Size = New System.Drawing.Size(191, 20)
        Me.t_marg.TabIndex = 22
        '
        't_float
        '
        Me.t_float.Location = New System.Drawing.Point(202, 39)
        Me.t_float.MaxLength = 12
        Me.t_float.Name = "t_float"
        Me.t_float.Size = New System.Drawing.Size(191, 20)
        Me.t_float.TabIndex = 22
        '
        'lb_marg
        '
        Me.lb_marg.AutoSize = True
        Me.lb_marg.Location = New System.Drawing.Point(10, 64)
        Me.lb_marg.Name = "lb_marg"
        Me.lb_marg.Size = New System.Drawing.Size(71, 13)
        Me.lb_marg.TabIndex = 20
        Me.lb_marg.Text = "Safety margin"
        '
        'lb_float
        '
        Me.lb_float.AutoSize = True
        Me.lb_float.Location = New System.Drawing.Point(10, 42)
        Me.lb_float.Name = "lb_float"
        Me.lb_float.Size = New System.Drawing.Size(115, 13)
        Me.lb_float.TabIndex = 20
        Me.lb_float.Text = "Floating effect derating"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(305, 219)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 3
        Me.Cancel_Button.Text = "Cancel"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 2
        Me.OK_Button.Text = "Accept"
        '
        'Opt_Form
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(467, 260)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "Opt_Form"
        Me.Text = "Options"
        Me.Lang_Tab.ResumeLayout(False)
        Me.Lang_Tab.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.Pass_Tab.ResumeLayout(False)
        Me.Pass_Tab.PerformLayout()
        Me.General_tab.ResumeLayout(False)
        Me.General_tab.PerformLayout()
        Me.UPS_Tab.ResumeLayout(False)
        Me.UPS_Tab.PerformLayout()
        Me.Batt_Tab.ResumeLayout(False)
        Me.Batt_Tab.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Pass_Tab As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents lb_pass As System.Windows.Forms.Label
    Friend WithEvents t_pass As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cb_culture As System.Windows.Forms.ComboBox
    Friend WithEvents t_format As System.Windows.Forms.TextBox
    Friend WithEvents t_lang As System.Windows.Forms.TextBox
    Friend WithEvents lb_date As System.Windows.Forms.Label
    Friend WithEvents lb_lang As System.Windows.Forms.Label
    Friend WithEvents t_decimal As System.Windows.Forms.TextBox
    Friend WithEvents lb_decimal As System.Windows.Forms.Label
    Friend WithEvents UPS_Tab As System.Windows.Forms.TabPage
    Friend WithEvents t_UPS_Volt As System.Windows.Forms.TextBox
    Friend WithEvents lb_UPS_volt As System.Windows.Forms.Label
    Friend WithEvents Batt_Tab As System.Windows.Forms.TabPage
    Friend WithEvents lb_V As System.Windows.Forms.Label
    Friend WithEvents General_tab As System.Windows.Forms.TabPage
    Friend WithEvents t_marg As System.Windows.Forms.TextBox
    Friend WithEvents t_float As System.Windows.Forms.TextBox
    Friend WithEvents lb_marg As System.Windows.Forms.Label
    Friend WithEvents lb_float As System.Windows.Forms.Label
    Friend WithEvents t_floor As System.Windows.Forms.TextBox
    Friend WithEvents lb_s As System.Windows.Forms.Label
    Friend WithEvents lb_floor As System.Windows.Forms.Label
    Friend WithEvents Lang_Tab As System.Windows.Forms.TabPage

End Class
