' Holds a flat record of lift-sizing inputs and calculated results, a validation handler that
' keeps two percentage text boxes between 0 and 100, and an inverter catalogue type. The inverter
' class keeps a list of current ratings, a fixed table of six resistor options and a list of
' encoder-to-card pairs. Add_rating, Add_Resitor and Add_Encoder fill these tables, and fits,
' Get_Resistor and Get_Card query them. fits checks one rating against required currents, motor
' power and a minimum resistor value, and Get_Resistor picks the first stocked resistor option
' that covers a duty. Lookups with an empty rating name fall back to the first list entry, so at
' least one rating must be added before they are called.
Partial Public Class Sizing_form
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Plain field container with no behaviour; the three ext_ members are created with each new
    ''' instance, so they start non-Nothing, while strings start as Nothing and numbers as zero.
    ''' </summary>
    Public Class Sizing_Data
        Public Data_Ver As String
        Public Project As String
        Public Customer As String
        Public Project_Date As String
        Public Comments As String
        Public Lift_speed As Decimal
        Public Lift_Acc As Decimal
        Public Shaft_height As Decimal
        Public Shaft_eff As Decimal
        Public roping As Integer
        Public Car_capacity As Decimal
        Public Car_weight As Decimal
        Public Weight_Compensation As Decimal
        Public Ropes_number As Integer
        Public Ropes_comp As Decimal
        Public Ropes_Diam As Decimal
        Public ext_ropes As New rope_fam
        Public IM As Boolean
        Public Motor_capacity As Decimal
        Public Motor_voltage As Decimal
        Public Motor_current As Decimal
        Public Motor_cos_phi As Decimal
        Public Motor_inertia As Decimal
        Public Motor_eff As Decimal
        Public Motor_Speed As Decimal
        Public ext_motor As New motor_data
        Public Gearless As Boolean
        Public Gear_inertia As Decimal
        Public Gear_eff As Decimal
        Public Gear_motor As Decimal
        Public Gear_car As Decimal
        Public Sheave_diam As Decimal
        Public Sheave_inertia As Decimal
        Public ext_sheave As New sheave_fam
        Public Inv_series As String
        Public Inv_rating As String
        Public Inv_supply As String
        Public Encoder As String
        Public Trips_hour As Decimal
        Public High_Traff As Boolean
        Public Inv_Calc As String
        Public Inv_Min_Res As Decimal
        Public Inv_current As Decimal
        Public Inv_Over_current As Decimal
        Public Inv_lim As Decimal
        Public Inv_Over_limit As Decimal
        Public Stock_ohm As Decimal
        Public Stock_power As Decimal
        Public Encoder_card As String
        Public Alt_visible As Boolean
        Public Alt_inv As String
        Public Alt_Min_Res As Decimal
        Public Alt_current As Decimal
        Public Alt_Over_current As Decimal
        Public Alt_Limit As Decimal
        Public Alt_Over_limit As Decimal
        Public Alt_Stock_ohm As Decimal
        Public Alt_Stock_power As Decimal
        Public Additional_visible As Boolean
        Public Acc_Car_time As Decimal
        Public Cycle_time As Decimal
        Public Rope_Weight_nc As Decimal
        Public Rope_Weight As Decimal
        Public Counter_Weight As Decimal
        Public Calc_Motor_speed As Decimal
        Public Inst_Load_torque_dr As Decimal
        Public Inst_Acc_torque As Decimal
        Public Inst_Load_torque_br As Decimal
        Public Inst_Dec_torque As Decimal
        Public Inst_RMS_torque As Decimal
        Public Shaft_load As Decimal
        Public Inst_Max_torque As Decimal
        Public Total_Inertia As Decimal
        Public Motor_Power As Decimal
        Public Motor_RMS_power As Decimal
        Public Motor_Rated_torque As Decimal
        Public Motor_limit As Decimal
        Public Motor_load_limit As Decimal
        Public Inv_curr_needed As Decimal
        Public Inv_over_needed As Decimal
        Public Inv_RMS_current As Decimal
        Public Br_Pow_peak As Decimal
        Public Br_Pow_RMS As Decimal
        Public Max_Res_value As Decimal

        Public gear_ratio As Decimal
        Public total_load As Decimal
        Public motor_acc_torque As Decimal
        Public gear_acc_torque As Decimal
        Public sheave_torque_acc As Decimal
        Public sheave_torque_dec As Decimal
        Public load_torque_acc As Decimal
        Public load_torque_dec As Decimal
        Public travel_time As Decimal
        Public weight_cable As Decimal

    End Class
