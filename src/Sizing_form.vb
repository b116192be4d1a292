' Declares part of the Sizing_form Windows form: one button, two timers and a set of private
' string fields shared across the partial class.
Option Strict On
Option Explicit On
Imports System.IO
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Security.Cryptography

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Sizing_form
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers in other parts of this partial class attach to the button
    ''' with Handles clauses.
    ''' </summary>
    Friend WithEvents bt_saved_button As System.Windows.Forms.Button
    ''' <summary>
    ''' Both timers are declared WithEvents, so their Tick events can be handled by Handles clauses
    ''' in the partial class.
    ''' </summary>
    Friend WithEvents red_timer As System.Windows.Forms.Timer
    Friend WithEvents Green_timer As System.Windows.Forms.Timer

    ''' <summary>
    ''' Each of these strings holds Nothing until some member assigns it.
    ''' </summary>
    Private Message_1 As String
    Private Message_2 As String
    Private Message_3 As String
    Private Message_4 As String
    Private Advise1 As String
    Private Advise1p5 As String
    Private Advise2 As String
    Private Message_5 As String
    Private Message_6 As String
    Private Message_7 As String
    Private Message_8 As String
    Private Message_9 As String
    Private Message_10 As String
    Private Message_11 As String
    Private Message_12 As String
    Private Message_13 As String

End Class
