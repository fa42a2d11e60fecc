''' <summary>
''' Adds a new contact to Main.my_contacts only when OK is clicked.
''' </summary>
Public Class Add_Contact
    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click

        'create a new contact
        Dim new_contact As New Contact

        'fill in the new contact with the information from the TextBoxes
        new_contact.first_name = first_nameTextBox.Text
        new_contact.middle_name = middle_nameTextBox.Text
        new_contact.last_name = last_nameTextBox.Text
        new_contact.age = ageTextBox.Text
        new_contact.mobile_phone = mphoneTextBox.Text
        new_contact.home_phone = hphoneTextBox.Text
        new_contact.work_phone = wphoneTextBox.Text
        new_contact.home_street = hstreetTextBox.Text
        new_contact.home_city = hcityTextBox.Text
        new_contact.home_state = hstateTextBox.Text
        new_contact.home_zip = hzipTextBox.Text
        new_contact.work_street = wstreetTextBox.Text
        new_contact.work_city = wcityTextBox.Text
        new_contact.work_state = wstateTextBox.Text
        new_contact.work_zip = wzipTextBox.Text

        'add it to the end of the contact list
        Main.my_contacts.Add(new_contact)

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