#Region "Validation perc"
    ''' <summary>
    ''' One handler serves both percentage boxes; setting e.Cancel keeps focus in the offending box
    ''' until its text parses into the allowed range.
    ''' </summary>
    Private Sub perc_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles t_Ropes_comp.Validating, t_weight_comp.Validating
        Try
            Dim tempTxtBx As New TextBox
            ' CType throws if the sender is not a TextBox, and the Catch below reports that
            ' instead of cancelling.
            tempTxtBx = CType(sender, TextBox)
            ' Both bounds are inclusive: 0 and 100 pass, while -1 or 100.5 cancel the move. Or
            ' does not short-circuit, so Get_decimal runs twice on the same text.
            If Get_decimal(tempTxtBx.Text) < 0 Or Get_decimal(tempTxtBx.Text) > 100 Then
                e.Cancel = True
                tempTxtBx.SelectAll()
                Error_perc.SetError(tempTxtBx, Message_1)
            End If
        Catch ex As Exception
            ' On any exception e.Cancel is left as it was, so focus is free to leave the box.
            MessageBox.Show("Error 312: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


#End Region


End Class
''' <summary>
''' Catalogue entry for one inverter type: scalar properties describe the unit, and the three tables
''' are filled through the Add_ methods before fits, Get_Resistor or Get_Card are queried.
''' </summary>
Public Class inverter

    ''' <summary>
    ''' Dim inside a class makes these fields private; they are reached only through the matching
    ''' properties below.
    ''' </summary>
    Dim _inv_type, _inv_series, _inv_voltage As String
    Dim _rated_motor, _minimum_resistor, _braking_U As Decimal
    Dim _loss_stby, _loss_full, _rated_current_DC, _DC_reactor, _int_reactor As Decimal
    Public lst As New List(Of rating_data)
    ''' <summary>
    ''' The bound 5 gives six slots, indexes 0 to 5. Unset slots keep structure defaults, so
    ''' Available is False and Get_Resistor skips them.
    ''' </summary>
    Public Resistor(5) As resistor_data
    Dim _max_braking As Decimal
    Public enc_lst As New List(Of encoder_data)
    Dim _DCR_type, _EMC_filter As String
    Private _max_speed_br As Decimal
    Public Structure rating_data
        Dim rating_name As String
        Dim rated_current As Decimal
        Dim overload_current As Decimal
    End Structure
    Public Structure resistor_data
        Dim Ohmic_value, Power As Decimal
        Dim Available As Boolean
        Dim shaft_h As Decimal
        Dim max_curr As Decimal
        Dim trips As Decimal
        Dim High_traff As Boolean
    End Structure
    Public Structure encoder_data
        Dim Encoder_type As String
        Dim card_type As String
    End Structure

    Public Property inv_type() As String
        Get
            Return _inv_type
        End Get
        Set(ByVal Value As String)
            _inv_type = Value
        End Set
    End Property

    Public Property inv_series() As String
        Get
            Return _inv_series
        End Get
        Set(ByVal Value As String)
            _inv_series = Value
        End Set
    End Property
    Public Property inv_voltage() As String
        Get
            Return _inv_voltage
        End Get
        Set(ByVal Value As String)
            _inv_voltage = Value
        End Set
    End Property
    Public Property rated_motor() As Decimal
        Get
            Return _rated_motor
        End Get
        Set(ByVal Value As Decimal)
            _rated_motor = Value
        End Set
    End Property
    Public Property min_resistor() As Decimal
        Get
            Return _minimum_resistor
        End Get
        Set(ByVal Value As Decimal)
            _minimum_resistor = Value
        End Set
    End Property
    Public Property Braking_level() As Decimal
        Get
            Return _braking_U
        End Get
        Set(ByVal Value As Decimal)
            _braking_U = Value
        End Set
    End Property
    Public Property Losses_Stby() As Decimal
        Get
            Return _loss_stby
        End Get
        Set(ByVal Value As Decimal)
            _loss_stby = Value
        End Set
    End Property
    Public Property Losses_Full() As Decimal
        Get
            Return _loss_full
        End Get
        Set(ByVal Value As Decimal)
            _loss_full = Value
        End Set
    End Property
    Public Property Rated_Current_DC() As Decimal
        Get
            Return _rated_current_DC
        End Get
        Set(ByVal Value As Decimal)
            _rated_current_DC = Value
        End Set
    End Property
    Public Property DC_Reactor() As Decimal
        Get
            Return _DC_reactor
        End Get
        Set(ByVal Value As Decimal)
            _DC_reactor = Value
        End Set
    End Property
    Public Property Internal_Reactor() As Decimal
        Get
            Return _int_reactor
        End Get
        Set(ByVal Value As Decimal)
            _int_reactor = Value
        End Set
    End Property
    Public Property Max_Braking_Time() As Decimal
        Get
            Return _max_braking
        End Get
        Set(ByVal Value As Decimal)
            _max_braking = Value
        End Set
    End Property
    Public Property DCR_Type() As String
        Get
            Return _DCR_type
        End Get
        Set(ByVal Value As String)
            _DCR_type = Value
        End Set
    End Property
    Public Property EMC_filter() As String
        Get
            Return _EMC_filter
        End Get
        Set(ByVal Value As String)
            _EMC_filter = Value
        End Set
    End Property
    Public Property Max_Speed_br() As Decimal
        Get
            Return _max_speed_br
        End Get
        Set(ByVal Value As Decimal)
            _max_speed_br = Value
        End Set
    End Property


    ''' <summary>
    ''' Appends without checking names, so duplicates are kept and every lookup by name returns the
    ''' first match.
    ''' </summary>
    Public Sub Add_rating(ByVal name As String, ByVal rated As Decimal, ByVal overload As Decimal)
        Dim tmp As New rating_data
        tmp.rating_name = name
        tmp.rated_current = rated
        tmp.overload_current = overload
        lst.Add(tmp)
    End Sub

    ''' <summary>
    ''' An empty name returns the first rating, which throws if lst is empty. A name with no match
    ''' runs off the end of the function and returns the Decimal default, 0.
    ''' </summary>
    Public Function Find_rated(ByVal name As String) As Decimal
        If name <> "" Then
            For Each iter As rating_data In lst
                If iter.rating_name = name Then
                    Return iter.rated_current
                End If
            Next
        Else
            Return lst(0).rated_current
        End If

    End Function
    ''' <summary>
    ''' Same lookup rules as Find_rated, returning the overload current: the first entry for an
    ''' empty name and 0 when no name matches.
    ''' </summary>
    Public Function Find_overload(ByVal name As String) As Decimal
        If name <> "" Then
            For Each iter As rating_data In lst
                If iter.rating_name = name Then
                    Return iter.overload_current
                End If
            Next
        Else
            Return lst(0).overload_current
        End If

    End Function
    ''' <summary>
    ''' resis_option is a Single used as an array index, so VB rounds it to an Integer (2.5 becomes
    ''' 2). Values outside 0 to 5 throw. Calling again with the same index overwrites that slot.
    ''' </summary>
    Public Sub Add_Resitor(ByVal resis_option As Single, ByVal shaft_height As Decimal, ByVal trips As Decimal, ByVal motor_current As Decimal, ByVal high_traffic As Boolean, ByVal ohmmic As Decimal, ByVal power As Decimal, ByVal stock As Boolean)
        Resistor(resis_option).shaft_h = shaft_height
        Resistor(resis_option).trips = trips
        Resistor(resis_option).max_curr = motor_current
        Resistor(resis_option).High_traff = high_traffic
        Resistor(resis_option).Ohmic_value = ohmmic
        Resistor(resis_option).Power = power
        Resistor(resis_option).Available = stock
    End Sub
    ''' <summary>
    ''' This and the following getters read a slot directly without checking Available, so an unset
    ''' slot yields zero or False.
    ''' </summary>
    Public Function Shaft_height(ByVal resis_option As Single) As Decimal
        Return Resistor(resis_option).shaft_h
    End Function
    Public Function trips(ByVal resis_option As Single) As Decimal
        Return Resistor(resis_option).trips
    End Function
    Public Function Max_motor_current(ByVal resis_option As Single) As Decimal
        Return Resistor(resis_option).max_curr
    End Function
    Public Function High_traffic(ByVal resis_option As Single) As Boolean
        Return Resistor(resis_option).High_traff
    End Function
    Public Function Ohmmic_value(ByVal resis_option As Single) As Decimal
        Return Resistor(resis_option).Ohmic_value
    End Function
    Public Function Power(ByVal resis_option As Single) As Decimal
        Return Resistor(resis_option).Power
    End Function
    Public Function Is_Available(ByVal resis_opton As Single) As Boolean
        Return Resistor(resis_opton).Available
    End Function
    ''' <summary>
    ''' Pairs are appended as given; with a duplicate encoder name, Get_Card returns the card of the
    ''' first pair.
    ''' </summary>
    Public Sub Add_Encoder(ByVal encoder As String, ByVal card As String)
        Dim tmp As encoder_data
        tmp.Encoder_type = encoder
        tmp.card_type = card
        enc_lst.Add(tmp)
    End Sub
    ''' <summary>
    ''' An encoder with no pair returns the literal text "None" rather than Nothing.
    ''' </summary>
    Public Function Get_Card(ByVal encoder As String) As String
        For Each iter As encoder_data In enc_lst
            If iter.Encoder_type = encoder Then
                Return iter.card_type
            End If
        Next
        Return "None"
    End Function

    ''' <summary>
    ''' Returns True only when the chosen rating, after any braking-time derating, covers every
    ''' requirement passed in.
    ''' </summary>
    Public Function fits(ByVal Rating As String, ByVal Motor_Power As Decimal, ByVal current As Decimal, ByVal overload As Decimal, ByVal min_resistor As Decimal, ByVal braking_time As Decimal) As Boolean
        Dim tmp_rated, tmp_overload As Decimal
        ' If a non-empty Rating matches no entry, both values stay 0 and the current test below
        ' fails for any non-negative current.
        If Rating <> "" Then
            For Each iter As rating_data In lst
                If Rating = iter.rating_name Then
                    tmp_rated = iter.rated_current
                    tmp_overload = iter.overload_current
                    Exit For
                End If
            Next
        Else
            tmp_rated = lst(0).rated_current
            tmp_overload = lst(0).overload_current
        End If

        ' When the required braking time exceeds the catalogue maximum, both currents are scaled
        ' down by their ratio. For example, a maximum of 10 with 20 required halves a rated 40 A
        ' to 20 A. With braking_time at 0 or below the maximum, no scaling happens.
        If _max_braking < braking_time Then
            tmp_rated = tmp_rated * (_max_braking / braking_time)
            tmp_overload = tmp_overload * (_max_braking / braking_time)
        End If

        ' A _rated_motor of 0 means no power limit. Current comparisons are strict, so a rating
        ' exactly equal to the demand fails. The catalogue minimum resistor must be strictly below
        ' the min_resistor argument.
        If (_rated_motor >= Motor_Power Or _rated_motor = 0) And tmp_rated > current And tmp_overload > overload And _minimum_resistor < min_resistor Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Scans slots 0 to 5 in order and returns the index of the first available slot whose shaft
    ''' height, trips and current limits are all at least the demand, or -1 if none matches.
    ''' </summary>
    Public Function Get_Resistor(ByVal shaft_height As Decimal, ByVal trips As Decimal, ByVal current As Decimal, ByVal high As Boolean) As Integer
        Dim c As Integer = 0
        Dim found As Boolean = False

        While c <= 5 And Not found
            ' When high is False any slot passes the traffic test; when high is True only slots
            ' flagged High_traff pass.
            If Resistor(c).Available And Resistor(c).shaft_h >= shaft_height And Resistor(c).trips >= trips And Resistor(c).max_curr >= current And (Not high Or (high And Resistor(c).High_traff)) Then
                found = True
            End If
            ' c is still incremented after the match, so the loop exits one past the found slot.
            ' If slot 2 matches, c becomes 3 and c - 1 returns 2.
            c += 1
        End While
        If found Then
            Return c - 1
        Else
            Return -1
        End If
    End Function
End Class
