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
    ''' box left open is closed. Returns the texts of the message boxes that were shown.
    ''' </summary>
    Public Function Answering(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing) As List(Of String)
        Dim messages As New List(Of String)
        Dim seen As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If Not f.Modal OrElse seen.Contains(f) Then Continue For
                                       seen.Add(f)
                                       If f.GetType().Name = "MessageBoxForm" Then
                                           messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                           f.Close()
                                       ElseIf answer IsNot Nothing Then
                                           answer(f)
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
        Return messages
    End Function
End Module
