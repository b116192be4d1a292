' Prints the form's data as a one-page report. First the handler calls store_data so that
' internal_data holds the form's current values. It then draws a header, advise notes above a
' footer rule, and boxed project, customer, date and comment fields. After that come rows of
' values read from internal_data. Most value rows follow one pattern: a unit caption, a
' right-aligned number and a wrapping caption, with MeasureString's line count deciding how far
' the shared row cursor moves down. Rows whose top would reach the advise notes are skipped, and a
' results section is added only when the hoisting current text box is not empty.
Partial Public Class UPS_form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the whole page in one pass from top to bottom, reading form controls and
    ''' internal_data. It never asks for a further page, so content that does not fit above the
    ''' advise notes is left out. An exception stops the rest of the drawing and is reported in a
    ''' message box, and the Finally block releases the GDI objects created here.
    ''' </summary>
    Private Sub PrintDoc_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDoc.PrintPage

        ' The pen and fonts start as Nothing so the Finally block can tell which of them were
        ' actually created before a failure.
        Dim BarColor As Pen = Nothing

        Dim fnt As Font = Nothing
        Dim fnt2 As Font = Nothing
        Dim fntb As Font = Nothing
        Dim fntu As Font = Nothing
        ' A default StringFormat used only for MeasureString; DrawString into rectangles also uses
        ' default formatting, so the measured wrap counts match what is drawn.
        Dim sf As New StringFormat

        Try

            ' leftMargin and topMargin are the origin of the project boxes and of the data columns
            ' below them.
            Dim leftMargin As Single
            Dim topMargin As Single

            ' I_w is the x position where left-column captions start, I_h receives the comment
            ' block's line count, and I_text_h is the fixed vertical step of one fnt2 line used
            ' for every row advance.
            Dim I_w As Integer
            Dim I_h As Integer
            Dim I_text_h As Integer

            ' rec_1 and rec_2 hold the two advise notes at the page foot, rec_3 to rec_5 the
            ' project, customer and date boxes, and rec_6 the comments box; rec_1.Top is the lower
            ' limit for all data rows.
            Dim rec_1 As Rectangle
            Dim rec_2 As Rectangle
            Dim rec_3 As Rectangle
            Dim rec_4 As Rectangle
            Dim rec_5 As Rectangle
            Dim rec_6 As Rectangle


            ' == Working Variables
            Dim I_temp As Integer
            ' I_Wording, and sometimes I_temp, hold measured value widths for right alignment;
            ' I_temp also takes the unused charactersFitted output of MeasureString, and I_Result
            ' is the right column's value alignment x.
            Dim I_Wording As Integer
            Dim I_Result As Integer

            ' lf_1 and lf_2 receive the number of wrapped lines of the left and right caption in
            ' the current row; col_1 and col_2 are column x positions that are recalculated for
            ' the results section.
            Dim lf_1 As Integer
            Dim lf_2 As Integer
            Dim col_1 As Integer
            Dim col_2 As Integer

            ' row is the running y coordinate of the data area and only ever increases, so once it
            ' passes rec_1.Top every later block is skipped.
            Dim row As Integer

            'Build Pen
            BarColor = New System.Drawing.Pen(Color.Black, 2)

            'Save data from the form into internal data
            store_data()

            'Set Margins
            leftMargin = e.MarginBounds.Left
            ' Keeps content below the logo, which is drawn 100 units tall at the page origin, and
            ' below the rule at y 90; a smaller printer margin would put the project boxes inside
            ' the header.
            If e.MarginBounds.Top < 100 Then
                topMargin = 100
            Else
                topMargin = e.MarginBounds.Top
            End If

            Dim bottomMargin As Single
            If e.PageBounds.Bottom - e.MarginBounds.Bottom < 50 Then bottomMargin = e.PageBounds.Bottom - 50 Else bottomMargin = e.MarginBounds.Bottom

            'Set up fonts
            fnt = New Font("arial", 10)
            ' The body uses size 8 in regular, underlined and bold styles; fnt at size 10 is used
            ' only for the three header lines.
            fnt2 = New Font("Arial", 8)
            ' Assigning the Single height to an Integer rounds it, e.g. a height of 12.6 becomes
            ' 13, and every line step below uses that whole number.
            I_text_h = fnt2.GetHeight(e.Graphics)
            fntu = New Font("Arial", 8, FontStyle.Underline)
            fntb = New Font("Arial", 8, FontStyle.Bold)

            'Draw headers
            e.Graphics.DrawImage(Initial_Screen.PictureBox1.Image, 0, 0, 278, 100)
            ' Now is turned into text with the current culture's date and time format; the three
            ' header lines share an x position 325 units left of the page's right edge and are
            ' spaced 15 units apart.
            e.Graphics.DrawString(Now, fnt, Brushes.Black, e.PageBounds.Right - 325, 35)
            e.Graphics.DrawString(Message_3, fnt, Brushes.Black, e.PageBounds.Right - 325, 50)
            ' Appends the application's product version to the message text on the third header
            ' line.
            e.Graphics.DrawString(Message_4 & " " & Application.ProductVersion, fnt, Brushes.Black, e.PageBounds.Right - 325, 65)

            'Line at top of page
            e.Graphics.DrawLine(BarColor, 10, 90, e.PageBounds.Right - 10, 90)

            'Line at bottom of page
            e.Graphics.DrawLine(BarColor, 10, e.PageBounds.Bottom - 50, e.PageBounds.Right - 10, e.PageBounds.Bottom - 50)

            'Line above advises
            e.Graphics.DrawLine(BarColor, 10, e.PageBounds.Bottom - 40 - 7 * fnt2.GetHeight(e.Graphics), e.PageBounds.Right - 10, e.PageBounds.Bottom - 40 - 7 * fnt2.GetHeight(e.Graphics))

            'Draw advise notes
            rec_1 = New Rectangle(25, e.PageBounds.Bottom - 50 - 6 * fnt2.GetHeight(e.Graphics), e.PageBounds.Right - 50, 500)
            ' With a font height h, the rule above the notes sits at Bottom − 40 − 7h and this
            ' first note starts at Bottom − 50 − 6h, just below it. For Bottom = 1100 and h = 13:
            ' rule at 969, first note at 972, second note at 1024, footer rule at 1050.
            e.Graphics.DrawString(Advise1 & " " & Advise1p5, fnt2, Brushes.Black, rec_1)
            ' The second note starts two line heights above the footer rule, leaving the first
            ' note four lines of room.
            rec_2 = New Rectangle(25, e.PageBounds.Bottom - 50 - 2 * fnt2.GetHeight(e.Graphics), e.PageBounds.Right - 50, 500)
            e.Graphics.DrawString(Advise2, fnt2, Brushes.Black, rec_2)

            'Draw project details block
            rec_3 = New Rectangle(leftMargin, topMargin + 2, (e.MarginBounds.Right - leftMargin) / 2, 500)
            ' Caption and field value are joined as "label: value" and wrapped inside the left
            ' half of the margin width; the 500 height only bounds the drawing, and the box
            ' outline gets its real height later.
            e.Graphics.DrawString(lb_project.Text & ": " & t_project.Text, fnt2, Brushes.Black, rec_3)
            ' Measuring with the same width as rec_3 returns the number of wrapped lines in lf_1;
            ' the characters-fitted count lands in I_temp and is not used.
            e.Graphics.MeasureString(lb_project.Text & ": " & t_project.Text, fnt2, New SizeF((e.MarginBounds.Right - leftMargin) / 2, 500), sf, I_temp, lf_1)
            ' Width of the date text, so the customer box can stop where the right-aligned date
            ' begins.
            I_Wording = e.Graphics.MeasureString(t_date.Text, fnt2).Width
            ' rec_4 runs from the middle of the margin area to the left edge of the date: with
            ' margins 100 to 750 and a date 60 wide, it starts at 425 and is 750 − 60 − 425 = 265
            ' wide.
            rec_4 = New Rectangle(leftMargin + (e.MarginBounds.Right - leftMargin) / 2, topMargin + 2, e.MarginBounds.Right - I_Wording - (leftMargin + (e.MarginBounds.Right - leftMargin) / 2), 500)
            e.Graphics.DrawString(lb_customer.Text & ": " & t_customer.Text, fnt2, Brushes.Black, rec_4)
            ' The customer text is measured with rec_4's width so lf_2 matches how it wrapped
            ' inside the box.
            e.Graphics.MeasureString(lb_customer.Text & ": " & t_customer.Text, fnt2, New SizeF(rec_4.Width, 500), sf, I_temp, lf_2)
            ' The date is drawn unwrapped with its right edge on the right margin.
            e.Graphics.DrawString(t_date.Text, fnt2, Brushes.Black, e.MarginBounds.Right - I_Wording, topMargin + 2)

            '.Height for boxes
            rec_3.Height = Math.Max(1, Math.Max(lf_1, lf_2)) * I_text_h
            rec_4.Height = rec_3.Height

            'Draw project detail boxes
            e.Graphics.DrawRectangle(BarColor, rec_3)
            e.Graphics.DrawRectangle(BarColor, rec_4)

            ' Draw Date box
            rec_5 = New Rectangle(rec_4.Right, rec_4.Top, e.MarginBounds.Right - rec_4.Right, rec_4.Height)
            e.Graphics.DrawRectangle(BarColor, rec_5)

            'Draw Comments block
            rec_6 = New Rectangle(leftMargin, topMargin + 2 + Math.Max(Math.Max(lf_1, lf_2), 1) * I_text_h, e.MarginBounds.Right - e.MarginBounds.Left, 500)
            e.Graphics.DrawString(lb_comments.Text & ": " & t_comments.Text, fnt2, Brushes.Black, rec_6)
            ' I_h receives the number of wrapped comment lines; rec_6 is then set to that many
            ' lines, at least one, and its bottom becomes the start of the data area.
            e.Graphics.MeasureString(lb_comments.Text & ": " & t_comments.Text, fnt2, New SizeF(rec_6.Width, 500), sf, I_temp, I_h)
            rec_6.Height = Math.Max(I_h, 1) * I_text_h
            e.Graphics.DrawRectangle(BarColor, rec_6)

            ' ====================================================================================
            ' Calculate allowed lines for data with comments taken into account
            ' ====================================================================================

            'Max allowed lines in data is the number of lines before I overlap the advise or the comments 
            I_temp = (Math.Min(rec_1.Top, e.PageBounds.Bottom) - rec_6.Bottom) \ I_text_h

            ' ====================================================================================
            ' Start data output
            ' ====================================================================================

            'Set up initial rows and columns

            ' External rows
            row = rec_6.Bottom + I_text_h
            I_w = leftMargin
            ' col_1 is where left-column values end and units start, at 40% of the margin width,
            ' and col_2 starts the right column at the middle. With margins 100 to 750: col_1 =
            ' 100 + 325 × 0.8 = 360 and col_2 = 425.
            col_1 = leftMargin + (e.MarginBounds.Right - leftMargin) / 2 * 0.8
            col_2 = leftMargin + (e.MarginBounds.Right - leftMargin) / 2
            ' I_Result mirrors col_1 into the right half: 360 + 425 − 100 = 685 in the example.
            ' I_Result − col_2 then equals col_1 − leftMargin, so both caption areas are 260 wide.
            I_Result = col_1 + col_2 - leftMargin

            ' The section heading is underlined and followed by a blank line, hence the two-line
            ' step after it.
            e.Graphics.DrawString(Message_5 & " ", fntu, Brushes.Black, I_w, row)
            row = row + 2 * I_text_h

            ' Motor type and controller type (really ment for UPS)
            If row < e.PageBounds.Bottom And row < rec_1.Top Then
                ' The group captions of the two columns are drawn as underlined headings on the
                ' same row.
                e.Graphics.DrawString(External_group.Text, fntu, Brushes.Black, I_w, row)
                e.Graphics.DrawString(Inv_group.Text, fntu, Brushes.Black, col_2, row)
            End If
            ' Headings are drawn on one line, so the step after them is a single line.
            row = row + I_text_h

            If row < e.PageBounds.Bottom And row < rec_1.Top Then

                ' Lights and Inverter used
                e.Graphics.DrawString(lb_w_1.Text, fnt2, Brushes.Black, col_1, row)
                I_temp = e.Graphics.MeasureString(internal_data.Light_cons.ToString("F2"), fnt2).Width
                e.Graphics.DrawString(internal_data.Light_cons.ToString("F2"), fnt2, Brushes.Black, col_1 - I_temp, row)
                e.Graphics.DrawString(lb_light.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_temp - I_w, 5000))
                ' The SizeF width is evaluated before MeasureString writes its characters-fitted
                ' count into I_temp, so the width still uses the value's width measured above;
                ' lf_1 receives the caption's line count.
                e.Graphics.MeasureString(lb_light.Text & ":", fnt2, New SizeF(col_1 - I_temp - I_w, 500), sf, I_temp, lf_1)

                ' The right column repeats the pattern with I_Result as the value's right edge and
                ' col_2 as the caption start; this row has no unit caption, and the inverter
                ' series text serves as the caption.
                I_Wording = e.Graphics.MeasureString(internal_data.Inv_used, fnt2).Width
                e.Graphics.DrawString(internal_data.Inv_used, fnt2, Brushes.Black, I_Result - I_Wording, row)
                e.Graphics.DrawString(internal_data.Inv_series & ":", fnt2, Brushes.Black, New Rectangle(col_2, row, I_Result - I_Wording - col_2, 5000))
                e.Graphics.MeasureString(internal_data.Inv_series & ":", fnt2, New SizeF(I_Result - I_Wording - col_2, 500), sf, I_temp, lf_2)
            End If
            ' The row moves down by the taller of the two wrapped captions, so both columns of the
            ' next row start level; a one-line caption on each side advances by exactly one step.
            row = row + I_text_h * Math.Max(lf_1, lf_2)

            If row < e.PageBounds.Bottom And row < rec_1.Top Then

                ' Controller efficiency and standby losses
                e.Graphics.DrawString(lb_W_2.Text, fnt2, Brushes.Black, col_1, row)
                I_Wording = e.Graphics.MeasureString(internal_data.Controller_cons.ToString("F2"), fnt2).Width
                e.Graphics.DrawString(internal_data.Controller_cons.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                e.Graphics.DrawString(lb_controller.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                e.Graphics.MeasureString(lb_controller.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)

                ' For right-column values the unit caption sits at I_Result, the value ends there,
                ' and the caption wraps between col_2 and the value's left edge.
                e.Graphics.DrawString(lb_W_20.Text, fnt2, Brushes.Black, I_Result, row)
                I_Wording = e.Graphics.MeasureString(internal_data.Stby_Losses.ToString("F2"), fnt2).Width
                e.Graphics.DrawString(internal_data.Stby_Losses.ToString("F2"), fnt2, Brushes.Black, I_Result - I_Wording, row)
                e.Graphics.DrawString(lb_stby_losses.Text & ":", fnt2, Brushes.Black, New Rectangle(col_2, row, I_Result - I_Wording - col_2, 5000))
                e.Graphics.MeasureString(lb_stby_losses.Text & ":", fnt2, New SizeF(I_Result - I_Wording - col_2, 500), sf, I_temp, lf_2)
            End If
            row = row + I_text_h * Math.Max(lf_1, lf_2)

            If row < e.PageBounds.Bottom And row < rec_1.Top Then

                ' Doors and door losses
                e.Graphics.DrawString(lb_W_3.Text, fnt2, Brushes.Black, col_1, row)
                I_Wording = e.Graphics.MeasureString(internal_data.Doors_cons.ToString("F2"), fnt2).Width
                e.Graphics.DrawString(internal_data.Doors_cons.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                e.Graphics.DrawString(lb_door_drives.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                e.Graphics.MeasureString(lb_door_drives.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)

                e.Graphics.DrawString(lb_W_21.Text, fnt2, Brushes.Black, I_Result, row)
                I_Wording = e.Graphics.MeasureString(internal_data.Full_Losses.ToString("F2"), fnt2).Width
                e.Graphics.DrawString(internal_data.Full_Losses.ToString("F2"), fnt2, Brushes.Black, I_Result - I_Wording, row)
                e.Graphics.DrawString(lb_full_losses.Text & ":", fnt2, Brushes.Black, New Rectangle(col_2, row, I_Result - I_Wording - col_2, 5000))
                e.Graphics.MeasureString(lb_full_losses.Text & ":", fnt2, New SizeF(I_Result - I_Wording - col_2, 500), sf, I_temp, lf_2)
            End If
            row = row + I_text_h * Math.Max(lf_1, lf_2)

            If row < e.PageBounds.Bottom And row < rec_1.Top Then

                ' Brake resistor and full current
                e.Graphics.DrawString(lb_W_4.Text, fnt2, Brushes.Black, col_1, row)
                I_Wording = e.Graphics.MeasureString(internal_data.Brake_cons.ToString("F2"), fnt2).Width
                e.Graphics.DrawString(internal_data.Brake_cons.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                e.Graphics.DrawString(lb_brake.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                e.Graphics.MeasureString(lb_brake.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)

                e.Graphics.DrawString(lb_A_20.Text, fnt2, Brushes.Black, I_Result, row)
                I_Wording = e.Graphics.MeasureString(internal_data.Full_current.ToString("F2"), fnt2).Width
                e.Graphics.DrawString(internal_data.Full_current.ToString("F2"), fnt2, Brushes.Black, I_Result - I_Wording, row)
                e.Graphics.DrawString(lb_Full_current.Text & ":", fnt2, Brushes.Black, New Rectangle(col_2, row, I_Result - I_Wording - col_2, 5000))
                e.Graphics.MeasureString(lb_Full_current.Text & ":", fnt2, New SizeF(I_Result - I_Wording - col_2, 500), sf, I_temp, lf_2)
            End If
            row = row + I_text_h * Math.Max(lf_1, lf_2)


            If row < e.PageBounds.Bottom And row < rec_1.Top Then

                'Active and Cos external
                e.Graphics.DrawString(lb_W_5.Text, fnt2, Brushes.Black, col_1, row)
                I_Wording = e.Graphics.MeasureString(internal_data.Active_cons.ToString("F2"), fnt2).Width
                e.Graphics.DrawString(internal_data.Active_cons.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                e.Graphics.DrawString(lb_Active_ext.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                e.Graphics.MeasureString(lb_Active_ext.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)
            End If
            row = row + I_text_h * lf_1

            If row < e.PageBounds.Bottom And row < rec_1.Top Then
                ' The cosine row has no unit caption; only the value and its caption are drawn.
                I_Wording = e.Graphics.MeasureString(internal_data.Phi_cos.ToString("F2"), fnt2).Width
                e.Graphics.DrawString(internal_data.Phi_cos.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                e.Graphics.DrawString(lb_ext_cos.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                e.Graphics.MeasureString(lb_ext_cos.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)
            End If
            row = row + I_text_h * lf_1

            If row < e.PageBounds.Bottom And row < rec_1.Top Then
                'S_external
                e.Graphics.DrawString(lb_VA_1.Text, fnt2, Brushes.Black, col_1, row)
                I_Wording = e.Graphics.MeasureString(internal_data.Total_cons.ToString("F2"), fnt2).Width
                e.Graphics.DrawString(internal_data.Total_cons.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                e.Graphics.DrawString(lb_total_ext.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                e.Graphics.MeasureString(lb_total_ext.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)
            End If

            ' Move to combined section
            row = row + I_text_h * (lf_1 + 1)
            ' The extra line added to the previous step leaves a blank line before the mechanical
            ' and motor headings.
            If row < e.PageBounds.Bottom And row < rec_1.Top Then
                e.Graphics.DrawString(Mech_group.Text, fntu, Brushes.Black, I_w, row)
                ' The motor heading combines the group caption with the brand and model of
                ' internal_data.ext_motor, separated by commas.
                e.Graphics.DrawString(Motor_group.Text & ", " & internal_data.ext_motor.Motor_Brand & ", " & internal_data.ext_motor.Motor_model, fntu, Brushes.Black, col_2, row)
            End If
            row = row + I_text_h

            If row < e.PageBounds.Bottom And row < rec_1.Top Then

                ' Rated power and load mass
                e.Graphics.DrawString(lb_W_30.Text, fnt2, Brushes.Black, I_Result, row)
                I_Wording = e.Graphics.MeasureString(internal_data.Motor_Power.ToString("F2"), fnt2).Width
                e.Graphics.DrawString(internal_data.Motor_Power.ToString("F2"), fnt2, Brushes.Black, I_Result - I_Wording, row)
                e.Graphics.DrawString(lb_motor_power.Text & ":", fnt2, Brushes.Black, New Rectangle(col_2, row, I_Result - I_Wording - col_2, 5000))
                e.Graphics.MeasureString(lb_motor_power.Text & ":", fnt2, New SizeF(I_Result - I_Wording - col_2, 500), sf, I_temp, lf_2)
            End If
            row = row + I_text_h * lf_2

            If row < e.PageBounds.Bottom And row < rec_1.Top Then
                ' Load mass on the left beside motor current on the right, stepped by the taller
                ' caption.
                e.Graphics.DrawString(lb_kg_10.Text, fnt2, Brushes.Black, col_1, row)
                I_Wording = e.Graphics.MeasureString(internal_data.Load_Mass.ToString("F2"), fnt2).Width
                e.Graphics.DrawString(internal_data.Load_Mass.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                e.Graphics.DrawString(lb_Load_mass.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                e.Graphics.MeasureString(lb_Load_mass.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)

                e.Graphics.DrawString(lb_A_30.Text, fnt2, Brushes.Black, I_Result, row)
                I_Wording = e.Graphics.MeasureString(internal_data.Motor_Current.ToString("F2"), fnt2).Width
                e.Graphics.DrawString(internal_data.Motor_Current.ToString("F2"), fnt2, Brushes.Black, I_Result - I_Wording, row)
                e.Graphics.DrawString(lb_motor_current.Text & ":", fnt2, Brushes.Black, New Rectangle(col_2, row, I_Result - I_Wording - col_2, 5000))
                e.Graphics.MeasureString(lb_motor_current.Text & ":", fnt2, New SizeF(I_Result - I_Wording - col_2, 500), sf, I_temp, lf_2)
            End If
            row = row + I_text_h * Math.Max(lf_1, lf_2)

            If row < e.PageBounds.Bottom And row < rec_1.Top Then
                ' Car mass on the left beside motor efficiency on the right.
                e.Graphics.DrawString(lb_kg_11.Text, fnt2, Brushes.Black, col_1, row)
                I_Wording = e.Graphics.MeasureString(internal_data.Car_Mass.ToString("F2"), fnt2).Width
                e.Graphics.DrawString(internal_data.Car_Mass.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                e.Graphics.DrawString(lb_car_mass.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                e.Graphics.MeasureString(lb_car_mass.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)

                e.Graphics.DrawString(lb_perc_30.Text, fnt2, Brushes.Black, I_Result, row)
                I_Wording = e.Graphics.MeasureString(internal_data.Motor_Eff.ToString("F2"), fnt2).Width
                e.Graphics.DrawString(internal_data.Motor_Eff.ToString("F2"), fnt2, Brushes.Black, I_Result - I_Wording, row)
                e.Graphics.DrawString(lb_motor_eff.Text & ":", fnt2, Brushes.Black, New Rectangle(col_2, row, I_Result - I_Wording - col_2, 5000))
                e.Graphics.MeasureString(lb_motor_eff.Text & ":", fnt2, New SizeF(I_Result - I_Wording - col_2, 500), sf, I_temp, lf_2)
            End If
            row = row + I_text_h * Math.Max(lf_1, lf_2)

            If row < e.PageBounds.Bottom And row < rec_1.Top Then
                e.Graphics.DrawString(lb_kg_12.Text, fnt2, Brushes.Black, col_1, row)
                I_Wording = e.Graphics.MeasureString(internal_data.Rope_Mass.ToString("F2"), fnt2).Width
                e.Graphics.DrawString(internal_data.Rope_Mass.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                e.Graphics.DrawString(lb_rope_mass.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                e.Graphics.MeasureString(lb_rope_mass.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)

                ' The motor power factor is drawn without a unit caption.
                I_Wording = e.Graphics.MeasureString(internal_data.Motor_PF.ToString("F2"), fnt2).Width
                e.Graphics.DrawString(internal_data.Motor_PF.ToString("F2"), fnt2, Brushes.Black, I_Result - I_Wording, row)
                e.Graphics.DrawString(lb_motor_PF.Text & ":", fnt2, Brushes.Black, New Rectangle(col_2, row, I_Result - I_Wording - col_2, 5000))
                e.Graphics.MeasureString(lb_motor_PF.Text & ":", fnt2, New SizeF(I_Result - I_Wording - col_2, 500), sf, I_temp, lf_2)
            End If
            row = row + I_text_h * Math.Max(lf_1, lf_2)

            If row < e.PageBounds.Bottom And row < rec_1.Top Then
                ' Counter mass is a left-only row, stepped by lf_1.
                e.Graphics.DrawString(lb_kg_14.Text, fnt2, Brushes.Black, col_1, row)
                I_Wording = e.Graphics.MeasureString(internal_data.Counter_Mass.ToString("F2"), fnt2).Width
                e.Graphics.DrawString(internal_data.Counter_Mass.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                e.Graphics.DrawString(lb_counter_mass.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                e.Graphics.MeasureString(lb_counter_mass.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)
            End If
            row = row + I_text_h * lf_1

            If row < e.PageBounds.Bottom And row < rec_1.Top Then
                e.Graphics.DrawString(lb_kg_15.Text, fnt2, Brushes.Black, col_1, row)
                I_Wording = e.Graphics.MeasureString(internal_data.Load_Move.ToString("F2"), fnt2).Width
                e.Graphics.DrawString(internal_data.Load_Move.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                e.Graphics.DrawString(lb_load_move.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                e.Graphics.MeasureString(lb_load_move.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)

                ' The UPS heading is drawn in the right column on the same row as the load
                ' movement, so the overload and Max_CF values in the next rows sit under it.
                e.Graphics.DrawString(UPS_group.Text, fntu, Brushes.Black, col_2, row)
            End If
            row = row + I_text_h * lf_1


            If row < e.PageBounds.Bottom And row < rec_1.Top Then
                e.Graphics.DrawString(lb_perc_10.Text, fnt2, Brushes.Black, col_1, row)
                I_Wording = e.Graphics.MeasureString(internal_data.Shaft_Eff.ToString("F2"), fnt2).Width
                e.Graphics.DrawString(internal_data.Shaft_Eff.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                e.Graphics.DrawString(lb_shaft_eff.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                e.Graphics.MeasureString(lb_shaft_eff.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)

                e.Graphics.DrawString(lb_perc_50.Text, fnt2, Brushes.Black, I_Result, row)
                I_Wording = e.Graphics.MeasureString(internal_data.Overload_Capacity.ToString("F2"), fnt2).Width
                e.Graphics.DrawString(internal_data.Overload_Capacity.ToString("F2"), fnt2, Brushes.Black, I_Result - I_Wording, row)
                e.Graphics.DrawString(lb_Overload.Text & ":", fnt2, Brushes.Black, New Rectangle(col_2, row, I_Result - I_Wording - col_2, 5000))
                e.Graphics.MeasureString(lb_Overload.Text & ":", fnt2, New SizeF(I_Result - I_Wording - col_2, 500), sf, I_temp, lf_2)
            End If
            row = row + I_text_h * Math.Max(lf_1, lf_2)

            If row < e.PageBounds.Bottom And row < rec_1.Top Then
                e.Graphics.DrawString(lb_perc_11.Text, fnt2, Brushes.Black, col_1, row)
                I_Wording = e.Graphics.MeasureString(internal_data.Gear_Eff.ToString("F2"), fnt2).Width
                e.Graphics.DrawString(internal_data.Gear_Eff.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                e.Graphics.DrawString(lb_gear_eff.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                e.Graphics.MeasureString(lb_gear_eff.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)

                e.Graphics.DrawString(lb_1.Text, fnt2, Brushes.Black, I_Result, row)
                I_Wording = e.Graphics.MeasureString(internal_data.Max_CF.ToString("F2"), fnt2).Width
                e.Graphics.DrawString(internal_data.Max_CF.ToString("F2"), fnt2, Brushes.Black, I_Result - I_Wording, row)
                e.Graphics.DrawString(lb_max_CF.Text & ":", fnt2, Brushes.Black, New Rectangle(col_2, row, I_Result - I_Wording - col_2, 5000))
                e.Graphics.MeasureString(lb_max_CF.Text & ":", fnt2, New SizeF(I_Result - I_Wording - col_2, 500), sf, I_temp, lf_2)
            End If
            ' The extra line separates this block from the time heading.
            row = row + I_text_h * (Math.Max(lf_1, lf_2) + 1)

            If row < e.PageBounds.Bottom And row < rec_1.Top Then
                e.Graphics.DrawString(Time_group.Text, fntu, Brushes.Black, I_w, row)
            End If
            row = row + I_text_h

            If row < e.PageBounds.Bottom And row < rec_1.Top Then
                ' The time section uses only the left column.
                e.Graphics.DrawString(lb_mps_40.Text, fnt2, Brushes.Black, col_1, row)
                I_Wording = e.Graphics.MeasureString(internal_data.Rated_Speed.ToString("F2"), fnt2).Width
                e.Graphics.DrawString(internal_data.Rated_Speed.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                e.Graphics.DrawString(lb_Nominal_speed.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                e.Graphics.MeasureString(lb_Nominal_speed.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)
            End If
            row = row + I_text_h * lf_1

            If row < e.PageBounds.Bottom And row < rec_1.Top Then
                e.Graphics.DrawString(lb_m_40.Text, fnt2, Brushes.Black, col_1, row)
                I_Wording = e.Graphics.MeasureString(internal_data.Floor_Distance.ToString("F2"), fnt2).Width
                e.Graphics.DrawString(internal_data.Floor_Distance.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                e.Graphics.DrawString(lb_floor_level.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                e.Graphics.MeasureString(lb_floor_level.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)
            End If
            row = row + I_text_h * lf_1

            If row < e.PageBounds.Bottom And row < rec_1.Top Then
                e.Graphics.DrawString(lb_perc_20.Text, fnt2, Brushes.Black, col_1, row)
                I_Wording = e.Graphics.MeasureString(internal_data.Emcy_speed.ToString("F2"), fnt2).Width
                e.Graphics.DrawString(internal_data.Emcy_speed.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                e.Graphics.DrawString(lb_emcy_speed.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                e.Graphics.MeasureString(lb_emcy_speed.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)
            End If
            row = row + I_text_h * lf_1

            If row < e.PageBounds.Bottom And row < rec_1.Top Then
                ' The ON time row is set in bold, caption and unit included, and its value is
                ' measured with the bold font so the right alignment matches the wider glyphs.
                e.Graphics.DrawString(lb_s_40.Text, fntb, Brushes.Black, col_1, row)
                I_Wording = e.Graphics.MeasureString(internal_data.ON_time.ToString("F2"), fntb).Width
                e.Graphics.DrawString(internal_data.ON_time.ToString("F2"), fntb, Brushes.Black, col_1 - I_Wording, row)
                e.Graphics.DrawString(lb_ON_time.Text & ":", fntb, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                e.Graphics.MeasureString(lb_ON_time.Text & ":", fntb, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)
            End If
            ' A blank line follows before the optional results section.
            row = row + I_text_h * (lf_1 + 1)

            ' Only give extra results if we have a driving power 
            If t_Hoisting_curr.Text <> "" Then
                ' A thin rule across the margin width separates the results from the input data
                ' above.
                e.Graphics.DrawLine(Pens.Black, leftMargin, row, e.MarginBounds.Right, row)
                row = row + I_text_h

                ' The section heading and the lb_Power_Calc caption below are drawn without the
                ' bounds check used for the value rows.
                e.Graphics.DrawString(Results_group.Text, fntu, Brushes.Black, I_w, row)
                row = row + 2 * I_text_h

                ' Moves
                I_w = leftMargin
                ' The results use one column whose values end at one third of the margin width:
                ' with margins 100 to 750, col_1 = 100 + 650 / 3 ≈ 316.7, stored as 317. col_2 and
                ' I_Result are also recalculated, to the middle and three quarters of the width.
                col_1 = leftMargin + (e.MarginBounds.Right - leftMargin) / 3
                col_2 = leftMargin + (e.MarginBounds.Right - leftMargin) / 2
                I_Result = leftMargin + 3 * (e.MarginBounds.Right - leftMargin) / 4
                e.Graphics.DrawString(lb_Power_Calc.Text, fntu, Brushes.Black, I_w, row)
                row = row + I_text_h

                ' The checkbox state is printed as the word Yes or No instead of a number.
                Dim YorN As String
                If ch_In_Load.Checked = True Then
                    YorN = "Yes"
                Else
                    YorN = "No"
                End If
                If row < e.PageBounds.Bottom And row < rec_1.Top Then
                    ' The Yes or No text is right-aligned at col_1 like a value, with the
                    ' checkbox's own caption wrapped to its left.
                    I_Wording = e.Graphics.MeasureString(YorN, fnt2).Width
                    e.Graphics.DrawString(YorN, fnt2, Brushes.Black, col_1 - I_Wording, row)
                    e.Graphics.DrawString(ch_In_Load.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                    e.Graphics.MeasureString(ch_In_Load.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)
                End If
                row = row + I_text_h * lf_1

                If row < e.PageBounds.Bottom And row < rec_1.Top Then
                    ' Hoisting current starts a run of power and loss rows, each stepped by its
                    ' own caption's line count.
                    e.Graphics.DrawString(lb_A_50.Text, fnt2, Brushes.Black, col_1, row)
                    I_Wording = e.Graphics.MeasureString(internal_data.Hoisting_Current.ToString("F2"), fnt2).Width
                    e.Graphics.DrawString(internal_data.Hoisting_Current.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                    e.Graphics.DrawString(lb_Hoisting_cur.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                    e.Graphics.MeasureString(lb_Hoisting_cur.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)
                End If
                row = row + I_text_h * lf_1

                If row < e.PageBounds.Bottom And row < rec_1.Top Then
                    e.Graphics.DrawString(lb_W_10.Text, fnt2, Brushes.Black, col_1, row)
                    I_Wording = e.Graphics.MeasureString(internal_data.Hoisting_Power.ToString("F2"), fnt2).Width
                    e.Graphics.DrawString(internal_data.Hoisting_Power.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                    e.Graphics.DrawString(lb_hoisting_W.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                    e.Graphics.MeasureString(lb_hoisting_W.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)
                End If
                row = row + I_text_h * lf_1

                If row < e.PageBounds.Bottom And row < rec_1.Top Then
                    e.Graphics.DrawString(lb_W_50.Text, fnt2, Brushes.Black, col_1, row)
                    I_Wording = e.Graphics.MeasureString(internal_data.Mech_Power.ToString("F2"), fnt2).Width
                    e.Graphics.DrawString(internal_data.Mech_Power.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                    e.Graphics.DrawString(lb_Mec_power.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                    e.Graphics.MeasureString(lb_Mec_power.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)
                End If
                row = row + I_text_h * lf_1

                If row < e.PageBounds.Bottom And row < rec_1.Top Then
                    e.Graphics.DrawString(lb_W_51.Text, fnt2, Brushes.Black, col_1, row)
                    I_Wording = e.Graphics.MeasureString(internal_data.Gear_Loss.ToString("F2"), fnt2).Width
                    e.Graphics.DrawString(internal_data.Gear_Loss.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                    e.Graphics.DrawString(lb_Gear_losses.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                    e.Graphics.MeasureString(lb_Gear_losses.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)
                End If
                row = row + I_text_h * lf_1

                If row < e.PageBounds.Bottom And row < rec_1.Top Then
                    e.Graphics.DrawString(lb_W_52.Text, fnt2, Brushes.Black, col_1, row)
                    I_Wording = e.Graphics.MeasureString(internal_data.Motor_Loss.ToString("F2"), fnt2).Width
                    e.Graphics.DrawString(internal_data.Motor_Loss.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                    e.Graphics.DrawString(lb_Motor_losses.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                    e.Graphics.MeasureString(lb_Motor_losses.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)
                End If
                row = row + I_text_h * lf_1

                If row < e.PageBounds.Bottom And row < rec_1.Top Then
                    e.Graphics.DrawString(lb_W_53.Text, fnt2, Brushes.Black, col_1, row)
                    I_Wording = e.Graphics.MeasureString(internal_data.Inv_Loss.ToString("F2"), fnt2).Width
                    e.Graphics.DrawString(internal_data.Inv_Loss.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                    e.Graphics.DrawString(lb_Inv_Losses.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                    e.Graphics.MeasureString(lb_Inv_Losses.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)
                End If
                ' A blank line comes before the drive power heading.
                row = row + I_text_h * (lf_1 + 1)

                If row < e.PageBounds.Bottom And row < rec_1.Top Then
                    e.Graphics.DrawString(lb_drive_power.Text, fntu, Brushes.Black, I_w, row)
                End If
                row = row + I_text_h

                ' The reactor checkbox reuses YorN in the same way as the load checkbox above.
                If ch_Reactor.Checked = True Then
                    YorN = "Yes"
                Else
                    YorN = "No"
                End If

                If row < e.PageBounds.Bottom And row < rec_1.Top Then
                    I_Wording = e.Graphics.MeasureString(YorN, fnt2).Width
                    e.Graphics.DrawString(YorN, fnt2, Brushes.Black, col_1 - I_Wording, row)
                    e.Graphics.DrawString(ch_Reactor.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                    e.Graphics.MeasureString(ch_Reactor.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)
                End If
                row = row + I_text_h * lf_1

                If row < e.PageBounds.Bottom And row < rec_1.Top Then
                    e.Graphics.DrawString(lb_mH_50.Text, fnt2, Brushes.Black, col_1, row)
                    I_Wording = e.Graphics.MeasureString(internal_data.DC_React_mH.ToString("F2"), fnt2).Width
                    e.Graphics.DrawString(internal_data.DC_React_mH.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                    e.Graphics.DrawString(lb_DC_React.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                    e.Graphics.MeasureString(lb_DC_React.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)
                End If
                row = row + I_text_h * lf_1

                If row < e.PageBounds.Bottom And row < rec_1.Top Then
                    e.Graphics.DrawString(lb_mH_51.Text, fnt2, Brushes.Black, col_1, row)
                    I_Wording = e.Graphics.MeasureString(internal_data.Int_Induc.ToString("F2"), fnt2).Width
                    e.Graphics.DrawString(internal_data.Int_Induc.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                    e.Graphics.DrawString(lb_Internal_inductance.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                    e.Graphics.MeasureString(lb_Internal_inductance.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)
                End If
                row = row + I_text_h * lf_1

                If row < e.PageBounds.Bottom And row < rec_1.Top Then
                    e.Graphics.DrawString(lb_W_60.Text, fnt2, Brushes.Black, col_1, row)
                    I_Wording = e.Graphics.MeasureString(internal_data.Dr_Act_Pow.ToString("F2"), fnt2).Width
                    e.Graphics.DrawString(internal_data.Dr_Act_Pow.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                    e.Graphics.DrawString(lb_act_Power.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                    e.Graphics.MeasureString(lb_act_Power.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)
                End If
                row = row + I_text_h * lf_1

                If row < e.PageBounds.Bottom And row < rec_1.Top Then
                    e.Graphics.DrawString(lb_VA_50.Text, fnt2, Brushes.Black, col_1, row)
                    I_Wording = e.Graphics.MeasureString(internal_data.Min_Power.ToString("F2"), fnt2).Width
                    e.Graphics.DrawString(internal_data.Min_Power.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                    e.Graphics.DrawString(lb_Min_total_power.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                    e.Graphics.MeasureString(lb_Min_total_power.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)
                End If
                row = row + I_text_h * lf_1

                If row < e.PageBounds.Bottom And row < rec_1.Top Then
                    e.Graphics.DrawString(lb_perc_60.Text, fnt2, Brushes.Black, col_1, row)
                    I_Wording = e.Graphics.MeasureString(internal_data.Uk_perc.ToString("F2"), fnt2).Width
                    e.Graphics.DrawString(internal_data.Uk_perc.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                    e.Graphics.DrawString(lb_total_uk.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                    e.Graphics.MeasureString(lb_total_uk.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)
                End If
                row = row + I_text_h * lf_1

                If row < e.PageBounds.Bottom And row < rec_1.Top Then
                    ' This row has no unit caption.
                    I_Wording = e.Graphics.MeasureString(internal_data.CF_drive.ToString("F2"), fnt2).Width
                    e.Graphics.DrawString(internal_data.CF_drive.ToString("F2"), fnt2, Brushes.Black, col_1 - I_Wording, row)
                    e.Graphics.DrawString(lb_crest.Text & ":", fnt2, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                    e.Graphics.MeasureString(lb_crest.Text & ":", fnt2, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)
                End If
                row = row + I_text_h * lf_1

                If row < e.PageBounds.Bottom And row < rec_1.Top Then
                    ' The drive total is bold like the ON time, and it is measured with fntb to
                    ' keep its right alignment.
                    e.Graphics.DrawString(lb_VA_51.Text, fntb, Brushes.Black, col_1, row)
                    I_Wording = e.Graphics.MeasureString(internal_data.Dr_Total_Pow.ToString("F2"), fntb).Width
                    e.Graphics.DrawString(internal_data.Dr_Total_Pow.ToString("F2"), fntb, Brushes.Black, col_1 - I_Wording, row)
                    e.Graphics.DrawString(lb_drive_total.Text & ":", fntb, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                    e.Graphics.MeasureString(lb_drive_total.Text & ":", fntb, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)
                End If
                ' A blank line comes before the UPS total heading.
                row = row + I_text_h * (lf_1 + 1)

                ' The heading reuses lb_UPS_total's text, which also captions the total row below,
                ' and it is drawn without the bounds check.
                e.Graphics.DrawString(lb_UPS_total.Text, fntu, Brushes.Black, I_w, row)
                row = row + I_text_h

                If row < e.PageBounds.Bottom And row < rec_1.Top Then
                    ' The UPS total is the last row; it is bold and, like the other value rows,
                    ' drawn only if it starts above the advise notes.
                    e.Graphics.DrawString(lb_VA_52.Text, fntb, Brushes.Black, col_1, row)
                    I_Wording = e.Graphics.MeasureString(internal_data.UPS_Total_Pow.ToString("F2"), fntb).Width
                    e.Graphics.DrawString(internal_data.UPS_Total_Pow.ToString("F2"), fntb, Brushes.Black, col_1 - I_Wording, row)
                    e.Graphics.DrawString(lb_UPS_total.Text & ":", fntb, Brushes.Black, New Rectangle(I_w, row, col_1 - I_Wording - I_w, 5000))
                    e.Graphics.MeasureString(lb_UPS_total.Text & ":", fntb, New SizeF(col_1 - I_Wording - I_w, 500), sf, I_temp, lf_1)
                End If

            End If
        Catch ex As Exception
            ' Any failure while drawing, including one inside store_data, stops the page at that
            ' point and shows the message with the code 300; the handler then returns normally.
            MessageBox.Show("Error 300: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The null checks cover failures that happen before a pen or font was created; sf is
            ' created at its declaration outside the Try, so it always exists here.
            If BarColor IsNot Nothing Then BarColor.Dispose()
            If fnt IsNot Nothing Then fnt.Dispose()
            If fnt2 IsNot Nothing Then fnt2.Dispose()
            If fntb IsNot Nothing Then fntb.Dispose()
            If fntu IsNot Nothing Then fntu.Dispose()
            sf.Dispose()
        End Try
    End Sub

End Class
