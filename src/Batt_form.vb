' Designer-side part of a Windows Forms window that declares its label, two buttons, a timer and a
' set of private strings shared across the partial class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Batt_form
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses bind to these controls' events.
    ''' </summary>
    Friend WithEvents lb_series As System.Windows.Forms.Label
    Friend WithEvents bt_sheave_saved_button As System.Windows.Forms.Button
    Friend WithEvents bt_saved_button As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handlers can update controls
    ''' directly.
    ''' </summary>
    Friend WithEvents Green_timer As System.Windows.Forms.Timer

    ''' <summary>
    ''' Class-level Dim makes these Private; each string is Nothing until assigned.
    ''' </summary>
    Dim Message_1 As String
    Dim Message_2 As String
    Dim Message_3 As String
    Dim Message_4 As String
    Dim Advise1 As String
    Dim Advise1p5 As String
    Dim Advise2 As String
    Dim Message_5 As String
    Dim Message_6 As String
    Dim Message_7 As String
    Dim Message_8 As String
    Dim Message_9 As String
    Dim Message_10 As String

End Class
