Imports System.Security.Cryptography
Imports System.IO


Partial Public Class Batt_form
    Inherits System.Windows.Forms.Form

    Public internal_data As New Batt_data
    ''' <summary>
    ''' Starts True, so an untouched form has nothing unsaved.
    ''' </summary>
    Private saved As Boolean = True
    Private path As String = ""

    Friend WithEvents Error_unity As New ErrorProvider
    Friend WithEvents Error_speed As New ErrorProvider
    Public group_lst As New List(Of String)

#Region "Encoding"

    'Byte Array 'magic' for Encryption 
    Dim byteKey As Byte() = System.Text.Encoding.UTF8.GetBytes("PLACEKEY")
    Dim byteIV As Byte() = System.Text.Encoding.UTF8.GetBytes("PLACE_IV")

#End Region

#Region "Editing"

    ' hold called data
    Dim in_data As New Stack(Of Batt_data)

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose, never from the
            ' finalizer path.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is still disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

End Class
