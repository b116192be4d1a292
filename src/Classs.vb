''' <summary>
''' Holds lookup and coefficient data for sheaves, battery families and motors, with no state shared
''' between the three classes. sheave_fam keeps a list of diameter/inertia pairs: add_diam inserts
''' or updates an entry, and inertia looks a diameter up, returning -1 when it is absent. batt_fam
''' stores polynomial and power-law coefficients and evaluates them in batt_cap and Max_peak, so its
''' coefficient properties must be set before either function is called. motor_data is a plain
''' property bag with no validation.
''' </summary>
Public Class sheave_fam
    Private _name As String 'Inertías de las poleas de cada tamaño de motor
    ''' <summary>
    ''' A Structure is a value type, so reading an element from d_lst yields a copy; add_diam must
    ''' write the copy back for a change to stick.
    ''' </summary>
    Structure sheave_data
        Dim diam As Decimal
        Dim inertia As Decimal
    End Structure
    ''' <summary>
    ''' This list is public, so entries added directly skip the duplicate check in add_diam.
    ''' </summary>
    Public d_lst As New List(Of sheave_data) 'Lista de diámetros e inertias
    Public Sub New()
    End Sub
    Public Property name() As String
        Get
            Return Me._name
        End Get
        Set(ByVal Value As String)
            Me._name = Value
        End Set
    End Property
    ''' <summary>
    ''' Acts as an upsert. Every existing entry with an equal diameter gets the new inertia, since
    ''' the loop does not stop at the first match; otherwise a new entry is appended. For example,
    ''' with (100, 0.5) stored, add_diam(100, 0.7) leaves (100, 0.7), and add_diam(120, 0.9) then
    ''' appends a second entry.
    ''' </summary>
    Public Sub add_diam(ByVal diameter As Decimal, ByVal inertia As Decimal)
        Try
            Dim is_diam As Boolean 'si ya ha añadido un diámetro en concreto
            is_diam = False
            For i As Integer = 0 To d_lst.Count - 1
                If d_lst(i).diam = diameter Then
                    ' Copy, modify and store back. Setting d_lst(i).inertia directly would only
                    ' change a temporary copy and would not compile.
                    Dim itm As sheave_data = d_lst(i)
                    itm.inertia = inertia
                    d_lst(i) = itm
                    is_diam = True
                End If
            Next
            If Not is_diam Then
                Dim new_itm As sheave_data
                new_itm.diam = diameter
                new_itm.inertia = inertia
                d_lst.Add(new_itm)
            End If

        Catch ex As Exception
            ' Any exception is shown in a dialog and swallowed, so the caller gets no indication
            ' that the add failed.
            MessageBox.Show("Error 701: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Returns -1 as a "not found" marker, so callers must check for it before using the value.
    ''' Matching uses exact Decimal equality; if several entries share a diameter, the last one in
    ''' the list wins.
    ''' </summary>
    Public Function inertia(ByVal diameter As Decimal) As Decimal
        inertia = -1
        For Each itm As sheave_data In d_lst
            If itm.diam = diameter Then inertia = itm.inertia
        Next
    End Function
    Public Sub Clear_data() 'Elimina todos los datos
        d_lst.Clear()
    End Sub
    Public Function Number_Data() As Integer 'NºTamaños cargados
        Return d_lst.Count
    End Function

