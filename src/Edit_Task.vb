''' <summary>
''' Edits the entry at Main.ctaski in Main.my_tasks and changes Main only when OK is clicked.
''' </summary>
Public Class Edit_Task
    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        'build the edited task, keeping the date of the one chosen
        Dim work_task As New Task
        work_task.time = Main.ctask.time
        work_task.name = nameTextBox.Text
        work_task.description = descriptionTextBox.Text
        work_task.priority = priorityTextBox.Text
        Main.my_tasks(Main.ctaski) = work_task

        'close this form and go back to main window
        close_me()
    End Sub

    Private Sub cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel.Click
        'just leave using the close function ... no changes
        close_me()
    End Sub

    Private Sub Edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'fill the TextBoxes with the task chosen on the Main form
        nameTextBox.Text = Main.ctask.name
        descriptionTextBox.Text = Main.ctask.description
        priorityTextBox.Text = Main.ctask.priority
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
