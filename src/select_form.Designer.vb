<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class select_form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(select_form))
        Me.Pict_sizing = New System.Windows.Forms.PictureBox()
        Me.UPS_pict = New System.Windows.Forms.PictureBox()
        Me.Batt_pict = New System.Windows.Forms.PictureBox()
        Me.Energy_pict = New System.Windows.Forms.PictureBox()
        CType(Me.Pict_sizing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UPS_pict, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Batt_pict, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Energy_pict, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Pict_sizing
        '
        Me.Pict_sizing.Image = CType(resources.GetObject("Pict_sizing.Image"), System.Drawing.Image)
        Me.Pict_sizing.Location = New System.Drawing.Point(12, 12)
        Me.Pict_sizing.Name = "Pict_sizing"
        Me.Pict_sizing.Size = New System.Drawing.Size(150, 150)
        Me.Pict_sizing.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pict_sizing.TabIndex = 1
        Me.Pict_sizing.TabStop = False
        '
        'UPS_pict
        '
        Me.UPS_pict.Image = CType(resources.GetObject("UPS_pict.Image"), System.Drawing.Image)
        Me.UPS_pict.Location = New System.Drawing.Point(12, 168)
        Me.UPS_pict.Name = "UPS_pict"
        Me.UPS_pict.Size = New System.Drawing.Size(150, 150)
        Me.UPS_pict.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UPS_pict.TabIndex = 2
        Me.UPS_pict.TabStop = False
        '
        'Batt_pict
        '
        Me.Batt_pict.Image = CType(resources.GetObject("Batt_pict.Image"), System.Drawing.Image)
        Me.Batt_pict.Location = New System.Drawing.Point(207, 12)
        Me.Batt_pict.Name = "Batt_pict"
        Me.Batt_pict.Size = New System.Drawing.Size(150, 150)
        Me.Batt_pict.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Batt_pict.TabIndex = 1
        Me.Batt_pict.TabStop = False
        '
        'Energy_pict
        '
        Me.Energy_pict.Image = CType(resources.GetObject("Energy_pict.Image"), System.Drawing.Image)
        Me.Energy_pict.Location = New System.Drawing.Point(207, 168)
        Me.Energy_pict.Name = "Energy_pict"
        Me.Energy_pict.Size = New System.Drawing.Size(150, 150)
        Me.Energy_pict.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Energy_pict.TabIndex = 2
        Me.Energy_pict.TabStop = False
        '
        'select_form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(378, 332)
        Me.Controls.Add(Me.Energy_pict)
        Me.Controls.Add(Me.UPS_pict)
        Me.Controls.Add(Me.Batt_pict)
        Me.Controls.Add(Me.Pict_sizing)
        Me.Name = "select_form"
        Me.ShowIcon = False
        Me.Text = "Select Window"
        CType(Me.Pict_sizing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UPS_pict, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Batt_pict, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Energy_pict, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Pict_sizing As System.Windows.Forms.PictureBox
    Friend WithEvents UPS_pict As System.Windows.Forms.PictureBox
    Friend WithEvents Batt_pict As System.Windows.Forms.PictureBox
    Friend WithEvents Energy_pict As System.Windows.Forms.PictureBox
End Class
