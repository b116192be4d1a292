''' <summary>
''' used to transport auxiliary data between versions of the program
''' </summary>
''' <remarks></remarks>
Public Class aux_data
    ''' <summary>
    ''' Each list starts empty, never Nothing, so a new aux_data can be filled at once.
    ''' </summary>
    Public version As String
    Public rope_lst As New List(Of rope_fam)
    Public sheave_lst As New List(Of sheave_fam)
    ''' <summary>
    ''' retains the min bus data
    ''' </summary>
    ''' <remarks></remarks>
    Public batt_lst As New List(Of batt_fam)
    ''' <summary>
    ''' eventually will retain the motor
    ''' </summary>
    ''' <remarks></remarks>
    Public motor_lst As New List(Of motor_data)
    Public Sub New()

    End Sub
    Public Sub New(ByVal ver As String)
        version = ver
    End Sub
End Class

''' <summary>
''' holds rope data
''' </summary>
''' <remarks></remarks>
Public Class rope_fam
    Private _name As String
    Public Property name() As String
        Get
            Return _name
        End Get
        Set(ByVal value As String)
            _name = value
        End Set
    End Property
    Public Structure diam_data
        Public diam As Decimal
        Public weight As Decimal
    End Structure
    Public d_lst As New List(Of diam_data)

    ''' <summary>
    ''' add or change properties
    ''' </summary>
    ''' <param name="diameter"></param>
    ''' <param name="weight"></param>
    ''' <remarks></remarks>
    Public Sub add_diam(ByVal diameter As Decimal, ByVal weight As Decimal)
        Try
            'see if the diameter exists and update
            Dim found As Boolean = False
            ' On an empty list this loop does nothing, and the diameter is added below.
            For i As Integer = 0 To d_lst.Count - 1
                Dim item As diam_data = d_lst(i)
                'if it exists
                If item.diam = diameter Then
                    'update
                    item.weight = weight
                    ' diam_data is a Structure, so the indexer hands back a copy. Without this
                    ' write-back the new weight would be lost. The loop does not stop at a hit, so
                    ' duplicate diameters all get the weight.
                    d_lst(i) = item
                    found = True
                End If
            Next
            'if it doesn't not exist add
            If Not found Then
                ' Both fields of a new structure start at zero and are then set.
                Dim new_diam As diam_data
                new_diam.diam = diameter
                new_diam.weight = weight
                'add
                d_lst.Add(new_diam)
            End If
        Catch ex As Exception
            MessageBox.Show("Error 700: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Returns -1 when the diameter is not in the list, so callers must test for it. With
    ''' duplicates the last match wins.
    ''' </summary>
    Public Function weight(ByVal diameter As Decimal) As Decimal
        Dim found_weight As Decimal = -1
        For Each item As diam_data In d_lst
            If item.diam = diameter Then
                found_weight = item.weight
            End If
        Next
        Return found_weight
    End Function
    Public Sub Clear_data()
        d_lst.Clear()
    End Sub
    Public Function Number_Data() As Integer
        Return d_lst.Count
    End Function
End Class
