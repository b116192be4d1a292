Imports System.IO
Imports System.Reflection
Imports MyProject = WindowsApplication1.My.MyProject

''' <summary>
''' Starts the program's main window once for the tests and answers the modal boxes that the
''' program's own code shows, so that a test never waits for a click.
''' </summary>
Public Module Ui
    Private started As Boolean

    ''' <summary>
    ''' The program reads its data files from Application.StartupPath, which under the test host
    ''' is the host's folder: the files that the build copied beside the tests are put there.
    ''' </summary>
    Public Function Main() As Main_window
        If Not started Then
            For Each name As String In {"test_ext_data.xml", "ext_db.xml"}
                File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name), Path.Combine(Application.StartupPath, name), True)
            Next
            MyProject.Forms.Main_window.Show()
            Application.DoEvents()
            started = True
        End If
        Return MyProject.Forms.Main_window
    End Function

    ''' <summary>
    ''' Runs the action; every modal form that opens meanwhile is handed to answer, and a message
    ''' box is answered with reply. Returns the texts of the message boxes that were shown.
    ''' </summary>
    Public Function Answering(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing, Optional ByVal reply As DialogResult = DialogResult.Cancel) As List(Of String)
        Dim messages As New List(Of String)
        Dim seen As New HashSet(Of Form)
        Dim failure As Exception = Nothing
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If Not f.Modal OrElse seen.Contains(f) Then Continue For
                                       seen.Add(f)
                                       If f.GetType().Name = "MessageBoxForm" Then
                                           messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                           f.DialogResult = reply
                                       ElseIf answer IsNot Nothing Then
                                           Try
                                               answer(f)
                                           Catch ex As Exception
                                               failure = ex
                                               f.DialogResult = DialogResult.Cancel
                                           End Try
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
            Application.DoEvents()
        Finally
            timer.Stop()
        End Try
        If failure IsNot Nothing Then Throw failure
        Return messages
    End Function

    ''' <summary>
    ''' Clicks a menu item of the main window and returns the tool window it opened.
    ''' </summary>
    Public Function Open(Of T As Form)(ByVal item As ToolStripMenuItem) As T
        item.Enabled = True
        item.PerformClick()
        Application.DoEvents()
        Return CType(Main().ActiveMdiChild, T)
    End Function

    ''' <summary>
    ''' A click on a control that has no PerformClick, such as a picture.
    ''' </summary>
    Public Sub Click(ByVal ctrl As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctrl, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Presses a button as a user does: the focus moves to it first, so the box that had it is
    ''' validated then.
    ''' </summary>
    Public Sub Press(ByVal button As Button)
        button.Focus()
        Application.DoEvents()
        button.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Closes every tool window, answering No to the unsaved-changes question, and sets the
    ''' permissions and menu items back from the password, as the program does.
    ''' </summary>
    Public Sub CloseAll()
        Answering(Sub() Main().CloseAllToolStripMenuItem.PerformClick(), reply:=DialogResult.No)
        MyProject.Forms.Opt_Form.get_permissions()
    End Sub

    ''' <summary>
    ''' Answers the data picker: brand and model for motors, else the family and, for sheaves, the
    ''' first diameter row; then presses OK.
    ''' </summary>
    Public Function Picking(ByVal item As String, Optional ByVal model As String = Nothing) As Action(Of Form)
        Return Sub(f)
                   Dim picker As data_sel_form = CType(f, data_sel_form)
                   If model Is Nothing Then
                       picker.cb_fam.SelectedItem = item
                       If picker.dg_sheaves.Rows.Count > 0 Then picker.dg_sheaves.Rows(0).Cells(0).Selected = True
                   Else
                       picker.cb_manu.SelectedItem = item
                       picker.cb_type.SelectedItem = model
                   End If
                   picker.OK_Button.PerformClick()
               End Sub
    End Function
    ''' <summary>
    ''' Answers a file dialog: types the path into its file name box and presses Save or Open.
    ''' </summary>
    Public Function Naming(ByVal file As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                   f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save" Or b.Text = "Open").PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Raises Validating on a box as leaving it does; returns False when the box refuses the value.
    ''' </summary>
    Public Function Validates(ByVal box As Control) As Boolean
        Dim e As New ComponentModel.CancelEventArgs
        GetType(Control).GetMethod("OnValidating", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {e})
        Return Not e.Cancel
    End Function

    ''' <summary>
    ''' Types a key into a box as the keyboard reaches its KeyPress handlers; returns False when the box refuses it.
    ''' </summary>
    Public Function Typed(ByVal box As Control, ByVal key As Char) As Boolean
        Dim e As New KeyPressEventArgs(key)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {e})
        Return Not e.Handled
    End Function
    ''' <summary>
    ''' File > Print Preview of the active window; returns the message boxes it showed.
    ''' </summary>
    Public Function Previewed() As List(Of String)
        Return Answering(Sub() Main().PrintPreviewToolStripMenuItem.PerformClick(),
                         Sub(f)
                             For i As Integer = 1 To 10
                                 Application.DoEvents()
                                 Threading.Thread.Sleep(50)
                             Next
                             f.Close()
                         End Sub)
    End Function

    ''' <summary>
    ''' File > Print of the active window to the PDF printer queue (see README); returns the text
    ''' of the printed PDF. Mono draws the page larger than the sheet, so wide margins, as set in
    ''' Print Setup, keep the columns on it.
    ''' </summary>
    Public Function Printed(ByVal doc As Drawing.Printing.PrintDocument) As String
        doc.DefaultPageSettings.Margins = New Drawing.Printing.Margins(40, 300, 100, 100)
        Dim folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        If Directory.Exists(folder) Then Array.ForEach(Directory.GetFiles(folder), AddressOf File.Delete)
        Dim messages As List(Of String) = Answering(Sub() Main().PrintToolStripMenuItem.PerformClick(),
                  Sub(f) f.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick())
        Dim deadline As Date = Now.AddSeconds(60)
        Do While Now < deadline
            Threading.Thread.Sleep(500)
            If Not Directory.Exists(folder) Then Continue Do
            For Each pdf As String In Directory.GetFiles(folder, "*.pdf")
                Dim reader As Process = Process.Start(New ProcessStartInfo("pdftotext", "-raw """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim text As String = reader.StandardOutput.ReadToEnd()
                reader.WaitForExit()
                If reader.ExitCode = 0 And text.Trim() <> "" Then Return text
            Next
        Loop
        Throw New TimeoutException("Nothing was printed. " & String.Join(" ", messages))
    End Function
End Module
