<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Source_sel
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.lb_explain = New System.Windows.Forms.Label()
        Me.li_form_list = New System.Windows.Forms.ListBox()
        Me.lb_data = New System.Windows.Forms.Label()
        Me.li_data = New System.Windows.Forms.ListBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(133, 418)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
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
        'lb_explain
        '
        Me.lb_explain.AutoSize = True
        Me.lb_explain.Location = New System.Drawing.Point(9, 191)
        Me.lb_explain.Name = "lb_explain"
        Me.lb_explain.Size = New System.Drawing.Size(253, 13)
        Me.lb_explain.TabIndex = 1
        Me.lb_explain.Text = "Select the source where the data must be collected:"
        '
        'li_form_list
        '
        Me.li_form_list.FormattingEnabled = True
        Me.li_form_list.Location = New System.Drawing.Point(12, 207)
        Me.li_form_list.Name = "li_form_list"
        Me.li_form_list.Size = New System.Drawing.Size(263, 199)
        Me.li_form_list.TabIndex = 1
        '
        'lb_data
        '
        Me.lb_data.AutoSize = True
        Me.lb_data.Location = New System.Drawing.Point(9, 9)
        Me.lb_data.Name = "lb_data"
        Me.lb_data.Size = New System.Drawing.Size(194, 13)
        Me.lb_data.TabIndex = 2
        Me.lb_data.Text = "Please, select the data you want to get:"
        '
        'li_data
        '
        Me.li_data.FormattingEnabled = True
        Me.li_data.Location = New System.Drawing.Point(12, 25)
        Me.li_data.Name = "li_data"
        Me.li_data.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.li_data.Size = New System.Drawing.Size(263, 160)
        Me.li_data.TabIndex = 3
        '
        'Source_sel
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(291, 459)
        Me.Controls.Add(Me.li_data)
        Me.Controls.Add(Me.lb_data)
        Me.Controls.Add(Me.li_form_list)
        Me.Controls.Add(Me.lb_explain)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Source_sel"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Source Selection"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents lb_explain As System.Windows.Forms.Label
    Public WithEvents li_form_list As System.Windows.Forms.ListBox
    Friend WithEvents lb_data As System.Windows.Forms.Label
    Public WithEvents li_data As System.Windows.Forms.ListBox

End Class
