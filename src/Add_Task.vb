''' <summary>
''' Adds a new task on the date Main.ctime to Main.my_tasks only when OK is clicked.
''' </summary>
Public Class Add_Task
    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        'create a new task on the date picked in the main window
        Dim new_task As New Task
        new_task.time = Main.ctime
        new_task.name = nameTextBox.Text
        new_task.description = descriptionTextBox.Text
        new_task.priority = priorityTextBox.Text
        Main.my_tasks.Add(new_task)

        'close this form and go back to main window
        close_me()
    End Sub

    Private Sub cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel.Click
        'just leave using the close function ... nothing added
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
