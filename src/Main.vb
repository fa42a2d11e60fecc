Imports System.IO


Public Class Main
    Public my_contacts As New ArrayList ' list of contacts
    Public my_tasks As New ArrayList ' list of tasks
    ''' <summary>
    ''' This holds the date only, with the time of day cut to midnight by Add_Task_Click.
    ''' </summary>
    Public ctime As DateTime ' used to save the date of task entry
    Public ctask As Task ' save the task
    ''' <summary>
    ''' chosen is shared by editing, deleting and undo. Any of them can overwrite the index the
    ''' others rely on.
    ''' </summary>
    Public chosen As Integer ' save chosen contact
    ''' <summary>
    ''' This is an index into my_tasks, not into taskListBox, which shows only one date.
    ''' </summary>
    Public ctaski As Integer ' save current task index
    ''' <summary>
    ''' This file holds the full path of the last file saved or opened.
    ''' </summary>
    Dim save As String = "C:\Temp\bwtemp.txt" ' save location for bwtemp text file
    ''' <summary>
    ''' This one slot serves both deletion undo and edit undo, so each overwrites the other.
    ''' </summary>
    Public saved_contact As Contact ' used to save current contact for undo purposes
    Dim cdeleted As Boolean = False ' marker for a deleted contact
    Dim tdeleted As Boolean = False ' marker for a deleted task
    Public edited As Boolean = False ' marker for an edited contact
    Dim cundo As Boolean = False ' marker for redo contact
    Dim tundo As Boolean = False ' marker for redo task

    ''' <summary>
    ''' Opens the print dialog
    ''' </summary>
    ''' <param name="sender">Not used</param>
    ''' <param name="e">Not used</param>
    ''' <remarks>Print</remarks>
    Private Sub Print_Click(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs)
        Me.Enabled = False
        If (Print.ShowDialog() = DialogResult.OK) Then
            Me.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Opens the Contact info form
    ''' </summary>
    ''' <param name="sender">The contact button is clicked</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks>Contact form</remarks>
    Private Sub Add_Contact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles add_button.Click, ContactToolStripMenuItem.Click
        ' Main is enabled again only when the dialog returns OK.
        Me.Enabled = False
        If (Add_Contact.ShowDialog() = DialogResult.OK) Then
            Me.Enabled = True
            Update_Contact_Box()
        End If
    End Sub

    ''' <summary>
    ''' Open the edit contact form
    ''' </summary>
    ''' <param name="sender">Edit contact clicked</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks></remarks>
    Private Sub Edit_Contact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContactToolStripMenuItem1.Click
        ' With no selection, SelectedItem is Nothing, which VB compares as equal to "", so this
        ' also stops when nothing is picked. "And" evaluates both sides.
        If (contactListBox.Items.Count > 0) And (contactListBox.SelectedItem <> "") Then
            ' chosen is set before the dialog opens.
            chosen = contactListBox.SelectedIndex
            cundo = False ' a redo would remove at the new chosen
            Me.Enabled = False
            If (Edit_Contact.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Me.Enabled = True
                Update_Contact_Box()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Update the ListBox from an array of contacts
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Update_Contact_Box()
        contactListBox.Items.Clear()
        ' Items come out of the ArrayList as Object, so these members are looked up at run time. A
        ' renamed Contact field fails only when this line runs.
        For Each c In my_contacts
            contactListBox.Items.Add(c.first_name + " " + c.last_name)
        Next
    End Sub

    ''' <summary>
    ''' Clears all contacts and tasks
    ''' </summary>
    ''' <param name="sender">book is clicked</param>
    ''' <param name="e">Event args</param>
    ''' <remarks></remarks>
    Private Sub Book_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BookToolStripMenuItem.Click
        ' The lists and the undo markers are cleared, as nothing is left to restore into. The
        ' last-file path is left as it is.
        my_contacts.Clear()
        my_tasks.Clear()
        cdeleted = False
        tdeleted = False
        edited = False
        cundo = False
        tundo = False
        Update_Contact_Box()
        Update_Task_Box()
    End Sub

    ''' <summary>
    ''' On click of the Exit button, dispose form
    ''' </summary>
    ''' <param name="sender">Exit clicked</param>
    ''' <param name="e">Event args</param>
    ''' <remarks></remarks>
    Private Sub Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Opens a print dialog
    ''' </summary>
    ''' <param name="sender">Print selected</param>
    ''' <param name="e">Event args</param>
    ''' <remarks></remarks>
    Private Sub Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        Me.Enabled = False
        If (Print.ShowDialog() = DialogResult.OK) Then
            Me.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Open a file dialog window, save the entries into a .txt file
    ''' </summary>
    ''' <param name="sender">Save selected</param>
    ''' <param name="e">Event args</param>
    ''' <remarks>The way contacts and tasks are saved is rather dirty,
    ''' it dumps every contact and task value into a list, the first
    ''' 15 values are for a contact, the next 4 for the task. However,
    ''' there is one problem in the way we save the data. What if the user 
    ''' wants to save two contacts with NO tasks? Obviously this program 
    ''' doesn't consider that, as the contact layout of 15 values is the
    ''' same, and the task data of 4 values. Try to enter "Tasks" as the 
    ''' name of a contact and see what happens</remarks>
    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        sfd.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        sfd.FilterIndex = 1
        sfd.RestoreDirectory = True
        If (sfd.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Dim stream As IO.Stream
            ' The writer owns the stream and disposes it at End Using. The later Close call then
            ' acts on an already closed stream.
            stream = sfd.OpenFile()
            If (stream IsNot Nothing) Then
                Using sw As New StreamWriter(stream)
                    ' This order is the file format. OpenFileDialog_FileOk and Main_Load read the
                    ' fields back by position in the same order: 15 lines per contact.
                    For Each c In my_contacts
                        sw.WriteLine(c.first_name.ToString())
                        sw.WriteLine(c.middle_name.ToString())
                        sw.WriteLine(c.last_name.ToString())
                        sw.WriteLine(c.age.ToString())
                        sw.WriteLine(c.mobile_phone.ToString())
                        sw.WriteLine(c.home_phone.ToString())
                        sw.WriteLine(c.work_phone.ToString())
                        sw.WriteLine(c.home_street.ToString())
                        sw.WriteLine(c.home_city.ToString())
                        sw.WriteLine(c.home_state.ToString())
                        sw.WriteLine(c.home_zip.ToString())
                        sw.WriteLine(c.work_street.ToString())
                        sw.WriteLine(c.work_city.ToString())
                        sw.WriteLine(c.work_state.ToString())
                        sw.WriteLine(c.work_zip.ToString())
                    Next
                    ' The marker is written even when both lists are empty, so the reader always
                    ' finds the split between contacts and tasks.
                    sw.WriteLine("Tasks")
                    ' Each task takes 4 lines in this order. The readers split t_list in steps of
                    ' 4.
                    For Each t In my_tasks
                        sw.WriteLine(t.time.ToString())
                        sw.WriteLine(t.name.ToString())
                        sw.WriteLine(t.description.ToString())
                        sw.WriteLine(t.priority.ToString())
                    Next

                End Using
                stream.Close()
                ' WriteAllText creates or empties the file before the StreamWriter opens it.
                File.WriteAllText(save, "")
                Dim bwsw As New StreamWriter(save)
                bwsw.Write(sfd.FileName)
                bwsw.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the OpenFileDialog
    ''' </summary>
    ''' <param name="sender">Open selected</param>
    ''' <param name="e">Event args</param>
    ''' <remarks></remarks>
    Private Sub Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        ofd.Title = "Please Select a File"
        ofd.InitialDirectory = "C:\temp"
        ' Loading happens in OpenFileDialog_FileOk, which the dialog raises when a file is
        ' accepted.
        ofd.ShowDialog()
    End Sub

    ''' <summary>
    ''' After the ofd.ShowDialog form is closed, the EventArgs are used to open a file
    ''' </summary>
    ''' <param name="sender">stream</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks>We create a new generic list strings. In it, we put our contact data from
    ''' the selected file, and we put our task data into another string list. We then assign
    ''' each value of the string list into each contact and task object.</remarks>
    Private Sub OpenFileDialog_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ofd.FileOk
        Dim c_list As New List(Of String)
        Dim t_list As New List(Of String)
        ' Lists are not cleared first, so opening a file appends to what is loaded. The fill loops
        ' then walk only the contacts and tasks this file added.
        Dim first_contact As Integer = my_contacts.Count
        Dim first_task As Integer = my_tasks.Count
        Dim stream As IO.Stream = ofd.OpenFile()
        If stream IsNot Nothing Then
            Using sr As New IO.StreamReader(stream)
                Dim line As String = sr.ReadLine
                ' The first line that reads exactly "Tasks" ends the contact section, so the
                ' contact lines are read up to the marker that Save_Click writes after the last
                ' contact.
                While line IsNot Nothing AndAlso line <> "Tasks"
                    c_list.Add(line)
                    line = sr.ReadLine
                End While
                ' This moves past the marker. The line read here is the first task field, so
                ' "Tasks" is never stored in t_list.
                line = sr.ReadLine
                While line IsNot Nothing
                    t_list.Add(line)
                    line = sr.ReadLine
                End While
            End Using
            stream.Close()
        End If
        ' "/" gives a Double, which VB rounds to the nearest whole number for the loop bound. For
        ' example, 30 lines give 2 contacts, and 0 lines give 1 To 0, which adds none.
        For i As Integer = 1 To (c_list.Count / 15)
            Dim c As New Contact
            my_contacts.Add(c)
        Next
        For j As Integer = 1 To (t_list.Count / 4)
            Dim t As New Task
            my_tasks.Add(t)
        Next
        ' s walks c_list in steps of 15, so contact k reads indexes 15k to 15k+14. The field order
        ' must match the write order in Save_Click exactly.
        Dim s As Integer = 0
        For Each o In my_contacts.GetRange(first_contact, my_contacts.Count - first_contact)
            With o
                .first_name = c_list.Item(s)
                s += 1
                .middle_name = c_list.Item(s)
                s += 1
                .last_name = c_list.Item(s)
                s += 1
                .age = c_list.Item(s)
                s += 1
                .mobile_phone = c_list.Item(s)
                s += 1
                .home_phone = c_list.Item(s)
                s += 1
                .work_phone = c_list.Item(s)
                s += 1
                .home_street = c_list.Item(s)
                s += 1
                .home_city = c_list.Item(s)
                s += 1
                .home_state = c_list.Item(s)
                s += 1
                .home_zip = c_list.Item(s)
                s += 1
                .work_street = c_list.Item(s)
                s += 1
                .work_city = c_list.Item(s)
                s += 1
                .work_state = c_list.Item(s)
                s += 1
                .work_zip = c_list.Item(s)
                s += 1
            End With
        Next
        Dim r As Integer = 0
        For Each o In my_tasks.GetRange(first_task, my_tasks.Count - first_task)
            With o
                .time = t_list.Item(r)
                r += 1
                .name = t_list.Item(r)
                r += 1
                .description = t_list.Item(r)
                r += 1
                .priority = t_list.Item(r)
                r += 1
            End With
        Next
        Update_Contact_Box()
        Update_Task_Box()
        File.WriteAllText(save, "")
        Dim bwsw As New StreamWriter(save)
        bwsw.WriteLine(ofd.FileName)
        bwsw.Close()
    End Sub

    ''' <summary>
    ''' Opens the about form
    ''' </summary>
    ''' <param name="sender">About clicked</param>
    ''' <param name="e">Event args</param>
    ''' <remarks></remarks>
    Private Sub About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        About.Show()
    End Sub

    ''' <summary>
    ''' Tries to read from file, if it exists, the last thing stored upon program close
    ''' </summary>
    ''' <param name="sender">form loaded</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks></remarks>
    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If IO.File.Exists(save) Then
            Dim f As IO.Stream = New FileStream(save, FileMode.Open, FileAccess.Read)
            Dim sr As New StreamReader(f)
            Dim line As String = sr.ReadLine
            ' Only the first line is used. The path written without a newline by Save_Click and
            ' the one written with WriteLine by OpenFileDialog_FileOk both read back the same.
            f.Close()

            ' ReadLine returns Nothing for an empty file, and File.Exists(Nothing) is False, so an
            ' empty save file loads nothing.
            If IO.File.Exists(line) Then
                Dim c_list As New List(Of String)
                Dim t_list As New List(Of String)
                Dim stream As IO.Stream = New FileStream(line, FileMode.Open, FileAccess.Read)
                If stream IsNot Nothing Then
                    Using sr2 As New IO.StreamReader(stream)
                        Dim line2 As String = sr2.ReadLine
                        While line2 IsNot Nothing AndAlso line2 <> "Tasks"
                            c_list.Add(line2)
                            line2 = sr2.ReadLine
                        End While
                        line2 = sr2.ReadLine
                        While line2 IsNot Nothing
                            t_list.Add(line2)
                            line2 = sr2.ReadLine
                        End While
                    End Using
                    stream.Close()
                End If
                ' This repeats the parsing in OpenFileDialog_FileOk. Any change to the layout must
                ' be made here, there and in Save_Click.
                For i As Integer = 1 To (c_list.Count / 15)
                    Dim c As New Contact
                    my_contacts.Add(c)
                Next
                For j As Integer = 1 To (t_list.Count / 4)
                    Dim t As New Task
                    my_tasks.Add(t)
                Next
                Dim s As Integer = 0
                For Each o In my_contacts
                    With o
                        .first_name = c_list.Item(s)
                        s += 1
                        .middle_name = c_list.Item(s)
                        s += 1
                        .last_name = c_list.Item(s)
                        s += 1
                        .age = c_list.Item(s)
                        s += 1
                        .mobile_phone = c_list.Item(s)
                        s += 1
                        .home_phone = c_list.Item(s)
                        s += 1
                        .work_phone = c_list.Item(s)
                        s += 1
                        .home_street = c_list.Item(s)
                        s += 1
                        .home_city = c_list.Item(s)
                        s += 1
                        .home_state = c_list.Item(s)
                        s += 1
                        .home_zip = c_list.Item(s)
                        s += 1
                        .work_street = c_list.Item(s)
                        s += 1
                        .work_city = c_list.Item(s)
                        s += 1
                        .work_state = c_list.Item(s)
                        s += 1
                        .work_zip = c_list.Item(s)
                        s += 1
                    End With
                Next
                Dim r As Integer = 0
                For Each o In my_tasks
                    With o
                        .time = t_list.Item(r)
                        r += 1
                        .name = t_list.Item(r)
                        r += 1
                        .description = t_list.Item(r)
                        r += 1
                        .priority = t_list.Item(r)
                        r += 1
                    End With
                Next
                Update_Contact_Box()
                Update_Task_Box()
            End If

        End If
    End Sub

    ''' <summary>
    ''' If  the user clicks on a contact entry in the contactListBox, the user can delete it
    ''' </summary>
    ''' <param name="sender">Delete is clicked</param>
    ''' <param name="e">KeyEventArgs</param>
    ''' <remarks>Saves the contact, deletes the contact and marks the deletion so it can be undone</remarks>
    Private Sub DeletePress_Contact(ByVal sender As System.Object, ByVal e As KeyEventArgs) Handles contactListBox.KeyDown
        If e.KeyCode = Keys.Delete Then
            If (contactListBox.Items.Count > 0) And (contactListBox.SelectedItem <> "") Then
                chosen = contactListBox.SelectedIndex
                ' The list box is filled from my_contacts in order, so its selected index is also
                ' the index in my_contacts.
                saved_contact = my_contacts(chosen)
                my_contacts.RemoveAt(chosen)
                Update_Contact_Box()
                cdeleted = True
                cundo = False ' a new delete ends the redo of the last undo
            End If
        End If

    End Sub

    ''' <summary>
    ''' If the user clicks on a task entry in the taskListBox, the user can delete it
    ''' </summary>
    ''' <param name="sender">Del is clicked</param>
    ''' <param name="e">KeyEventArgs</param>
    ''' <remarks>Saves a task, deletes a task, can be remembered for undo</remarks>
    Private Sub DeletePress_Task(ByVal sender As System.Object, ByVal e As KeyEventArgs) Handles taskListBox.KeyDown
        If e.KeyCode = Keys.Delete Then
            If (taskListBox.Items.Count > 0) And (taskListBox.SelectedItem <> "") Then
                ' The list box holds only task names, so the task is found by name and not by
                ' position.
                Dim selectedTaskName = taskListBox.SelectedItem.ToString()
                Dim counter As Integer = 0
                ' The last task shown on the picked date with a matching name wins. ctaski ends as
                ' an index into my_tasks.
                For Each o In my_tasks
                    If o.name = selectedTaskName And o.time = TaskDatePicker.Value.Date Then
                        ctask = o
                        ctaski = counter
                    End If
                    counter = counter + 1
                Next
                ' ctaski and ctask are kept so that Undo_Click can put the task back at the same
                ' index.
                my_tasks.RemoveAt(ctaski)
                Update_Task_Box()
                tdeleted = True
                tundo = False ' a new delete ends the redo of the last undo
            End If
        End If
    End Sub


    ''' <summary>
    ''' Changes function of the undo function (a basic undo when the task or contact was deleted)
    ''' </summary>
    ''' <param name="sender">Undo is clicked</param>
    ''' <param name="e">EventArgs</param>
    ''' <remarks>If delete boolean is marked (you can only do this once, it was a hard design choice),
    ''' if tasks or contacts were deleted, reinsert in its place, update the list box, unmark delete
    ''' and mark as undone. If edited was marked, undos the change by re-entering the saved object 
    ''' into the same spot in the list. edits may have to be redone once again, latest edits will be 
    ''' undone, you cannot undo perfectly. If you only edit once and undo once, it will work though.</remarks>
    Private Sub Undo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        ' Contact and task restores are independent, so one click can undo both a contact deletion
        ' and a task deletion.
        If cdeleted Then ' if a contact was deleted what you do is:
            ' chosen and saved_contact must still describe the deletion. Another delete, or
            ' Edit_Contact_Click, overwrites chosen, and Undo then inserts at that index.
            my_contacts.Insert(chosen, saved_contact) ' insert what was deleted before back to original place
            Update_Contact_Box() ' update contact box
            cdeleted = False ' undo deleted marker
            ' cdeleted and cundo alternate, giving a single level of undo and redo. A second undo
            ' does nothing until a redo or a new delete.
            cundo = True
        End If
        If tdeleted Then
            my_tasks.Insert(ctaski, ctask)
            Update_Task_Box() ' update task box
            tdeleted = False ' undo deleted marker
            tundo = True
        End If
        ' edited is Public and is not set anywhere in this class. The restore puts saved_contact
        ' back into slot chosen.
        If edited Then
            my_contacts(chosen) = saved_contact
            Update_Contact_Box()
            edited = False
        End If
    End Sub

    ''' <summary>
    ''' Changes undo into a simulated redo function
    ''' </summary>
    ''' <param name="sender">Redo is clicked</param>
    ''' <param name="e">Event args</param>
    ''' <remarks>If a deletion was undone, undo the undo (only one undo)
    ''' meaning, re-delete a task or contact </remarks>
    Private Sub Redo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        If cundo Then
            ' This removes whatever sits at chosen now. It matches the re-inserted contact only if
            ' the list has not changed since the undo.
            my_contacts.RemoveAt(chosen)
            Update_Contact_Box()
            cdeleted = True
            cundo = False
        End If
        If tundo Then
            ' As with contacts, this removes by the stored index ctaski and not by identity.
            my_tasks.RemoveAt(ctaski)
            Update_Task_Box()
            tdeleted = True
            tundo = False
        End If

    End Sub

    ''' <summary>
    ''' Opens the Add Task form
    ''' </summary>
    ''' <param name="sender">Add Task button is clicked, also from Task in Menu Strip</param>
    ''' <param name="e">Event args</param>
    ''' <remarks></remarks>
    Private Sub Add_Task_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles add_task_button.Click, TaskToolStripMenuItem.Click
        Me.Enabled = False
        ' .Date cuts the time of day to midnight, matching the comparison in Update_Task_Box.
        ctime = TaskDatePicker.Value.Date
        If (Add_Task.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Me.Enabled = True
            Update_Task_Box()
        End If
    End Sub

    ''' <summary>
    ''' Updates the taskListBox based on the datePicker's time
    ''' </summary>
    ''' <remarks>For each task, if the time == the datePicker's time, add it to the list.</remarks>
    Private Sub Update_Task_Box()
        taskListBox.Items.Clear()
        For Each o In my_tasks
            ' A task is listed only when its time equals the picked date at midnight. A task
            ' holding a time of day never matches.
            If o.time = TaskDatePicker.Value.Date Then
                taskListBox.Items.Add(o.name)
            End If
        Next
    End Sub

    ''' <summary>
    ''' If the date changed, updates the taskListBox
    ''' </summary>
    ''' <param name="sender">Date is changed</param>
    ''' <param name="e">Event args</param>
    ''' <remarks></remarks>
    Private Sub TaskDatePicker_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles TaskDatePicker.ValueChanged
        Update_Task_Box()
    End Sub


    ''' <summary>
    ''' Opens the Edit Task form
    ''' </summary>
    ''' <param name="sender">Edit task is clicked</param>
    ''' <param name="e">Event args</param>
    ''' <remarks></remarks>
    Private Sub Edit_Task_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TaskToolStripMenuItem1.Click
        If (taskListBox.Items.Count > 0) And (taskListBox.SelectedItem <> "") Then
            Dim selectedTaskName = taskListBox.SelectedItem.ToString()
            Dim counter As Integer = 0
            ' ctask and ctaski are set to the selected task before the dialog opens. With
            ' duplicate names on the picked date, the last match is used.
            For Each o In my_tasks
                If o.name = selectedTaskName And o.time = TaskDatePicker.Value.Date Then
                    ctask = o
                    ctaski = counter
                End If
                counter = counter + 1
            Next
            Me.Enabled = False
            If (Edit_Task.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Me.Enabled = True
                Update_Task_Box()
            End If
        End If
    End Sub

End Class
