''' <summary>
''' Edits the entry at Main.chosen in Main.my_contacts and changes Main only when OK is clicked.
''' </summary>
Public Class Edit_Contact
    ''' <summary>
    ''' Builds a new Contact rather than changing the one in the list, so Main.saved_contact keeps
    ''' the old values. The old entry must be saved before its slot is overwritten, or it is lost.
    ''' </summary>
    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click

        'create a temporary (work area contact
        Dim work_contact As New Contact


        'fill in work contact with new information from TextBoxes
        work_contact.first_name = first_nameTextBox.Text
        work_contact.middle_name = middle_nameTextBox.Text
        work_contact.last_name = last_nameTextBox.Text
        work_contact.age = ageTextBox.Text
        work_contact.mobile_phone = mphoneTextBox.Text
        work_contact.home_phone = hphoneTextBox.Text
        work_contact.work_phone = wphoneTextBox.Text
        work_contact.home_street = hstreetTextBox.Text
        work_contact.home_city = hcityTextBox.Text
        work_contact.home_state = hstateTextBox.Text
        work_contact.home_zip = hzipTextBox.Text
        work_contact.work_street = wstreetTextBox.Text
        work_contact.work_city = wcityTextBox.Text
        work_contact.work_state = wstateTextBox.Text
        work_contact.work_zip = wzipTextBox.Text

        'one last precation. make a link for saved contact call "saved contact"
        Main.saved_contact = Main.my_contacts(Main.chosen)
        'make it clear that we just edited
        Main.edited = True
        'update the my contacts list with the work contact using the chosen index
        Main.my_contacts(Main.chosen) = work_contact

        'close this form and go back to main window
        close_me()
    End Sub

    ''' <summary>
    ''' Leaves Main.my_contacts, Main.saved_contact and Main.edited as they were.
    ''' </summary>
    Private Sub cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel.Click
        'just leave using the close function ... no changes
        close_me()
    End Sub

    Private Sub Edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'fill the TextBoxes with the contact chosen on the Main form
        Dim work_contact As Contact
        ' Main.chosen must point at an existing entry before this form loads. OK writes back to
        ' the same index.
        work_contact = Main.my_contacts(Main.chosen)
        first_nameTextBox.Text = work_contact.first_name
        middle_nameTextBox.Text = work_contact.middle_name
        last_nameTextBox.Text = work_contact.last_name
        ageTextBox.Text = work_contact.age
        mphoneTextBox.Text = work_contact.mobile_phone
        wphoneTextBox.Text = work_contact.work_phone
        hphoneTextBox.Text = work_contact.home_phone
        hstreetTextBox.Text = work_contact.home_street
        hcityTextBox.Text = work_contact.home_city
        hstateTextBox.Text = work_contact.home_state
        hzipTextBox.Text = work_contact.home_zip
        wstreetTextBox.Text = work_contact.work_street
        wcityTextBox.Text = work_contact.work_city
        wstateTextBox.Text = work_contact.work_state
        wzipTextBox.Text = work_contact.work_zip


    End Sub

    Private Sub close_me()
        'set the DialogResult and get out ( main form will test the value )
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Dispose()

    End Sub

    'This event is triggered when the form is closed, also from the red X
    'everything we do when we close from the red X is INSIDE 
    'the close_me sub
    Private Sub Form_Closed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Every way out runs close_me, so DialogResult is OK even after Cancel or the red X.
        close_me()
    End Sub
End Class
