Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Partial Public Class UPS_form
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public internal_data As New ups_data
    Private saved As Boolean = False
    Private path As String = ""
    Public group_lst As New List(Of String)
    Dim byteKey As Byte() = System.Text.Encoding.UTF8.GetBytes("KEYBYTES")   'generating key and IV to work with the encryption of the saved files
    Dim byteIV As Byte() = System.Text.Encoding.UTF8.GetBytes("IVBYTES8")   '
    Dim in_data As New Stack(Of ups_data)   'For undo, stack storing the previous information of the internal data
    Friend WithEvents Error_cos As New System.Windows.Forms.ErrorProvider
    Friend WithEvents Error_load As New System.Windows.Forms.ErrorProvider
    Friend WithEvents Error_perc As New System.Windows.Forms.ErrorProvider
    Friend WithEvents Error_speed As New System.Windows.Forms.ErrorProvider

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
