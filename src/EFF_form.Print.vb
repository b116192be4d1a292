' Draws a one-page printed report from the form's controls and from the values in internal_data
' whenever PrintDoc raises PrintPage. The handler first lays down a fixed page frame: the header
' picture, three header text lines, thick rules and a footer text block whose top edge, held in
' logo, is the lower limit for all other content. It then fills an identification grid, a
' three-column parameter section, a title band and framed panels below it. A single y cursor,
' cont_length, walks down the page: each block is drawn only while the cursor is above both the
' page bottom and logo.Top, and the cursor then advances by the wrapped line count that
' MeasureString reports, times the 8-point line height. A second cursor, cont_vol_line, places the
' text beside the images on the right, and any exception ends the page with a message box.
Partial Public Class EFF_form
    Inherits System.Windows.Forms.Form


    'printing part 3
    Private Sub PrintDoc_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDoc.PrintPage
        ' Everything, including the Store_data call, sits inside the Try. A failure while reading
        ' controls or drawing therefore ends this page with a message box instead of propagating
        ' to whatever started the print.
        Try
            ' Positions are in the printer Graphics' default units, hundredths of an inch, the
            ' same units as MarginBounds and PageBounds. left_pos is the left margin and the x
            ' origin for the whole body.
            Dim left_pos As Single = e.MarginBounds.Left
            Dim line_pos As Single
            Dim top_line As Single

            ' These receive the two ByRef outputs of MeasureString: length gets charactersFitted
            ' and height gets linesFilled. height, cont_height and right_height are line counts
            ' for the left, middle and right cell of a row, not distances. They keep their last
            ' value when a row is skipped or a cell is left empty.
            Dim length, height, right_height As Integer
            ' i01 holds the width of the date text in the identification grid. i02 is reused for
            ' the width of each value just measured, so the value can be right-aligned and the
            ' label box next to it can end where the value starts.
            Dim i01, i02 As Integer

            ' cont_length is the running y position of the next body line. Every advance adds a
            ' non-negative amount, so it only grows, and once it passes the page or footer limit
            ' every later guard fails too.
            Dim cont_length, cont_height As Integer
            ' line5 is a 2-unit black pen used for every frame and for the thick page rules. Only
            ' the rule under the parameter section uses the thinner Pens.Black.
            Dim line5 As Pen = New Pen(Color.Black, 2)
            ' Called before any internal_data field is read. All numeric values printed below come
            ' from internal_data, while captions, names, units, addresses and the result texts are
            ' read straight from the controls' Text.
            Store_data(internal_data)

            ' The body starts no higher than y = 100, which clears the 100-unit header picture and
            ' the thick rule at y = 90. A 0.5-inch top margin (50) is raised to 100, and larger
            ' margins are used as given.
            If e.MarginBounds.Top < 100 Then
                line_pos = 100
            Else
                line_pos = e.MarginBounds.Top
            End If


            If e.PageBounds.Bottom - e.MarginBounds.Bottom < 50 Then
                top_line = e.PageBounds.Bottom - 50
            Else
                top_line = e.MarginBounds.Bottom
            End If

            ' The 8-point regular font drives nearly all spacing. font8regularHeight is its line
            ' height rounded to Integer, and every row advance below is a multiple of it, called h
            ' in the comments that follow.
            Dim fontRegular As New Font("Arial", 10), font8regular As New Font("Arial", 8)
            Dim font8regularHeight As Integer = font8regular.GetHeight(e.Graphics)
            Dim font8underline As New Font("Arial", 8, FontStyle.Underline)
            Dim fontTitle As New Font("Arial", 14, FontStyle.Bold)
            ' fontTitleHeight sizes the title band (1.1 title lines high) and the gap below it
            ' (1.5 title lines).
            Dim fontTitleHeight As Integer = fontTitle.GetHeight(e.Graphics)
            Dim font10bold As New Font("arial", 10, FontStyle.Bold)
            Dim font8bold As New Font("Arial", 8, FontStyle.Bold)


            Dim logo As Rectangle
            Dim home_touch As Rectangle


            ' The header picture is taken from Initial_Screen.PictureBox1 and stretched to 278 x
            ' 100 at the page's top-left corner, ignoring the margins. A missing image makes
            ' DrawImage throw, which lands in the Catch and stops the page.
            e.Graphics.DrawImage(Initial_Screen.PictureBox1.Image, 0, 0, 278, 100)


            ' Three header lines are drawn 325 units in from the page's right edge at y 35, 50 and
            ' 65, 15 units apart. Now is turned into text with the current culture's date format,
            ' and the third line appends Application.ProductVersion to Message_4.
            e.Graphics.DrawString(Now, fontRegular, Brushes.Black, e.PageBounds.Right - 325, 35)
            e.Graphics.DrawString(Message_3, fontRegular, Brushes.Black, e.PageBounds.Right - 325, 50)
            e.Graphics.DrawString(Message_4 & " " & Application.ProductVersion, fontRegular, Brushes.Black, e.PageBounds.Right - 325, 65)

            ' The two thick rules are inset 10 units from the physical page edges rather than the
            ' margins. One is at y = 90, just above the body start; the other is 50 units above
            ' the page bottom.
            e.Graphics.DrawLine(line5, 10, 90, e.PageBounds.Right - 10, 90)
            e.Graphics.DrawLine(line5, 10, e.PageBounds.Bottom - 50, e.PageBounds.Right - 10, e.PageBounds.Bottom - 50)
            ' The footer is laid out upward from the bottom rule in multiples of h: this rule at
            ' Bottom - 40 - 7h, the Advise1 box at Bottom - 50 - 6h and the Advise2 box at Bottom
            ' - 50 - 2h. With Bottom = 1100 and h = 13 these are 969, 972 and 1024, which leaves
            ' four lines for the first footer text.
            e.Graphics.DrawLine(line5, 10, e.PageBounds.Bottom - 40 - (7 * font8regular.GetHeight(e.Graphics)), e.PageBounds.Right - 10, e.PageBounds.Bottom - 40 - (7 * font8regular.GetHeight(e.Graphics)))
            ' logo is the footer text box, and its Top (972 in the example) is the limit checked
            ' by every guard below, so no body line starts inside the footer. Its 500 height only
            ' bounds wrapping; text beyond the page edge is clipped by the printer Graphics.
            logo = New Rectangle(25, (e.PageBounds.Bottom - 50 - (6 * font8regular.GetHeight(e.Graphics))), e.PageBounds.Right - 50, 500)

            ' Drawing into a rectangle wraps the text at the rectangle's width, the page width
            ' less 50, instead of letting it run off the page.
            e.Graphics.DrawString(Advise1 + " " + Advise1p5, font8regular, Brushes.Black, logo)

            home_touch = New Rectangle(25, (e.PageBounds.Bottom - 50 - (2 * font8regular.GetHeight(e.Graphics))), e.PageBounds.Right - 50, 500)
            ' Advise2 gets its own box two lines above the bottom rule, so it stays at a fixed
            ' place whatever length the first footer text has.
            e.Graphics.DrawString(Advise2, font8regular, Brushes.Black, home_touch)



            'identification field:  
            Dim r01, r02, r03, r04, r06 As Rectangle


            ' In the identification grid, r01 takes the left half of the printable width. The 500
            ' height is only a wrapping bound; the real height is set once both cells of the row
            ' are measured.
            r01 = New Rectangle(left_pos, line_pos + 2, (e.MarginBounds.Right - left_pos) / 2, 500)
            e.Graphics.DrawString(lb_manufacturer.Text & ": " & t_manufacturer.Text, font8regular, Brushes.Black, r01)
            ' This overload reports how many lines the text needs when wrapped at the given width.
            ' height becomes the manufacturer cell's line count; the 500 bound is large enough not
            ' to cut it short.
            e.Graphics.MeasureString(lb_manufacturer.Text & ": " & t_manufacturer.Text, font8regular, New SizeF((e.MarginBounds.Right - left_pos) / 2, 500), New StringFormat, length, height)
            i01 = e.Graphics.MeasureString(t_date.Text, font8regular).Width
            ' r02 starts at the midpoint and stops i01 units before the right margin, which leaves
            ' room for the date. Example with left 100, right 750 and a date 60 wide: r02.X = 425
            ' and width = 750 - 60 - 425 = 265.
            r02 = New Rectangle(left_pos + (e.MarginBounds.Right - left_pos) / 2, line_pos + 2, e.MarginBounds.Right - i01 - (left_pos + (e.MarginBounds.Right - left_pos) / 2), 500)
            e.Graphics.DrawString(lb_model.Text & ": " & t_model.Text, font8regular, Brushes.Black, r02)
            ' The model cell's line count goes into cont_height, so both cells of the row can be
            ' compared.
            e.Graphics.MeasureString(lb_model.Text & ": " & t_model.Text, font8regular, New SizeF(r02.Width, 500), New StringFormat, length, cont_height)
            ' The date is drawn at a point rather than in a box, so it does not wrap. Its left
            ' edge is one date-width inside the right margin, which makes it flush right.
            e.Graphics.DrawString(t_date.Text, font8regular, Brushes.Black, e.MarginBounds.Right - i01, line_pos + 2)

            ' Both cells get the height of the taller one, with at least one line. If the
            ' manufacturer text wraps to 2 lines and the model to 1, both boxes are 2h high, so
            ' their frames line up.
            r01.Height = Math.Max(1, Math.Max(height, cont_height)) * font8regularHeight
            r02.Height = r01.Height

            e.Graphics.DrawRectangle(line5, r01)
            e.Graphics.DrawRectangle(line5, r02)

            ' r06 frames the date, filling the strip from r02's right edge to the right margin at
            ' the same height.
            r06 = New Rectangle(r02.Right, r02.Top, e.MarginBounds.Right - r02.Right, r02.Height)
            e.Graphics.DrawRectangle(line5, r06)

            ' Moves r01 down by exactly the row height just applied, so the address row starts on
            ' the previous row's bottom edge and the two frames share a line.
            r01.Offset(0, Math.Max(1, Math.Max(height, cont_height)) * font8regularHeight)

            e.Graphics.DrawString(lb_address.Text & ": " & t_address.Text, font8regular, Brushes.Black, r01)
            ' height is overwritten by the address cell's line count and cont_height by the city
            ' cell's line count just below. As above, the row height is the larger of the two,
            ' with at least one line.
            e.Graphics.MeasureString(lb_address.Text & ": " & t_address.Text, font8regular, New SizeF(r01.Width, 500), New StringFormat, length, height)


            ' r03 sits to the right of r01 on the same row and spans the right half (its width is
            ' computed with one unit less), covering the width that r02 and r06 used above.
            r03 = New Rectangle(r01.Right, r01.Top, (e.MarginBounds.Right - left_pos - 1) / 2, 500)
            e.Graphics.DrawString(lb_city.Text & ": " & t_city.Text, font8regular, Brushes.Black, r03)
            e.Graphics.MeasureString(lb_city.Text & ": " & t_city.Text, font8regular, New SizeF(r03.Width, 500), New StringFormat, length, cont_height)

            r01.Height = Math.Max(1, Math.Max(height, cont_height)) * font8regularHeight
            r03.Height = r01.Height

            e.Graphics.DrawRectangle(line5, r01)
            e.Graphics.DrawRectangle(line5, r03)

            ' r04 is the full-width type row placed under r03, whose bottom equals r01's because
            ' both got the same height.
            r04 = New Rectangle(left_pos, r03.Bottom, e.MarginBounds.Right - e.MarginBounds.Left, 500)

            e.Graphics.DrawString(lb_type.Text & ": " & t_type.Text, font8regular, Brushes.Black, r04)
            e.Graphics.MeasureString(lb_type.Text & ": " & t_type.Text, font8regular, New SizeF(r04.Width, 500), New StringFormat, length, height)

            ' Unlike the two rows above, this row's height takes the type text's line count with
            ' no one-line minimum.
            r04.Height = height * font8regularHeight
            e.Graphics.DrawRectangle(line5, r04)

            Dim lines_count As Single = 0


            lines_count = (Math.Min(logo.Top, e.PageBounds.Bottom) - r04.Bottom) \ font8regularHeight 'get the quantity of the free lines


            'calibrating part
            cont_length = r04.Bottom + font8regularHeight
            ' Three column groups, each made of a label, a right-aligned value and a unit. Group 1
            ' ends its value at col2_start, group 2 at col1_end and group 3 at col3_end; labels
            ' start at col1_start, col3_start and col2_end. Example with left 100 and right 750:
            ' col2_start = 100 + 216.67 * 0.8 = 273, col3_start = 317, col1_end = 490, col2_end =
            ' 534, col3_end = 707. Each group is therefore 217 wide, 173 of it for the label and
            ' value.
            Dim col1_start As Integer = left_pos
            Dim col2_start As Integer = left_pos + (e.MarginBounds.Right - left_pos) / 3 * 0.8
            Dim col3_start As Integer = left_pos + (e.MarginBounds.Right - left_pos) / 3
            Dim col1_end As Integer = col2_start + col3_start - left_pos
            Dim col2_end As Integer = 2 * col3_start - left_pos
            Dim col3_end As Integer = col2_end + col2_start - left_pos

            ' This section heading is drawn without the bounds check that guards every later
            ' block. The sub-headings follow two lines lower.
            e.Graphics.DrawString(Message_5, font8underline, Brushes.Black, col1_start, cont_length)
            cont_length += (2 * font8regularHeight)
            ' Every later block repeats this guard. When it fails nothing is drawn, but the cursor
            ' still advances afterwards, using the line counts left over from the last row that
            ' was measured.
            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                ' The Usage_group caption heads the left group and the Inv_group caption heads the
                ' right group at col2_end; the middle group has no sub-heading.
                e.Graphics.DrawString(Usage_group.Text, font8underline, Brushes.Black, col1_start, cont_length)
                e.Graphics.DrawString(Inv_group.Text, font8underline, Brushes.Black, col2_end, cont_length)
            End If


            cont_length += font8regularHeight
            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                ' The unit is drawn starting at col2_start, and the value is drawn so its right
                ' edge lands on col2_start, so value and unit meet at that x.
                e.Graphics.DrawString(lb_kg.Text, font8regular, Brushes.Black, col2_start, cont_length)
                ' Values are formatted with two decimals (F2, current culture) and measured into
                ' i02, so the value can be right-aligned against the group's value edge.
                i02 = e.Graphics.MeasureString(internal_data.Car_capacity.ToString("F2"), font8regular).Width
                e.Graphics.DrawString(internal_data.Car_capacity.ToString("F2"), font8regular, Brushes.Black, col2_start - i02, cont_length)
                ' The label box runs from col1_start to the value's left edge, so a long label
                ' wraps instead of overlapping the number. The box is drawn 5000 tall but measured
                ' at 500; both only allow free wrapping, and the width alone decides the line
                ' count.
                e.Graphics.DrawString(lb_car_cap.Text & ":", font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_start - i02 - col1_start, 5000))
                e.Graphics.MeasureString(lb_car_cap.Text & ":", font8regular, New SizeF(col2_start - i02 - col1_start, 500), New StringFormat, length, height)

                ' The middle group repeats the same pattern, with col1_end as its value edge and
                ' col3_start as its label start.
                e.Graphics.DrawString(lb_m.Text, font8regular, Brushes.Black, col1_end, cont_length)
                i02 = e.Graphics.MeasureString(internal_data.Shaft_height.ToString("F2"), font8regular).Width
                e.Graphics.DrawString(internal_data.Shaft_height.ToString("F2"), font8regular, Brushes.Black, col1_end - i02, cont_length)
                e.Graphics.DrawString(lb_shaft_heigh.Text & ":", font8regular, Brushes.Black, New Rectangle(col3_start, cont_length, col1_end - i02 - col3_start, 5000))
                e.Graphics.MeasureString(lb_shaft_heigh.Text & ":", font8regular, New SizeF(col1_end - i02 - col3_start, 500), New StringFormat, length, cont_height)
                ' With nothing selected in cb_Inv a dash is printed; otherwise
                ' internal_data.Inv_used is printed. Either way the value is right-aligned to the
                ' right margin rather than to col3_end, and i02 takes its width.
                If cb_Inv.SelectedIndex = -1 Then
                    i02 = e.Graphics.MeasureString("-", font8regular).Width
                    e.Graphics.DrawString("-", font8regular, Brushes.Black, e.MarginBounds.Right - i02, cont_length)
                Else
                    i02 = e.Graphics.MeasureString(internal_data.Inv_used, font8regular).Width
                    e.Graphics.DrawString(internal_data.Inv_used, font8regular, Brushes.Black, e.MarginBounds.Right - i02, cont_length)
                End If
                ' The third-group label here is internal_data.Inv_series instead of a control
                ' caption. Its box ends i02 before col3_end.
                e.Graphics.DrawString(internal_data.Inv_series & ":", font8regular, Brushes.Black, New Rectangle(col2_end, cont_length, col3_end - i02 - col2_end, 5000))
                e.Graphics.MeasureString(internal_data.Inv_series & ":", font8regular, New SizeF(col3_end - i02 - col2_end, 500), New StringFormat, length, right_height)
            End If


            ' The row advances by the tallest of its three cells. Labels of 1, 2 and 1 lines give
            ' 2h. right_height starts at 0 and is set only by third-group cells.
            cont_length = cont_length + (font8regularHeight * Math.Max(Math.Max(height, cont_height), right_height))
            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                ' The next three rows follow the same three-group layout. Weight compensation,
                ' lift speed and standby losses fill the first row; trips, average trip time and
                ' full losses fill the second.
                e.Graphics.DrawString(lb_perc.Text, font8regular, Brushes.Black, col2_start, cont_length)
                i02 = e.Graphics.MeasureString(internal_data.Weight_Compensation.ToString("F2"), font8regular).Width
                e.Graphics.DrawString(internal_data.Weight_Compensation.ToString("F2"), font8regular, Brushes.Black, col2_start - i02, cont_length)
                e.Graphics.DrawString(lb_Weight_comp.Text & ":", font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_start - i02 - col1_start, 5000))
                e.Graphics.MeasureString(lb_Weight_comp.Text & ":", font8regular, New SizeF(col2_start - i02 - col1_start, 500), New StringFormat, length, height)

                e.Graphics.DrawString(lb_m_per_s.Text, font8regular, Brushes.Black, col1_end, cont_length)
                i02 = e.Graphics.MeasureString(internal_data.Lift_speed.ToString("F2"), font8regular).Width
                e.Graphics.DrawString(internal_data.Lift_speed.ToString("F2"), font8regular, Brushes.Black, col1_end - i02, cont_length)
                e.Graphics.DrawString(lb_lift_sp.Text & ":", font8regular, Brushes.Black, New Rectangle(col3_start, cont_length, col1_end - i02 - col3_start, 5000))
                e.Graphics.MeasureString(lb_lift_sp.Text & ":", font8regular, New SizeF(col1_end - i02 - col3_start, 500), New StringFormat, length, cont_height)


                ' The third group's unit is drawn from col3_end and its value ends there, as in
                ' the other groups. This differs from the cb_Inv value in the row above, which was
                ' right-aligned to the margin.
                e.Graphics.DrawString(lb_W_20.Text, font8regular, Brushes.Black, col3_end, cont_length)
                i02 = e.Graphics.MeasureString(internal_data.Stby_Losses.ToString("F2"), font8regular).Width
                e.Graphics.DrawString(internal_data.Stby_Losses.ToString("F2"), font8regular, Brushes.Black, col3_end - i02, cont_length)
                e.Graphics.DrawString(lb_stby_losses.Text & ":", font8regular, Brushes.Black, New Rectangle(col2_end, cont_length, col3_end - i02 - col2_end, 5000))
                e.Graphics.MeasureString(lb_stby_losses.Text & ":", font8regular, New SizeF(col3_end - i02 - col2_end, 500), New StringFormat, length, right_height)
            End If

            cont_length = cont_length + (font8regularHeight * Math.Max(Math.Max(height, cont_height), right_height))
            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                ' Trips per day is printed with plain ToString, without fixed decimals, and has no
                ' unit label.
                i02 = e.Graphics.MeasureString(internal_data.Trips_day.ToString(), font8regular).Width
                e.Graphics.DrawString(internal_data.Trips_day.ToString(), font8regular, Brushes.Black, col2_start - i02, cont_length)
                e.Graphics.DrawString(lb_trips.Text & ":", font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_start - i02 - col1_start, 5000))
                e.Graphics.MeasureString(lb_trips.Text & ":", font8regular, New SizeF(col2_start - i02 - col1_start, 500), New StringFormat, length, height)

                e.Graphics.DrawString(lb_s_99.Text, font8regular, Brushes.Black, col1_end, cont_length)
                i02 = e.Graphics.MeasureString(internal_data.Average_time.ToString("F2"), font8regular).Width
                e.Graphics.DrawString(internal_data.Average_time.ToString("F2"), font8regular, Brushes.Black, col1_end - i02, cont_length)
                e.Graphics.DrawString(lb_average_trip.Text & ":", font8regular, Brushes.Black, New Rectangle(col3_start, cont_length, col1_end - i02 - col3_start, 5000))
                e.Graphics.MeasureString(lb_average_trip.Text & ":", font8regular, New SizeF(col1_end - i02 - col3_start, 500), New StringFormat, length, cont_height)

                e.Graphics.DrawString(lb_W_21.Text, font8regular, Brushes.Black, col3_end, cont_length)
                i02 = e.Graphics.MeasureString(internal_data.Full_Losses.ToString("F2"), font8regular).Width
                e.Graphics.DrawString(internal_data.Full_Losses.ToString("F2"), font8regular, Brushes.Black, col3_end - i02, cont_length)
                e.Graphics.DrawString(lb_full_losses.Text & ":", font8regular, Brushes.Black, New Rectangle(col2_end, cont_length, col3_end - i02 - col2_end, 5000))
                e.Graphics.MeasureString(lb_full_losses.Text & ":", font8regular, New SizeF(col3_end - i02 - col2_end, 500), New StringFormat, length, right_height)
            End If

            cont_length = cont_length + (font8regularHeight * Math.Max(Math.Max(height, cont_height), right_height))
            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                e.Graphics.DrawString(lb_days.Text, font8regular, Brushes.Black, col2_start, cont_length)
                ' Working days also uses plain ToString, while its unit lb_days is drawn at
                ' col2_start like the other units.
                i02 = e.Graphics.MeasureString(internal_data.Days_year.ToString(), font8regular).Width
                e.Graphics.DrawString(internal_data.Days_year.ToString(), font8regular, Brushes.Black, col2_start - i02, cont_length)
                e.Graphics.DrawString(lb_working_days.Text & ":", font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_start - i02 - col1_start, 5000))
                e.Graphics.MeasureString(lb_working_days.Text & ":", font8regular, New SizeF(col2_start - i02 - col1_start, 500), New StringFormat, length, height)

                ' When ch_Auto is unchecked the middle group stays empty and cont_height is forced
                ' to 1. This keeps the row advance from picking up the average-trip label's line
                ' count from the row above.
                If ch_Auto.Checked Then
                    e.Graphics.DrawString(ch_Auto.Text & ":", font8regular, Brushes.Black, New Rectangle(col3_start, cont_length, col1_end - col3_start, 5000))
                    e.Graphics.MeasureString(ch_Auto.Text & ":", font8regular, New SizeF(col1_end - col3_start, 500), New StringFormat, length, cont_height)
                Else
                    cont_height = 1
                End If

                ' Full current is the last value in the third group; its label line count ends up
                ' in right_height for the advance that follows.
                e.Graphics.DrawString(lb_A_20.Text, font8regular, Brushes.Black, col3_end, cont_length)
                i02 = e.Graphics.MeasureString(internal_data.Full_current.ToString("F2"), font8regular).Width
                e.Graphics.DrawString(internal_data.Full_current.ToString("F2"), font8regular, Brushes.Black, col3_end - i02, cont_length)
                e.Graphics.DrawString(lb_Full_current.Text & ":", font8regular, Brushes.Black, New Rectangle(col2_end, cont_length, col3_end - i02 - col2_end, 5000))
                e.Graphics.MeasureString(lb_Full_current.Text & ":", font8regular, New SizeF(col3_end - i02 - col2_end, 500), New StringFormat, length, right_height)
            End If

            cont_length = cont_length + (font8regularHeight * Math.Max(Math.Max(height, cont_height), right_height))
            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                ' The ch_OFF note appears only when the box is checked. It is drawn from col2_end
                ' to the page's right edge (not the margin) and moves the cursor by its own line
                ' count only then; unchecked, it takes no space.
                If ch_OFF.Checked Then

                    e.Graphics.DrawString(ch_OFF.Text, font8regular, Brushes.Black, New Rectangle(col2_end, cont_length, e.PageBounds.Right - col2_end, 5000))
                    e.Graphics.MeasureString(ch_OFF.Text, font8regular, New SizeF(e.PageBounds.Right - col2_end, 500), New StringFormat, length, height)
                    cont_length = cont_length + (font8regularHeight * height)
                End If
            End If

            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                If ch_AFE.Checked Then

                    ' The ch_AFE note follows the same rule and appends the cb_conv text after the
                    ' check box caption.
                    e.Graphics.DrawString(ch_AFE.Text & " " & cb_conv.Text, font8regular, Brushes.Black, New Rectangle(col2_end, cont_length, e.PageBounds.Right - col2_end, 5000))
                    e.Graphics.MeasureString(ch_AFE.Text & " " & cb_conv.Text, font8regular, New SizeF(e.PageBounds.Right - col2_end, 500), New StringFormat, length, height)
                    cont_length = cont_length + (font8regularHeight * height)
                End If
            End If

            ' One blank line comes before the external block's heading.
            cont_length = cont_length + font8regularHeight
            ' col3_start is multiplied by Coef_no_comp for the external block. The second value
            ' column, right-aligned on col3_start, moves with it. It is divided back after the
            ' block so the later sections use the original position.
            col3_start = col3_start * Coef_no_comp


            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                ' External_group's caption is underlined like the other section headings.
                e.Graphics.DrawString(External_group.Text, font8underline, Brushes.Black, col1_start, cont_length)
            End If

            cont_length = cont_length + font8regularHeight

            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                ' The column headings are right-aligned: lb_Stby over the first value column at
                ' col2_start, and lb_full over the second at the scaled col3_start. The second
                ' column exists only when rb_calculated is checked.
                i02 = e.Graphics.MeasureString(lb_Stby.Text, font8regular).Width
                e.Graphics.DrawString(lb_Stby.Text, font8regular, Brushes.Black, col2_start - i02, cont_length)
                If rb_calculated.Checked Then
                    i02 = e.Graphics.MeasureString(lb_full.Text, font8regular).Width
                    e.Graphics.DrawString(lb_full.Text, font8regular, Brushes.Black, col3_start - i02, cont_length)
                End If

            End If

            ' One line separates the column headings from the first external row.
            cont_length = cont_length + font8regularHeight

            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                ' Each external row prints its first value ending at col2_start, followed by its
                ' unit. When rb_calculated is checked, it also prints a second value ending at the
                ' scaled col3_start, followed by the same unit.
                e.Graphics.DrawString(lb_w_1.Text, font8regular, Brushes.Black, col2_start, cont_length)
                i02 = e.Graphics.MeasureString(internal_data.Light_cons_stby.ToString("F2"), font8regular).Width
                e.Graphics.DrawString(internal_data.Light_cons_stby.ToString("F2"), font8regular, Brushes.Black, col2_start - i02, cont_length)

                If rb_calculated.Checked Then
                    e.Graphics.DrawString(lb_w_1.Text, font8regular, Brushes.Black, col3_start, cont_length)
                    i02 = e.Graphics.MeasureString(internal_data.Light_cons.ToString("F2"), font8regular).Width
                    e.Graphics.DrawString(internal_data.Light_cons.ToString("F2"), font8regular, Brushes.Black, col3_start - i02, cont_length)

                End If

                ' The label box ends at col2_start - i02. i02 holds the width of the value
                ' measured last: the second-column value when rb_calculated is checked, otherwise
                ' the first.
                e.Graphics.DrawString(lb_light.Text & ":", font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_start - i02 - col1_start, 5000))
                e.Graphics.MeasureString(lb_light.Text & ":", font8regular, New SizeF(col2_start - i02 - col1_start, 500), New StringFormat, length, height)
            End If

            ' External rows have a single label that can wrap, so the advance uses height alone.
            cont_length = cont_length + (font8regularHeight * height)

            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                ' The controller, door drives, brake and Active_ext rows below repeat the lighting
                ' row's layout with their own values and units.
                e.Graphics.DrawString(lb_W_2.Text, font8regular, Brushes.Black, col2_start, cont_length)
                i02 = e.Graphics.MeasureString(internal_data.Controller_cons_stby.ToString("F2"), font8regular).Width
                e.Graphics.DrawString(internal_data.Controller_cons_stby.ToString("F2"), font8regular, Brushes.Black, col2_start - i02, cont_length)

                If rb_calculated.Checked Then
                    e.Graphics.DrawString(lb_W_2.Text, font8regular, Brushes.Black, col3_start, cont_length)
                    i02 = e.Graphics.MeasureString(internal_data.Controller_cons.ToString("F2"), font8regular).Width
                    e.Graphics.DrawString(internal_data.Controller_cons.ToString("F2"), font8regular, Brushes.Black, col3_start - i02, cont_length)

                End If

                e.Graphics.DrawString(lb_controller.Text & ":", font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_start - i02 - col1_start, 5000))
                e.Graphics.MeasureString(lb_controller.Text & ":", font8regular, New SizeF(col2_start - i02 - col1_start, 500), New StringFormat, length, height)
            End If

            cont_length = cont_length + (font8regularHeight * height)

            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                e.Graphics.DrawString(lb_W_3.Text, font8regular, Brushes.Black, col2_start, cont_length)
                i02 = e.Graphics.MeasureString(internal_data.Doors_cons_stby.ToString("F2"), font8regular).Width
                e.Graphics.DrawString(internal_data.Doors_cons_stby.ToString("F2"), font8regular, Brushes.Black, col2_start - i02, cont_length)

                If rb_calculated.Checked Then
                    e.Graphics.DrawString(lb_W_3.Text, font8regular, Brushes.Black, col3_start, cont_length)
                    i02 = e.Graphics.MeasureString(internal_data.Doors_cons.ToString("F2"), font8regular).Width
                    e.Graphics.DrawString(internal_data.Doors_cons.ToString("F2"), font8regular, Brushes.Black, col3_start - i02, cont_length)

                End If

                e.Graphics.DrawString(lb_door_drives.Text & ":", font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_start - i02 - col1_start, 5000))
                e.Graphics.MeasureString(lb_door_drives.Text & ":", font8regular, New SizeF(col2_start - i02 - col1_start, 500), New StringFormat, length, height)
            End If

            cont_length = cont_length + (font8regularHeight * height)

            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                e.Graphics.DrawString(lb_W_4.Text, font8regular, Brushes.Black, col2_start, cont_length)
                i02 = e.Graphics.MeasureString(internal_data.Brake_cons_stby.ToString("F2"), font8regular).Width
                e.Graphics.DrawString(internal_data.Brake_cons_stby.ToString("F2"), font8regular, Brushes.Black, col2_start - i02, cont_length)

                If rb_calculated.Checked Then
                    e.Graphics.DrawString(lb_W_4.Text, font8regular, Brushes.Black, col3_start, cont_length)
                    i02 = e.Graphics.MeasureString(internal_data.Brake_cons.ToString("F2"), font8regular).Width
                    e.Graphics.DrawString(internal_data.Brake_cons.ToString("F2"), font8regular, Brushes.Black, col3_start - i02, cont_length)

                End If

                e.Graphics.DrawString(lb_brake.Text & ":", font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_start - i02 - col1_start, 5000))
                e.Graphics.MeasureString(lb_brake.Text & ":", font8regular, New SizeF(col2_start - i02 - col1_start, 500), New StringFormat, length, height)
            End If

            cont_length = cont_length + (font8regularHeight * height)

            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                e.Graphics.DrawString(lb_W_5.Text, font8regular, Brushes.Black, col2_start, cont_length)
                i02 = e.Graphics.MeasureString(internal_data.Active_cons_stby.ToString("F2"), font8regular).Width
                e.Graphics.DrawString(internal_data.Active_cons_stby.ToString("F2"), font8regular, Brushes.Black, col2_start - i02, cont_length)
                If rb_calculated.Checked Then
                    e.Graphics.DrawString(lb_W_5.Text, font8regular, Brushes.Black, col3_start, cont_length)
                    i02 = e.Graphics.MeasureString(internal_data.Active_cons.ToString("F2"), font8regular).Width
                    e.Graphics.DrawString(internal_data.Active_cons.ToString("F2"), font8regular, Brushes.Black, col3_start - i02, cont_length)

                End If

                e.Graphics.DrawString(lb_Active_ext.Text & ":", font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_start - i02 - col1_start, 5000))
                e.Graphics.MeasureString(lb_Active_ext.Text & ":", font8regular, New SizeF(col2_start - i02 - col1_start, 500), New StringFormat, length, height)
            End If

            ' A blank line is added after the last external row.
            cont_length = cont_length + (font8regularHeight * height)
            cont_length = cont_length + font8regularHeight
            ' Dividing by the same coefficient returns col3_start, apart from Integer rounding, to
            ' the value used by the three-group rows that follow.
            col3_start = col3_start / Coef_no_comp

            ' The heading joins group_Energy's caption to the caption of whichever method radio
            ' button is checked.
            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                If rb_Measured.Checked Then
                    e.Graphics.DrawString(group_Energy.Text & ":" & rb_Measured.Text, font8underline, Brushes.Black, col1_start, cont_length)
                Else
                    e.Graphics.DrawString(group_Energy.Text & ":" & rb_calculated.Text, font8underline, Brushes.Black, col1_start, cont_length)
                End If

            End If

            ' The heading always takes one line, whether or not it was drawn.
            cont_length = cont_length + font8regularHeight

            ' The layout depends on the method. With rb_Measured checked, rb_no_load chooses
            ' between one no-load row and the spectrum layout, which adds three load rows. With
            ' rb_Measured unchecked, the drive and motor parameters are printed instead.
            If rb_Measured.Checked Then

                If rb_no_load.Checked Then

                    If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                        ' The chosen sub-option's caption goes on its own line, followed by the
                        ' data rows.
                        e.Graphics.DrawString(rb_no_load.Text, font8regular, Brushes.Black, col1_start, cont_length)
                    End If

                    ' This branch does not advance past the energy row it prints. The two-line gap
                    ' added after the whole section is what separates that row from the rule.
                    cont_length = cont_length + font8regularHeight

                    If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                        ' The no-load trip energy fills the first group and the measuring distance
                        ' the second; the same pair opens the spectrum layout.
                        e.Graphics.DrawString(lb_kWh_1.Text, font8regular, Brushes.Black, col2_start, cont_length)
                        i02 = e.Graphics.MeasureString(internal_data.No_load_energy.ToString("F2"), font8regular).Width
                        e.Graphics.DrawString(internal_data.No_load_energy.ToString("F2"), font8regular, Brushes.Black, col2_start - i02, cont_length)
                        e.Graphics.DrawString(lb_nl_trip_energy.Text & ":", font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_start - i02 - col1_start, 5000))
                        e.Graphics.MeasureString(lb_nl_trip_energy.Text & ":", font8regular, New SizeF(col2_start - i02 - col1_start, 500), New StringFormat, length, height)

                        e.Graphics.DrawString(lb_m10.Text, font8regular, Brushes.Black, col1_end, cont_length)
                        i02 = e.Graphics.MeasureString(internal_data.meas_distance.ToString("F2"), font8regular).Width
                        e.Graphics.DrawString(internal_data.meas_distance.ToString("F2"), font8regular, Brushes.Black, col1_end - i02, cont_length)
                        e.Graphics.DrawString(lb_meas_distance.Text & ":", font8regular, Brushes.Black, New Rectangle(col3_start, cont_length, col1_end - i02 - col3_start, 5000))
                        e.Graphics.MeasureString(lb_meas_distance.Text & ":", font8regular, New SizeF(col1_end - i02 - col3_start, 500), New StringFormat, length, cont_height)

                    End If

                Else

                    If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                        e.Graphics.DrawString(rb_spectrum.Text, font8regular, Brushes.Black, col1_start, cont_length)
                    End If

                    ' The spectrum branch starts exactly like the no-load branch before adding the
                    ' load rows.
                    cont_length = cont_length + font8regularHeight

                    If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                        e.Graphics.DrawString(lb_kWh_1.Text, font8regular, Brushes.Black, col2_start, cont_length)
                        i02 = e.Graphics.MeasureString(internal_data.No_load_energy.ToString("F2"), font8regular).Width
                        e.Graphics.DrawString(internal_data.No_load_energy.ToString("F2"), font8regular, Brushes.Black, col2_start - i02, cont_length)
                        e.Graphics.DrawString(lb_nl_trip_energy.Text & ":", font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_start - i02 - col1_start, 5000))
                        e.Graphics.MeasureString(lb_nl_trip_energy.Text & ":", font8regular, New SizeF(col2_start - i02 - col1_start, 500), New StringFormat, length, height)

                        e.Graphics.DrawString(lb_m10.Text, font8regular, Brushes.Black, col1_end, cont_length)
                        i02 = e.Graphics.MeasureString(internal_data.meas_distance.ToString("F2"), font8regular).Width
                        e.Graphics.DrawString(internal_data.meas_distance.ToString("F2"), font8regular, Brushes.Black, col1_end - i02, cont_length)
                        e.Graphics.DrawString(lb_meas_distance.Text & ":", font8regular, Brushes.Black, New Rectangle(col3_start, cont_length, col1_end - i02 - col3_start, 5000))
                        e.Graphics.MeasureString(lb_meas_distance.Text & ":", font8regular, New SizeF(col1_end - i02 - col3_start, 500), New StringFormat, length, cont_height)
                    End If

                    ' Only the left and middle cells exist in this row, so right_height is left
                    ' out of the maximum.
                    cont_length = cont_length + (font8regularHeight * Math.Max(height, cont_height))

                    ' The 25, 50 and 75 load rows each print a single first-group value and
                    ' advance by their label's line count.
                    If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                        e.Graphics.DrawString(lb_kWh_2.Text, font8regular, Brushes.Black, col2_start, cont_length)
                        i02 = e.Graphics.MeasureString(internal_data.load_25_energy.ToString("F2"), font8regular).Width
                        e.Graphics.DrawString(internal_data.load_25_energy.ToString("F2"), font8regular, Brushes.Black, col2_start - i02, cont_length)
                        e.Graphics.DrawString(lb_25_trip_energy.Text & ":", font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_start - i02 - col1_start, 5000))
                        e.Graphics.MeasureString(lb_25_trip_energy.Text & ":", font8regular, New SizeF(col2_start - i02 - col1_start, 500), New StringFormat, length, height)
                    End If

                    cont_length = cont_length + (font8regularHeight * height)

                    If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                        e.Graphics.DrawString(lb_kWh_3.Text, font8regular, Brushes.Black, col2_start, cont_length)
                        i02 = e.Graphics.MeasureString(internal_data.load_50_energy.ToString("F2"), font8regular).Width
                        e.Graphics.DrawString(internal_data.load_50_energy.ToString("F2"), font8regular, Brushes.Black, col2_start - i02, cont_length)
                        e.Graphics.DrawString(lb_50_energy.Text & ":", font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_start - i02 - col1_start, 5000))
                        e.Graphics.MeasureString(lb_50_energy.Text & ":", font8regular, New SizeF(col2_start - i02 - col1_start, 500), New StringFormat, length, height)
                    End If

                    cont_length = cont_length + (font8regularHeight * height)

                    If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                        e.Graphics.DrawString(lb_kWh_4.Text, font8regular, Brushes.Black, col2_start, cont_length)
                        i02 = e.Graphics.MeasureString(internal_data.load_75_energy.ToString("F2"), font8regular).Width
                        e.Graphics.DrawString(internal_data.load_75_energy.ToString("F2"), font8regular, Brushes.Black, col2_start - i02, cont_length)
                        e.Graphics.DrawString(lb_75_energy.Text & ":", font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_start - i02 - col1_start, 5000))
                        e.Graphics.MeasureString(lb_75_energy.Text & ":", font8regular, New SizeF(col2_start - i02 - col1_start, 500), New StringFormat, length, height)
                    End If
                End If
            Else
                ' In the calculated layout, the first row holds acceleration, car weight and
                ' sheave inertia across all three groups.
                If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                    e.Graphics.DrawString(lb_acc.Text, font8regular, Brushes.Black, col2_start, cont_length)
                    i02 = e.Graphics.MeasureString(internal_data.Lift_acc.ToString("F2"), font8regular).Width
                    e.Graphics.DrawString(internal_data.Lift_acc.ToString("F2"), font8regular, Brushes.Black, col2_start - i02, cont_length)
                    e.Graphics.DrawString(lb_Lift_acc.Text & ":", font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_start - i02 - col1_start, 5000))
                    e.Graphics.MeasureString(lb_Lift_acc.Text & ":", font8regular, New SizeF(col2_start - i02 - col1_start, 500), New StringFormat, length, height)

                    e.Graphics.DrawString(lb_kg_2.Text, font8regular, Brushes.Black, col1_end, cont_length)
                    i02 = e.Graphics.MeasureString(internal_data.Car_weight.ToString("F2"), font8regular).Width
                    e.Graphics.DrawString(internal_data.Car_weight.ToString("F2"), font8regular, Brushes.Black, col1_end - i02, cont_length)
                    e.Graphics.DrawString(lb_Car_weight.Text & ":", font8regular, Brushes.Black, New Rectangle(col3_start, cont_length, col1_end - i02 - col3_start, 5000))
                    e.Graphics.MeasureString(lb_Car_weight.Text & ":", font8regular, New SizeF(col1_end - i02 - col3_start, 500), New StringFormat, length, cont_height)

                    e.Graphics.DrawString(lb_kgm23.Text, font8regular, Brushes.Black, col3_end, cont_length)
                    i02 = e.Graphics.MeasureString(internal_data.Sheave_inertia.ToString("F2"), font8regular).Width
                    e.Graphics.DrawString(internal_data.Sheave_inertia.ToString("F2"), font8regular, Brushes.Black, col3_end - i02, cont_length)
                    e.Graphics.DrawString(lb_sheave_inertia.Text & ":", font8regular, Brushes.Black, New Rectangle(col2_end, cont_length, col3_end - i02 - col2_end, 5000))
                    e.Graphics.MeasureString(lb_sheave_inertia.Text & ":", font8regular, New SizeF(col3_end - i02 - col2_end, 500), New StringFormat, length, right_height)
                End If

                ' The next rows follow the same three-group advance: shaft efficiency, rope count
                ' and sheave diameter, then roping and rope compensation.
                cont_length = cont_length + (font8regularHeight * Math.Max(Math.Max(height, cont_height), right_height))

                If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                    ' Shaft efficiency has no unit label, so only the value and its label are
                    ' drawn in the first group.
                    i02 = e.Graphics.MeasureString(internal_data.Shaft_eff.ToString("F2"), font8regular).Width
                    e.Graphics.DrawString(internal_data.Shaft_eff.ToString("F2"), font8regular, Brushes.Black, col2_start - i02, cont_length)
                    e.Graphics.DrawString(lb_Shaft_eff.Text & ":", font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_start - i02 - col1_start, 5000))
                    e.Graphics.MeasureString(lb_Shaft_eff.Text & ":", font8regular, New SizeF(col2_start - i02 - col1_start, 500), New StringFormat, length, height)

                    ' The rope count is formatted with F0, without decimals. Roping, rope
                    ' compensation and both gear ratios further down are also printed with F0.
                    i02 = e.Graphics.MeasureString(internal_data.Ropes_number.ToString("F0"), font8regular).Width
                    e.Graphics.DrawString(internal_data.Ropes_number.ToString("F0"), font8regular, Brushes.Black, col1_end - i02, cont_length)
                    e.Graphics.DrawString(lb_Numer_ropes.Text & ":", font8regular, Brushes.Black, New Rectangle(col3_start, cont_length, col1_end - i02 - col3_start, 5000))
                    e.Graphics.MeasureString(lb_Numer_ropes.Text & ":", font8regular, New SizeF(col1_end - i02 - col3_start, 500), New StringFormat, length, cont_height)

                    e.Graphics.DrawString(lb_mm.Text, font8regular, Brushes.Black, col3_end, cont_length)
                    i02 = e.Graphics.MeasureString(internal_data.Sheave_diam.ToString("F2"), font8regular).Width
                    e.Graphics.DrawString(internal_data.Sheave_diam.ToString("F2"), font8regular, Brushes.Black, col3_end - i02, cont_length)
                    e.Graphics.DrawString(lb_sheave_diam.Text & ":", font8regular, Brushes.Black, New Rectangle(col2_end, cont_length, col3_end - i02 - col2_end, 5000))
                    e.Graphics.MeasureString(lb_sheave_diam.Text & ":", font8regular, New SizeF(col3_end - i02 - col2_end, 500), New StringFormat, length, right_height)
                End If

                cont_length = cont_length + (font8regularHeight * Math.Max(Math.Max(height, cont_height), right_height))

                If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                    i02 = e.Graphics.MeasureString(internal_data.roping.ToString("F0"), font8regular).Width
                    e.Graphics.DrawString(internal_data.roping.ToString("F0"), font8regular, Brushes.Black, col2_start - i02, cont_length)
                    e.Graphics.DrawString(lb_roping.Text & ":", font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_start - i02 - col1_start, 5000))
                    e.Graphics.MeasureString(lb_roping.Text & ":", font8regular, New SizeF(col2_start - i02 - col1_start, 500), New StringFormat, length, height)

                    e.Graphics.DrawString(lb_perc_2.Text, font8regular, Brushes.Black, col1_end, cont_length)
                    i02 = e.Graphics.MeasureString(internal_data.Ropes_comp.ToString("F0"), font8regular).Width
                    e.Graphics.DrawString(internal_data.Ropes_comp.ToString("F0"), font8regular, Brushes.Black, col1_end - i02, cont_length)
                    e.Graphics.DrawString(lb_ropes_comp.Text & ":", font8regular, Brushes.Black, New Rectangle(col3_start, cont_length, col1_end - i02 - col3_start, 5000))
                    e.Graphics.MeasureString(lb_ropes_comp.Text & ":", font8regular, New SizeF(col1_end - i02 - col3_start, 500), New StringFormat, length, cont_height)
                End If

                ' This row has no third group, so only height and cont_height count towards the
                ' advance.
                cont_length = cont_length + (font8regularHeight * Math.Max(height, cont_height))

                If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                    ' Only the middle group is filled here, so the first group stays empty and the
                    ' advance below uses cont_height alone.
                    e.Graphics.DrawString(lb_mm2.Text, font8regular, Brushes.Black, col1_end, cont_length)
                    i02 = e.Graphics.MeasureString(internal_data.Ropes_Diam.ToString("F2"), font8regular).Width
                    e.Graphics.DrawString(internal_data.Ropes_Diam.ToString("F2"), font8regular, Brushes.Black, col1_end - i02, cont_length)
                    ' The label is the form's rope-diameter caption when ext_ropes.name is blank
                    ' or exactly "Standard". Any other name is printed in its place, followed by a
                    ' colon.
                    If internal_data.ext_ropes.name = "" Or internal_data.ext_ropes.name = "Standard" Then
                        e.Graphics.DrawString(lb_diam_ropes.Text & ":", font8regular, Brushes.Black, New Rectangle(col3_start, cont_length, col1_end - i02 - col3_start, 5000))
                        e.Graphics.MeasureString(lb_diam_ropes.Text & ":", font8regular, New SizeF(col1_end - i02 - col3_start, 500), New StringFormat, length, cont_height)
                    Else
                        e.Graphics.DrawString(internal_data.ext_ropes.name & ":", font8regular, Brushes.Black, New Rectangle(col3_start, cont_length, col1_end - i02 - col3_start, 5000))
                        e.Graphics.MeasureString(internal_data.ext_ropes.name & ":", font8regular, New SizeF(col1_end - i02 - col3_start, 500), New StringFormat, length, cont_height)
                    End If
                End If

                cont_length = cont_length + (font8regularHeight * cont_height)


                If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then

                    ' Motor heading: when both brand and model are blank, only the motor-type
                    ' caption is printed (Op_PMSM's if checked, otherwise Op_IM's). Otherwise the
                    ' line reads brand, model and type, separated by commas. It is drawn at a
                    ' point, so it does not wrap.
                    If internal_data.ext_motor.Motor_Brand = "" And internal_data.ext_motor.Motor_model = "" Then
                        If Op_PMSM.Checked = True Then
                            e.Graphics.DrawString(Op_PMSM.Text + ":", font8regular, Brushes.Black, col1_start, cont_length)
                        Else
                            e.Graphics.DrawString(Op_IM.Text + ":", font8regular, Brushes.Black, col1_start, cont_length)
                        End If
                    Else
                        If Op_PMSM.Checked = True Then
                            e.Graphics.DrawString(internal_data.ext_motor.Motor_Brand & ", " & internal_data.ext_motor.Motor_model & ", " & Op_PMSM.Text + ":", font8regular, Brushes.Black, col1_start, cont_length)
                        Else
                            e.Graphics.DrawString(internal_data.ext_motor.Motor_Brand & ", " & internal_data.ext_motor.Motor_model & ", " & Op_IM.Text + ":", font8regular, Brushes.Black, col1_start, cont_length)
                        End If

                    End If

                End If

                ' The motor heading always takes exactly one line.
                cont_length = cont_length + font8regularHeight


                If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                    e.Graphics.DrawString(lb_kW.Text, font8regular, Brushes.Black, col2_start, cont_length)
                    i02 = e.Graphics.MeasureString(internal_data.Motor_capacity.ToString("F2"), font8regular).Width
                    e.Graphics.DrawString(internal_data.Motor_capacity.ToString("F2"), font8regular, Brushes.Black, col2_start - i02, cont_length)
                    e.Graphics.DrawString(lb_Motor_Cap.Text & ":", font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_start - i02 - col1_start, 5000))
                    e.Graphics.MeasureString(lb_Motor_Cap.Text & ":", font8regular, New SizeF(col2_start - i02 - col1_start, 500), New StringFormat, length, height)


                    ' Gear values appear in the middle group only when check_gearless is
                    ' unchecked. When it is checked, this row shows the check box caption instead,
                    ' and the next three rows leave the middle group empty; cont_height then keeps
                    ' its last measured value for each row advance.
                    If check_gearless.Checked = False Then
                        e.Graphics.DrawString(lb_kgm22.Text, font8regular, Brushes.Black, col1_end, cont_length)
                        i02 = e.Graphics.MeasureString(internal_data.Gear_inertia.ToString("F2"), font8regular).Width
                        e.Graphics.DrawString(internal_data.Gear_inertia.ToString("F2"), font8regular, Brushes.Black, col1_end - i02, cont_length)
                        e.Graphics.DrawString(lb_Gear_Inertia.Text & ":", font8regular, Brushes.Black, New Rectangle(col3_start, cont_length, col1_end - i02 - col3_start, 5000))
                        e.Graphics.MeasureString(lb_Gear_Inertia.Text & ":", font8regular, New SizeF(col1_end - i02 - col3_start, 500), New StringFormat, length, cont_height)
                    Else
                        e.Graphics.DrawString(check_gearless.Text, font8regular, Brushes.Black, col3_start, cont_length)
                    End If

                End If

                ' Each motor row advances by the taller of its first and middle cells.
                cont_length = cont_length + (font8regularHeight * Math.Max(height, cont_height))

                If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                    e.Graphics.DrawString(lb_V.Text, font8regular, Brushes.Black, col2_start, cont_length)
                    i02 = e.Graphics.MeasureString(internal_data.Motor_voltage.ToString("F2"), font8regular).Width
                    e.Graphics.DrawString(internal_data.Motor_voltage.ToString("F2"), font8regular, Brushes.Black, col2_start - i02, cont_length)
                    e.Graphics.DrawString(lb_Motor_Voltage.Text & ":", font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_start - i02 - col1_start, 5000))
                    e.Graphics.MeasureString(lb_Motor_Voltage.Text & ":", font8regular, New SizeF(col2_start - i02 - col1_start, 500), New StringFormat, length, height)

                    If check_gearless.Checked = False Then
                        i02 = e.Graphics.MeasureString(internal_data.Gear_eff.ToString("F2"), font8regular).Width
                        e.Graphics.DrawString(internal_data.Gear_eff.ToString("F2"), font8regular, Brushes.Black, col1_end - i02, cont_length)
                        e.Graphics.DrawString(lb_gear_eff.Text & ":", font8regular, Brushes.Black, New Rectangle(col3_start, cont_length, col1_end - i02 - col3_start, 5000))
                        e.Graphics.MeasureString(lb_gear_eff.Text & ":", font8regular, New SizeF(col1_end - i02 - col3_start, 500), New StringFormat, length, cont_height)
                    End If

                End If

                cont_length = cont_length + (font8regularHeight * Math.Max(height, cont_height))

                If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                    e.Graphics.DrawString(lb_A.Text, font8regular, Brushes.Black, col2_start, cont_length)
                    i02 = e.Graphics.MeasureString(internal_data.Motor_current.ToString("F2"), font8regular).Width
                    e.Graphics.DrawString(internal_data.Motor_current.ToString("F2"), font8regular, Brushes.Black, col2_start - i02, cont_length)
                    e.Graphics.DrawString(lb_Motor_current.Text & ":", font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_start - i02 - col1_start, 5000))
                    e.Graphics.MeasureString(lb_Motor_current.Text & ":", font8regular, New SizeF(col2_start - i02 - col1_start, 500), New StringFormat, length, height)

                    If check_gearless.Checked = False Then
                        i02 = e.Graphics.MeasureString(internal_data.Gear_motor.ToString("F0"), font8regular).Width
                        e.Graphics.DrawString(internal_data.Gear_motor.ToString("F0"), font8regular, Brushes.Black, col1_end - i02, cont_length)
                        e.Graphics.DrawString(lb_Gear_motor.Text & ":", font8regular, Brushes.Black, New Rectangle(col3_start, cont_length, col1_end - i02 - col3_start, 5000))
                        e.Graphics.MeasureString(lb_Gear_motor.Text & ":", font8regular, New SizeF(col1_end - i02 - col3_start, 500), New StringFormat, length, cont_height)
                    End If
                End If

                cont_length = cont_length + (font8regularHeight * Math.Max(height, cont_height))

                If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                    ' The motor's cos phi is printed with no unit label, like shaft efficiency.
                    i02 = e.Graphics.MeasureString(internal_data.Motor_cos_phi.ToString("F2"), font8regular).Width
                    e.Graphics.DrawString(internal_data.Motor_cos_phi.ToString("F2"), font8regular, Brushes.Black, col2_start - i02, cont_length)
                    e.Graphics.DrawString(lb_Motor_Cos_phi.Text & ":", font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_start - i02 - col1_start, 5000))
                    e.Graphics.MeasureString(lb_Motor_Cos_phi.Text & ":", font8regular, New SizeF(col2_start - i02 - col1_start, 500), New StringFormat, length, height)

                    If check_gearless.Checked = False Then
                        i02 = e.Graphics.MeasureString(internal_data.Gear_car.ToString("F0"), font8regular).Width
                        e.Graphics.DrawString(internal_data.Gear_car.ToString("F0"), font8regular, Brushes.Black, col1_end - i02, cont_length)
                        e.Graphics.DrawString(lb_gear_car.Text & ":", font8regular, Brushes.Black, New Rectangle(col3_start, cont_length, col1_end - i02 - col3_start, 5000))
                        e.Graphics.MeasureString(lb_gear_car.Text & ":", font8regular, New SizeF(col1_end - i02 - col3_start, 500), New StringFormat, length, cont_height)
                    End If
                End If

                cont_length = cont_length + (font8regularHeight * Math.Max(height, cont_height))

                If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                    ' From here on only the first group is used: motor inertia, efficiency and
                    ' speed.
                    e.Graphics.DrawString(lb_kgm2.Text, font8regular, Brushes.Black, col2_start, cont_length)
                    i02 = e.Graphics.MeasureString(internal_data.Motor_inertia.ToString("F2"), font8regular).Width
                    e.Graphics.DrawString(internal_data.Motor_inertia.ToString("F2"), font8regular, Brushes.Black, col2_start - i02, cont_length)
                    e.Graphics.DrawString(lb_Motor_inertia.Text & ":", font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_start - i02 - col1_start, 5000))
                    e.Graphics.MeasureString(lb_Motor_inertia.Text & ":", font8regular, New SizeF(col2_start - i02 - col1_start, 500), New StringFormat, length, height)

                End If

                ' The advance still takes the larger of height and cont_height, so a cont_height
                ' left over from the gear rows can make this gap taller than the inertia label.
                cont_length = cont_length + (font8regularHeight * Math.Max(height, cont_height))

                If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                    i02 = e.Graphics.MeasureString(internal_data.Motor_eff.ToString("F2"), font8regular).Width
                    e.Graphics.DrawString(internal_data.Motor_eff.ToString("F2"), font8regular, Brushes.Black, col2_start - i02, cont_length)
                    e.Graphics.DrawString(lb_Motor_Eff.Text & ":", font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_start - i02 - col1_start, 5000))
                    e.Graphics.MeasureString(lb_Motor_Eff.Text & ":", font8regular, New SizeF(col2_start - i02 - col1_start, 500), New StringFormat, length, height)

                End If

                ' The efficiency row advances by its own label's line count.
                cont_length = cont_length + (font8regularHeight * height)

                If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                    e.Graphics.DrawString(lb_rpm.Text, font8regular, Brushes.Black, col2_start, cont_length)
                    i02 = e.Graphics.MeasureString(internal_data.Motor_Speed.ToString("F2"), font8regular).Width
                    e.Graphics.DrawString(internal_data.Motor_Speed.ToString("F2"), font8regular, Brushes.Black, col2_start - i02, cont_length)
                    e.Graphics.DrawString(lb_Motor_speed.Text & ":", font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_start - i02 - col1_start, 5000))
                    e.Graphics.MeasureString(lb_Motor_speed.Text & ":", font8regular, New SizeF(col2_start - i02 - col1_start, 500), New StringFormat, length, height)

                End If
            End If

            ' After the section come two blank lines, a thin rule across the margins, and one more
            ' line before the title band.
            cont_length = cont_length + (font8regularHeight * 2)
            e.Graphics.DrawLine(Pens.Black, left_pos, cont_length, e.MarginBounds.Right, cont_length)
            cont_length = cont_length + font8regularHeight

            ' The column variables are reused for the lower panels. col1_start indents text 5
            ' units inside the frames, col3_start is the quarter point, col2_end is the midpoint
            ' and the left panel's right edge, and col3_end starts the right side 5 units past it.
            ' With left 100 and right 750 these are 105, 262, 425 and 430.
            col1_start = col1_start + 5
            col3_start = left_pos + (e.MarginBounds.Right - left_pos) / 4
            col2_end = left_pos + (e.MarginBounds.Right - left_pos) / 2
            col3_end = col2_end + 5

            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                ' The title band spans the margins and is 1.1 title lines high. Message_14 is
                ' centred by placing it at left + (width - text width) / 2: (650 - 300) / 2 + 100
                ' = 275 for a 300-wide title. col1_end is reused only to hold that x.
                e.Graphics.DrawRectangle(line5, New Rectangle(left_pos, cont_length, e.MarginBounds.Right - left_pos, fontTitleHeight * 1.1))
                i02 = e.Graphics.MeasureString(Message_14, fontTitle).Width
                col1_end = left_pos + (e.MarginBounds.Right - left_pos - i02) / 2
                e.Graphics.DrawString(Message_14, fontTitle, Brushes.Black, col1_end, cont_length)
            End If

            ' logo_bottom_line is the band's bottom edge and the top edge of every frame drawn
            ' below, including the final outer frame. It is computed even if the guard skipped the
            ' band.
            Dim logo_bottom_line As Integer = cont_length + fontTitleHeight * 1.1
            cont_length = cont_length + (fontTitleHeight * 1.5)


            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                ' The caption over the images goes on the right side, starting at col3_end.
                e.Graphics.DrawString(lb_eff_class.Text, font8bold, Brushes.Black, col3_end, cont_length)
            End If

            ' The images are drawn without the guard. p_fixed is scaled to 223 x 209 and placed 20
            ' below the cursor. p_draw sits to its right at its on-screen size, offset by
            ' p_fixed's control Width rather than the 223 drawn width.
            e.Graphics.DrawImage(p_fixed.Image, col3_end, cont_length + 20, 223, 209)
            e.Graphics.DrawImage(p_draw.Image, col3_end + p_fixed.Width, cont_length, p_draw.Width, p_draw.Height)

            ' cont_vol_line is the right side's own cursor, starting one line below p_draw's
            ' bottom. The left panel continues with cont_length from the same starting y.
            Dim cont_vol_line As Integer = cont_length + p_draw.Height + font8regularHeight

            'printing part 4
            'bottom left part
            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                ' Left panel field pattern: a bold caption followed by three spaces, then the
                ' value wrapped in the remaining width up to col2_end and indented by the
                ' caption's measured width.
                i02 = e.Graphics.MeasureString(lb_manufacturer.Text & ":   ", font8bold).Width
                e.Graphics.DrawString(lb_manufacturer.Text & ":   ", font8bold, Brushes.Black, col1_start, cont_length)
                e.Graphics.DrawString(t_manufacturer.Text, font8regular, Brushes.Black, New Rectangle(col1_start + i02, cont_length, col2_end - col1_start - i02, 5000))
                e.Graphics.MeasureString(t_manufacturer.Text, font8regular, New SizeF(col2_end - col1_start - i02, 500), New StringFormat, length, height)
            End If


            ' Each field reserves at least three lines, more if its value wraps further. A 4-line
            ' value moves the cursor 4h; a 1-line value still moves it 3h.
            cont_length = cont_length + (font8regularHeight * Math.Max(height, 3))

            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                i02 = e.Graphics.MeasureString(lb_address.Text & ":   ", font8bold).Width
                e.Graphics.DrawString(lb_address.Text & ":   ", font8bold, Brushes.Black, col1_start, cont_length)
                e.Graphics.DrawString(t_address.Text, font8regular, Brushes.Black, New Rectangle(col1_start + i02, cont_length, col2_end - col1_start - i02, 5000))
                e.Graphics.MeasureString(t_address.Text, font8regular, New SizeF(col2_end - col1_start - i02, 500), New StringFormat, length, height)

            End If

            ' Only the address's own line count (minimum 1) separates it from the city, so the two
            ' read as one block.
            cont_length = cont_length + (font8regularHeight * Math.Max(height, 1))
            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                ' The city has no caption and reuses i02 from the address caption, so it lines up
                ' under the address text.
                e.Graphics.DrawString(t_city.Text, font8regular, Brushes.Black, New Rectangle(col1_start + i02, cont_length, col2_end - col1_start - i02, 5000))
                e.Graphics.MeasureString(t_city.Text, font8regular, New SizeF(col2_end - col1_start - i02, 500), New StringFormat, length, height)
            End If


            ' After the city, the three-line minimum spacing resumes for the model and type
            ' fields.
            cont_length = cont_length + (font8regularHeight * Math.Max(height, 3))

            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                i02 = e.Graphics.MeasureString(lb_model.Text & ":   ", font8bold).Width
                e.Graphics.DrawString(lb_model.Text & ":   ", font8bold, Brushes.Black, col1_start, cont_length)
                e.Graphics.DrawString(t_model.Text, font8regular, Brushes.Black, New Rectangle(col1_start + i02, cont_length, col2_end - col1_start - i02, 5000))
                e.Graphics.MeasureString(t_model.Text, font8regular, New SizeF(col2_end - col1_start - i02, 500), New StringFormat, length, height)

            End If

            cont_length = cont_length + (font8regularHeight * Math.Max(height, 3))

            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                i02 = e.Graphics.MeasureString(lb_type.Text & ":   ", font8bold).Width
                e.Graphics.DrawString(lb_type.Text & ":   ", font8bold, Brushes.Black, col1_start, cont_length)
                e.Graphics.DrawString(t_type.Text, font8regular, Brushes.Black, New Rectangle(col1_start + i02, cont_length, col2_end - col1_start - i02, 5000))
                e.Graphics.MeasureString(t_type.Text, font8regular, New SizeF(col2_end - col1_start - i02, 500), New StringFormat, length, height)

            End If
            ' The closing gap is 1.1 lines so the frame bottom clears the last text.
            ' bottom_line_left records that bottom edge, which becomes the top of the next framed
            ' block.
            cont_length = cont_length + (font8regularHeight * Math.Max(height, 1) * 1.1)
            Dim bottom_line_left As Integer = cont_length

            ' This frame runs from the title band down to the cursor across the left half.
            e.Graphics.DrawRectangle(line5, New Rectangle(left_pos, logo_bottom_line, col2_end - left_pos, cont_length - logo_bottom_line))

            ' Half a line of padding separates the frame line from the next group's text.
            cont_length = cont_length + (font8regularHeight * 0.5)
            ' bottom right table: 

            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                ' In this group, bold captions are drawn at a point at the indent and do not wrap.
                ' The value and its unit wrap between the quarter point and the midpoint, and each
                ' field again reserves at least three lines.
                e.Graphics.DrawString(lb_car_cap.Text & ":", font8bold, Brushes.Black, col1_start, cont_length)
                e.Graphics.DrawString(t_Car_Cap.Text & " " & lb_kg.Text, font8regular, Brushes.Black, New Rectangle(col3_start, cont_length, col2_end - col3_start, 5000))
                e.Graphics.MeasureString(t_Car_Cap.Text & " " & lb_kg.Text, font8regular, New SizeF(col2_end - col3_start, 500), New StringFormat, length, height)

            End If


            cont_length = cont_length + (font8regularHeight * Math.Max(height, 3))

            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                e.Graphics.DrawString(lb_lift_sp.Text & ":", font8bold, Brushes.Black, col1_start, cont_length)
                e.Graphics.DrawString(t_Lift_Speed.Text & " " & lb_m_per_s.Text, font8regular, Brushes.Black, New Rectangle(col3_start, cont_length, col2_end - col3_start, 5000))
                e.Graphics.MeasureString(t_Lift_Speed.Text & " " & lb_m_per_s.Text, font8regular, New SizeF(col2_end - col3_start, 500), New StringFormat, length, height)

            End If


            cont_length = cont_length + (font8regularHeight * Math.Max(height, 3))

            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                e.Graphics.DrawString(lb_working_days.Text & ":", font8bold, Brushes.Black, col1_start, cont_length)
                e.Graphics.DrawString(t_working_days.Text & " " & lb_days.Text, font8regular, Brushes.Black, New Rectangle(col3_start, cont_length, col2_end - col3_start, 5000))
                e.Graphics.MeasureString(t_working_days.Text & " " & lb_days.Text, font8regular, New SizeF(col2_end - col3_start, 500), New StringFormat, length, height)

            End If

            ' The frame redrawn from logo_bottom_line now reaches further down. The earlier
            ' frame's bottom edge remains as a divider between the two groups, and
            ' bottom_line_left moves to the new bottom.
            cont_length = cont_length + (font8regularHeight * 1.1 * Math.Max(height, 1))
            e.Graphics.DrawRectangle(line5, New Rectangle(left_pos, logo_bottom_line, col2_end - left_pos, cont_length - logo_bottom_line))
            bottom_line_left = cont_length

            cont_length = cont_length + (font8regularHeight * 0.5)

            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                ' Two cells sit side by side, split at the quarter point. Each row holds a bold
                ' caption, then a value with its unit, then the class in parentheses after
                ' Message_15, and advances by the taller of the two cells.
                e.Graphics.DrawString(lb_stby_demand.Text & ":", font8bold, Brushes.Black, New Rectangle(col1_start, cont_length, col3_start - col1_start, 5000))
                e.Graphics.MeasureString(lb_stby_demand.Text & ":", font8bold, New SizeF(col3_start - col1_start, 500), New StringFormat, length, height)

                e.Graphics.DrawString(lb_travel_demand.Text & ":", font8bold, Brushes.Black, New Rectangle(col3_start, cont_length, col2_end - col3_start, 5000))
                e.Graphics.MeasureString(lb_travel_demand.Text & ":", font8bold, New SizeF(col2_end - col3_start, 500), New StringFormat, length, cont_height)

            End If

            cont_length = cont_length + (font8regularHeight * Math.Max(height, cont_height))

            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then

                e.Graphics.DrawString(t_stby_demand.Text & " " & lb_W_50.Text, font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col3_start - col1_start, 5000))
                e.Graphics.MeasureString(t_stby_demand.Text & " " & lb_W_50.Text, font8regular, New SizeF(col3_start - col1_start, 500), New StringFormat, length, height)

                e.Graphics.DrawString(t_travel_demand.Text & " " & lb_spec.Text, font8regular, Brushes.Black, New Rectangle(col3_start, cont_length, col2_end - col3_start, 5000))
                e.Graphics.MeasureString(t_travel_demand.Text & " " & lb_spec.Text, font8regular, New SizeF(col2_end - col3_start, 500), New StringFormat, length, cont_height)

            End If

            cont_length = cont_length + (font8regularHeight * Math.Max(height, cont_height))

            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                e.Graphics.DrawString("(" & Message_15 & " " & t_stby_class.Text & ")", font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col3_start - col1_start, 5000))
                e.Graphics.MeasureString("(" & Message_15 & " " & t_stby_class.Text & ")", font8regular, New SizeF(col3_start - col1_start, 500), New StringFormat, length, height)

                e.Graphics.DrawString("(" & Message_15 & " " & t_travel_class.Text & ")", font8regular, Brushes.Black, New Rectangle(col3_start, cont_length, col2_end - col3_start, 5000))
                e.Graphics.MeasureString("(" & Message_15 & " " & t_travel_class.Text & ")", font8regular, New SizeF(col2_end - col3_start, 500), New StringFormat, length, cont_height)

            End If

            ' As with the frames above, the 1.1 factor leaves a small gap under the class line.
            cont_length = cont_length + (font8regularHeight * 1.1 * Math.Max(height, cont_height))
            ' One box is drawn per demand cell, from the previous divider down to the cursor.
            e.Graphics.DrawRectangle(line5, New Rectangle(left_pos, bottom_line_left, col3_start - left_pos, cont_length - bottom_line_left))
            e.Graphics.DrawRectangle(line5, New Rectangle(col3_start, bottom_line_left, col2_end - col3_start, cont_length - bottom_line_left))

            ' The closing text starts half a line below the demand boxes.
            cont_length = cont_length + (font8regularHeight * 0.5)

            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                ' Message_16 and Message_17 surround t_usage in bold across the full left panel
                ' width. Each closing line advances by its own line count, with at least one line.
                e.Graphics.DrawString(Message_16 & " " & t_usage.Text & " " & Message_17, font8bold, Brushes.Black, New Rectangle(col1_start, cont_length, col2_end - col1_start, 5000))
                e.Graphics.MeasureString(Message_16 & " " & t_usage.Text & " " & Message_17, font8bold, New SizeF(col2_end - col1_start, 500), New StringFormat, length, height)

            End If


            cont_length = cont_length + (font8regularHeight * Math.Max(height, 1))

            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                e.Graphics.DrawString(Message_18, font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_end - col1_start, 5000))
                e.Graphics.MeasureString(Message_18, font8regular, New SizeF(col2_end - col1_start, 500), New StringFormat, length, height)

            End If

            ' One extra blank line separates Message_18 from the date line.
            cont_length = cont_length + (font8regularHeight * Math.Max(height, 1))

            cont_length = cont_length + (font8regularHeight)

            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                ' The date line repeats t_date with its caption, wrapped within the left panel.
                e.Graphics.DrawString(lb_date.Text & ": " & t_date.Text, font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_end - col1_start, 5000))
                e.Graphics.MeasureString(lb_date.Text & ": " & t_date.Text, font8regular, New SizeF(col2_end - col1_start, 500), New StringFormat, length, height)

            End If
            cont_length = cont_length + (font8regularHeight * Math.Max(height, 1))

            If cont_length < e.PageBounds.Bottom And cont_length < logo.Top Then
                e.Graphics.DrawString(Message_19, font8regular, Brushes.Black, New Rectangle(col1_start, cont_length, col2_end - col1_start, 5000))
                e.Graphics.MeasureString(Message_19, font8regular, New SizeF(col2_end - col1_start, 500), New StringFormat, length, height)

            End If
            cont_length = cont_length + (font8regularHeight * Math.Max(height, 1))


            ' The final left frame starts at the last divider, so it encloses the two demand boxes
            ' and all the closing text.
            e.Graphics.DrawRectangle(line5, New Rectangle(left_pos, bottom_line_left, col2_end - left_pos, cont_length - bottom_line_left))

            ' On the right side under the images, after one extra line, come the message_20
            ' caption and then the yearly energy with lb_kWh in bold. Both wrap between col3_end
            ' and the right margin.
            cont_vol_line = cont_vol_line + font8regularHeight

            If cont_vol_line < e.PageBounds.Bottom And cont_vol_line < logo.Top Then
                e.Graphics.DrawString(message_20 & ":", font8regular, Brushes.Black, New Rectangle(col3_end, cont_vol_line, e.MarginBounds.Right - col3_end, 5000))
                e.Graphics.MeasureString(message_20 & ":", font8regular, New SizeF(e.MarginBounds.Right - col3_end, 500), New StringFormat, length, height)
            End If

            ' This advance uses the height just measured for message_20, with at least one line.
            cont_vol_line = cont_vol_line + (font8regularHeight * Math.Max(height, 1))

            If cont_vol_line < e.PageBounds.Bottom And cont_vol_line < logo.Top Then
                e.Graphics.DrawString(t_energy_year.Text & " " & lb_kWh.Text, font8bold, Brushes.Black, New Rectangle(col3_end, cont_vol_line, e.MarginBounds.Right - col3_end, 5000))
                e.Graphics.MeasureString(t_energy_year.Text & " " & lb_kWh.Text, font8bold, New SizeF(e.MarginBounds.Right - col3_end, 500), New StringFormat, length, height)
            End If

            ' The outer frame runs from the title band to whichever cursor is lower, so it
            ' encloses both the left panels and the right-hand text.
            e.Graphics.DrawRectangle(line5, New Rectangle(left_pos, logo_bottom_line, e.MarginBounds.Right - left_pos, Math.Max(cont_length, cont_vol_line) - logo_bottom_line))

        Catch ex As Exception

            ' Any failure ends the page: the message box shows the exception message after the
            ' fixed "Error 524" prefix. HasMorePages is never set, so no further page is requested
            ' either way.
            MessageBox.Show("Error 524: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally

        End Try


    End Sub
    
End Class
