<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UPS_form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the form's non-control components; as declared here it stays Nothing until something
    ''' assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#Region "Security functions"
#End Region
#Region "Strings to print"
    ' <summary>
    ' Strings to be printed out componing the advise
    ' </summary>
    Private Message_1, Message_2, Message_3, Message_4, Advise1, Advise1p5, Advise2, Message_5, Message_6, Message_7, Message_8, Message_9, Message_10 As String
#End Region
    ' <summary>
    ' Data for undo function
    ' </summary>
End Class
