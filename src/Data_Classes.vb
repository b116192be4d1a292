' Declares two data-only classes: a set of Boolean flags with a customer byte, and a container for
' version text, fixed Decimal arrays and several lists.
Imports System.Xml.XPath


Public Class Pass_info
    Public is_Ratings As Boolean
    Public is_Alternative As Boolean
    Public is_Save As Boolean
    Public is_UPS As Boolean
    Public is_Batt As Boolean
    Public is_4707 As Boolean
    Public customer As Byte
    ''' <summary>
    ''' Restores all six flags to False and customer to 0.
    ''' </summary>
    Public Sub clear()
        is_Ratings = False
        is_Alternative = False
        is_Save = False
        is_UPS = False
        is_Batt = False
        is_4707 = False
        customer = 0
    End Sub

End Class
Public Class internal_data
    Public Data_Version As String
    Public compatible_lst As New List(Of String)
    ''' <summary>
    ''' A bound of 8 gives nine elements, indexes 0 to 8; uk has the same size.
    ''' </summary>
    Public crest(8) As Decimal
    Public uk(8) As Decimal
    Public inv_lst As New List(Of inverter)
    Public series_lst As New List(Of String)
    Public power_lst As New List(Of String)
    Public cnv_lst As New List(Of Main_window.converter)
End Class
