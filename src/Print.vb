''' <summary>
''' The print dialog: shows the pages of the book (every contact, then every task) and prints them.
''' </summary>
Public Class Print
    Dim lines As New List(Of String) ' the book, one printed line each
    Dim next_line As Integer ' the first line not yet on a page

    ''' <summary>
    ''' Builds the lines of the book from Main's contacts and tasks, in list order
    ''' </summary>
    Private Sub book_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles book.BeginPrint
        lines.Clear()
        next_line = 0
        For Each c In Main.my_contacts
            lines.Add(c.first_name + " " + c.middle_name + " " + c.last_name + "    Age: " + c.age)
            lines.Add("    Mobile: " + c.mobile_phone + "    Home: " + c.home_phone + "    Work: " + c.work_phone)
            lines.Add("    Home: " + c.home_street + ", " + c.home_city + ", " + c.home_state + " " + c.home_zip)
            lines.Add("    Work: " + c.work_street + ", " + c.work_city + ", " + c.work_state + " " + c.work_zip)
        Next
        For Each t In Main.my_tasks
            lines.Add(t.time.ToShortDateString() + "    " + t.name + "    Priority: " + t.priority)
            lines.Add("    " + t.description)
        Next
    End Sub

    ''' <summary>
    ''' Fills one page with the lines that fit, and asks for another page while lines are left
    ''' </summary>
    Private Sub book_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles book.PrintPage
        Dim y As Single = e.MarginBounds.Top
        Dim height As Single = Me.Font.GetHeight(e.Graphics)
        While next_line < lines.Count AndAlso y + height <= e.MarginBounds.Bottom
            'Mono places text by the transform but not by the page unit, so the origin is moved to the line
            e.Graphics.TranslateTransform(e.MarginBounds.Left, y)
            e.Graphics.DrawString(lines(next_line), Me.Font, System.Drawing.Brushes.Black, 0, 0)
            e.Graphics.ResetTransform()
            next_line += 1
            y += height
        End While
        e.HasMorePages = next_line < lines.Count
    End Sub

    Private Sub print_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles print_button.Click
        'print only when OK is clicked in the printer dialog
        If (PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            'the preview leaves its own controller on the document, so print to the printer
            book.PrintController = New System.Drawing.Printing.StandardPrintController()
            book.Print()
            close_me()
        End If
    End Sub

    Private Sub cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel.Click
        close_me()
    End Sub

    Private Sub close_me()
        'set the DialogResult and get out ( main form will test the value )
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Dispose()
    End Sub

    'This event is triggered when the form is closed, also from the red X
    Private Sub Form_Closed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        close_me()
    End Sub
End Class
