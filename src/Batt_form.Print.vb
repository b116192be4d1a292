Imports System.Drawing.Printing

Partial Public Class Batt_form
    Inherits Form

    ''' <summary>
    ''' Draws the whole report on the page supplied by PrintDoc: logo and header lines, the project,
    ''' customer, date and comments boxes, the input data, and a results block when results exist,
    ''' all above the footer notes. Numeric values are read from internal_data after store_data.
    ''' Project, customer, date and comment texts and all captions and unit labels come from the
    ''' form controls. rb_Max_Speed and ch_sizing pick one of three layouts, and Op_IM picks the
    ''' induction-motor or PMSM rows inside each one.
    ''' </summary>
    Private Sub PrintDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDoc.PrintPage

        Try

            ' marginX is the left edge of every header box and every left-column row. All column
            ' positions below are derived from it and MarginBounds.Right.
            Dim marginX As Single = e.MarginBounds.Left
            ' marginY is set just below. It positions only the project, customer and date boxes;
            ' the body rows follow from the bottom of the comments box.
            Dim marginY As Single
            ' The 2-unit pen draws all boxes and the header and footer rules. The separators above
            ' each results block use the 1-unit Pens.Black instead.
            Dim print_pen As New Pen(Color.Black, 2)
            ' These counts are filled as output arguments of the MeasureString calls below. Each
            ' call overwrites lines_left or lines_right, so a count holds the most recent
            ' measurement on that side, not necessarily one taken on the current row.
            Dim chars_fitted, lines_left, lines_right, lines_comments As Integer

            ' This call runs before anything is read from internal_data. The values printed below
            ' therefore come from whatever state it leaves behind, so it must stay ahead of the
            ' drawing code.
            Call store_data()

            ' The logo is drawn at the page origin and is 100 units tall, and the header rule sits
            ' at y = 90. Forcing the body to start no higher than 100 keeps the project and
            ' customer boxes below both, whatever margins the printer reports.
            If e.MarginBounds.Top < 100 Then
                marginY = 100
            Else
                marginY = e.MarginBounds.Top
            End If

            If (e.PageBounds.Bottom - e.MarginBounds.Bottom) < 50 Then
                Dim print_bot As Single = e.PageBounds.Bottom - 50
            Else
                Dim print_bot As Single = e.MarginBounds.Bottom
            End If

            ' The 10-point font is used only for the three header lines at the top right.
            ' Everything else on the page uses the 8-point fonts.
            Dim print_font As Font = New Font("arial", 10)
            Dim print_font_det As Font = New Font("Arial", 8)
            ' GetHeight returns a Single, and this assignment rounds it to a whole number. For
            ' example, 12.78 becomes 13. Every body row then steps by that rounded value. The
            ' footer positions use the unrounded GetHeight, so the two can differ by a fraction of
            ' a unit.
            Dim print_font_det_h As Integer = print_font_det.GetHeight(e.Graphics)
            ' The underlined 8-point font marks the section headings, such as INPUT DATA, the
            ' group titles and the results title. It has the same size as the body font, so a
            ' heading advances text_top by one print_font_det_h, like a normal line.
            Dim print_font_det_under As New Font("Arial", 8, FontStyle.Underline)
            Dim print_font_det_bold As New Font("Arial", 8, FontStyle.Bold)

            ' The logo is scaled to 278 × 100 at the page origin, ignoring the margins.
            e.Graphics.DrawImage(Initial_Screen.PictureBox1.Image, 0, 0, 278, 100)
            ' The timestamp, Message_3 and the version line are placed 15 units apart at a fixed
            ' offset from the right page edge. All three sit above the header rule at y = 90.
            e.Graphics.DrawString(Now, print_font, Brushes.Black, e.PageBounds.Right - 325, 35)
            e.Graphics.DrawString(Message_3, print_font, Brushes.Black, e.PageBounds.Right - 325, 50)
            ' Message_4 is followed by a space and Application.ProductVersion, so the printed
            ' version is taken from the running application.
            e.Graphics.DrawString(Message_4 & " " & Application.ProductVersion, print_font, Brushes.Black, e.PageBounds.Right - 325, 65)
            ' The rule is drawn after the logo, so it stays visible where it crosses the bottom 10
            ' units of the 100-high logo.
            e.Graphics.DrawLine(print_pen, 10, 90, e.PageBounds.Right - 10, 90)
            ' This rule marks the bottom edge of the footer text. Nothing is drawn below it.
            e.Graphics.DrawLine(print_pen, 10, e.PageBounds.Bottom - 50, e.PageBounds.Right - 10, e.PageBounds.Bottom - 50)


            ' The footer is laid out upward from the page bottom in font lines. The separator is
            ' at Bottom − 40 − 7 lines, Advise1 starts at Bottom − 50 − 6 lines, Advise2 at Bottom
            ' − 50 − 2 lines, and the closing rule is at Bottom − 50. With a 13-unit line, these
            ' are Bottom − 131, Bottom − 128, Bottom − 76 and Bottom − 50.
            e.Graphics.DrawLine(print_pen, 10, e.PageBounds.Bottom - 40 - (7 * print_font_det.GetHeight(e.Graphics)), e.PageBounds.Right - 10, e.PageBounds.Bottom - 40 - (7 * print_font_det.GetHeight(e.Graphics)))
            ' message_advise_1.Top is also the lower limit for every body row below. If this
            ' position moves, the space left for input data and results changes with it.
            Dim message_advise_1 As Rectangle = New Rectangle(25, CInt(e.PageBounds.Bottom - 50 - (6 * print_font_det.GetHeight(e.Graphics))), e.PageBounds.Right - 50, 500)
            ' Advise1 has four lines of space before Advise2 begins. Longer text wraps into the
            ' Advise2 area, because the 500-high rectangle does not stop at that point.
            e.Graphics.DrawString(Advise1 & " " & Advise1p5, print_font_det, Brushes.Black, message_advise_1)

            ' Advise2 gets two lines of space above the closing rule at Bottom − 50.
            Dim message_advise_2 As Rectangle = New Rectangle(25, CInt(e.PageBounds.Bottom - 50 - (2 * print_font_det.GetHeight(e.Graphics))), e.PageBounds.Right - 50, 500)
            ' Like Advise1, Advise2 starts at x = 25 in a box Right − 50 wide, so both footer
            ' texts end 25 units short of the right page edge.
            e.Graphics.DrawString(Advise2, print_font_det, Brushes.Black, message_advise_2)

            ' The project box starts 2 units below marginY and takes the left half of the margin
            ' width. For example, with marginX = 100 and MarginBounds.Right = 750 it runs from 100
            ' to 425. Its 500 height is only a layout limit for DrawString; the frame drawn later
            ' gets the measured height instead.
            Dim value_project As Rectangle = New Rectangle(CInt(marginX), CInt(marginY + 2), CInt((e.MarginBounds.Right - marginX) / 2), 500)
            ' The caption and value are joined with ": " and drawn as one string, so a long
            ' project name wraps onto further lines inside the same box.
            e.Graphics.DrawString(lb_project.Text & ": " & t_project.Text, print_font_det, Brushes.Black, value_project)
            ' This MeasureString overload returns two counts, not a size: chars_fitted gets the
            ' characters that fit and lines_left gets the lines the text wraps to at this width.
            ' chars_fitted is never read. The line counts in lines_left and lines_right are what
            ' size the header boxes and move text_top down for every row below.
            e.Graphics.MeasureString(lb_project.Text & ": " & t_project.Text, print_font_det, New SizeF((e.MarginBounds.Right - marginX) / 2, 500), New StringFormat(), chars_fitted, lines_left)

            ' The date width is rounded to a whole number when stored in an Integer. For example,
            ' 60.7 becomes 61, and that number sets both where the date starts and where the
            ' customer box ends.
            Dim textdate_length As Integer = e.Graphics.MeasureString(t_date.Text, print_font_det).Width
            ' The customer box runs from the page middle up to where the right-aligned date
            ' begins. For example, with marginX = 100, MarginBounds.Right = 750 and a date 60
            ' wide, it starts at 425 and is 265 wide.
            Dim value_date As Rectangle = New Rectangle(CInt(marginX + (e.MarginBounds.Right - marginX) / 2), CInt(marginY + 2), CInt(e.MarginBounds.Right - textdate_length - (marginX + (e.MarginBounds.Right - marginX) / 2)), 500)
            ' The customer text uses the same 500-high layout limit as the project text. Its frame
            ' height is set later, from the larger of the two line counts.
            e.Graphics.DrawString(lb_customer.Text & ": " & t_customer.Text, print_font_det, Brushes.Black, value_date)
            ' The customer text is measured at the same width as its box, so the line count
            ' matches the wrapping that DrawString produced.
            e.Graphics.MeasureString(lb_customer.Text & ": " & t_customer.Text, print_font_det, New SizeF(value_date.Width, 500), New StringFormat(), chars_fitted, lines_right)

            ' The date is not wrapped. It is right-aligned to the margin at the measured width, so
            ' its start matches the end of the customer box.
            e.Graphics.DrawString(t_date.Text, print_font_det, Brushes.Black, e.MarginBounds.Right - textdate_length, marginY + 2)

            ' Both header boxes get the height of the taller wrapped text, at least one line. For
            ' example, if the project wraps to 2 lines and the customer to 1, with
            ' print_font_det_h = 13, both boxes are 26 high. Math.Max(1, …) keeps an empty field
            ' from producing a zero-height box.
            value_project.Height = Math.Max(1, Math.Max(lines_left, lines_right)) * print_font_det_h
            value_date.Height = value_project.Height
            ' The frames are drawn after the text, so their size comes from the measured line
            ' counts rather than from the 500-unit layout height used for drawing.
            e.Graphics.DrawRectangle(print_pen, value_project)
            e.Graphics.DrawRectangle(print_pen, value_date)

            'Added 06/21/2024 for headers to display properly
            Dim value_detailed_date As Rectangle = New Rectangle(value_date.Right, value_date.Top, e.MarginBounds.Right - value_date.Right, value_date.Height)
            ' This box fills the space between the customer box and the right margin, so the date
            ' gets a frame of the same height as the other header boxes.
            e.Graphics.DrawRectangle(print_pen, value_detailed_date)

            ' The top repeats the header-box height from above, so the comments box starts exactly
            ' at the bottom edge of the project and customer boxes. It spans the full margin
            ' width, unlike the two half-width header boxes.
            Dim value_comments As Rectangle = New Rectangle(CInt(marginX), CInt(marginY + 2 + (Math.Max(Math.Max(lines_left, lines_right), 1) * print_font_det_h)), e.MarginBounds.Right - e.MarginBounds.Left, 500)
            ' The comments text wraps across the full margin width. With MarginBounds from 100 to
            ' 750, that is 650 units per line, twice the width of the project box.
            e.Graphics.DrawString(lb_comments.Text & ": " & t_comments.Text, print_font_det, Brushes.Black, value_comments)

            ' lines_comments feeds only the frame height below. Through value_comments.Bottom it
            ' also sets where INPUT DATA starts, so each extra comment line moves the whole body
            ' down one line height.
            e.Graphics.MeasureString(lb_comments.Text & ": " & t_comments.Text, print_font_det, New SizeF(value_comments.Width, 500), New StringFormat(), chars_fitted, lines_comments)

            ' The height is the number of wrapped comment lines times the line height, never less
            ' than one line, so an empty comment still gets a one-line frame.
            value_comments.Height = Math.Max(lines_comments, 1) * print_font_det_h
            e.Graphics.DrawRectangle(print_pen, value_comments)

            ' The input data begins one blank line below the comments box.
            Dim text_top As Integer = value_comments.Bottom + print_font_det_h

            Dim total_margin As Single = (Math.Min(message_advise_1.Top, e.PageBounds.Bottom) - value_comments.Bottom) \ print_font_det_h
            ' left is marginX rounded to an Integer. Every left-column heading and label starts
            ' there.
            Dim left As Integer = marginX
            ' The page is split into two column pairs. right1 sits at 80% of the left half and
            ' right2 at the middle. right3 is the same 80% point measured in the right half. For
            ' example, with marginX = 100 and MarginBounds.Right = 750, the half width is 325, so
            ' right1 = 360, right2 = 425 and right3 = 685. On each side, the label runs from the
            ' column start up to the value. The value is right-aligned so that it ends at right1
            ' or right3. The unit text starts at right1 or right3, in the last 20% of the half.
            Dim right1 As Integer = CInt(marginX + ((e.MarginBounds.Right - marginX) / 2) * 0.8)
            ' right2 is the middle of the margin area, and every right-column label and heading
            ' starts there. The sum is rounded when it is stored in the Integer.
            Dim right2 As Integer = marginX + ((e.MarginBounds.Right - marginX) / 2)
            Dim right3 As Integer = CInt(right1 + right2 - marginX)
            ' current_header starts at 0. In each of the three layouts, every MeasureString that
            ' reads it runs before its first assignment, so those measurements always use the full
            ' column width.
            Dim current_header As Integer

            ' Unlike the rows below, the INPUT DATA heading is drawn without the page-bottom and
            ' footer checks.
            e.Graphics.DrawString("INPUT DATA:", print_font_det_under, Brushes.Black, left, text_top)
            ' The heading is followed by a blank line before the first section headings.
            text_top = text_top + (2 * print_font_det_h)

            ' There are three layouts. Max-speed mode is one. DC-voltage mode without sizing is
            ' another. DC-voltage mode with sizing is the third, and it prints the full load,
            ' hoistway and battery data. Each layout repeats the same row pattern with its own set
            ' of fields.
            If rb_Max_Speed.Checked Then


                ' The two bounds checks run at the top of every row. A row is drawn only if its
                ' top edge is above both the page bottom and the first footer block. text_top
                ' still advances when a row is skipped, so once one row falls past the limit,
                ' every later row is skipped too. Only the top edge is tested, so a row that wraps
                ' to several lines can extend lower than the test suggests. e.HasMorePages is
                ' never set, so the report is always one page and rows that do not fit are
                ' dropped.
                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then


                    ' The two section headings share one row: the calculation group at the left
                    ' and the motor group at right2.
                    e.Graphics.DrawString(group_calc.Text, print_font_det_under, Brushes.Black, left, text_top)
                    e.Graphics.DrawString(Motor_group.Text, print_font_det_under, Brushes.Black, right2, text_top)

                End If

                ' Headings are a single line, so the step is one line height regardless of heading
                ' length.
                text_top = text_top + print_font_det_h

                ' With a page bottom of 1100 and a 13-unit line, message_advise_1.Top is 972. A
                ' row whose top is 972 or lower is therefore skipped, even though the page bottom
                ' is still 128 units away.
                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                    ' The mode caption wraps inside the left column from left to right1. That is
                    ' 260 units with marginX = 100 and right1 = 360.
                    e.Graphics.DrawString(rb_Max_Speed.Text, print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - left, 5000))

                    ' current_header is still 0 on this first row, so the caption is measured over
                    ' the whole left column width. Later rows set it to the width of the value
                    ' just drawn.
                    e.Graphics.MeasureString(rb_Max_Speed.Text & ":", print_font_det, New SizeF(right1 - current_header - left, 500), New StringFormat(), chars_fitted, lines_left)

                    ' A motor heading without brand and model is printed only when both fields are
                    ' empty. Otherwise brand, model and motor type are joined with commas into one
                    ' heading.
                    If Me.internal_data.ext_motor.Motor_Brand = "" And Me.internal_data.ext_motor.Motor_model = "" Then
                        ' Op_IM chooses between the induction-motor option text and the PMSM
                        ' option text. The same two-way choice selects the motor rows in the right
                        ' column throughout the report.
                        If Op_IM.Checked Then
                            e.Graphics.DrawString(Op_IM.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - right2, 5000))
                            e.Graphics.MeasureString(Op_IM.Text & ":", print_font_det, New SizeF(right3 - current_header - right2, 500), New StringFormat(), chars_fitted, lines_right)
                        Else
                            e.Graphics.DrawString(Op_PMSM.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - right2, 5000))
                            e.Graphics.MeasureString(Op_PMSM.Text & ":", print_font_det, New SizeF(right3 - current_header - right2, 500), New StringFormat(), chars_fitted, lines_right)
                        End If

                    Else
                        ' The combined heading is measured at the right-column width it is drawn
                        ' in, right3 − right2, so lines_right counts its wrapped lines. With
                        ' right2 = 425 and right3 = 685, that width is 260.
                        If Op_IM.Checked Then
                            e.Graphics.DrawString(Me.internal_data.ext_motor.Motor_Brand & ", " & Me.internal_data.ext_motor.Motor_model & ", " & Op_IM.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - right2, 5000))
                            e.Graphics.MeasureString(Me.internal_data.ext_motor.Motor_Brand & ", " & Me.internal_data.ext_motor.Motor_model & ", " & Op_IM.Text & ":", print_font_det, New SizeF(right3 - current_header - right2, 500), New StringFormat(), chars_fitted, lines_right)
                        Else
                            e.Graphics.DrawString(Me.internal_data.ext_motor.Motor_Brand & ", " & Me.internal_data.ext_motor.Motor_model & ", " & Op_PMSM.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - right2, 5000))
                            e.Graphics.MeasureString(Me.internal_data.ext_motor.Motor_Brand & ", " & Me.internal_data.ext_motor.Motor_model & ", " & Op_PMSM.Text & ":", print_font_det, New SizeF(right3 - current_header - right2, 500), New StringFormat(), chars_fitted, lines_right)
                        End If
                    End If
                End If

                ' The row is as tall as the taller of its two sides. For example, a caption that
                ' wraps to 2 lines next to a 1-line motor heading moves text_top down 2 ×
                ' print_font_det_h.
                text_top = text_top + (print_font_det_h * Math.Max(lines_left, lines_right))

                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then


                    ' This row fills only the right column: the phase current for an induction
                    ' motor, or Ke for a PMSM, each with its own unit label at right3.
                    If Op_IM.Checked Then
                        e.Graphics.DrawString(lb_A_6.Text, print_font_det, Brushes.Black, right3, text_top)
                        ' The width is measured from the same F2 string that is drawn, so the
                        ' alignment holds for any number of digits. For example, "123.45" measured
                        ' at 30 units starts at 655 when right3 is 685.
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Phase_Current.ToString("F2"), print_font_det).Width
                        current_header = textdat_length
                        ' Values are right-aligned. Each one starts at the column edge minus its
                        ' own measured width, so the last digit always ends at right3 and the unit
                        ' drawn at right3 follows it directly.
                        e.Graphics.DrawString(Me.internal_data.Phase_Current.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        ' The label rectangle ends where the value begins, so a long label wraps
                        ' onto further lines instead of running under the number.
                        e.Graphics.DrawString(lb_Phase_Current.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_Phase_Current.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    Else
                        e.Graphics.DrawString(lb_V_1k.Text, print_font_det, Brushes.Black, right3, text_top)
                        ' Ke is printed here with two decimals, while ke_calc shows it on the form
                        ' rounded to a whole number.
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Ke.ToString("F2"), print_font_det).Width
                        current_header = textdat_length
                        e.Graphics.DrawString(Me.internal_data.Ke.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_Ke.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_Ke.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If


                End If

                ' Only the right column was drawn on this row, so the step uses lines_right alone.
                ' lines_left still holds the count from an earlier row.
                text_top = text_top + (print_font_det_h * lines_right)

                ' This is the first row in this layout to use both columns: the DC bus voltage on
                ' the left and the stator resistance on the right.
                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                    ' The unit text is drawn starting at right1, and the value ends at right1, so
                    ' the unit appears just after the number.
                    e.Graphics.DrawString(lb_V_1.Text, print_font_det, Brushes.Black, right1, text_top)
                    Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.DC_Voltage.ToString("F2"), print_font_det).Width
                    current_header = textdat_length
                    e.Graphics.DrawString(Me.internal_data.DC_Voltage.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                    ' The label box stops where the value starts. With right1 = 360, left = 100
                    ' and a 40-unit value, the label gets 360 − 40 − 100 = 220 units before it
                    ' wraps.
                    e.Graphics.DrawString(lb_DC_Bus.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                    e.Graphics.MeasureString(lb_DC_Bus.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)


                    ' Each motor type has its own stator resistance field and unit label:
                    ' IM_Stator_Resistance with lb_Ohm, or PM_Stator_Resistance with lb_Ohm_2.
                    If Op_IM.Checked Then
                        e.Graphics.DrawString(lb_Ohm.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.IM_Stator_Resistance.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.IM_Stator_Resistance.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                        e.Graphics.DrawString(lb_IM_Stat_res.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                        e.Graphics.MeasureString(lb_IM_Stat_res.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    Else
                        e.Graphics.DrawString(lb_Ohm_2.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.PM_Stator_Resistance.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.PM_Stator_Resistance.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                        e.Graphics.DrawString(lb_PM_Stat_res.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                        e.Graphics.MeasureString(lb_PM_Stat_res.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If
                End If

                ' Both sides were measured on this row, so the step follows the taller one.
                text_top = text_top + (print_font_det_h * Math.Max(lines_left, lines_right))

                ' This is a right-column-only row: the induction-motor speed with lb_rpm_2, or the
                ' PMSM motor current with lb_A_4.
                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then
                    If Op_IM.Checked Then
                        e.Graphics.DrawString(lb_rpm_2.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.IM_Speed.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.IM_Speed.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_IM_Speed.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_IM_Speed.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    Else
                        e.Graphics.DrawString(lb_A_4.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.PM_Motor_current.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.PM_Motor_current.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_PM_Current.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_PM_Current.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If
                End If

                text_top = text_top + (print_font_det_h * lines_right)


                ' This row shows the frequency for an induction motor, or the desired torque for a
                ' PMSM. The torque carries lb_perc_5 as its unit, matching the percentage that
                ' PM_curr_calc divides by 100.
                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then
                    If Op_IM.Checked Then
                        e.Graphics.DrawString(lb_Hz.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.IM_Frequency.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.IM_Frequency.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_IM_Freq.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_IM_Freq.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    Else
                        e.Graphics.DrawString(lb_perc_5.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.PM_Desired_Torque.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.PM_Desired_Torque.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_PM_Des_Torque.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_PM_Des_Torque.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If
                End If

                text_top = text_top + (print_font_det_h * lines_right)

                ' This row shows the motor voltage for an induction motor, or the current at the
                ' desired torque for a PMSM.
                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then
                    If Op_IM.Checked Then
                        e.Graphics.DrawString(lb_V_2.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.IM_voltage.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.IM_voltage.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_IM_Volt.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_IM_Volt.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    Else
                        e.Graphics.DrawString(lb_A_5.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.PM_Current_At_Torque.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.PM_Current_At_Torque.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_PM_Curr_Torque.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_PM_Curr_Torque.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If
                End If

                text_top = text_top + (print_font_det_h * lines_right)

                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                    If Op_IM.Checked Then
                        e.Graphics.DrawString(lb_rpm_2.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.IM_Speed.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.IM_Speed.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_IM_Speed.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_IM_Speed.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    Else
                        e.Graphics.DrawString(lb_A_4.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.PM_Motor_current.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.PM_Motor_current.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_PM_Current.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_PM_Current.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If
                End If

                text_top = text_top + (print_font_det_h * lines_right)

                ' The pole count has no unit label, so only the value and its caption are drawn.
                ' It is still formatted with F2, so 4 prints as "4.00".
                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then
                    If Op_IM.Checked Then
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.IM_poles.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.IM_poles.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_IM_poles.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_IM_poles.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    Else
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.PM_Motor_Poles.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.PM_Motor_Poles.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_PM_poles.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_PM_poles.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If
                End If

                ' The extra line leaves one blank line between the last input row and the results
                ' separator.
                text_top = text_top + (print_font_det_h * (lines_right + 1))

                ' Results are added only when this result field has text. The printed numbers
                ' themselves come from internal_data, not from the text box.
                If t_max_out_V.Text <> "" Then

                    ' The separator spans the margin width at the current text_top, before the
                    ' results heading moves further down.
                    e.Graphics.DrawLine(Pens.Black, marginX, text_top, e.MarginBounds.Right, text_top)

                    ' The results title sits one line below the separator.
                    text_top = text_top + print_font_det_h

                    e.Graphics.DrawString(Results_group.Text, print_font_det_under, Brushes.Black, left, text_top)

                    ' The heading is followed by a blank line before the first result row.
                    text_top = text_top + (print_font_det_h * 2)
                    ' The max-speed results are three left-column rows: drive output voltage,
                    ' output frequency and output speed. Each value ends at right1, with its unit
                    ' after it.
                    If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                        e.Graphics.DrawString(lb_V_40.Text, print_font_det, Brushes.Black, right1, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Max_Drive_Out_Voltage.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.Max_Drive_Out_Voltage.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_max_out_V.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                        e.Graphics.MeasureString(lb_max_out_V.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                    End If

                    ' Result rows use only the left column, so lines_left alone decides the step.
                    text_top = text_top + (print_font_det_h * lines_left)
                    If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                        e.Graphics.DrawString(lb_Hz_40.Text, print_font_det, Brushes.Black, right1, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Max_Output_Freq.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.Max_Output_Freq.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_Max_out_Freq.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                        e.Graphics.MeasureString(lb_Max_out_Freq.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                    End If

                    text_top = text_top + (print_font_det_h * lines_left)

                    If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then
                        e.Graphics.DrawString(lb_rpm_40.Text, print_font_det, Brushes.Black, right1, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Max_Output_Speed.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.Max_Output_Speed.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_Max_out_speed.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                        e.Graphics.MeasureString(lb_Max_out_speed.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)
                    End If

                    text_top = text_top + (print_font_det_h * lines_left)

                End If

            ElseIf ch_sizing.Checked = False Then


                ' Same two-heading row as in max-speed mode, for the DC-voltage layout without
                ' sizing.
                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                    e.Graphics.DrawString(group_calc.Text, print_font_det_under, Brushes.Black, left, text_top)
                    e.Graphics.DrawString(Motor_group.Text, print_font_det_under, Brushes.Black, right2, text_top)

                End If

                text_top = text_top + print_font_det_h

                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                    ' In both DC-voltage layouts, the mode caption in the left column is the
                    ' DC-voltage option text.
                    e.Graphics.DrawString(rb_DC_voltage.Text, print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - left, 5000))

                    e.Graphics.MeasureString(rb_DC_voltage.Text & ":", print_font_det, New SizeF(right1 - current_header - left, 500), New StringFormat(), chars_fitted, lines_left)

                    ' No brand or model is printed in this layout. The motor heading is only the
                    ' option caption followed by a colon.
                    If Op_IM.Checked Then
                        e.Graphics.DrawString(Op_IM.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - right2, 5000))
                        e.Graphics.MeasureString(Op_IM.Text & ":", print_font_det, New SizeF(right3 - current_header - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    Else
                        e.Graphics.DrawString(Op_PMSM.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - right2, 5000))
                        e.Graphics.MeasureString(Op_PMSM.Text & ":", print_font_det, New SizeF(right3 - current_header - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If

                End If

                text_top = text_top + (print_font_det_h * Math.Max(lines_left, lines_right))

                ' As in the max-speed layout, the first motor row shows the phase current for an
                ' induction motor or Ke for a PMSM, in the right column only.
                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then


                    If Op_IM.Checked Then
                        e.Graphics.DrawString(lb_A_6.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Phase_Current.ToString("F2"), print_font_det).Width
                        current_header = textdat_length
                        e.Graphics.DrawString(Me.internal_data.Phase_Current.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_Phase_Current.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_Phase_Current.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    Else
                        e.Graphics.DrawString(lb_V_1k.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Ke.ToString("F2"), print_font_det).Width
                        current_header = textdat_length
                        e.Graphics.DrawString(Me.internal_data.Ke.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_Ke.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_Ke.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If

                End If

                text_top = text_top + (print_font_det_h * lines_right)

                ' The desired car speed, Max_Speed with lb_rpm_1, takes the left-column place that
                ' the DC bus voltage holds in the max-speed layout. It again sits beside the
                ' stator resistance.
                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                    e.Graphics.DrawString(lb_rpm_1.Text, print_font_det, Brushes.Black, right1, text_top)
                    Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Max_Speed.ToString("F2"), print_font_det).Width
                    current_header = textdat_length
                    e.Graphics.DrawString(Me.internal_data.Max_Speed.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                    e.Graphics.DrawString(lb_Des_Speed.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                    e.Graphics.MeasureString(lb_Des_Speed.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                    If Op_IM.Checked Then
                        e.Graphics.DrawString(lb_Ohm.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.IM_Stator_Resistance.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.IM_Stator_Resistance.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                        e.Graphics.DrawString(lb_IM_Stat_res.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                        e.Graphics.MeasureString(lb_IM_Stat_res.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    Else
                        e.Graphics.DrawString(lb_Ohm_2.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.PM_Stator_Resistance.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.PM_Stator_Resistance.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                        e.Graphics.DrawString(lb_PM_Stat_res.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                        e.Graphics.MeasureString(lb_PM_Stat_res.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If
                End If

                text_top = text_top + (print_font_det_h * Math.Max(lines_left, lines_right))

                ' The remaining motor rows repeat the right-column pattern of the max-speed
                ' layout. Each one steps by lines_right alone, because the left column is empty.
                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then
                    If Op_IM.Checked Then
                        e.Graphics.DrawString(lb_rpm_2.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.IM_Speed.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.IM_Speed.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_IM_Speed.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_IM_Speed.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    Else
                        e.Graphics.DrawString(lb_A_4.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.PM_Motor_current.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.PM_Motor_current.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_PM_Current.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_PM_Current.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If
                End If

                text_top = text_top + (print_font_det_h * lines_right)

                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then
                    If Op_IM.Checked Then
                        e.Graphics.DrawString(lb_Hz.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.IM_Frequency.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.IM_Frequency.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_IM_Freq.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_IM_Freq.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    Else
                        e.Graphics.DrawString(lb_perc_5.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.PM_Desired_Torque.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.PM_Desired_Torque.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_PM_Des_Torque.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_PM_Des_Torque.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If
                End If

                text_top = text_top + (print_font_det_h * lines_right)

                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then
                    If Op_IM.Checked Then
                        e.Graphics.DrawString(lb_V_2.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.IM_voltage.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.IM_voltage.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_IM_Volt.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_IM_Volt.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    Else
                        e.Graphics.DrawString(lb_A_5.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.PM_Current_At_Torque.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.PM_Current_At_Torque.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_PM_Curr_Torque.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_PM_Curr_Torque.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If
                End If

                text_top = text_top + (print_font_det_h * lines_right)

                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                    If Op_IM.Checked Then
                        e.Graphics.DrawString(lb_rpm_2.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.IM_Speed.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.IM_Speed.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_IM_Speed.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_IM_Speed.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    Else
                        e.Graphics.DrawString(lb_A_4.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.PM_Motor_current.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.PM_Motor_current.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_PM_Current.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_PM_Current.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If
                End If

                text_top = text_top + (print_font_det_h * lines_right)

                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then
                    If Op_IM.Checked Then
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.IM_poles.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.IM_poles.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_IM_poles.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_IM_poles.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    Else
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.PM_Motor_Poles.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.PM_Motor_Poles.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_PM_poles.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_PM_poles.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If
                End If

                text_top = text_top + (print_font_det_h * (lines_right + 1))


                ' The shorter result block of this layout appears only when the minimum DC voltage
                ' result field has text.
                If t_min_DC.Text <> "" Then

                    ' This separator uses the 1-unit Pens.Black, not the 2-unit print_pen used for
                    ' the boxes. It spans from marginX to MarginBounds.Right at the current
                    ' text_top.
                    e.Graphics.DrawLine(Pens.Black, marginX, text_top, e.MarginBounds.Right, text_top)

                    text_top = text_top + print_font_det_h

                    e.Graphics.DrawString(Results_group.Text, print_font_det_under, Brushes.Black, left, text_top)

                    text_top = text_top + (print_font_det_h * 2)
                    ' The results in this layout are the minimum DC voltage, the minimum AC
                    ' voltage and the maximum output frequency, all in the left column ending at
                    ' right1.
                    If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                        e.Graphics.DrawString(lb_VDC.Text, print_font_det, Brushes.Black, right1, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Min_DC_voltage.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.Min_DC_voltage.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_min_DC.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                        e.Graphics.MeasureString(lb_min_DC.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                    End If

                    text_top = text_top + (print_font_det_h * lines_left)
                    If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                        e.Graphics.DrawString(lb_VAC.Text, print_font_det, Brushes.Black, right1, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Min_AC_voltage.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.Min_AC_voltage.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_min_AC.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                        e.Graphics.MeasureString(lb_min_AC.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                    End If

                    text_top = text_top + (print_font_det_h * lines_left)

                    If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                        e.Graphics.DrawString(lb_Hz_40.Text, print_font_det, Brushes.Black, right1, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Max_Output_Freq.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.Max_Output_Freq.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_Max_out_Freq.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                        e.Graphics.MeasureString(lb_Max_out_Freq.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                    End If
                End If

            Else


                ' This branch runs when DC-voltage mode is selected with sizing checked. It is the
                ' longest layout, and also the only one with load, hoistway and battery rows.
                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                    e.Graphics.DrawString(group_calc.Text, print_font_det_under, Brushes.Black, left, text_top)
                    e.Graphics.DrawString(Motor_group.Text, print_font_det_under, Brushes.Black, right2, text_top)

                End If

                text_top = text_top + print_font_det_h

                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                    ' The opening rows match the DC-voltage layout without sizing: the two section
                    ' headings, then the DC-voltage caption beside the motor type caption.
                    e.Graphics.DrawString(rb_DC_voltage.Text, print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - left, 5000))

                    e.Graphics.MeasureString(rb_DC_voltage.Text & ":", print_font_det, New SizeF(right1 - current_header - left, 500), New StringFormat(), chars_fitted, lines_left)

                    If Op_IM.Checked Then
                        e.Graphics.DrawString(Op_IM.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - right2, 5000))
                        e.Graphics.MeasureString(Op_IM.Text & ":", print_font_det, New SizeF(right3 - current_header - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    Else
                        e.Graphics.DrawString(Op_PMSM.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - right2, 5000))
                        e.Graphics.MeasureString(Op_PMSM.Text & ":", print_font_det, New SizeF(right3 - current_header - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If

                End If

                text_top = text_top + (print_font_det_h * Math.Max(lines_left, lines_right))

                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                    ' The sizing caption is drawn in the left column without a value. The motor
                    ' capacity goes on the same row in the right column.
                    e.Graphics.DrawString(ch_sizing.Text, print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - left, 5000))

                    e.Graphics.MeasureString(ch_sizing.Text, print_font_det, New SizeF(right1 - current_header - left, 500), New StringFormat(), chars_fitted, lines_left)

                    ' The motor capacity, shown with lb_kW, is printed only in this layout.
                    e.Graphics.DrawString(lb_kW.Text, print_font_det, Brushes.Black, right3, text_top)
                    Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Motor_capacity.ToString("F2"), print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.Motor_capacity.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                    e.Graphics.DrawString(lb_Motor_Cap.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                    e.Graphics.MeasureString(lb_Motor_Cap.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)

                End If

                text_top = text_top + (print_font_det_h * Math.Max(lines_left, lines_right))

                ' The desired car speed on the left pairs with Motor_Speed on the right. Both are
                ' formatted with F2.
                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                    e.Graphics.DrawString(lb_rpm_1.Text, print_font_det, Brushes.Black, right1, text_top)
                    Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Max_Speed.ToString("F2"), print_font_det).Width
                    current_header = textdat_length
                    e.Graphics.DrawString(Me.internal_data.Max_Speed.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                    e.Graphics.DrawString(lb_Des_Speed.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))

                    e.Graphics.MeasureString(lb_Des_Speed.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                    e.Graphics.DrawString(lb_rpm.Text, print_font_det, Brushes.Black, right3, text_top)
                    Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.Motor_Speed.ToString("F2"), print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.Motor_Speed.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                    e.Graphics.DrawString(lb_Motor_speed.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                    e.Graphics.MeasureString(lb_Motor_speed.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)
                End If

                text_top = text_top + (print_font_det_h * Math.Max(lines_left, lines_right))

                ' The external-consumers heading shares this row with the motor voltage in the
                ' right column.
                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                    e.Graphics.DrawString(External_group.Text, print_font_det_under, Brushes.Black, left, text_top)

                    e.Graphics.DrawString(lb_V.Text, print_font_det, Brushes.Black, right3, text_top)
                    Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Motor_voltage.ToString("F2"), print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.Motor_voltage.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                    e.Graphics.DrawString(lb_Motor_Voltage.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                    e.Graphics.MeasureString(lb_Motor_Voltage.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)

                End If

                text_top = text_top + (print_font_det_h * lines_right)

                ' From here to the inverter heading, the left column lists the external consumers
                ' in W and the right column lists motor data. Each row pairs one of each.
                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then
                    ' Light consumption is the first of the four loads that External_TextChanged
                    ' adds into Active_cons. That total is printed four rows further down.
                    e.Graphics.DrawString(lb_w_1.Text, print_font_det, Brushes.Black, right1, text_top)
                    Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Light_cons.ToString("F2"), print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.Light_cons.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                    e.Graphics.DrawString(lb_light.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                    e.Graphics.MeasureString(lb_light.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                    ' Motor current, motor inertia and motor efficiency fill the right column of
                    ' the next three rows. They appear only in this layout.
                    e.Graphics.DrawString(lb_A.Text, print_font_det, Brushes.Black, right3, text_top)
                    Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.Motor_current.ToString("F2"), print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.Motor_current.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                    e.Graphics.DrawString(lb_Motor_current.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                    e.Graphics.MeasureString(lb_Motor_current.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)

                End If

                text_top = text_top + (print_font_det_h * Math.Max(lines_left, lines_right))

                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then
                    e.Graphics.DrawString(lb_W_2.Text, print_font_det, Brushes.Black, right1, text_top)
                    Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Controller_cons.ToString("F2"), print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.Controller_cons.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                    e.Graphics.DrawString(lb_controller.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                    e.Graphics.MeasureString(lb_controller.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                    e.Graphics.DrawString(lb_kgm2.Text, print_font_det, Brushes.Black, right3, text_top)
                    Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.Motor_inertia.ToString("F2"), print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.Motor_inertia.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                    e.Graphics.DrawString(lb_Motor_inertia.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                    e.Graphics.MeasureString(lb_Motor_inertia.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)
                End If

                text_top = text_top + (print_font_det_h * Math.Max(lines_left, lines_right))

                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then
                    e.Graphics.DrawString(lb_W_3.Text, print_font_det, Brushes.Black, right1, text_top)
                    Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Doors_cons.ToString("F2"), print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.Doors_cons.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                    e.Graphics.DrawString(lb_door_drives.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                    e.Graphics.MeasureString(lb_door_drives.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                    ' Motor efficiency has no unit label, so only the value and caption are drawn
                    ' on the right.
                    Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.Motor_eff.ToString("F2"), print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.Motor_eff.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                    e.Graphics.DrawString(lb_Motor_Eff.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                    e.Graphics.MeasureString(lb_Motor_Eff.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)
                End If

                text_top = text_top + (print_font_det_h * Math.Max(lines_left, lines_right))

                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                    e.Graphics.DrawString(lb_W_4.Text, print_font_det, Brushes.Black, right1, text_top)
                    Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Brake_cons.ToString("F2"), print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.Brake_cons.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                    e.Graphics.DrawString(lb_brake.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                    e.Graphics.MeasureString(lb_brake.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                    ' The cos phi row appears only for induction motors. For PMSM the right side
                    ' of this row stays empty.
                    If Op_IM.Checked Then
                        Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.Motor_cos_phi.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.Motor_cos_phi.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                        e.Graphics.DrawString(lb_Motor_Cos_phi.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                        e.Graphics.MeasureString(lb_Motor_Cos_phi.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If
                End If



                ' For PMSM nothing was measured on the right side of the row above, so lines_right
                ' here still holds the count from an earlier row.
                text_top = text_top + (print_font_det_h * Math.Max(lines_left, lines_right))

                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then
                    ' Active_cons is the total of the four loads above. External_TextChanged sets
                    ' it from the four boxes on every edit; for example, 100, 50, 30 and 20 give
                    ' 200.00.
                    e.Graphics.DrawString(lb_W_5.Text, print_font_det, Brushes.Black, right1, text_top)
                    Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Active_cons.ToString("F2"), print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.Active_cons.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                    e.Graphics.DrawString(lb_Active_ext.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                    e.Graphics.MeasureString(lb_Active_ext.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                    If Op_IM.Checked Then
                        e.Graphics.DrawString(lb_Ohm.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.IM_Stator_Resistance.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.IM_Stator_Resistance.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                        e.Graphics.DrawString(lb_IM_Stat_res.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                        e.Graphics.MeasureString(lb_IM_Stat_res.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    Else
                        e.Graphics.DrawString(lb_Ohm_2.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.PM_Stator_Resistance.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.PM_Stator_Resistance.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                        e.Graphics.DrawString(lb_PM_Stat_res.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                        e.Graphics.MeasureString(lb_PM_Stat_res.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If

                End If

                text_top = text_top + (print_font_det_h * Math.Max(lines_left, lines_right))

                ' Working time on the left, with lb_s as its unit, pairs with the pole count on
                ' the right. The pole count again has no unit label.
                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then
                    e.Graphics.DrawString(lb_s.Text, print_font_det, Brushes.Black, right1, text_top)
                    Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Working_time.ToString("F2"), print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.Working_time.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                    e.Graphics.DrawString(lb_working_time.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                    e.Graphics.MeasureString(lb_working_time.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                    If Op_IM.Checked Then
                        Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.IM_poles.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.IM_poles.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                        e.Graphics.DrawString(lb_IM_poles.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                        e.Graphics.MeasureString(lb_IM_poles.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    Else
                        Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.PM_Motor_Poles.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.PM_Motor_Poles.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                        e.Graphics.DrawString(lb_PM_poles.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                        e.Graphics.MeasureString(lb_PM_poles.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If
                End If

                text_top = text_top + (print_font_det_h * Math.Max(lines_left, lines_right))

                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                    ' The inverter heading shares its row with the induction-motor frequency. For
                    ' PMSM only the heading is drawn, and the next step reuses the lines_right left
                    ' from the row before.
                    e.Graphics.DrawString(Inv_group.Text, print_font_det_under, Brushes.Black, left, text_top)

                    If Op_IM.Checked Then
                        e.Graphics.DrawString(lb_Hz.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.IM_Frequency.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.IM_Frequency.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_IM_Freq.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_IM_Freq.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If

                End If

                text_top = text_top + (print_font_det_h * lines_right)

                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then
                    ' On this row both the value and the label come from internal_data (Inv_used
                    ' and Inv_series) rather than from form labels. Inv_used is drawn as stored,
                    ' without numeric formatting.
                    Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Inv_used, print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.Inv_used, print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                    e.Graphics.DrawString(Me.internal_data.Inv_series & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                    e.Graphics.MeasureString(Me.internal_data.Inv_series & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                    ' For an induction motor the right column shows the magnetizing current. For a
                    ' PMSM it shows the back EMF, the value that ke_calc divides by the motor
                    ' speed.
                    If Op_IM.Checked Then
                        e.Graphics.DrawString(lb_A_2.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.IM_Magnetizing.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.IM_Magnetizing.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                        e.Graphics.DrawString(lb_IM_Mag.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                        e.Graphics.MeasureString(lb_IM_Mag.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    Else
                        e.Graphics.DrawString(lb_V_5.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.PM_Back_EMF.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.PM_Back_EMF.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                        e.Graphics.DrawString(lb_PM_Back_EMF.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                        e.Graphics.MeasureString(lb_PM_Back_EMF.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If

                End If

                text_top = text_top + (print_font_det_h * Math.Max(lines_left, lines_right))

                ' Standby losses on the left pair with IM_Current_At_100 for an induction motor,
                ' or Ke for a PMSM. In this layout Ke is printed lower than in the other two.
                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                    e.Graphics.DrawString(lb_W_20.Text, print_font_det, Brushes.Black, right1, text_top)
                    Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Stby_Losses.ToString("F2"), print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.Stby_Losses.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                    e.Graphics.DrawString(lb_stby_losses.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                    e.Graphics.MeasureString(lb_stby_losses.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                    ' lb_IM_Curr_100 is the caption of the box that IM_curr_calc fills with rated
                    ' current × cos phi, for example 8.00 for 10 A and 0.8.
                    If Op_IM.Checked Then
                        e.Graphics.DrawString(lb_A_3.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.IM_Current_At_100.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.IM_Current_At_100.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                        e.Graphics.DrawString(lb_IM_Curr_100.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                        e.Graphics.MeasureString(lb_IM_Curr_100.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    Else
                        e.Graphics.DrawString(lb_V_1k.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.Ke.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.Ke.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                        e.Graphics.DrawString(lb_Ke.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                        e.Graphics.MeasureString(lb_Ke.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If

                End If

                text_top = text_top + (print_font_det_h * Math.Max(lines_left, lines_right))

                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                    e.Graphics.DrawString(lb_W_21.Text, print_font_det, Brushes.Black, right1, text_top)
                    Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Full_Losses.ToString("F2"), print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.Full_Losses.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                    e.Graphics.DrawString(lb_full_losses.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                    e.Graphics.MeasureString(lb_full_losses.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                    ' The miscellaneous heading is drawn in the right column on the same row as
                    ' the full losses value.
                    e.Graphics.DrawString(group_Misc.Text, print_font_det_under, Brushes.Black, right2, text_top)

                End If

                text_top = text_top + (print_font_det_h * Math.Max(lines_left, lines_right))

                ' Full current on the left pairs with the lift acceleration, which is printed only
                ' in this layout.
                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then
                    e.Graphics.DrawString(lb_A_20.Text, print_font_det, Brushes.Black, right1, text_top)
                    Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Full_current.ToString("F2"), print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.Full_current.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                    e.Graphics.DrawString(lb_Full_current.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                    e.Graphics.MeasureString(lb_Full_current.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                    e.Graphics.DrawString(lb_acc_30.Text, print_font_det, Brushes.Black, right3, text_top)
                    Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.Lift_Acc.ToString("F2"), print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.Lift_Acc.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                    e.Graphics.DrawString(lb_lift_acc.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                    e.Graphics.MeasureString(lb_lift_acc.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)
                End If

                ' Floor level is a right-column-only row, so the step after it uses lines_right
                ' alone.
                text_top = text_top + (print_font_det_h * Math.Max(lines_left, lines_right))

                'Floor level
                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then
                    ' Floor_Level is drawn at right3 with the lb_m_60 unit label, and nothing is
                    ' drawn in the left column of this row.
                    e.Graphics.DrawString(lb_m_60.Text, print_font_det, Brushes.Black, right3, text_top)
                    Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Floor_Level.ToString("F2"), print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.Floor_Level.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                    e.Graphics.DrawString(lb_floor_dist.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                    e.Graphics.MeasureString(lb_floor_dist.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)

                End If

                text_top = text_top + (print_font_det_h * lines_right)

                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                    ' The weight section heading takes a full row of its own in the left column.
                    e.Graphics.DrawString(Weight_group.Text, print_font_det_under, Brushes.Black, left, text_top)

                End If

                text_top = text_top + print_font_det_h

                ' The weight rows put car capacity, car mass, rope mass, counterweight and rope
                ' compensation on the left. Gear data, or the gearless caption, goes on the right.
                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then
                    e.Graphics.DrawString(lb_kg_90.Text, print_font_det, Brushes.Black, right1, text_top)
                    Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Car_capacity.ToString("F2"), print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.Car_capacity.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                    e.Graphics.DrawString(lb_load_mass.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                    e.Graphics.MeasureString(lb_load_mass.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                    ' For a gearless machine, the checkbox text replaces the gear inertia on this
                    ' row, and the gear efficiency and gear ratio rows below leave their right
                    ' side empty.
                    If check_gearless.Checked Then
                        ' The gearless caption is drawn at right2 without a MeasureString, so
                        ' lines_right is not updated on this row.
                        e.Graphics.DrawString(check_gearless.Text, print_font_det, Brushes.Black, right2, text_top)


                    Else
                        e.Graphics.DrawString(lb_kgm22.Text, print_font_det, Brushes.Black, right3, text_top)

                        Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.Gear_inertia.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.Gear_inertia.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                        e.Graphics.DrawString(lb_Gear_Inertia.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                        e.Graphics.MeasureString(lb_Gear_Inertia.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)

                    End If

                End If

                ' When check_gearless is checked, no gear row measures the right side, so
                ' lines_right still holds the count from the floor-level row. This step, and the
                ' three weight steps after it, use the larger of that count and the left-column
                ' count.
                text_top = text_top + (print_font_det_h * Math.Max(lines_left, lines_right))

                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then
                    e.Graphics.DrawString(lb_kg_91.Text, print_font_det, Brushes.Black, right1, text_top)
                    Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Car_weight.ToString("F2"), print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.Car_weight.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                    e.Graphics.DrawString(lb_car_mass.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                    e.Graphics.MeasureString(lb_car_mass.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                    ' Gear efficiency is printed only for geared machines. The left-column car
                    ' mass is printed either way.
                    If check_gearless.Checked = False Then
                        Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.Gear_eff.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.Gear_eff.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                        e.Graphics.DrawString(lb_gear_eff.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                        e.Graphics.MeasureString(lb_gear_eff.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)

                    End If

                End If

                text_top = text_top + (print_font_det_h * Math.Max(lines_left, lines_right))

                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then
                    ' Gear_motor here and Gear_car on the next row are the two gear values. Each
                    ' is printed only when check_gearless is cleared.
                    e.Graphics.DrawString(lb_kg_92.Text, print_font_det, Brushes.Black, right1, text_top)
                    Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Rope_Weight.ToString("F2"), print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.Rope_Weight.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                    e.Graphics.DrawString(lb_rope_mass.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                    e.Graphics.MeasureString(lb_rope_mass.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                    If check_gearless.Checked = False Then
                        Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.Gear_motor.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.Gear_motor.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                        e.Graphics.DrawString(lb_Gear_motor.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                        e.Graphics.MeasureString(lb_Gear_motor.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)

                    End If

                End If

                text_top = text_top + (print_font_det_h * Math.Max(lines_left, lines_right))

                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then
                    e.Graphics.DrawString(lb_kg_93.Text, print_font_det, Brushes.Black, right1, text_top)
                    Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Counter_Weight.ToString("F2"), print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.Counter_Weight.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                    e.Graphics.DrawString(lb_counter_mass.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                    e.Graphics.MeasureString(lb_counter_mass.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                    If check_gearless.Checked = False Then
                        Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.Gear_car.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.Gear_car.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                        e.Graphics.DrawString(lb_gear_car.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                        e.Graphics.MeasureString(lb_gear_car.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)

                    End If

                End If

                text_top = text_top + (print_font_det_h * Math.Max(lines_left, lines_right))

                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then
                    ' Rope compensation uses lb_perc_90 as its unit on the left. The sheave
                    ' diameter sits on the right, with lb_mm2 as its unit label.
                    e.Graphics.DrawString(lb_perc_90.Text, print_font_det, Brushes.Black, right1, text_top)
                    Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Ropes_comp.ToString("F2"), print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.Ropes_comp.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                    e.Graphics.DrawString(lb_ropes_comp.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                    e.Graphics.MeasureString(lb_ropes_comp.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                    e.Graphics.DrawString(lb_mm2.Text, print_font_det, Brushes.Black, right3, text_top)
                    Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.Sheave_diam.ToString("F2"), print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.Sheave_diam.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                    e.Graphics.DrawString(lb_sheave_diam.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                    e.Graphics.MeasureString(lb_sheave_diam.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)

                End If

                text_top = text_top + (print_font_det_h * Math.Max(lines_left, lines_right))

                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then


                    ' Shaft efficiency has no unit label. Its value still ends at right1 like the
                    ' other left-column values.
                    Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Shaft_eff.ToString("F2"), print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.Shaft_eff.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                    e.Graphics.DrawString(lb_Shaft_eff.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                    e.Graphics.MeasureString(lb_Shaft_eff.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                    ' Sheave inertia, with lb_kgm23, shares the row with the shaft efficiency on
                    ' the left.
                    e.Graphics.DrawString(lb_kgm23.Text, print_font_det, Brushes.Black, right3, text_top)
                    Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.Sheave_inertia.ToString("F2"), print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.Sheave_inertia.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                    e.Graphics.DrawString(lb_sheave_inertia.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                    e.Graphics.MeasureString(lb_sheave_inertia.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)


                End If

                text_top = text_top + (print_font_det_h * Math.Max(lines_left, lines_right))

                If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                    ' The roping value is printed with no decimals, unlike the F2 values
                    ' elsewhere.
                    Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.roping.ToString("F0"), print_font_det).Width
                    e.Graphics.DrawString(Me.internal_data.roping.ToString("F0"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                    e.Graphics.DrawString(lb_roping.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                    e.Graphics.MeasureString(lb_roping.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                End If

                ' Roping is a left-column-only row, so lines_left alone decides the step.
                text_top = text_top + (print_font_det_h * lines_left)


                ' The full result block, with rescue time, currents, energy and battery
                ' arrangement, is printed only when the minimum DC voltage result field has text.
                If t_min_DC.Text <> "" Then

                    ' The separator is drawn with the 1-unit Pens.Black across the margin width,
                    ' like the ones in the other two layouts.
                    e.Graphics.DrawLine(Pens.Black, marginX, text_top, e.MarginBounds.Right, text_top)

                    text_top = text_top + print_font_det_h

                    e.Graphics.DrawString(Results_group.Text, print_font_det_under, Brushes.Black, left, text_top)

                    text_top = text_top + (print_font_det_h * 2)
                    ' Each result row pairs a voltage or frequency on the left with a time or
                    ' current on the right.
                    If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                        e.Graphics.DrawString(lb_VDC.Text, print_font_det, Brushes.Black, right1, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Min_DC_voltage.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.Min_DC_voltage.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_min_DC.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                        e.Graphics.MeasureString(lb_min_DC.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                        ' The rescue time, with lb_s_40, is drawn on the same row as the minimum
                        ' DC voltage.
                        e.Graphics.DrawString(lb_s_40.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.Rescue_Time.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.Rescue_Time.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                        e.Graphics.DrawString(lb_rescue_time.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                        e.Graphics.MeasureString(lb_rescue_time.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If

                    text_top = text_top + (print_font_det_h * Math.Max(lines_left, lines_right))
                    If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                        e.Graphics.DrawString(lb_VAC.Text, print_font_det, Brushes.Black, right1, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Min_AC_voltage.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.Min_AC_voltage.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_min_AC.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                        e.Graphics.MeasureString(lb_min_AC.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                        ' The average RMS current pairs with the minimum AC voltage. On the next
                        ' row, the peak current pairs with the output frequency.
                        e.Graphics.DrawString(lb_A_40.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.Average_RMS_Current.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.Average_RMS_Current.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                        e.Graphics.DrawString(lb_RMS_curr.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                        e.Graphics.MeasureString(lb_RMS_curr.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If

                    text_top = text_top + (print_font_det_h * Math.Max(lines_left, lines_right))

                    If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                        e.Graphics.DrawString(lb_Hz_40.Text, print_font_det, Brushes.Black, right1, text_top)
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Max_Output_Freq.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.Max_Output_Freq.ToString("F2"), print_font_det, Brushes.Black, right1 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_Max_out_Freq.Text & ":", print_font_det, Brushes.Black, New Rectangle(left, text_top, right1 - textdat_length - left, 5000))
                        e.Graphics.MeasureString(lb_Max_out_Freq.Text & ":", print_font_det, New SizeF(right1 - textdat_length - left, 500), New StringFormat(), chars_fitted, lines_left)

                        e.Graphics.DrawString(lb_A_41.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.Peak_Current.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.Peak_Current.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                        e.Graphics.DrawString(lb_peak_curr.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                        e.Graphics.MeasureString(lb_peak_curr.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)

                    End If

                    text_top = text_top + (print_font_det_h * Math.Max(lines_left, lines_right))

                    ' From here on, the result rows use only the right column, so each step uses
                    ' lines_right alone.
                    If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then
                        e.Graphics.DrawString(lb_Ah_40.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.Capacity_Needed.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.Capacity_Needed.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                        e.Graphics.DrawString(lb_needed_cap.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                        e.Graphics.MeasureString(lb_needed_cap.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If

                    text_top = text_top + (print_font_det_h * lines_right)

                    If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then
                        ' The mechanical energy uses lb_kJ_40 as its unit label and is drawn
                        ' between the two capacity rows.
                        e.Graphics.DrawString(lb_kJ_40.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.Mech_Energy.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.Mech_Energy.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                        e.Graphics.DrawString(lb_mech_energy.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                        e.Graphics.MeasureString(lb_mech_energy.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If

                    text_top = text_top + (print_font_det_h * lines_right)

                    If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then
                        ' Batt_Capacity follows Capacity_Needed, printed two rows earlier. Each
                        ' uses its own unit label, lb_Ah_41 and lb_Ah_40.
                        e.Graphics.DrawString(lb_Ah_41.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.Batt_Capacity.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.Batt_Capacity.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                        e.Graphics.DrawString(lb_batt_cap.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                        e.Graphics.MeasureString(lb_batt_cap.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If

                    text_top = text_top + (print_font_det_h * lines_right)

                    If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                        ' The branch and module counts are printed as whole numbers with F0, so a
                        ' fractional value shows without decimals.
                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Num_Branches.ToString("F0"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.Num_Branches.ToString("F0"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_num_branch.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_num_branch.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)

                    End If

                    text_top = text_top + (print_font_det_h * lines_right)

                    If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then

                        Dim textdat_length As Integer = e.Graphics.MeasureString(Me.internal_data.Modules_Branch.ToString("F0"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.Modules_Branch.ToString("F0"), print_font_det, Brushes.Black, right3 - textdat_length, text_top)
                        e.Graphics.DrawString(lb_mod_branch.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length - right2, 5000))
                        e.Graphics.MeasureString(lb_mod_branch.Text & ":", print_font_det, New SizeF(right3 - textdat_length - right2, 500), New StringFormat(), chars_fitted, lines_right)

                    End If

                    text_top = text_top + (print_font_det_h * lines_right)

                    ' The peak battery current is the last row. Nothing is placed after it, so
                    ' text_top is not advanced again.
                    If text_top < e.PageBounds.Bottom And text_top < message_advise_1.Top Then
                        e.Graphics.DrawString(lb_A_42.Text, print_font_det, Brushes.Black, right3, text_top)
                        Dim textdat_length_right As Integer = e.Graphics.MeasureString(Me.internal_data.Max_Peak_Current_Batt.ToString("F2"), print_font_det).Width
                        e.Graphics.DrawString(Me.internal_data.Max_Peak_Current_Batt.ToString("F2"), print_font_det, Brushes.Black, right3 - textdat_length_right, text_top)
                        e.Graphics.DrawString(lb_peak_batt.Text & ":", print_font_det, Brushes.Black, New Rectangle(right2, text_top, right3 - textdat_length_right - right2, 5000))
                        e.Graphics.MeasureString(lb_peak_batt.Text & ":", print_font_det, New SizeF(right3 - textdat_length_right - right2, 500), New StringFormat(), chars_fitted, lines_right)
                    End If

                End If


            End If


        Catch ex As Exception
            ' Any exception while drawing ends this page at the point of failure and shows a
            ' message box. The print job itself is not cancelled here, so whatever was drawn so
            ' far is still output.
            MessageBox.Show("Error 424: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


End Class
