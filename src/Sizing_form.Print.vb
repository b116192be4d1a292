' Prints the sizing report for this form in one PrintPage handler. It draws a header with an
' image, the current time and two message lines, and a footer with advice text. Below the header
' it draws boxed project, customer, date and comments fields, then the input values, the inverter
' results and, when shown, the additional results, all in columns. Values come from internal_data
' after store_data() runs, and captions and units come from the form's own controls. One downward
' cursor, row_top, places every row: after each row it moves by text_height times the wrapped line
' count of the tallest label, which MeasureString stores in lines_col1, lines_col2 and lines_col3.
Partial Public Class Sizing_form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the whole report on the one page that e describes, in e.Graphics page units. The
    ''' header and footer are placed from e.PageBounds and the body from e.MarginBounds. The body is
    ''' built from the top down, so any change to one row's height moves every row below it. Nothing
    ''' here sets e.HasMorePages, so it keeps its default of False and the report is always one page
    ''' long. Any row that does not fit is left off the page.
    ''' </summary>
    Private Sub PrintDoc_Page(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDoc.PrintPage
        ' Everything from store_data onward runs inside this Try. A failure at any step stops
        ' drawing at that point, and the page keeps only what was drawn before it.
        Try
            ' x_margin is the left edge of the body, taken from the margin bounds. y_margin is the
            ' top of the project box, forced to at least 100 further down.
            Dim x_margin, y_margin As Single
            ' text_length holds a measured string width. The three line-count variables further
            ' down (lines_col1, lines_col2, lines_col3) hold counts of wrapped lines,
            ' not distances, and are multiplied by text_height to become vertical space.
            Dim text_length, text_height As Integer
            ' MeasureString writes its characters-fitted count here on every measuring call. Only
            ' the line-count out parameter next to it feeds the layout.
            Dim chars_fitted As Integer
            ' header_font is used for the three header lines only. Every other line of text uses
            ' small_font, or its underlined twin for section headings.
            Dim header_font As Font
            Dim lines_col2 As Integer
            ' A 2-unit black pen for the header and footer rules and for the project, customer,
            ' date and comments boxes. The section dividers further down use the thin Pens.Black
            ' instead.
            Dim Thick_Pen As Pen
            Dim small_font As Font
            Dim small_font_underline As Font
            ' lines_col1 is first set by the project text, lines_col2 by the customer text and
            ' lines_col3 by the comments text. If the first input row is skipped, those values
            ' still feed the first advance.
            Dim lines_col1 As Integer
            Dim lines_col3 As Integer
            ' rect1 and rect2 hold the footer advice text. rect3, rect4 and rect5 frame the
            ' project, customer and date. rect6 frames the comments. rect1.Top also serves as the
            ' lower limit that every guarded body row is tested against.
            Dim rect1, rect2, rect3, rect4, rect5, rect6 As Rectangle
            Dim temp_text_length As Integer
            ' colN_left is where a label starts. colN_right is where a value ends, and any unit
            ' caption starts there. The three sections set these edges differently: three columns
            ' for inputs, a label column plus two value columns for results, and two columns for
            ' additional results.
            Dim row_top, col3_left, col3_right As Integer
            Dim col2_right, col2_left, col1_right, col1_left As Integer
            Dim available_lines As Single
            ' Set once in the results section so that the caption row and every value row agree on
            ' whether the alternative column is printed.
            Dim alt_visible As Boolean

            ' MarginBounds.Left is an Integer widened to Single here. The column edges computed
            ' from it are later rounded back to whole numbers.
            x_margin = e.MarginBounds.Left
            Thick_Pen = New Pen(Color.Black, 2.0)
            ' Called before anything is drawn or read. Whatever it changes is in place before the
            ' internal_data fields below are printed.
            store_data()
            ' Clamps the body's top so the boxes start below the header. For example, a
            ' MarginBounds.Top of 50 gives 100, while 120 stays 120. The header image is 100 units
            ' high and its rule sits at y 90, so a smaller top would draw the project box over
            ' them.
            If e.MarginBounds.Top < 100 Then
                y_margin = 100
            Else
                y_margin = e.MarginBounds.Top
            End If

            ' The family name is given as "arial" here and "Arial" below. Font family lookup
            ' ignores case, so both give the same face.
            header_font = New Font("arial", 10)
            small_font = New Font("Arial", 8)
            ' GetHeight returns a Single line spacing for this printer's Graphics, and assigning
            ' it to the Integer rounds it to a whole number (12.8 becomes 13, for example). Every
            ' body advance uses this rounded value, while the footer below calls GetHeight again
            ' and uses the unrounded value.
            text_height = small_font.GetHeight(e.Graphics)
            small_font_underline = New Font("Arial", 8, FontStyle.Underline)
            'print logo and company
            e.Graphics.DrawImage(Initial_Screen.PictureBox1.Image, 0, 0, 278, 100)
            ' Now is a Date passed where a string is expected, so it is converted implicitly in
            ' the current culture's date and time format. The three header lines sit at x
            ' PageBounds.Right - 325 and y 35, 50 and 65, 15 units apart, all above the rule at y
            ' 90.
            e.Graphics.DrawString(Now, header_font, Brushes.Black, e.PageBounds.Right - 325, 35)
            e.Graphics.DrawString(Message_3, header_font, Brushes.Black, e.PageBounds.Right - 325, 50)
            ' The product version is appended after a space, so the printed line shows which build
            ' produced the report.
            e.Graphics.DrawString(Message_4 & " " & Application.ProductVersion, header_font, Brushes.Black, e.PageBounds.Right - 325, 65)
            ' The header rule runs from x 10 to 10 units short of the right page edge. The image
            ' drawn at 0,0 is 100 high, so its bottom 10 units lie below this rule.
            e.Graphics.DrawLine(Thick_Pen, 10, 90, e.PageBounds.Right - 10, 90)
            ' Lower footer rule, 50 units above the page bottom. rect2 ends its two lines of text
            ' just above it.
            e.Graphics.DrawLine(Thick_Pen, 10, e.PageBounds.Bottom - 50, e.PageBounds.Right - 10, e.PageBounds.Bottom - 50)
            ' Upper footer rule, 40 + 7 lines above the page bottom. For a page bottom of 1100 and
            ' a line height of 13, it lands at 1100 - 40 - 91 = 969, three units above rect1's top
            ' at 972.
            e.Graphics.DrawLine(Thick_Pen, 10, e.PageBounds.Bottom - 40 - 7 * small_font.GetHeight(e.Graphics), e.PageBounds.Right - 10, e.PageBounds.Bottom - 40 - 7 * small_font.GetHeight(e.Graphics))
            ' Starts 6 lines above the lower rule. With a page bottom of 1100 and a line height of
            ' 13, the top is 1100 - 50 - 78 = 972, which gives the joined advice text four lines
            ' before rect2 starts at 1024. The width runs from x 25 to 25 units short of the right
            ' edge. The 500 height only leaves room to wrap.
            rect1 = New Rectangle(25, CInt(e.PageBounds.Bottom - 50 - 6 * small_font.GetHeight(e.Graphics)), e.PageBounds.Right - 50, 500)
            e.Graphics.DrawString(Advise1 & " " & Advise1p5, small_font, Brushes.Black, rect1)
            ' Starts 2 lines above the lower rule. With the same numbers, its top is 1024 and its
            ' two lines end at the rule at 1050.
            rect2 = New Rectangle(25, CInt(e.PageBounds.Bottom - 50 - 2 * small_font.GetHeight(e.Graphics)), e.PageBounds.Right - 50, 500)
            ' Drawn last in the footer. If Advise1 and Advise1p5 together wrap past four lines,
            ' they run into this rectangle's area.
            e.Graphics.DrawString(Advise2, small_font, Brushes.Black, rect2)
            'find project name
            rect3 = New Rectangle(CInt(x_margin), CInt(y_margin + 2), CInt((e.MarginBounds.Right - x_margin) / 2), 500)
            ' rect3 starts 2 units below y_margin and spans the left half of the margin width. It
            ' is drawn with a 500 height so the text can wrap freely, then shrunk after measuring
            ' so its border frames only the used lines.
            e.Graphics.DrawString(lb_project.Text & ": " & t_project.Text, small_font, Brushes.Black, rect3)
            ' Measured with the same width as rect3, so lines_col1 gets the number of lines
            ' DrawString wrapped the project text into. That count sizes the box below.
            e.Graphics.MeasureString(lb_project.Text & ": " & t_project.Text, small_font, New SizeF((e.MarginBounds.Right - x_margin) / 2, 500), New StringFormat(), chars_fitted, lines_col1)

            'find customer
            temp_text_length = e.Graphics.MeasureString(t_date.Text, small_font).Width
            ' rect4 runs from the middle of the margin width up to the left edge of the date. For
            ' example, with x_margin 100, a right margin of 750 and a date 80 wide, the left is
            ' 425 and the width is 750 - 80 - 425 = 245. The date itself is then drawn from 670 to
            ' 750.
            rect4 = New Rectangle(CInt(x_margin + (e.MarginBounds.Right - x_margin) / 2), CInt(y_margin + 2), CInt(e.MarginBounds.Right - temp_text_length - (x_margin + (e.MarginBounds.Right - x_margin) / 2)), 500)
            ' The customer text wraps within rect4's width, which ends where the date begins, so
            ' the two do not overlap on the first line.
            e.Graphics.DrawString(lb_customer.Text & ": " & t_customer.Text, small_font, Brushes.Black, rect4)
            'need to limit  date based on if customer is longer or not
            e.Graphics.MeasureString(lb_customer.Text & ": " & t_customer.Text, small_font, New SizeF(rect4.Width, 500), New StringFormat(), chars_fitted, lines_col2)
            'print date
            e.Graphics.DrawString(t_date.Text, small_font, Brushes.Black, e.MarginBounds.Right - temp_text_length, y_margin + 2)
            'print boxes
            rect3.Height = (Math.Max(1, Math.Max(lines_col1, lines_col2)) * text_height)
            ' Both boxes take the taller column's height so their borders line up. For example, 1
            ' project line and 3 customer lines with a line height of 13 give 39 for each box.
            ' Math.Max with 1 keeps a box at least one line high.
            rect4.Height = rect3.Height
            ' The borders are drawn only after both heights are known. Drawing them before the
            ' resize would use the 500 layout height.
            e.Graphics.DrawRectangle(Thick_Pen, rect3)
            e.Graphics.DrawRectangle(Thick_Pen, rect4)
            ' The date box fills the space from rect4's right edge to the right margin, with the
            ' same top and height, so the three boxes form one row.
            rect5 = New Rectangle(rect4.Right, rect4.Top, e.MarginBounds.Right - rect4.Right, rect4.Height)
            e.Graphics.DrawRectangle(Thick_Pen, rect5)
            ' Its top is y_margin + 2 plus the shared box height, which is exactly rect3.Bottom,
            ' so the comments box sits directly under the first row. It spans the full margin
            ' width.
            rect6 = New Rectangle(CInt(x_margin), CInt(y_margin + 2 + Math.Max(Math.Max(lines_col1, lines_col2), 1) * text_height), e.MarginBounds.Right - e.MarginBounds.Left, 500)
            ' Drawn with a 500 height so long comments can wrap before the box is resized.
            e.Graphics.DrawString(lb_comments.Text & ": " & t_comments.Text, small_font, Brushes.Black, rect6)
            ' Measured at the full box width, so lines_col3 matches the wrapped lines just drawn.
            e.Graphics.MeasureString(lb_comments.Text & ": " & t_comments.Text, small_font, New SizeF(rect6.Width, 500), New StringFormat(), chars_fitted, lines_col3)
            ' For example, two comment lines with a line height of 13 give a height of 26.
            ' rect6.Bottom then becomes the base for the whole body below.
            rect6.Height = Math.Max(lines_col3, 1) * text_height
            e.Graphics.DrawRectangle(Thick_Pen, rect6)
            'start printing
            available_lines = (Math.Min(rect1.Top, e.PageBounds.Bottom) - rect6.Bottom) / text_height

            ' Leaves one blank line between the comments box and the inputs heading.
            row_top = rect6.Bottom + text_height
            col1_left = x_margin
            ' Each column uses 80% of one third of the margin width, and the rest of that third is
            ' a gap that holds unit text. For x_margin 100 and a right margin of 750 (width 650),
            ' col1_right is 100 + 216.67 × 0.8 = 273.33, rounded to 273 because the variable is an
            ' Integer.
            col1_right = (x_margin + (e.MarginBounds.Right - x_margin) / 3 * 0.8)
            ' With the same numbers, col2_left is 100 + 216.67 = 316.67, rounded to 317.
            col2_left = (x_margin + ((e.MarginBounds.Right - x_margin) / 3))
            ' Column 2 gets the same width as column 1: 273 + 317 - 100 = 490 in the example.
            col2_right = col1_right + col2_left - x_margin
            ' Column 3 starts at two thirds: 2 × 317 - 100 = 534. col3_right is then 534 + 273 -
            ' 100 = 707, which is inside the 750 right margin.
            col3_left = 2 * col2_left - x_margin
            col3_right = col3_left + col1_right - x_margin

            ' The underlined heading uses the label text of the inputs group box with a colon
            ' added.
            e.Graphics.DrawString(Inputs_group.Text & ":", small_font_underline, Brushes.Black, col1_left, row_top)
            ' Two lines down: the heading's own line plus one blank line before the first row.
            row_top = row_top + 2 * text_height

            ' Each row block runs only while row_top is above both the page bottom and the footer
            ' text. On a normal page rect1.Top is the tighter of the two. When the test fails,
            ' nothing in the block is drawn and the line counts keep their previous values, so the
            ' next advance reuses the last drawn row's heights.
            If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                ' The unit caption starts at col1_right, so it sits in the gap just after the
                ' value's last character.
                e.Graphics.DrawString(lb_m_per_s.Text, small_font, Brushes.Black, col1_right, row_top)
                ' The value's width is measured so it can be right-aligned to col1_right. The
                ' Single width is rounded into the Integer text_length. A width of 24.4 gives 24,
                ' and the value then spans 249 to 273 in the example.
                text_length = e.Graphics.MeasureString(internal_data.Lift_speed.ToString("F2"), small_font).Width
                ' "F2" gives two decimals, using the current culture's decimal separator.
                e.Graphics.DrawString(internal_data.Lift_speed.ToString("F2"), small_font, Brushes.Black, col1_right - text_length, row_top)
                ' The label box runs from col1_left to the value's left edge, 249 - 100 = 149 wide
                ' in the example, so a long label wraps instead of running into the value. The
                ' 5000 height keeps the wrapped lines from being clipped.
                e.Graphics.DrawString(lb_lift_sp.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - text_length - col1_left, 5000))
                ' Measured with the same width as the label rectangle, so lines_col1 is the
                ' label's wrapped line count. On each row, column 1 sets lines_col1, column 2
                ' sets lines_col2 and column 3 sets lines_col3.
                e.Graphics.MeasureString(lb_lift_sp.Text & ":", small_font, New SizeF(col1_right - text_length - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)

                ' Column 2 repeats the column 1 pattern: the unit at col2_right, the value ending
                ' at col2_right, and the label filling the space between col2_left and the value.
                e.Graphics.DrawString(lb_kg.Text, small_font, Brushes.Black, col2_right, row_top)
                text_length = e.Graphics.MeasureString(internal_data.Car_capacity.ToString("F2"), small_font).Width
                ' Values are right-aligned, so their last digits line up in each column whatever
                ' their length.
                e.Graphics.DrawString(internal_data.Car_capacity.ToString("F2"), small_font, Brushes.Black, col2_right - text_length, row_top)
                ' Column-2 labels start at col2_left and end at their own value's left
                ' edge.
                e.Graphics.DrawString(lb_car_cap.Text & ":", small_font, Brushes.Black, New Rectangle(col2_left, row_top, col2_right - text_length - col2_left, 5000))
                e.Graphics.MeasureString(lb_car_cap.Text & ":", small_font, New SizeF(col2_right - text_length - col2_left, 500), New StringFormat(), chars_fitted, lines_col2)

                ' "F0" rounds the trips value to a whole number with no decimals.
                text_length = e.Graphics.MeasureString(internal_data.Trips_hour.ToString("F0"), small_font).Width
                ' Right-aligned to col3_right, the last column edge before the right margin.
                e.Graphics.DrawString(internal_data.Trips_hour.ToString("F0"), small_font, Brushes.Black, col3_right - text_length, row_top)
                ' Column 3 has no unit text on this row. Only the value and the label are placed,
                ' against col3_right.
                e.Graphics.DrawString(lb_trips.Text & ":", small_font, Brushes.Black, New Rectangle(col3_left, row_top, col3_right - text_length - col3_left, 5000))
                e.Graphics.MeasureString(lb_trips.Text & ":", small_font, New SizeF(col3_right - text_length - col3_left, 500), New StringFormat(), chars_fitted, lines_col3)
            End If

            ' The next row starts below the tallest label of the row above. For example, counts of
            ' 1, 2 and 1 with a line height of 13 move row_top by 26. If that row was skipped, the
            ' counts are still the ones from the project, customer and comments boxes.
            row_top = row_top + text_height * Math.Max(Math.Max(lines_col1, lines_col2), lines_col3)
            ' The same fit test is repeated before every input row, since row_top has moved.
            If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                e.Graphics.DrawString(lb_acc.Text, small_font, Brushes.Black, col1_right, row_top)
                ' Acceleration row: same three-column layout, with a unit in columns 1 and 2.
                text_length = e.Graphics.MeasureString(internal_data.Lift_Acc.ToString("F2"), small_font).Width
                e.Graphics.DrawString(internal_data.Lift_Acc.ToString("F2"), small_font, Brushes.Black, col1_right - text_length, row_top)
                e.Graphics.DrawString(lb_Lift_acc.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - text_length - col1_left, 5000))
                e.Graphics.MeasureString(lb_Lift_acc.Text & ":", small_font, New SizeF(col1_right - text_length - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)

                e.Graphics.DrawString(lb_kg_2.Text, small_font, Brushes.Black, col2_right, row_top)
                text_length = e.Graphics.MeasureString(internal_data.Car_weight.ToString("F2"), small_font).Width
                e.Graphics.DrawString(internal_data.Car_weight.ToString("F2"), small_font, Brushes.Black, col2_right - text_length, row_top)
                e.Graphics.DrawString(lb_Car_weight.Text & ":", small_font, Brushes.Black, New Rectangle(col2_left, row_top, col2_right - text_length - col2_left, 5000))
                e.Graphics.MeasureString(lb_Car_weight.Text & ":", small_font, New SizeF(col2_right - text_length - col2_left, 500), New StringFormat(), chars_fitted, lines_col2)

                ' This value is measured through ToString() with no numeric format, so it prints
                ' in its default text form.
                text_length = e.Graphics.MeasureString(internal_data.High_Traff.ToString(), small_font).Width
                ' The value is passed straight to DrawString, so it is converted to a string
                ' implicitly. That gives the same text that was measured just above.
                e.Graphics.DrawString(internal_data.High_Traff, small_font, Brushes.Black, col3_right - text_length, row_top)
                e.Graphics.DrawString(lb_high.Text & ":", small_font, Brushes.Black, New Rectangle(col3_left, row_top, col3_right - text_length - col3_left, 5000))
                e.Graphics.MeasureString(lb_high.Text & ":", small_font, New SizeF(col3_right - text_length - col3_left, 500), New StringFormat(), chars_fitted, lines_col3)

            End If
            ' All three columns were measured on the row above, so the tallest of the three sets
            ' the advance.
            row_top = row_top + text_height * Math.Max(Math.Max(lines_col1, lines_col2), lines_col3)
            If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                ' Shaft height row. Its column 3 entry is the first on a column 3 row to carry a
                ' unit caption at col3_right.
                e.Graphics.DrawString(lb_m.Text, small_font, Brushes.Black, col1_right, row_top)
                text_length = e.Graphics.MeasureString(internal_data.Shaft_height.ToString("F2"), small_font).Width
                e.Graphics.DrawString(internal_data.Shaft_height.ToString("F2"), small_font, Brushes.Black, col1_right - text_length, row_top)
                e.Graphics.DrawString(lb_shaft_heigh.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - text_length - col1_left, 5000))
                e.Graphics.MeasureString(lb_shaft_heigh.Text & ":", small_font, New SizeF(col1_right - text_length - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)

                e.Graphics.DrawString(lb_perc.Text, small_font, Brushes.Black, col2_right, row_top)
                text_length = e.Graphics.MeasureString(internal_data.Weight_Compensation.ToString("F2"), small_font).Width
                e.Graphics.DrawString(internal_data.Weight_Compensation.ToString("F2"), small_font, Brushes.Black, col2_right - text_length, row_top)
                e.Graphics.DrawString(lb_Weight_comp.Text & ":", small_font, Brushes.Black, New Rectangle(col2_left, row_top, col2_right - text_length - col2_left, 5000))
                e.Graphics.MeasureString(lb_Weight_comp.Text & ":", small_font, New SizeF(col2_right - text_length - col2_left, 500), New StringFormat(), chars_fitted, lines_col2)

                ' The unit caption starts at col3_right, inside the space between col3_right and
                ' the right margin (707 to 750 in the example).
                e.Graphics.DrawString(lb_kgm23.Text, small_font, Brushes.Black, col3_right, row_top)
                text_length = e.Graphics.MeasureString(internal_data.Sheave_inertia.ToString("F2"), small_font).Width
                e.Graphics.DrawString(internal_data.Sheave_inertia.ToString("F2"), small_font, Brushes.Black, col3_right - text_length, row_top)
                e.Graphics.DrawString(lb_sheave_inertia.Text & ":", small_font, Brushes.Black, New Rectangle(col3_left, row_top, col3_right - text_length - col3_left, 5000))
                e.Graphics.MeasureString(lb_sheave_inertia.Text & ":", small_font, New SizeF(col3_right - text_length - col3_left, 500), New StringFormat(), chars_fitted, lines_col3)
            End If
            ' The advance again covers all three columns, since each one was measured on the row
            ' above.
            row_top = row_top + text_height * Math.Max(Math.Max(lines_col1, lines_col2), lines_col3)
            If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                ' Column 1 on this row has no unit caption. The value still ends at col1_right, so
                ' it lines up with the values above it.
                text_length = e.Graphics.MeasureString(internal_data.Shaft_eff.ToString("F2"), small_font).Width
                e.Graphics.DrawString(internal_data.Shaft_eff.ToString("F2"), small_font, Brushes.Black, col1_right - text_length, row_top)
                e.Graphics.DrawString(lb_Shaft_eff.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - text_length - col1_left, 5000))
                e.Graphics.MeasureString(lb_Shaft_eff.Text & ":", small_font, New SizeF(col1_right - text_length - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)

                ' The number of ropes is printed with "F0", as a whole number.
                text_length = e.Graphics.MeasureString(internal_data.Ropes_number.ToString("F0"), small_font).Width
                e.Graphics.DrawString(internal_data.Ropes_number.ToString("F0"), small_font, Brushes.Black, col2_right - text_length, row_top)
                e.Graphics.DrawString(lb_Numer_ropes.Text & ":", small_font, Brushes.Black, New Rectangle(col2_left, row_top, col2_right - text_length - col2_left, 5000))
                e.Graphics.MeasureString(lb_Numer_ropes.Text & ":", small_font, New SizeF(col2_right - text_length - col2_left, 500), New StringFormat(), chars_fitted, lines_col2)

                ' The sheave diameter unit goes at col3_right, after the value.
                e.Graphics.DrawString(lb_mm.Text, small_font, Brushes.Black, col3_right, row_top)
                text_length = e.Graphics.MeasureString(internal_data.Sheave_diam.ToString("F2"), small_font).Width
                e.Graphics.DrawString(internal_data.Sheave_diam.ToString("F2"), small_font, Brushes.Black, col3_right - text_length, row_top)
                e.Graphics.DrawString(lb_sheave_diam.Text & ":", small_font, Brushes.Black, New Rectangle(col3_left, row_top, col3_right - text_length - col3_left, 5000))
                e.Graphics.MeasureString(lb_sheave_diam.Text & ":", small_font, New SizeF(col3_right - text_length - col3_left, 500), New StringFormat(), chars_fitted, lines_col3)


            End If

            ' Three-column advance after the sheave row. The row that follows fills only columns 1
            ' and 2.
            row_top = row_top + text_height * Math.Max(Math.Max(lines_col1, lines_col2), lines_col3)
            If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                ' Roping is printed with "F0" and no unit caption.
                text_length = e.Graphics.MeasureString(internal_data.roping.ToString("F0"), small_font).Width
                e.Graphics.DrawString(internal_data.roping.ToString("F0"), small_font, Brushes.Black, col1_right - text_length, row_top)
                e.Graphics.DrawString(lb_roping.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - text_length - col1_left, 5000))
                e.Graphics.MeasureString(lb_roping.Text & ":", small_font, New SizeF(col1_right - text_length - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)

                ' Rope compensation is printed with "F0", with its unit caption at col2_right.
                e.Graphics.DrawString(lb_perc_2.Text, small_font, Brushes.Black, col2_right, row_top)
                text_length = e.Graphics.MeasureString(internal_data.Ropes_comp.ToString("F0"), small_font).Width
                e.Graphics.DrawString(internal_data.Ropes_comp.ToString("F0"), small_font, Brushes.Black, col2_right - text_length, row_top)
                e.Graphics.DrawString(lb_ropes_comp.Text & ":", small_font, Brushes.Black, New Rectangle(col2_left, row_top, col2_right - text_length - col2_left, 5000))
                e.Graphics.MeasureString(lb_ropes_comp.Text & ":", small_font, New SizeF(col2_right - text_length - col2_left, 500), New StringFormat(), chars_fitted, lines_col2)
            End If
            ' The row above measures only two columns, so lines_col3 is left out of this advance.
            row_top = row_top + text_height * Math.Max(lines_col1, lines_col2)
            If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then

                ' Rope diameter row: only column 2 is filled, so columns 1 and 3 stay blank here.
                e.Graphics.DrawString(lb_mm2.Text, small_font, Brushes.Black, col2_right, row_top)
                text_length = e.Graphics.MeasureString(internal_data.Ropes_Diam.ToString("F2"), small_font).Width
                e.Graphics.DrawString(internal_data.Ropes_Diam.ToString("F2"), small_font, Brushes.Black, col2_right - text_length, row_top)
                ' When the rope name is blank or equals "Standard", the form's own caption is
                ' printed as the label. Otherwise the rope name itself, with a colon, takes the
                ' label's place. Both branches measure their label, so the advance below follows
                ' whichever text was drawn.
                If internal_data.ext_ropes.name = "" Or internal_data.ext_ropes.name = "Standard" Then

                    e.Graphics.DrawString(lb_diam_ropes.Text & ":", small_font, Brushes.Black, New Rectangle(col2_left, row_top, col2_right - text_length - col2_left, 5000))
                    e.Graphics.MeasureString(lb_diam_ropes.Text & ":", small_font, New SizeF(col2_right - text_length - col2_left, 500), New StringFormat(), chars_fitted, lines_col2)

                Else
                    ' The rope name wraps into the same box as the form caption would, from
                    ' col2_left to the value's left edge.
                    e.Graphics.DrawString(internal_data.ext_ropes.name & ":", small_font, Brushes.Black, New Rectangle(col2_left, row_top, col2_right - text_length - col2_left, 5000))
                    e.Graphics.MeasureString(internal_data.ext_ropes.name & ":", small_font, New SizeF(col2_right - text_length - col2_left, 500), New StringFormat(), chars_fitted, lines_col2)
                End If
            End If

            ' Only column 2 was measured on the rope-diameter row, so only lines_col2
            ' sets this advance.
            row_top = row_top + text_height * lines_col2
            ' Motor heading row, the start of the motor and gear block.
            If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                ' With both brand and model blank, only the motor type caption is printed. If
                ' either is non-empty, both are printed with their separating commas, followed by
                ' the type.
                If internal_data.ext_motor.Motor_Brand = "" And internal_data.ext_motor.Motor_model = "" Then
                    ' The PMSM caption is used when that option is checked. In every other case
                    ' the IM caption is printed.
                    If Op_PMSM.Checked = True Then
                        ' Drawn at a point with no width, so the heading neither wraps nor is
                        ' measured. That is why a fixed single line follows it.
                        e.Graphics.DrawString(Op_PMSM.Text & ":", small_font, Brushes.Black, col1_left, row_top)
                    Else
                        e.Graphics.DrawString(Op_IM.Text & ":", small_font, Brushes.Black, col1_left, row_top)
                    End If
                Else
                    ' Same choice of type caption, joined after brand and model.
                    If Op_PMSM.Checked Then
                        e.Graphics.DrawString(internal_data.ext_motor.Motor_Brand & ", " & internal_data.ext_motor.Motor_model & ", " & Op_PMSM.Text & ":", small_font, Brushes.Black, col1_left, row_top)
                    Else
                        e.Graphics.DrawString(internal_data.ext_motor.Motor_Brand & ", " & internal_data.ext_motor.Motor_model & ", " & Op_IM.Text & ":", small_font, Brushes.Black, col1_left, row_top)

                    End If

                End If
            End If
            ' Exactly one line, matching the single unmeasured heading above.
            row_top = row_top + text_height
            If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                ' Motor capacity row. Column 1 holds motor data and column 2 holds gear data.
                e.Graphics.DrawString(lb_kW.Text, small_font, Brushes.Black, col1_right, row_top)
                text_length = e.Graphics.MeasureString(internal_data.Motor_capacity.ToString("F2"), small_font).Width
                e.Graphics.DrawString(internal_data.Motor_capacity.ToString("F2"), small_font, Brushes.Black, col1_right - text_length, row_top)
                e.Graphics.DrawString(lb_Motor_Cap.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - text_length - col1_left, 5000))
                e.Graphics.MeasureString(lb_Motor_Cap.Text & ":", small_font, New SizeF(col1_right - text_length - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)
                ' Gear inertia, gear efficiency and the two ratio rows are printed only when the
                ' drive is not gearless. For a gearless drive, the checkbox caption fills column 2
                ' of this row and column 2 stays empty on the next three. lines_col2
                ' then keeps its earlier count for those advances.
                If check_gearless.Checked = False Then
                    ' Gear inertia takes the column 2 slot of this row only for a geared drive.
                    e.Graphics.DrawString(lb_kgm22.Text, small_font, Brushes.Black, col2_right, row_top)
                    text_length = e.Graphics.MeasureString(internal_data.Gear_inertia.ToString("F2"), small_font).Width
                    e.Graphics.DrawString(internal_data.Gear_inertia.ToString("F2"), small_font, Brushes.Black, col2_right - text_length, row_top)
                    e.Graphics.DrawString(lb_Gear_Inertia.Text & ":", small_font, Brushes.Black, New Rectangle(col2_left, row_top, col2_right - text_length - col2_left, 5000))
                    e.Graphics.MeasureString(lb_Gear_Inertia.Text & ":", small_font, New SizeF(col2_right - text_length - col2_left, 500), New StringFormat(), chars_fitted, lines_col2)
                Else
                    ' The gearless caption is drawn from a point at col2_left without wrapping,
                    ' and it is not measured.
                    e.Graphics.DrawString(check_gearless.Text, small_font, Brushes.Black, col2_left, row_top)
                End If

            End If
            ' Only two columns exist from here to the end of the inputs, so lines_col3 no longer
            ' takes part.
            row_top = row_top + text_height * Math.Max(lines_col1, lines_col2)
            ' Motor voltage row, column 1.
            If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                e.Graphics.DrawString(lb_V.Text, small_font, Brushes.Black, col1_right, row_top)
                text_length = e.Graphics.MeasureString(internal_data.Motor_voltage.ToString("F2"), small_font).Width
                e.Graphics.DrawString(internal_data.Motor_voltage.ToString("F2"), small_font, Brushes.Black, col1_right - text_length, row_top)
                e.Graphics.DrawString(lb_Motor_Voltage.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - text_length - col1_left, 5000))
                e.Graphics.MeasureString(lb_Motor_Voltage.Text & ":", small_font, New SizeF(col1_right - text_length - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)
                ' Gear efficiency appears only for a geared drive, with no unit caption.
                If check_gearless.Checked = False Then
                    ' Right-aligned to col2_right like the other column 2 values.
                    text_length = e.Graphics.MeasureString(internal_data.Gear_eff.ToString("F2"), small_font).Width
                    e.Graphics.DrawString(internal_data.Gear_eff.ToString("F2"), small_font, Brushes.Black, col2_right - text_length, row_top)
                    e.Graphics.DrawString(lb_gear_eff.Text & ":", small_font, Brushes.Black, New Rectangle(col2_left, row_top, col2_right - text_length - col2_left, 5000))
                    e.Graphics.MeasureString(lb_gear_eff.Text & ":", small_font, New SizeF(col2_right - text_length - col2_left, 500), New StringFormat(), chars_fitted, lines_col2)
                End If
            End If
            row_top = row_top + text_height * Math.Max(lines_col1, lines_col2)
            If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                e.Graphics.DrawString(lb_A.Text, small_font, Brushes.Black, col1_right, row_top)
                text_length = e.Graphics.MeasureString(internal_data.Motor_current.ToString("F2"), small_font).Width
                e.Graphics.DrawString(internal_data.Motor_current.ToString("F2"), small_font, Brushes.Black, col1_right - text_length, row_top)
                e.Graphics.DrawString(lb_Motor_current.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - text_length - col1_left, 5000))
                e.Graphics.MeasureString(lb_Motor_current.Text & ":", small_font, New SizeF(col1_right - text_length - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)
                If check_gearless.Checked = False Then
                    ' The gear ratio on the motor side is printed with "F0", as a whole number.
                    text_length = e.Graphics.MeasureString(internal_data.Gear_motor.ToString("F0"), small_font).Width
                    e.Graphics.DrawString(internal_data.Gear_motor.ToString("F0"), small_font, Brushes.Black, col2_right - text_length, row_top)
                    e.Graphics.DrawString(lb_Gear_motor.Text & ":", small_font, Brushes.Black, New Rectangle(col2_left, row_top, col2_right - text_length - col2_left, 5000))
                    e.Graphics.MeasureString(lb_Gear_motor.Text & ":", small_font, New SizeF(col2_right - text_length - col2_left, 500), New StringFormat(), chars_fitted, lines_col2)
                End If
            End If

            row_top = row_top + text_height * Math.Max(lines_col1, lines_col2)
            If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                text_length = e.Graphics.MeasureString(internal_data.Motor_cos_phi.ToString("F2"), small_font).Width
                e.Graphics.DrawString(internal_data.Motor_cos_phi.ToString("F2"), small_font, Brushes.Black, col1_right - text_length, row_top)
                e.Graphics.DrawString(lb_Motor_Cos_phi.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - text_length - col1_left, 5000))
                e.Graphics.MeasureString(lb_Motor_Cos_phi.Text & ":", small_font, New SizeF(col1_right - text_length - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)
                If check_gearless.Checked = False Then
                    ' The gear ratio on the car side is also printed with "F0".
                    text_length = e.Graphics.MeasureString(internal_data.Gear_car.ToString("F0"), small_font).Width
                    e.Graphics.DrawString(internal_data.Gear_car.ToString("F0"), small_font, Brushes.Black, col2_right - text_length, row_top)
                    e.Graphics.DrawString(lb_gear_car.Text & ":", small_font, Brushes.Black, New Rectangle(col2_left, row_top, col2_right - text_length - col2_left, 5000))
                    e.Graphics.MeasureString(lb_gear_car.Text & ":", small_font, New SizeF(col2_right - text_length - col2_left, 500), New StringFormat(), chars_fitted, lines_col2)
                End If
            End If
            ' Motor inertia row. Its column 2 holds the encoder, which is printed for both geared
            ' and gearless drives.
            row_top = row_top + text_height * Math.Max(lines_col1, lines_col2)
            If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                e.Graphics.DrawString(lb_kgm2.Text, small_font, Brushes.Black, col1_right, row_top)
                text_length = e.Graphics.MeasureString(internal_data.Motor_inertia.ToString("F2"), small_font).Width
                e.Graphics.DrawString(internal_data.Motor_inertia.ToString("F2"), small_font, Brushes.Black, col1_right - text_length, row_top)
                e.Graphics.DrawString(lb_Motor_inertia.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - text_length - col1_left, 5000))
                e.Graphics.MeasureString(lb_Motor_inertia.Text & ":", small_font, New SizeF(col1_right - text_length - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)

                ' The encoder value is measured and drawn as is, with no numeric format, and
                ' right-aligned to col2_right.
                text_length = e.Graphics.MeasureString(internal_data.Encoder, small_font).Width
                e.Graphics.DrawString(internal_data.Encoder, small_font, Brushes.Black, col2_right - text_length, row_top)
                e.Graphics.DrawString(lb_encoder.Text & ":", small_font, Brushes.Black, New Rectangle(col2_left, row_top, col2_right - text_length - col2_left, 5000))
                e.Graphics.MeasureString(lb_encoder.Text & ":", small_font, New SizeF(col2_right - text_length - col2_left, 500), New StringFormat(), chars_fitted, lines_col2)

            End If
            ' Two columns were measured on the row above, so the taller one sets the advance.
            row_top = row_top + text_height * Math.Max(lines_col1, lines_col2)
            If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                ' Motor efficiency fills column 1 only and has no unit caption.
                text_length = e.Graphics.MeasureString(internal_data.Motor_eff.ToString("F2"), small_font).Width
                e.Graphics.DrawString(internal_data.Motor_eff.ToString("F2"), small_font, Brushes.Black, col1_right - text_length, row_top)
                e.Graphics.DrawString(lb_Motor_Eff.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - text_length - col1_left, 5000))
                e.Graphics.MeasureString(lb_Motor_Eff.Text & ":", small_font, New SizeF(col1_right - text_length - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)
            End If

            ' Only column 1 was measured on the efficiency row, so lines_col2 from the encoder row
            ' does not affect this advance.
            row_top = row_top + text_height * lines_col1
            ' Motor speed row, the last input row.
            If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                e.Graphics.DrawString(lb_rpm.Text, small_font, Brushes.Black, col1_right, row_top)
                text_length = e.Graphics.MeasureString(internal_data.Motor_Speed.ToString("F2"), small_font).Width
                e.Graphics.DrawString(internal_data.Motor_Speed.ToString("F2"), small_font, Brushes.Black, col1_right - text_length, row_top)
                e.Graphics.DrawString(lb_Motor_speed.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - text_length - col1_left, 5000))
                e.Graphics.MeasureString(lb_Motor_speed.Text & ":", small_font, New SizeF(col1_right - text_length - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)
            End If
            ' The last row's measured count is not used here. A fixed two lines puts the divider
            ' one line below a single-line motor speed row.
            row_top = row_top + text_height * 2
            ' A thin divider across the margin width closes the inputs section.
            e.Graphics.DrawLine(Pens.Black, x_margin, CInt(row_top), e.MarginBounds.Right, row_top)
            ' One line of space below the divider before the next heading.
            row_top = row_top + text_height
            ' The results section is printed only when the calculated inverter text is non-empty.
            ' Otherwise the page ends at the divider above, and the additional results are skipped
            ' as well.
            If Not t_calc_inv.Text = "" Then
                ' Unlike the inputs heading, this one is followed by a single line advance, with
                ' no blank line.
                e.Graphics.DrawString(Results_group.Text, small_font_underline, Brushes.Black, col1_left, row_top)
                row_top = row_top + text_height
                col1_left = x_margin
                ' The results use a label column and two value columns. For x_margin 100 and a
                ' width of 650, col1_right is 100 + 216.67, rounded to 317.
                col1_right = (x_margin + ((e.MarginBounds.Right - x_margin) / 3))
                ' Values in the main column start at the middle of the margin width: 425 in the
                ' example.
                col2_left = (x_margin + ((e.MarginBounds.Right - x_margin) / 2))
                ' The alternative column starts at three quarters of the width: 100 + 487.5 =
                ' 587.5, which rounds to the even 588.
                col2_right = (x_margin + 3 * (e.MarginBounds.Right - x_margin) / 4)
                ' col3_left is reassigned here but none of the results rows place text
                ' with it.
                col3_left = col2_left + col1_right - x_margin
                ' Series and supply are joined with a comma in the label column, on the same line
                ' as the two column captions.
                e.Graphics.DrawString(cb_series.Text + ", " + cb_supply.Text, small_font, Brushes.Black, col1_left, row_top)
                ' The caption for the calculated inverter, above the main value column.
                e.Graphics.DrawString(lb_calc_inv.Text, small_font, Brushes.Black, col2_left, row_top)
                ' The alternative column is printed only when its group is visible and its combo
                ' box has a non-empty text. Both conditions are always evaluated.
                alt_visible = Alternative_group.Visible And Not cb_alt_inv.Text = ""
                If alt_visible Then
                    e.Graphics.DrawString(lb_alt_inv.Text, small_font, Brushes.Black, col2_right, row_top)
                End If

                row_top = row_top + text_height
                ' The calculated inverter text goes one line below its caption, in the main value
                ' column.
                e.Graphics.DrawString(t_calc_inv.Text, small_font, Brushes.Black, col2_left, row_top)

                If alt_visible Then
                    e.Graphics.DrawString(cb_alt_inv.Text, small_font, Brushes.Black, col2_right, row_top)
                End If
                ' Two lines: the inverter name line plus one blank line before the rating rows.
                row_top = row_top + 2 * text_height

                ' Results labels wrap within the label column, whose full width is free because no
                ' value sits inside it. These rows are drawn without the row_top fit test used for
                ' the inputs.
                e.Graphics.DrawString(lb_rating.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - col1_left, 5000))
                e.Graphics.MeasureString(lb_rating.Text & ":", small_font, New SizeF(col1_right - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)

                ' The rating is passed straight to DrawString and converted to a string
                ' implicitly. The values in these rows are drawn from a point, so they neither
                ' wrap nor are measured.
                e.Graphics.DrawString(internal_data.Inv_rating, small_font, Brushes.Black, col2_left, row_top)
                If alt_visible Then
                    e.Graphics.DrawString(internal_data.Inv_rating, small_font, Brushes.Black, col2_right, row_top)
                End If

                ' Each results row advances by the label's wrapped line count alone, since the
                ' values are single unwrapped lines.
                row_top = row_top + text_height * lines_col1
                e.Graphics.DrawString(lb_min_res.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - col1_left, 5000))
                e.Graphics.MeasureString(lb_min_res.Text & ":", small_font, New SizeF(col1_right - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)

                ' The value is formatted with "F2" and joined to its unit caption with a space.
                e.Graphics.DrawString(internal_data.Inv_Min_Res.ToString("F2") & " " & lb_ohm_20.Text, small_font, Brushes.Black, col2_left, row_top)
                If alt_visible Then
                    ' In the alternative column the Alt_ fields take the place of the Inv_ fields,
                    ' with the same unit caption.
                    e.Graphics.DrawString(internal_data.Alt_Min_Res.ToString("F2") & " " & lb_ohm_20.Text, small_font, Brushes.Black, col2_right, row_top)
                End If

                ' From here each results row repeats the same pattern: a wrapped label, a main
                ' value, then an optional alternative value.
                row_top = row_top + text_height * lines_col1
                e.Graphics.DrawString(lb_inv_rated_current.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - col1_left, 5000))
                e.Graphics.MeasureString(lb_inv_rated_current.Text & ":", small_font, New SizeF(col1_right - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)

                ' The main rated current, with its unit caption from the form.
                e.Graphics.DrawString(internal_data.Inv_current.ToString("F2") & " " & lb_A_20.Text, small_font, Brushes.Black, col2_left, row_top)
                If alt_visible Then
                    e.Graphics.DrawString(internal_data.Alt_current.ToString("F2") & " " & lb_A_20.Text, small_font, Brushes.Black, col2_right, row_top)
                End If

                row_top = row_top + text_height * lines_col1
                e.Graphics.DrawString(lb_inv_overload_current.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - col1_left, 5000))
                e.Graphics.MeasureString(lb_inv_overload_current.Text & ":", small_font, New SizeF(col1_right - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)

                ' The main overload current, printed with "F2" like the rated current above.
                e.Graphics.DrawString(internal_data.Inv_Over_current.ToString("F2") & " " & lb_A_21.Text, small_font, Brushes.Black, col2_left, row_top)
                If alt_visible Then
                    e.Graphics.DrawString(internal_data.Alt_Over_current.ToString("F2") & " " & lb_A_21.Text, small_font, Brushes.Black, col2_right, row_top)
                End If

                row_top = row_top + text_height * lines_col1
                e.Graphics.DrawString(lb_drive_limit.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - col1_left, 5000))
                e.Graphics.MeasureString(lb_drive_limit.Text & ":", small_font, New SizeF(col1_right - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)


                ' The drive limit uses the same percent unit caption in both value columns.
                e.Graphics.DrawString(internal_data.Inv_lim.ToString("F2") & " " & lb_perc_20.Text, small_font, Brushes.Black, col2_left, row_top)
                If alt_visible Then
                    e.Graphics.DrawString(internal_data.Alt_Limit.ToString("F2") & " " & lb_perc_20.Text, small_font, Brushes.Black, col2_right, row_top)
                End If

                row_top = row_top + text_height * lines_col1
                e.Graphics.DrawString(lb_drive_overload.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - col1_left, 5000))
                e.Graphics.MeasureString(lb_drive_overload.Text & ":", small_font, New SizeF(col1_right - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)


                ' The main overload limit, followed by the alternative one when that column is
                ' shown.
                e.Graphics.DrawString(internal_data.Inv_Over_limit.ToString("F2") & " " & lb_perc_21.Text, small_font, Brushes.Black, col2_left, row_top)
                If alt_visible Then
                    e.Graphics.DrawString(internal_data.Alt_Over_limit.ToString("F2") & " " & lb_perc_21.Text, small_font, Brushes.Black, col2_right, row_top)
                End If

                row_top = row_top + text_height * lines_col1
                e.Graphics.DrawString(lb_braking_stock.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - col1_left, 5000))
                e.Graphics.MeasureString(lb_braking_stock.Text & ":", small_font, New SizeF(col1_right - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)


                ' Braking resistor value for the main column.
                e.Graphics.DrawString(internal_data.Stock_ohm.ToString("F2") & " " & lb_ohm_21.Text, small_font, Brushes.Black, col2_left, row_top)
                If alt_visible Then
                    e.Graphics.DrawString(internal_data.Alt_Stock_ohm.ToString("F2") & " " & lb_ohm_21.Text, small_font, Brushes.Black, col2_right, row_top)
                End If

                row_top = row_top + text_height * lines_col1
                e.Graphics.DrawString(lb_braking_power.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - col1_left, 5000))
                e.Graphics.MeasureString(lb_braking_power.Text & ":", small_font, New SizeF(col1_right - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)

                ' Braking power for the main column, with the kW caption.
                e.Graphics.DrawString(internal_data.Stock_power.ToString("F2") & " " & lb_kw_20.Text, small_font, Brushes.Black, col2_left, row_top)
                If alt_visible Then
                    e.Graphics.DrawString(internal_data.Alt_Stock_power.ToString("F2") & " " & lb_kw_20.Text, small_font, Brushes.Black, col2_right, row_top)
                End If

                row_top = row_top + text_height * lines_col1
                e.Graphics.DrawString(lb_encoder_card.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - col1_left, 5000))
                e.Graphics.MeasureString(lb_encoder_card.Text & ":", small_font, New SizeF(col1_right - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)

                ' The encoder card has no alternative counterpart, so only the main column is
                ' printed.
                e.Graphics.DrawString(internal_data.Encoder_card, small_font, Brushes.Black, col2_left, row_top)

                ' Adds one blank line after the last label's lines, before the divider.
                row_top = row_top + text_height * (lines_col1 + 1)
                ' A thin divider across the margin width closes the results section.
                e.Graphics.DrawLine(Pens.Black, x_margin, CInt(row_top), e.MarginBounds.Right, row_top)
                ' One line of space below the divider.
                row_top = row_top + text_height
                ' Nested inside the results check, so this section needs both a non-empty
                ' calculated inverter and a visible group.
                If Add_Res_group.Visible = True Then
                    ' The heading uses the group's label text with a colon, underlined, at the
                    ' left margin.
                    e.Graphics.DrawString(Add_Res_group.Text & ":", small_font_underline, Brushes.Black, col1_left, row_top)
                    ' Two lines, so a blank line follows the heading, as in the inputs section.
                    row_top = row_top + text_height * 2
                    col1_left = x_margin
                    ' Two columns, each using 80% of half the margin width. For x_margin 100 and a
                    ' width of 650, col1_right is 100 + 325 × 0.8 = 360.
                    col1_right = (x_margin + (e.MarginBounds.Right - x_margin) / 2 * 0.8)
                    col2_left = (x_margin + (e.MarginBounds.Right - x_margin) / 2)
                    ' Column 2 starts at 425 and matches column 1's width, so it ends at 360 + 425
                    ' - 100 = 685.
                    col2_right = col1_right + col2_left - x_margin
                    ' The fit test against the footer comes back for the additional results rows.
                    If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                        e.Graphics.DrawString(lb_A_2.Text, small_font, Brushes.Black, col1_right, row_top)
                        text_length = e.Graphics.MeasureString(internal_data.Inv_curr_needed.ToString("F2"), small_font).Width
                        e.Graphics.DrawString(internal_data.Inv_curr_needed.ToString("F2"), small_font, Brushes.Black, col1_right - text_length, row_top)
                        e.Graphics.DrawString(lb_inv_current_needed.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - text_length - col1_left, 5000))
                        e.Graphics.MeasureString(lb_inv_current_needed.Text & ":", small_font, New SizeF(col1_right - text_length - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)

                        e.Graphics.DrawString(lb_kW_4.Text, small_font, Brushes.Black, col2_right, row_top)
                        text_length = e.Graphics.MeasureString(internal_data.Br_Pow_peak.ToString("F2"), small_font).Width
                        e.Graphics.DrawString(internal_data.Br_Pow_peak.ToString("F2"), small_font, Brushes.Black, col2_right - text_length, row_top)
                        e.Graphics.DrawString(lb_res_peak_power.Text & ":", small_font, Brushes.Black, New Rectangle(col2_left, row_top, col2_right - text_length - col2_left, 5000))
                        e.Graphics.MeasureString(lb_res_peak_power.Text & ":", small_font, New SizeF(col2_right - text_length - col2_left, 500), New StringFormat(), chars_fitted, lines_col2)

                    End If
                    ' Both columns were measured on the row above, so the taller label sets the
                    ' advance.
                    row_top = row_top + text_height * Math.Max(lines_col1, lines_col2)
                    If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                        e.Graphics.DrawString(lb_A_3.Text, small_font, Brushes.Black, col1_right, row_top)
                        text_length = e.Graphics.MeasureString(internal_data.Inv_over_needed.ToString("F2"), small_font).Width
                        e.Graphics.DrawString(internal_data.Inv_over_needed.ToString("F2"), small_font, Brushes.Black, col1_right - text_length, row_top)
                        e.Graphics.DrawString(lb_inv_overload_needed.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - text_length - col1_left, 5000))
                        e.Graphics.MeasureString(lb_inv_overload_needed.Text & ":", small_font, New SizeF(col1_right - text_length - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)

                        e.Graphics.DrawString(lb_kW_5.Text, small_font, Brushes.Black, col2_right, row_top)
                        text_length = e.Graphics.MeasureString(internal_data.Br_Pow_RMS.ToString("F2"), small_font).Width
                        e.Graphics.DrawString(internal_data.Br_Pow_RMS.ToString("F2"), small_font, Brushes.Black, col2_right - text_length, row_top)
                        e.Graphics.DrawString(lb_res_rms_power.Text & ":", small_font, Brushes.Black, New Rectangle(col2_left, row_top, col2_right - text_length - col2_left, 5000))
                        e.Graphics.MeasureString(lb_res_rms_power.Text & ":", small_font, New SizeF(col2_right - text_length - col2_left, 500), New StringFormat(), chars_fitted, lines_col2)

                    End If
                    row_top = row_top + text_height * Math.Max(lines_col1, lines_col2)
                    If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                        e.Graphics.DrawString(lb_A_4.Text, small_font, Brushes.Black, col1_right, row_top)
                        text_length = e.Graphics.MeasureString(internal_data.Inv_RMS_current.ToString("F2"), small_font).Width
                        e.Graphics.DrawString(internal_data.Inv_RMS_current.ToString("F2"), small_font, Brushes.Black, col1_right - text_length, row_top)
                        e.Graphics.DrawString(lb_RMS_current.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - text_length - col1_left, 5000))
                        e.Graphics.MeasureString(lb_RMS_current.Text & ":", small_font, New SizeF(col1_right - text_length - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)

                        e.Graphics.DrawString(lb_ohm.Text, small_font, Brushes.Black, col2_right, row_top)
                        text_length = e.Graphics.MeasureString(internal_data.Max_Res_value.ToString("F2"), small_font).Width
                        e.Graphics.DrawString(internal_data.Max_Res_value.ToString("F2"), small_font, Brushes.Black, col2_right - text_length, row_top)
                        e.Graphics.DrawString(lb_max_res.Text & ":", small_font, Brushes.Black, New Rectangle(col2_left, row_top, col2_right - text_length - col2_left, 5000))
                        e.Graphics.MeasureString(lb_max_res.Text & ":", small_font, New SizeF(col2_right - text_length - col2_left, 500), New StringFormat(), chars_fitted, lines_col2)
                    End If
                    ' The + 1 leaves a blank line that splits the additional results into two
                    ' groups of rows.
                    row_top = row_top + text_height * (Math.Max(lines_col1, lines_col2) + 1)
                    If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                        ' First row of the second group: acceleration time in column 1 and drive
                        ' load torque in column 2.
                        e.Graphics.DrawString(lb_s.Text, small_font, Brushes.Black, col1_right, row_top)
                        text_length = e.Graphics.MeasureString(internal_data.Acc_Car_time.ToString("F2"), small_font).Width
                        e.Graphics.DrawString(internal_data.Acc_Car_time.ToString("F2"), small_font, Brushes.Black, col1_right - text_length, row_top)
                        e.Graphics.DrawString(lb_Acc_time.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - text_length - col1_left, 5000))
                        e.Graphics.MeasureString(lb_Acc_time.Text & ":", small_font, New SizeF(col1_right - text_length - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)

                        e.Graphics.DrawString(lb_Nm.Text, small_font, Brushes.Black, col2_right, row_top)
                        text_length = e.Graphics.MeasureString(internal_data.Inst_Load_torque_dr.ToString("F2"), small_font).Width
                        e.Graphics.DrawString(internal_data.Inst_Load_torque_dr.ToString("F2"), small_font, Brushes.Black, col2_right - text_length, row_top)
                        e.Graphics.DrawString(lb_torque_dr.Text & ":", small_font, Brushes.Black, New Rectangle(col2_left, row_top, col2_right - text_length - col2_left, 5000))
                        e.Graphics.MeasureString(lb_torque_dr.Text & ":", small_font, New SizeF(col2_right - text_length - col2_left, 500), New StringFormat(), chars_fitted, lines_col2)

                    End If
                    ' A two-column advance between rows of the second group.
                    row_top = row_top + text_height * Math.Max(lines_col1, lines_col2)
                    If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                        e.Graphics.DrawString(lb_s_2.Text, small_font, Brushes.Black, col1_right, row_top)
                        text_length = e.Graphics.MeasureString(internal_data.Cycle_time.ToString("F2"), small_font).Width
                        e.Graphics.DrawString(internal_data.Cycle_time.ToString("F2"), small_font, Brushes.Black, col1_right - text_length, row_top)
                        e.Graphics.DrawString(lb_Cycle_time.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - text_length - col1_left, 5000))
                        e.Graphics.MeasureString(lb_Cycle_time.Text & ":", small_font, New SizeF(col1_right - text_length - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)

                        e.Graphics.DrawString(lb_Nm_2.Text, small_font, Brushes.Black, col2_right, row_top)
                        text_length = e.Graphics.MeasureString(internal_data.Inst_Acc_torque.ToString("F2"), small_font).Width
                        e.Graphics.DrawString(internal_data.Inst_Acc_torque.ToString("F2"), small_font, Brushes.Black, col2_right - text_length, row_top)
                        e.Graphics.DrawString(lb_acc_torque.Text & ":", small_font, Brushes.Black, New Rectangle(col2_left, row_top, col2_right - text_length - col2_left, 5000))
                        e.Graphics.MeasureString(lb_acc_torque.Text & ":", small_font, New SizeF(col2_right - text_length - col2_left, 500), New StringFormat(), chars_fitted, lines_col2)

                    End If

                    ' The next row pairs rope weight in column 1 with braking load torque in
                    ' column 2.
                    row_top = row_top + text_height * Math.Max(lines_col1, lines_col2)
                    If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                        e.Graphics.DrawString(lb_kg_3.Text, small_font, Brushes.Black, col1_right, row_top)
                        text_length = e.Graphics.MeasureString(internal_data.Rope_Weight_nc.ToString("F2"), small_font).Width
                        e.Graphics.DrawString(internal_data.Rope_Weight_nc.ToString("F2"), small_font, Brushes.Black, col1_right - text_length, row_top)
                        e.Graphics.DrawString(lb_rope_weight_nc.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - text_length - col1_left, 5000))
                        e.Graphics.MeasureString(lb_rope_weight_nc.Text & ":", small_font, New SizeF(col1_right - text_length - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)

                        e.Graphics.DrawString(lb_Nm_3.Text, small_font, Brushes.Black, col2_right, row_top)
                        text_length = e.Graphics.MeasureString(internal_data.Inst_Load_torque_br.ToString("F2"), small_font).Width
                        e.Graphics.DrawString(internal_data.Inst_Load_torque_br.ToString("F2"), small_font, Brushes.Black, col2_right - text_length, row_top)
                        e.Graphics.DrawString(lb_torque_br.Text & ":", small_font, Brushes.Black, New Rectangle(col2_left, row_top, col2_right - text_length - col2_left, 5000))
                        e.Graphics.MeasureString(lb_torque_br.Text & ":", small_font, New SizeF(col2_right - text_length - col2_left, 500), New StringFormat(), chars_fitted, lines_col2)

                    End If
                    ' Rope weight row: column 1 weight, column 2 deceleration torque.
                    row_top = row_top + text_height * Math.Max(lines_col1, lines_col2)
                    If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                        e.Graphics.DrawString(lb_kg_4.Text, small_font, Brushes.Black, col1_right, row_top)
                        text_length = e.Graphics.MeasureString(internal_data.Rope_Weight.ToString("F2"), small_font).Width
                        e.Graphics.DrawString(internal_data.Rope_Weight.ToString("F2"), small_font, Brushes.Black, col1_right - text_length, row_top)
                        e.Graphics.DrawString(lb_weight_ropes.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - text_length - col1_left, 5000))
                        e.Graphics.MeasureString(lb_weight_ropes.Text & ":", small_font, New SizeF(col1_right - text_length - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)

                        e.Graphics.DrawString(lb_Nm_4.Text, small_font, Brushes.Black, col2_right, row_top)
                        text_length = e.Graphics.MeasureString(internal_data.Inst_Dec_torque.ToString("F2"), small_font).Width
                        e.Graphics.DrawString(internal_data.Inst_Dec_torque.ToString("F2"), small_font, Brushes.Black, col2_right - text_length, row_top)
                        e.Graphics.DrawString(lb_dec_torque.Text & ":", small_font, Brushes.Black, New Rectangle(col2_left, row_top, col2_right - text_length - col2_left, 5000))
                        e.Graphics.MeasureString(lb_dec_torque.Text & ":", small_font, New SizeF(col2_right - text_length - col2_left, 500), New StringFormat(), chars_fitted, lines_col2)

                    End If
                    row_top = row_top + text_height * Math.Max(lines_col1, lines_col2)
                    ' Counter weight is the only entry on its row, in column 1.
                    If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                        e.Graphics.DrawString(lb_kg_5.Text, small_font, Brushes.Black, col1_right, row_top)
                        text_length = e.Graphics.MeasureString(internal_data.Counter_Weight.ToString("F2"), small_font).Width
                        e.Graphics.DrawString(internal_data.Counter_Weight.ToString("F2"), small_font, Brushes.Black, col1_right - text_length, row_top)
                        e.Graphics.DrawString(lb_Counter.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - text_length - col1_left, 5000))
                        e.Graphics.MeasureString(lb_Counter.Text & ":", small_font, New SizeF(col1_right - text_length - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)

                    End If
                    ' The counter-weight row fills only column 1, so only lines_col1 moves the
                    ' next row.
                    row_top = row_top + text_height * lines_col1
                    ' Calculated motor speed also fills column 1 only, so lines_col2 still holds
                    ' the count from the rope weight row.
                    If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                        e.Graphics.DrawString(lb_rpm_2.Text, small_font, Brushes.Black, col1_right, row_top)
                        text_length = e.Graphics.MeasureString(internal_data.Calc_Motor_speed.ToString("F2"), small_font).Width
                        e.Graphics.DrawString(internal_data.Calc_Motor_speed.ToString("F2"), small_font, Brushes.Black, col1_right - text_length, row_top)
                        e.Graphics.DrawString(lb_calc_speed.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - text_length - col1_left, 5000))
                        e.Graphics.MeasureString(lb_calc_speed.Text & ":", small_font, New SizeF(col1_right - text_length - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)
                    End If
                    ' Another blank line before the torque and power rows.
                    row_top = row_top + text_height * (lines_col1 + 1)
                    If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                        ' RMS torque pairs with mechanical power on this row.
                        e.Graphics.DrawString(lb_Nm_5.Text, small_font, Brushes.Black, col1_right, row_top)
                        text_length = e.Graphics.MeasureString(internal_data.Inst_RMS_torque.ToString("F2"), small_font).Width
                        e.Graphics.DrawString(internal_data.Inst_RMS_torque.ToString("F2"), small_font, Brushes.Black, col1_right - text_length, row_top)
                        e.Graphics.DrawString(lb_RMS_torque.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - text_length - col1_left, 5000))
                        e.Graphics.MeasureString(lb_RMS_torque.Text & ":", small_font, New SizeF(col1_right - text_length - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)

                        e.Graphics.DrawString(lb_kW_2.Text, small_font, Brushes.Black, col2_right, row_top)
                        text_length = e.Graphics.MeasureString(internal_data.Motor_Power.ToString("F2"), small_font).Width
                        e.Graphics.DrawString(internal_data.Motor_Power.ToString("F2"), small_font, Brushes.Black, col2_right - text_length, row_top)
                        e.Graphics.DrawString(lb_mech_power.Text & ":", small_font, Brushes.Black, New Rectangle(col2_left, row_top, col2_right - text_length - col2_left, 5000))
                        e.Graphics.MeasureString(lb_mech_power.Text & ":", small_font, New SizeF(col2_right - text_length - col2_left, 500), New StringFormat(), chars_fitted, lines_col2)
                    End If
                    ' Advance by the taller of the two labels on the RMS torque row.
                    row_top = row_top + text_height * Math.Max(lines_col1, lines_col2)
                    If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                        e.Graphics.DrawString(lb_kg_6.Text, small_font, Brushes.Black, col1_right, row_top)
                        text_length = e.Graphics.MeasureString(internal_data.Shaft_load.ToString("F2"), small_font).Width
                        e.Graphics.DrawString(internal_data.Shaft_load.ToString("F2"), small_font, Brushes.Black, col1_right - text_length, row_top)
                        e.Graphics.DrawString(lb_Shaft_load.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - text_length - col1_left, 5000))
                        e.Graphics.MeasureString(lb_Shaft_load.Text & ":", small_font, New SizeF(col1_right - text_length - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)

                        e.Graphics.DrawString(lb_kW_3.Text, small_font, Brushes.Black, col2_right, row_top)
                        text_length = e.Graphics.MeasureString(internal_data.Motor_RMS_power.ToString("F2"), small_font).Width
                        e.Graphics.DrawString(internal_data.Motor_RMS_power.ToString("F2"), small_font, Brushes.Black, col2_right - text_length, row_top)
                        e.Graphics.DrawString(lb_RMS_Mech_power.Text & ":", small_font, Brushes.Black, New Rectangle(col2_left, row_top, col2_right - text_length - col2_left, 5000))
                        e.Graphics.MeasureString(lb_RMS_Mech_power.Text & ":", small_font, New SizeF(col2_right - text_length - col2_left, 500), New StringFormat(), chars_fitted, lines_col2)

                    End If
                    ' Maximum torque pairs with the motor's rated torque on this row.
                    row_top = row_top + text_height * Math.Max(lines_col1, lines_col2)
                    If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                        e.Graphics.DrawString(lb_Nm_6.Text, small_font, Brushes.Black, col1_right, row_top)
                        text_length = e.Graphics.MeasureString(internal_data.Inst_Max_torque.ToString("F2"), small_font).Width
                        e.Graphics.DrawString(internal_data.Inst_Max_torque.ToString("F2"), small_font, Brushes.Black, col1_right - text_length, row_top)
                        e.Graphics.DrawString(lb_max_torque.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - text_length - col1_left, 5000))
                        e.Graphics.MeasureString(lb_max_torque.Text & ":", small_font, New SizeF(col1_right - text_length - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)

                        e.Graphics.DrawString(lb_Nm_7.Text, small_font, Brushes.Black, col2_right, row_top)
                        text_length = e.Graphics.MeasureString(internal_data.Motor_Rated_torque.ToString("F2"), small_font).Width
                        e.Graphics.DrawString(internal_data.Motor_Rated_torque.ToString("F2"), small_font, Brushes.Black, col2_right - text_length, row_top)
                        e.Graphics.DrawString(lb_Motor_torque.Text & ":", small_font, Brushes.Black, New Rectangle(col2_left, row_top, col2_right - text_length - col2_left, 5000))
                        e.Graphics.MeasureString(lb_Motor_torque.Text & ":", small_font, New SizeF(col2_right - text_length - col2_left, 500), New StringFormat(), chars_fitted, lines_col2)
                    End If
                    ' Total inertia pairs with the motor limit.
                    row_top = row_top + text_height * Math.Max(lines_col1, lines_col2)
                    If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                        e.Graphics.DrawString(lb_kgm24.Text, small_font, Brushes.Black, col1_right, row_top)
                        text_length = e.Graphics.MeasureString(internal_data.Total_Inertia.ToString("F2"), small_font).Width
                        e.Graphics.DrawString(internal_data.Total_Inertia.ToString("F2"), small_font, Brushes.Black, col1_right - text_length, row_top)
                        e.Graphics.DrawString(lb_total_inertia.Text & ":", small_font, Brushes.Black, New Rectangle(col1_left, row_top, col1_right - text_length - col1_left, 5000))
                        e.Graphics.MeasureString(lb_total_inertia.Text & ":", small_font, New SizeF(col1_right - text_length - col1_left, 500), New StringFormat(), chars_fitted, lines_col1)

                        e.Graphics.DrawString(lb_perc_3.Text, small_font, Brushes.Black, col2_right, row_top)
                        text_length = e.Graphics.MeasureString(internal_data.Motor_limit.ToString("F2"), small_font).Width
                        e.Graphics.DrawString(internal_data.Motor_limit.ToString("F2"), small_font, Brushes.Black, col2_right - text_length, row_top)
                        e.Graphics.DrawString(lb_motor_limit.Text & ":", small_font, Brushes.Black, New Rectangle(col2_left, row_top, col2_right - text_length - col2_left, 5000))
                        e.Graphics.MeasureString(lb_motor_limit.Text & ":", small_font, New SizeF(col2_right - text_length - col2_left, 500), New StringFormat(), chars_fitted, lines_col2)

                    End If
                    ' Last advance before the final row.
                    row_top = row_top + text_height * Math.Max(lines_col1, lines_col2)
                    If row_top < e.PageBounds.Bottom And row_top < rect1.Top Then
                        ' The final row fills only column 2. No advance follows it, because
                        ' nothing is drawn after it.
                        e.Graphics.DrawString(lb_perc_4.Text, small_font, Brushes.Black, col2_right, row_top)
                        text_length = e.Graphics.MeasureString(internal_data.Motor_load_limit.ToString("F2"), small_font).Width
                        e.Graphics.DrawString(internal_data.Motor_load_limit.ToString("F2"), small_font, Brushes.Black, col2_right - text_length, row_top)
                        e.Graphics.DrawString(lb_motor_load_limit.Text & ":", small_font, Brushes.Black, New Rectangle(col2_left, row_top, col2_right - text_length - col2_left, 5000))
                        e.Graphics.MeasureString(lb_motor_load_limit.Text & ":", small_font, New SizeF(col2_right - text_length - col2_left, 500), New StringFormat(), chars_fitted, lines_col2)
                    End If

                End If
            End If
        Catch ex As Exception
            ' Any exception from the drawing above is shown to the user with an "Error 209" prefix
            ' and its message. The handler then returns normally instead of passing the exception
            ' on to the printing code.
            MessageBox.Show("Error 209: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


End Class
