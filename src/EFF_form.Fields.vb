Imports System.IO, System.Security.Cryptography, System.Xml, Microsoft.Win32
Partial Public Class EFF_form
    Inherits System.Windows.Forms.Form

#Region "side"
    'form-level internal data
    Public internal_data As New energy_data
    Private saved As Boolean = True     'whether the data has been saved
    Private path As String = ""         'file path for save file

#End Region

#Region "Errors and constants"

    Friend WithEvents Error_speed As New ErrorProvider      'error provider
    Public group_lst As New List(Of String)


    ''' <summary>
    ''' Saved files can only be read back with this same key and IV, so changing either makes
    ''' earlier project files unreadable.
    ''' </summary>
    Dim byteKey() As Byte = System.Text.Encoding.UTF8.GetBytes("PLACEKEY")
    Dim byteIV() As Byte = System.Text.Encoding.UTF8.GetBytes("PLACE_IV")

#End Region

#Region "Stacks"

    ' create a stack for the history
    Dim undo_data As New Stack(Of energy_data)
    Dim redo_data As New Stack(Of energy_data)

#End Region

#Region "Constants"
    Private ReadOnly lim_usage() As Decimal = {0.2D, 0.5D, 1.5D, 3, 6}
    ''' <summary>
    ''' Each slot pairs with the same index in classes, so this array and energy_travel_lim must
    ''' both keep seven entries.
    ''' </summary>
    Private ReadOnly energy_stby_lim() As Decimal = {50D, 100D, 200D, 400D, 800D, 1600D, -1D}
    Private ReadOnly energy_travel_lim() As Decimal = {0.56D, 0.84D, 1.26D, 1.89D, 2.8D, 4.2D, -1D}
    Private ReadOnly classes() As String = {"A", "B", "C", "D", "E", "F", "G"}
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Component Designer generated code"

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

#End Region
End Class
