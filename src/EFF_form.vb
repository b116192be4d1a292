' Declares part of a Windows Forms window: a label, three buttons and a timer whose events can be
' bound with Handles clauses, plus per-instance string fields for message and advice text and
' three fixed ratio constants.
Imports System.Math
Imports System.Drawing.Printing
Imports System.IO
Imports System.IO.Ports
Imports System.Security.Cryptography

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EFF_form
    Inherits System.Windows.Forms.Form

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the partial class attach with Handles, and assigning a
    ''' new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents lb_series As Label
    Friend WithEvents bt_saved_button As Button
    Friend WithEvents bt_Saved_Ropes As Button
    Friend WithEvents bt_Saved_Sheave As Button
    Friend WithEvents Green_timer As System.Windows.Forms.Timer

    Dim Eff_result As String
    Dim Message_1 As String 'initial message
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
    Dim Message_11 As String
    Dim Message_12 As String
    Dim Message_13 As String
    Dim Message_14 As String
    Dim Message_15 As String
    Dim Message_16 As String
    Dim Message_17 As String
    Dim Message_18 As String
    Dim Message_19 As String
    Dim message_20 As String
    ''' <summary>
    ''' These constants are fixed at compile time, and the 50 and 75 entries hold the same value,
    ''' 0.1.
    ''' </summary>
    Const spec_ratio_0 As Double = 0.5 ' 50% of time in stby
    Const spec_ratio_50 As Double = 0.1
    Const spec_ratio_75 As Double = 0.1
End Class
