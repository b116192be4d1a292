''' <summary>
''' Launcher window that shows one picture per tool, hiding the battery, UPS and energy pictures
''' unless the matching flag in Main_window.permissions is set. Clicking a picture triggers the
''' corresponding menu item on Main_window, then disposes this form.
''' </summary>
Public Class select_form
    ''' <summary>
    ''' Localized strings are looked up by numeric string keys in the WinFormStrings resources of
    ''' the assembly containing Sizing_form.
    ''' </summary>
    Public Form1_RM As System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("WindowsApplication1.WinFormStrings", GetType(Sizing_form).Assembly)
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load 'Para buscar los permisos para generar las distintas ventanas
        Batt_pict.Enabled = Main_window.permissions.is_Batt
        Batt_pict.Visible = Main_window.permissions.is_Batt
        UPS_pict.Enabled = Main_window.permissions.is_UPS
        UPS_pict.Visible = Main_window.permissions.is_UPS
        Energy_pict.Enabled = Main_window.permissions.is_4707
        Energy_pict.Visible = Main_window.permissions.is_4707
        Adapt_UI()
    End Sub
#Region "language"
    Public Sub Adapt_UI()
        Me.Text = Form1_RM.GetString("260")
    End Sub
#End Region
    ''' <summary>
    ''' The sizing picture is not gated by any permission in Load, so it is always available.
    ''' </summary>
    Private Sub Pict_sizing_Click(sender As Object, e As EventArgs) Handles Pict_sizing.Click
        ' The menu handler runs first; the form is disposed only after it returns.
        Main_window.SizingToolStripMenuItem.PerformClick()
        Dispose()
    End Sub
    Private Sub UPS_pict_Click(sender As Object, e As EventArgs) Handles UPS_pict.Click
        Main_window.UPSWindowToolStripMenuItem.PerformClick()
        Dispose()
    End Sub
    Private Sub Batt_pict_Click(sender As Object, e As EventArgs) Handles Batt_pict.Click
        Main_window.BattWindowToolStripMenuItem.PerformClick()
        Dispose()
    End Sub
    Private Sub Energy_pict_Click(sender As Object, e As EventArgs) Handles Energy_pict.Click
        Main_window.VDI4707WindowToolStripMenuItem.PerformClick()
        Dispose()
    End Sub


End Class
