<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBox1
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lb_title = New System.Windows.Forms.Label()
        Me.lb_version = New System.Windows.Forms.Label()
        Me.lb_copyright = New System.Windows.Forms.Label()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lb_title
        '
        Me.lb_title.Location = New System.Drawing.Point(12, 12)
        Me.lb_title.Name = "lb_title"
        Me.lb_title.Size = New System.Drawing.Size(300, 20)
        Me.lb_title.TabIndex = 0
        '
        'lb_version
        '
        Me.lb_version.Location = New System.Drawing.Point(12, 38)
        Me.lb_version.Name = "lb_version"
        Me.lb_version.Size = New System.Drawing.Size(300, 20)
        Me.lb_version.TabIndex = 1
        '
        'lb_copyright
        '
        Me.lb_copyright.Location = New System.Drawing.Point(12, 64)
        Me.lb_copyright.Name = "lb_copyright"
        Me.lb_copyright.Size = New System.Drawing.Size(300, 20)
        Me.lb_copyright.TabIndex = 2
        '
        'OKButton
        '
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OKButton.Location = New System.Drawing.Point(237, 96)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(75, 23)
        Me.OKButton.TabIndex = 3
        Me.OKButton.Text = "&OK"
        '
        'AboutBox1
        '
        Me.AcceptButton = Me.OKButton
        Me.CancelButton = Me.OKButton
        Me.ClientSize = New System.Drawing.Size(324, 131)
        Me.Controls.Add(Me.lb_title)
        Me.Controls.Add(Me.lb_version)
        Me.Controls.Add(Me.lb_copyright)
        Me.Controls.Add(Me.OKButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutBox1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lb_title As System.Windows.Forms.Label
    Friend WithEvents lb_version As System.Windows.Forms.Label
    Friend WithEvents lb_copyright As System.Windows.Forms.Label
    Friend WithEvents OKButton As System.Windows.Forms.Button

End Class