End Class
''' <summary>
''' Battery family described by a quadratic capacity curve in current and a power-law peak curve in
''' time.
''' </summary>
Public Class batt_fam
    Private _name As String
    Private _volt As Decimal
    Private _RMS_curr As Decimal
    Private _Cap_coef1 As Decimal
    Private _Cap_coef2 As Decimal
    Private _Cap_Coef3 As Decimal
    Private _Peak_coef1 As Decimal
    Private _Peak_Coef2 As Decimal
    Private _Min_charge As Decimal
    Public Property name() As String
        Get
            Return Me._name
        End Get
        Set(ByVal Value As String)
            Me._name = Value
        End Set
    End Property
    Public Property volt() As Decimal
        Get
            Return Me._volt
        End Get
        Set(ByVal Value As Decimal)
            Me._volt = Value
        End Set
    End Property
    Public Property RMS_Curr() As Decimal
        Get
            Return Me._RMS_curr
        End Get
        Set(ByVal Value As Decimal)
            Me._RMS_curr = Value
        End Set
    End Property
    Public Property Cap_Coef1() As Decimal
        Get
            Return Me._Cap_coef1
        End Get
        Set(ByVal Value As Decimal)
            Me._Cap_coef1 = Value
        End Set
    End Property
    Public Property Cap_Coef2() As Decimal
        Get
            Return Me._Cap_coef2
        End Get
        Set(ByVal Value As Decimal)
            Me._Cap_coef2 = Value
        End Set
    End Property
    Public Property Cap_Coef3() As Decimal
        Get
            Return Me._Cap_Coef3
        End Get
        Set(ByVal Value As Decimal)
            Me._Cap_Coef3 = Value
        End Set
    End Property
    Public Property Peak_Coef1() As Decimal
        Get
            Return Me._Peak_coef1
        End Get
        Set(ByVal Value As Decimal)
            Me._Peak_coef1 = Value
        End Set
    End Property
    Public Property Peak_Coef2() As Decimal
        Get
            Return Me._Peak_Coef2
        End Get
        Set(ByVal Value As Decimal)
            Me._Peak_Coef2 = Value
        End Set
    End Property
    Public Property Min_Charge() As Decimal
        Get
            Return Me._Min_charge
        End Get
        Set(ByVal Value As Decimal)
            Me._Min_charge = Value
        End Set
    End Property
    ''' <summary>
    ''' Evaluates Cap_Coef1·I² + Cap_Coef2·I + Cap_Coef3. Because ^ works in Double, the expression
    ''' is computed as Double and converted back to Decimal. With coefficients 0.01, -2 and 100 and
    ''' a current of 10, the result is 1 - 20 + 100 = 81.
    ''' </summary>
    Public Function batt_cap(ByVal current As Decimal) As Decimal
        batt_cap = Cap_Coef1 * current ^ 2 + Cap_Coef2 * current + Cap_Coef3
    End Function
    ''' <summary>
    ''' Evaluates Peak_Coef1·t^Peak_Coef2 in Double. With 200 and -0.5 and a time of 4, the result
    ''' is 200 × 0.5 = 100. A time of 0 with a negative exponent gives infinity, which cannot
    ''' convert to Decimal and throws.
    ''' </summary>
    Public Function Max_peak(ByVal time As Decimal) As Decimal
        Max_peak = Peak_Coef1 * time ^ Peak_Coef2
    End Function
End Class
''' <summary>
''' Nameplate values for one motor. Nothing checks ranges or units, so callers must supply
''' consistent values.
''' </summary>
Public Class motor_data
    Private _Brand As String
    Private _Model As String
    Private _IM As Boolean
    Private _Motor_capacity As Decimal             '(Pn)
    Private _Motor_voltage As Decimal              '(Tension)
    Private _Motor_current As Decimal              '(I)
    Private _Motor_cos_phi As Decimal             '(Cos phi)
    Private _Motor_inertia As Decimal             '(Inertia in german units!!)
    Private _Motor_eff As Decimal             '(Efficiency)
    Private _Motor_Speed As Decimal             '(rpm)
    Public Property IM() As Boolean
        Get
            Return Me._IM
        End Get
        Set(ByVal Value As Boolean)
            Me._IM = Value
        End Set
    End Property
    Public Property Motor_capacity() As Decimal
        Get
            Return Me._Motor_capacity
        End Get
        Set(ByVal Value As Decimal)
            Me._Motor_capacity = Value
        End Set
    End Property
    Public Property Motor_voltage() As Decimal
        Get
            Return Me._Motor_voltage
        End Get
        Set(ByVal Value As Decimal)
            Me._Motor_voltage = Value
        End Set
    End Property
    Public Property Motor_current() As Decimal
        Get
            Return Me._Motor_current
        End Get
        Set(ByVal Value As Decimal)
            Me._Motor_current = Value
        End Set
    End Property
    Public Property Motor_cos_phi() As Decimal
        Get
            Return Me._Motor_cos_phi
        End Get
        Set(ByVal Value As Decimal)
            Me._Motor_cos_phi = Value
        End Set
    End Property
    Public Property Motor_inertia() As Decimal
        Get
            Return Me._Motor_inertia
        End Get
        Set(ByVal Value As Decimal)
            Me._Motor_inertia = Value
        End Set
    End Property
    Public Property Motor_eff() As Decimal
        Get
            Return Me._Motor_eff
        End Get
        Set(ByVal Value As Decimal)
            Me._Motor_eff = Value
        End Set
    End Property
    Public Property Motor_Speed() As Decimal
        Get
            Return Me._Motor_Speed
        End Get
        Set(ByVal Value As Decimal)
            Me._Motor_Speed = Value
        End Set
    End Property
    Public Property Motor_Brand() As String
        Get
            Return Me._Brand
        End Get
        Set(ByVal Value As String)
            Me._Brand = Value
        End Set
    End Property
    Public Property Motor_model() As String
        Get
            Return Me._Model
        End Get
        Set(ByVal Value As String)
            Me._Model = Value
        End Set
    End Property


End Class
