Imports System.Security.Cryptography
Imports System.Globalization
Imports System.Threading
Imports System.Resources

''' <summary>
''' Main_window is the MDI parent form that hosts the sizing, UPS, batteries and efficiency child
''' windows, with menus and toolbar buttons to create, open, save, print, undo and redo them. On
''' load it decrypts and deserializes an internal data file into int_data, deserializes an auxiliary
''' database into ext_db, reads permissions, sets the UI culture and then localizes every menu
''' caption through LocRM. File, print and edit commands act on ActiveMdiChild through the untyped
''' _xform field, so each child form must expose members such as save, PrintDoc, undo, redo and
''' ext_click. Per-type counters give each new child window a numbered title.
''' </summary>
Public Class Main_window
    ''' <summary>
    ''' Record of a type label, a full-load Decimal, five efficiency fields suffixed 20 to 100 and a
    ''' standby-loss Decimal.
    ''' </summary>
    Structure converter
        Dim type As String
        Dim full_load As Decimal
        Dim eff20 As Decimal
        Dim eff40 As Decimal
        Dim eff60 As Decimal
        Dim eff80 As Decimal
        Dim eff100 As Decimal
        Dim stby_loss As Decimal
    End Structure
    ''' <summary>
    ''' Starts as a fresh instance and is replaced only if Read_Ext_Data deserializes the encrypted
    ''' file, so a failed read leaves this default object in place.
    ''' </summary>
    Public int_data As New internal_data
    ''' <summary>
    ''' Its is_UPS, is_Batt and is_4707 flags decide which extra file types OpenFile offers in its
    ''' filter.
    ''' </summary>
    Public permissions As New Pass_info
    ''' <summary>
    ''' Declared without a type, so it is Object and every call made through it is late-bound; a
    ''' child form lacking the called member raises a runtime exception that the handler's Catch
    ''' reports.
    ''' </summary>
    Dim _xform
    ''' <summary>
    ''' These four counters only ever increase and are shared by the menu commands and OpenFile, so
    ''' titles keep climbing after windows close: two Sizing windows from the menu, then opening a
    ''' .sizing file, gives "Sizing 3".
    ''' </summary>
    Private m_ChildFormNumber_sizing As Integer 'will show the number of Sizing windows opened
    Private m_ChildFormNumber_UPS As Integer    'will show the number of UPS windows opened
    Private m_ChildFormNumber_Batt As Integer   'will show the number of Batteries windows opened
    Private m_childFormNumber_Eff As Integer 'will show the number of Efficiency windows opened
    ''' <summary>
    ''' Set at the end of Main_window_Load from the thread's regional culture, not from the chosen
    ''' UI language.
    ''' </summary>
    Public decimal_point As Char
    ''' <summary>
    ''' Resource lookups through this manager follow CurrentUICulture, so it only yields the chosen
    ''' language once Main_window_Load has set that culture.
    ''' </summary>
    Public LocRM As New ResourceManager("WindowsApplication1.WinFormStrings", GetType(Main_window).Assembly)

    'variables for DES encryption
    Public byteKey() As Byte = System.Text.Encoding.UTF8.GetBytes("KEY_HERE")
    ''' <summary>
    ''' Key and IV bytes feed the DES decryptor in Read_Ext_Data; DES needs exactly 8 bytes for
    ''' each, and any other length makes setting Key or IV throw, which surfaces as Error 101.
    ''' </summary>
    Public byteIV() As Byte = System.Text.Encoding.UTF8.GetBytes("IV__HERE")
    ''' <summary>
    ''' Keeps its default instance when ext_db.xml is missing or unreadable, because Read_Ext_db
    ''' assigns it only after a successful deserialize.
    ''' </summary>
    Public ext_db As New aux_data

    ''' <summary>
    ''' Filled with localized window names by Adapt_UI.
    ''' </summary>
    Private Name_1 As String
    Private Name_2 As String
    Private Name_3 As String
    Private Name_4 As String

    ''' <summary>
    ''' Shares handling between the New menu item and toolbar button; the default select_form
    ''' instance is re-parented to this window on every click.
    ''' </summary>
    Private Sub ShowNewForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click, NewToolStripButton.Click
        Try
            With select_form
                .MdiParent = Me
                .Show()
            End With
        Catch ex As Exception
            MessageBox.Show("Error 10: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opens one file and routes it to a new child window chosen by the file name's ending,
    ''' numbering it with the same counter the matching New-window command uses.
    ''' </summary>
    Private Sub OpenFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click, OpenToolStripButton.Click
        Try
            Dim OpenFileDialog1 As New OpenFileDialog
            ' An empty saved folder falls back to the user's Documents folder.
            If My.Settings.Folder_path = "" Then
                OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            Else : OpenFileDialog1.InitialDirectory = My.Settings.Folder_path
            End If

            ' Sizing files are always offered; each other type is appended only when its
            ' permission flag is set, so the filter order varies with permissions.
            OpenFileDialog1.Filter = "Sizing files (*.sizing)|*.sizing"
            If permissions.is_UPS = True Then OpenFileDialog1.Filter = OpenFileDialog1.Filter & "|UPS Sizing file (*.UPS)|*.UPS"
            If permissions.is_Batt = True Then OpenFileDialog1.Filter = OpenFileDialog1.Filter & "|Batteries sizing files (*.BATT)|*.BATT"
            If permissions.is_4707 = True Then OpenFileDialog1.Filter = OpenFileDialog1.Filter & "|Efficiency calculations files (*.Eff)|*.Eff"

            If OpenFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Dim FileName As String = OpenFileDialog1.FileName
                ' The filter only limits the dialog; this chain picks the form from the actual
                ' ending, and a name matching none of them gets the invalid-type message.
                If Microsoft.VisualBasic.Right(FileName, 7) = ".sizing" Then
                    Dim new_form As New Sizing_form
                    new_form.MdiParent = Me
                    m_ChildFormNumber_sizing += 1
                    new_form.Text = "Sizing " & m_ChildFormNumber_sizing
                    new_form.Show()
                    ' The form is shown before load_form is called, so loading runs against an
                    ' already visible child.
                    new_form.load_form(FileName)
                ElseIf Microsoft.VisualBasic.Right(FileName, 4) = ".UPS" Then
                    Dim new_form As New UPS_form
                    new_form.MdiParent = Me
                    m_ChildFormNumber_UPS += 1
                    new_form.Text = "UPS Sizing " & m_ChildFormNumber_UPS
                    new_form.Show()
                    new_form.load_form(FileName)
                ElseIf Microsoft.VisualBasic.Right(FileName, 5) = ".BATT" Then
                    Dim new_form As New Batt_form
                    new_form.MdiParent = Me
                    m_ChildFormNumber_Batt += 1
                    new_form.Text = "Batteries " & m_ChildFormNumber_Batt
                    new_form.Show()
                    new_form.load_form(FileName)
                ElseIf Microsoft.VisualBasic.Right(FileName, 4) = ".Eff" Then
                    Dim new_form As New EFF_form
                    new_form.MdiParent = Me
                    m_childFormNumber_Eff += 1
                    new_form.Text = "Energy " & m_childFormNumber_Eff
                    new_form.Show()
                    new_form.load_form(FileName)
                Else
                    MsgBox("Unvalid file type")
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Error 11: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Save As and Save both delegate to the active child's save; True here versus False in the
    ''' Save handlers is the only difference, and with no active child nothing happens.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Try
            If Not Me.ActiveMdiChild Is Nothing Then
                _xform = Me.ActiveMdiChild
                _xform.save(True)
            End If

        Catch ex As Exception
            MessageBox.Show("Error 100: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The menu item's checked state drives visibility, so the menu and toolbar stay in step.
    ''' </summary>
    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolBarToolStripMenuItem.Click
        Me.ToolStrip.Visible = Me.ToolBarToolStripMenuItem.Checked
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click
        Me.StatusStrip.Visible = Me.StatusBarToolStripMenuItem.Checked
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArrangeIconsToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    ''' <summary>
    ''' Iterates the array returned by MdiChildren, so closing forms during the loop does not
    ''' disturb it.
    ''' </summary>
    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        ' Close all child forms of the parent.
        For Each ChildForm As Form In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub

    ''' <summary>
    ''' Reads the encrypted internal data file from the application folder: the FileStream is
    ''' wrapped in a DES CryptoStream and the XmlSerializer reads decrypted XML straight from that
    ''' stream.
    ''' </summary>
    Private Sub Read_Ext_Data()
        Dim serializer As New Xml.Serialization.XmlSerializer(GetType(internal_data))
        Dim Filestr As System.IO.FileStream = Nothing
        ' Created before the Try so Finally can always clear it, even when the file fails to open.
        Dim DES As New System.Security.Cryptography.DESCryptoServiceProvider
        Try
            Filestr = New System.IO.FileStream(Application.StartupPath & "\test_ext_data.xml", IO.FileMode.Open)
            DES.Key = byteKey
            DES.IV = byteIV

            ' Create a DES decryptor from the DES instance.
            Dim desdencrypt As ICryptoTransform = DES.CreateDecryptor()

            ' Create crypto streams (read encrypted data from FileStream).
            Dim cryptostream As New CryptoStream(Filestr, _
              desdencrypt, CryptoStreamMode.Read)

            ' The deserialized Object is assigned to the internal_data field by implicit
            ' conversion; if decryption or parsing throws, int_data keeps its previous value.
            int_data = serializer.Deserialize(cryptostream)

        Catch ex As Exception
            MessageBox.Show("Error 101: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Filestr stays Nothing when the open itself failed, hence the check before closing.
            If Filestr IsNot Nothing Then Filestr.Close()
            DES.Clear()
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as Read_Ext_Data but the XML is read unencrypted, and failures leave ext_db at
    ''' its default instance.
    ''' </summary>
    Private Sub Read_Ext_db()
        Dim serializer As New Xml.Serialization.XmlSerializer(GetType(aux_data))
        Dim Filestr As System.IO.FileStream = Nothing

        Try
            Filestr = New System.IO.FileStream(Application.StartupPath & "\ext_db.xml", IO.FileMode.Open)
            ext_db = serializer.Deserialize(Filestr)

        Catch ex As Exception
            MessageBox.Show("Error 102: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If Filestr IsNot Nothing Then Filestr.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Startup order matters: data and permissions load first, then the UI culture is set, and only
    ''' then can Adapt_UI fetch strings in that language. Each read catches its own errors, so a
    ''' missing file still lets startup continue.
    ''' </summary>
    Private Sub Main_window_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try


            'reads the vaules from the internal data file and store them in a internal_data type object
            Read_Ext_Data()

            'reads the external batt database
            Read_Ext_db()

            'reads the permissions
            Opt_Form.get_permissions()

            'Get the language
            If My.Settings.Language <> "" Then
                ' An unknown culture name throws here; the outer Catch then shows Error 103 and
                ' Adapt_UI and the decimal_point setup are skipped.
                Dim NewCulture2 As New System.Globalization.CultureInfo(My.Settings.Language)
                System.Threading.Thread.CurrentThread.CurrentUICulture = NewCulture2
            Else
                Dim NewCulture As New System.Globalization.CultureInfo("en")
                System.Threading.Thread.CurrentThread.CurrentUICulture = NewCulture
            End If

            'Adapts the UI to the correct language
            Adapt_UI()

            'gets decimal_point symbol for each OS
            Dim os_info As New CultureInfo(Thread.CurrentThread.CurrentCulture.Name)
            ' The separator string is converted to a Char, keeping its first character;
            ' CurrentCulture is the OS regional setting, so a UI language of "en" can still yield
            ' a comma.
            decimal_point = os_info.NumberFormat.NumberDecimalSeparator

        Catch ex As Exception
            MessageBox.Show("Error 103: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Edits the active child's default page settings through the page setup dialog, writing them
    ''' back only when the user confirms.
    ''' </summary>
    Private Sub PrintSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintSetupToolStripMenuItem.Click
        Try
            If Not Me.ActiveMdiChild Is Nothing Then
                _xform = Me.ActiveMdiChild
                PageSetupDialog1.PageSettings = _xform.PrintDoc.DefaultPageSettings
                If (PageSetupDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                    _xform.PrintDoc.DefaultPageSettings = PageSetupDialog1.PageSettings
                End If

            Else : MsgBox("No Data to print")
            End If

        Catch ex As Exception
            MessageBox.Show("Error 104: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' With no active child the click is silently ignored, unlike the print commands, which show a
    ''' message.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Try
            If Not Me.ActiveMdiChild Is Nothing Then
                _xform = Me.ActiveMdiChild
                _xform.save(False)
            End If

        Catch ex As Exception
            MessageBox.Show("Error 105: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Creates an empty Sizing window; OpenFile uses the same counter, so numbering is continuous
    ''' across both paths.
    ''' </summary>
    Private Sub SizingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SizingToolStripMenuItem.Click
        Try
            Dim new_form_sizing As New Sizing_form
            new_form_sizing.MdiParent = Me
            m_ChildFormNumber_sizing += 1
            new_form_sizing.Text = "Sizing " & m_ChildFormNumber_sizing
            new_form_sizing.Show()
        Catch ex As Exception
            MessageBox.Show("Error 106: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as the Sizing command, with its own UPS counter and title prefix.
    ''' </summary>
    Private Sub UPSWindowToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UPSWindowToolStripMenuItem.Click
        Try
            Dim new_form_UPS As New UPS_form
            new_form_UPS.MdiParent = Me
            m_ChildFormNumber_UPS += 1
            new_form_UPS.Text = "UPS Sizing " & m_ChildFormNumber_UPS
            new_form_UPS.Show()
        Catch ex As Exception
            MessageBox.Show("Error 107: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Toolbar twin of the Save menu item, passing False to the child's save.
    ''' </summary>
    Private Sub SaveToolStripButton_Click(sender As Object, e As EventArgs) Handles SaveToolStripButton.Click
        Try
            If Not Me.ActiveMdiChild Is Nothing Then
                _xform = Me.ActiveMdiChild
                _xform.save(False)

            End If
        Catch ex As Exception
            MessageBox.Show("Error 108: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The dialog starts from the child's PrintDoc and its current printer settings; chosen
    ''' settings are copied back before printing, so the next print reuses them.
    ''' </summary>
    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        Try
            If Not Me.ActiveMdiChild Is Nothing Then
                _xform = Me.ActiveMdiChild
                PrintDialog1.Document = _xform.PrintDoc
                PrintDialog1.PrinterSettings = _xform.PrintDoc.PrinterSettings

                If (PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                    _xform.PrintDoc.PrinterSettings = PrintDialog1.PrinterSettings
                    _xform.Printdoc.print()
                End If
            Else : MsgBox("No Data to print")
            End If

        Catch ex As Exception
            MessageBox.Show("Error 109: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The inner Catch reports preview failures with the bare message, so Error 110 covers only
    ''' failures outside the preview itself.
    ''' </summary>
    Private Sub PrintPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripMenuItem.Click
        Try
            If Not Me.ActiveMdiChild Is Nothing Then
                Try
                    _xform = Me.ActiveMdiChild
                    PrintPreviewDialog1.Document = _xform.PrintDoc
                    PrintPreviewDialog1.ShowDialog()

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try

            Else : MsgBox("No Data to print")
            End If
        Catch Ex As Exception
            MessageBox.Show("Error 110: " & Ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Same behaviour as the Print Preview menu item, reached from the toolbar.
    ''' </summary>
    Private Sub PrintPreviewToolStripButton_Click(sender As Object, e As EventArgs) Handles PrintPreviewToolStripButton.Click
        Try
            If Not Me.ActiveMdiChild Is Nothing Then
                Try
                    _xform = Me.ActiveMdiChild
                    PrintPreviewDialog1.Document = _xform.PrintDoc
                    PrintPreviewDialog1.ShowDialog()

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try

            Else : MsgBox("No Data to print")
            End If
        Catch Ex As Exception
            MessageBox.Show("Error 111: " & Ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The setup steps have their own Try, so if assigning the document or settings fails the
    ''' dialog is still shown afterwards.
    ''' </summary>
    Private Sub PrintToolStripButton_Click(sender As Object, e As EventArgs) Handles PrintToolStripButton.Click
        Try
            If Not Me.ActiveMdiChild Is Nothing Then
                Try
                    _xform = Me.ActiveMdiChild
                    PrintDialog1.Document = _xform.PrintDoc
                    PrintDialog1.PrinterSettings = _xform.PrintDoc.PrinterSettings
                Catch ex As Exception
                    MessageBox.Show("Error 112: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

                ' On OK the chosen settings are stored back on the child's PrintDoc, then printing
                ' starts.
                If (PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                    _xform.PrintDoc.PrinterSettings = PrintDialog1.PrinterSettings
                    _xform.Printdoc.print()
                End If
            Else : MsgBox("No Data to print")
            End If

        Catch ex As Exception
            MessageBox.Show("Error 112: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Creates an empty efficiency window titled "Energy" plus the shared efficiency counter.
    ''' </summary>
    Private Sub VDI4707WindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VDI4707WindowToolStripMenuItem.Click
        Try
            Dim new_form_Eff As New EFF_form
            new_form_Eff.MdiParent = Me
            m_childFormNumber_Eff += 1
            new_form_Eff.Text = "Energy " & m_childFormNumber_Eff
            new_form_Eff.Show()
        Catch ex As Exception
            MessageBox.Show("Error 113: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Creates an empty batteries window numbered by the batteries counter that OpenFile also
    ''' advances.
    ''' </summary>
    Private Sub BattWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BattWindowToolStripMenuItem.Click
        Try
            Dim new_form_Batt As New Batt_form
            new_form_Batt.MdiParent = Me
            m_ChildFormNumber_Batt += 1
            new_form_Batt.Text = "Batteries " & m_ChildFormNumber_Batt
            new_form_Batt.Show()
        Catch ex As Exception
            MessageBox.Show("Error 114: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Menu item and toolbar button both call the active child's ext_click; with no active child
    ''' nothing happens.
    ''' </summary>
    Private Sub DataImportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataImportToolStripMenuItem.Click, ButtonToolStripButton.Click
        Try
            If Not Me.ActiveMdiChild Is Nothing Then
                _xform = Me.ActiveMdiChild
                _xform.ext_click()
            End If

        Catch ex As Exception
            MessageBox.Show("Error 115: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Public and re-runnable: each call re-reads every caption from LocRM for the current UI
    ''' culture. A key absent from the resources returns Nothing and leaves that item without text.
    ''' </summary>
    Public Sub Adapt_UI()
        Try


            'main window components
            MenuStrip.Text = LocRM.GetString("170")         'MenuStrip
            FileMenu.Text = LocRM.GetString("88")           'File
            NewToolStripMenuItem.Text = LocRM.GetString("208")             'New 
            OpenToolStripMenuItem.Text = LocRM.GetString("219")             'Open
            SaveToolStripMenuItem.Text = LocRM.GetString("253")             'Save
            SaveAsToolStripMenuItem.Text = LocRM.GetString("254")           'Save As
            PrintToolStripMenuItem.Text = LocRM.GetString("235")            'Print
            PrintPreviewToolStripMenuItem.Text = LocRM.GetString("236")     'Print Preview
            PrintSetupToolStripMenuItem.Text = LocRM.GetString("237")       'Print Setup
            ExitToolStripMenuItem.Text = LocRM.GetString("240")             'Exti
            ViewMenu.Text = LocRM.GetString("311")                          'View
            ToolBarToolStripMenuItem.Text = LocRM.GetString("322")          'ToolBar
            StatusBarToolStripMenuItem.Text = LocRM.GetString("323")        'Status Bar
            ToolsMenu.Text = LocRM.GetString("281")                         'Tools
            ToolStripMenuItem1.Text = LocRM.GetString("22")                 'Aux database
            DataImportToolStripMenuItem.Text = LocRM.GetString("55")        'Data import
            OptionsToolStripMenuItem.Text = LocRM.GetString("221")          'Options
            WindowsMenu.Text = LocRM.GetString("317")                       'windows
            NewWindowToolStripMenuItem.Text = LocRM.GetString("324")        'New Window
            SizingToolStripMenuItem.Text = LocRM.GetString("270")           'sizing tool
            UPSWindowToolStripMenuItem.Text = LocRM.GetString("297")        'UPS module
            BattWindowToolStripMenuItem.Text = LocRM.GetString("26")        'Batteries sizing
            VDI4707WindowToolStripMenuItem.Text = LocRM.GetString("309")    'EC_4707 Calculations
            CascadeToolStripMenuItem.Text = LocRM.GetString("325")          'Cascade
            TileVerticalToolStripMenuItem.Text = LocRM.GetString("326")     'Tile Vertical
            TileHorizontalToolStripMenuItem.Text = LocRM.GetString("327")   'Tile Horizontal
            CloseAllToolStripMenuItem.Text = LocRM.GetString("328")         'Close all
            ArrangeIconsToolStripMenuItem.Text = LocRM.GetString("329")     'Arrange Icons
            HelpMenu.Text = LocRM.GetString("109")                          'Help
            ContentsToolStripMenuItem.Text = LocRM.GetString("330")         'contents
            IndexToolStripMenuItem.Text = LocRM.GetString("331")            'Index
            SearchToolStripMenuItem.Text = LocRM.GetString("332")           'Search
            AboutToolStripMenuItem.Text = LocRM.GetString("333")            'About

            'Tool strip buttons
            ToolStrip.Text = LocRM.GetString("282")
            NewToolStripButton.Text = LocRM.GetString("208")            'new
            OpenToolStripButton.Text = LocRM.GetString("219")           'Open
            SaveToolStripButton.Text = LocRM.GetString("253")           'Save
            PrintToolStripButton.Text = LocRM.GetString("114")          'Print
            PrintPreviewToolStripButton.Text = LocRM.GetString("236")   'print preview
            ButtonToolStripButton.Text = LocRM.GetString("283")         'import table
            ToolStripButton1.Text = LocRM.GetString("283")              'import table
            HelpToolStripButton.Text = LocRM.GetString("109")           'help

            'tool status
            StatusStrip.Text = LocRM.GetString("278")                   'toolstrip
            ToolStripStatusLabel.Text = LocRM.GetString("334")          'Status label(Ready)

            'form text
            Text = LocRM.GetString("93")        'Calvedor Lift Sizing tool

            'Window Names
            Name_1 = LocRM.GetString("269")     'Sizing
            ' Name_2 to Name_4 take their own keys, apart from the menu caption keys used above.
            Name_2 = LocRM.GetString("294")     'UPS
            Name_3 = LocRM.GetString("81")      'EC_4707
            Name_4 = LocRM.GetString("27")      'Batteries
        Catch ex As Exception
            MessageBox.Show("Error 116: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Opt_Form opens as a modal dialog owned by this window; Main_window_Load also uses it to read
    ''' permissions.
    ''' </summary>
    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        Opt_Form.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Menu item and toolbar button below open the same modal auxiliary data dialog.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Aux_data_form.ShowDialog(Me)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Aux_data_form.ShowDialog(Me)
    End Sub

    Private Sub HelpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripButton.Click
        AboutBox1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Undo and redo are forwarded to whichever child is active; unlike Save, having no active
    ''' child shows a message.
    ''' </summary>
    Private Sub bt_undo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_undo.Click

        Try
            If Not Me.ActiveMdiChild Is Nothing Then
                _xform = Me.ActiveMdiChild
                _xform.undo()
            Else : MsgBox("No Active form")
            End If

        Catch ex As Exception
            MessageBox.Show("Error 117: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Mirror of the undo handler, calling redo on the active child.
    ''' </summary>
    Private Sub bt_redo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_redo.Click

        Try
            If Not Me.ActiveMdiChild Is Nothing Then
                _xform = Me.ActiveMdiChild
                _xform.redo()
            Else : MsgBox("No Active form")
            End If

        Catch ex As Exception
            MessageBox.Show("Error 118: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
End Class
