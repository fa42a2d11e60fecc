Imports System.IO
Imports Blue_Wave_Contact_Manager

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test runs in a fresh working folder (where the remembered-path file lands) with a fresh Main.
''' </summary>
Public Class MainTests
    Implements IDisposable

    ''' <summary>
    ''' A random name under the temp folder, so each test instance gets a folder of its own, which
    ''' Dispose deletes with everything in it.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>
    ''' The Main under test; Start replaces it after a test disposes the old one.
    ''' </summary>
    Private main As Main
    ''' <summary>
    ''' Every timer When_Shown starts, kept so Dispose can stop those whose form never appeared.
    ''' </summary>
    Private ReadOnly timers As New List(Of Timer)

    ''' <summary>
    ''' The shared constructor runs before any test creates a form; WinForms accepts this mode only
    ''' before the first window exists.
    ''' </summary>
    Shared Sub New()
        ' A failure inside a dialog then fails its test instead of waiting on an error box.
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
    End Sub

    ''' <summary>
    ''' xUnit makes a new instance for each test, so this runs before every test, in this order:
    ''' desktop, own folder, current directory, then Main.
    ''' </summary>
    Public Sub New()
        ' Mono's file dialogs fall back to the Desktop when the last folder is gone; without one they stop on an error box.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
        Directory.CreateDirectory(folder)
        ' Main is shown only after this, so whatever it reads or writes by relative path at start
        ' uses the new, empty folder.
        Directory.SetCurrentDirectory(folder)
        Start()
    End Sub

    ''' <summary>
    ''' xUnit calls this after each test, whether it passed or failed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' What a failed test left open goes too, so that the next test starts clean.
        timers.ForEach(Sub(t) t.Dispose())
        ' ToList copies the open forms first, since disposing a form takes it out of
        ' Application.OpenForms while the loop would still be walking it.
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        ' Disposing twice is allowed, so this also holds after Exit or the loop above has already
        ' disposed Main.
        main.Dispose()
        ' The process leaves the folder before deleting it, as a folder in use as the current
        ' directory may not be removable.
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>Shows the program's default Main, as the start does, made anew once disposed.</summary>
    Private Sub Start()
        ' The default instance is created on first use and again once the previous one is
        ' disposed, so each Start loads a fresh Main from the current folder.
        main = Blue_Wave_Contact_Manager.My.MyProject.Forms.Main
        main.Show()
        ' DoEvents runs the queued window messages so Main is fully shown before the first
        ' assertion.
        Application.DoEvents()
    End Sub

    ''' <summary>Runs action on the next form of type T that is shown, while it is shown.</summary>
    Private Function When_Shown(Of T As Form)(ByVal action As Action(Of T)) As Timer
        ' A WinForms timer ticks on the UI thread, also while a modal dialog runs its own message
        ' loop; that is how the action reaches a dialog that blocks the call which opened it.
        Dim timer As New Timer With {.Interval = 50}
        timers.Add(timer)
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       ' Main is excluded because with T as Form it would match
                                       ' too; Visible skips forms that are still being built or
                                       ' already hidden.
                                       If TypeOf f Is T AndAlso f IsNot main AndAlso f.Visible Then
                                           ' The timer stops before the action, so the action runs
                                           ' once even if it pumps messages while closing the
                                           ' dialog.
                                           timer.Stop()
                                           action(CType(f, T))
                                           ' The action may close forms and so change
                                           ' Application.OpenForms, so the loop ends at once.
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        ' Returned so a caller that expects no form can dispose the timer before a later dialog
        ' appears.
        Return timer
    End Function

    ''' <summary>
    ''' Walks depth first, each control before its children, leaving out the parent itself, so
    ''' buttons inside nested panels are found too.
    ''' </summary>
    Private Shared Function All_Controls(ByVal parent As Control) As List(Of Control)
        Dim found As New List(Of Control)
        For Each c As Control In parent.Controls
            found.Add(c)
            found.AddRange(All_Controls(c))
        Next
        Return found
    End Function

    ''' <summary>Answers the next file dialog with a path, or cancels it when path is Nothing.</summary>
    Private Sub Answer_File_Dialog(ByVal file As String)
        ' The file dialog is looked for among Application.OpenForms as an ordinary form, so the
        ' first visible form other than Main is taken as it.
        When_Shown(Of Form)(Sub(f)
                                Dim controls = All_Controls(f)
                                If file Is Nothing Then
                                    ' First throws when no button matches; with the shared
                                    ' constructor's mode that fails the test rather than hanging.
                                    controls.OfType(Of Button).First(Function(b) b.Text.Contains("Cancel")).PerformClick()
                                Else
                                    ' Of the dialog's combo boxes, the one in DropDown style is
                                    ' the editable file-name box, and a full path is typed into
                                    ' it.
                                    controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                                    ' Either caption is accepted, so one helper answers both the
                                    ' save and the open dialog.
                                    controls.OfType(Of Button).First(Function(b) b.Text.Contains("Save") Or b.Text.Contains("Open")).PerformClick()
                                End If
                            End Sub)
    End Sub

    ''' <summary>
    ''' Every field is filled, so a test can check that any one of them survived; only the first and
    ''' last names vary.
    ''' </summary>
    Private Shared Function New_Contact(ByVal first As String, ByVal last As String) As Contact
        Return New Contact With {.first_name = first, .middle_name = "M", .last_name = last, .age = "40",
            .mobile_phone = "1", .home_phone = "2", .work_phone = "3", .home_street = "4 Elm",
            .home_city = "Troy", .home_state = "NY", .home_zip = "12180", .work_street = "5 Oak",
            .work_city = "Albany", .work_state = "NY", .work_zip = "12207"}
    End Function

    ''' <summary>
    ''' The description is derived from the name, so the task named Pay has the description "Pay
    ''' notes", as the edit test expects.
    ''' </summary>
    Private Shared Function New_Task(ByVal name As String, ByVal time As Date) As Task
        Return New Task With {.name = name, .description = name + " notes", .priority = "High", .time = time}
    End Function

    ''' <summary>Writes a save file of the given contacts and tasks in the program's layout.</summary>
    Private Function Write_Book(ByVal name As String, ByVal contacts As Contact(), ByVal tasks As Task()) As String
        ' The layout is fifteen lines per contact in field order, a "Tasks" line, then four lines
        ' per task; one contact and one task make 15 + 1 + 4 = 20 lines.
        Dim lines As New List(Of String)
        For Each c In contacts
            lines.AddRange({c.first_name, c.middle_name, c.last_name, c.age, c.mobile_phone, c.home_phone, c.work_phone,
                c.home_street, c.home_city, c.home_state, c.home_zip, c.work_street, c.work_city, c.work_state, c.work_zip})
        Next
        lines.Add("Tasks")
        For Each t In tasks
            ' The date is written by ToString in the current culture, the same form CDate reads
            ' back in the save test.
            lines.AddRange({t.time.ToString(), t.name, t.description, t.priority})
        Next
        ' The file goes into the test folder, so Dispose removes it.
        Dim file = Path.Combine(folder, name)
        IO.File.WriteAllLines(file, lines)
        Return file
    End Function

    ''' <summary>Opens a book of these contacts and tasks through File > Open.</summary>
    Private Sub Open_Book(ByVal contacts As Contact(), ByVal tasks As Task())
        ' The answer is set up before the menu click, since the click blocks in the modal dialog
        ' until the timer answers it; a random name keeps two books in one test apart.
        Answer_File_Dialog(Write_Book(Path.GetRandomFileName(), contacts, tasks))
        main.OpenToolStripMenuItem.PerformClick()
    End Sub

    Private Function Contact_Names() As String()
        ' Main lists each contact as first and last name with one space between, middle name left
        ' out, as the assertions expect.
        Return main.contactListBox.Items.Cast(Of String).ToArray()
    End Function

    Private Function Task_Names() As String()
        ' Only the tasks of the date in the picker are listed, so this can be shorter than
        ' Main.my_tasks.
        Return main.taskListBox.Items.Cast(Of String).ToArray()
    End Function

    ''' <summary>Presses the Delete key on a list box, as the user does.</summary>
    Private Shared Sub Press_Delete(ByVal list As ListBox)
        ' The protected OnKeyDown is invoked by reflection, raising KeyDown as a real key press
        ' would, without the list box needing focus.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(list, {New KeyEventArgs(Keys.Delete)})
    End Sub

    <Fact>
    Public Sub Starts_with_its_menus_groups_date_picker_and_images()
        Assert.True(main.Visible)
        Assert.Equal({"&File", "&Edit", "&Help"}, main.TopMenu.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text))
        Assert.Equal("Contacts", main.GroupBox2.Text)
        Assert.Equal("Tasks", main.GroupBox1.Text)
        ' Only the date part is compared, since the picker also carries the time of day.
        Assert.Equal(Date.Today, main.TaskDatePicker.Value.Date)
        Assert.NotNull(main.PictureBox1.Image)
        Assert.NotNull(main.SaveToolStripMenuItem.Image)
        Assert.Empty(Contact_Names())
    End Sub

    <Fact>
    Public Sub Save_writes_the_book_and_the_next_start_reopens_it()
        ' A book is opened first so that Save has a contact and a task to write.
        Open_Book({New_Contact("Bob", "Ray")}, {New_Task("Call", Date.Today)})
        Dim book = Path.Combine(folder, "book.txt")
        Answer_File_Dialog(book)
        main.SaveToolStripMenuItem.PerformClick()

        Dim lines = File.ReadAllLines(book)
        ' Fifteen lines for the contact, the "Tasks" line, and four for the task.
        Assert.Equal(15 + 1 + 4, lines.Length)
        Assert.Equal({"Bob", "M", "Ray", "40", "1", "2", "3"}, lines.Take(7))
        ' Index 14 is the contact's last field, the work zip.
        Assert.Equal("12207", lines(14))
        Assert.Equal("Tasks", lines(15))
        Assert.Equal(Date.Today, CDate(lines(16)))
        Assert.Equal({"Call", "Call notes", "High"}, lines.Skip(17))

        ' The fresh Main starts with nothing loaded, so these names can only come from the saved
        ' file.
        main.Dispose()
        Start()
        Assert.Equal({"Bob Ray"}, Contact_Names())
        Assert.Equal({"Call"}, Task_Names())
    End Sub

    <Fact>
    Public Sub Cancel_in_the_save_dialog_writes_nothing()
        ' The contact is added straight to the list, so Save has data without a file being opened
        ' first.
        main.my_contacts.Add(New_Contact("Bob", "Ray"))
        Answer_File_Dialog(Nothing)
        main.SaveToolStripMenuItem.PerformClick()
        ' No file at all, so neither the book nor the remembered path is written.
        Assert.Empty(Directory.GetFiles(folder))
    End Sub

    <Fact>
    Public Sub Open_adds_the_file_to_a_loaded_book_and_the_next_start_reopens_that_file()
        Open_Book({New_Contact("Bob", "Ray")}, {New_Task("Call", Date.Today)})
        Open_Book({New_Contact("Ann", "Lee"), New_Contact("Cy", "Young")},
                  {New_Task("Meet", Date.Today), New_Task("Pay", Date.Today.AddDays(1))})

        ' The opened contacts are appended after the loaded ones, in file order.
        Assert.Equal({"Bob Ray", "Ann Lee", "Cy Young"}, Contact_Names())
        Assert.Equal({"Call", "Meet"}, Task_Names())
        ' Tomorrow's task is loaded at index 2 but not listed, since the picker shows today.
        Assert.Equal("Pay", main.my_tasks(2).name)
        Assert.Equal(Date.Today.AddDays(1), main.my_tasks(2).time)

        main.Dispose()
        Start()
        ' After a restart only the second file's contacts come back, so the file remembered is the
        ' one opened last.
        Assert.Equal({"Ann Lee", "Cy Young"}, Contact_Names())
    End Sub

    <Fact>
    Public Sub Delete_key_removes_a_contact_undo_puts_it_back_and_redo_deletes_it_again()
        Open_Book({New_Contact("Bob", "Ray"), New_Contact("Ann", "Lee"), New_Contact("Cy", "Young")}, {})
        ' Nothing is selected after opening, so the key deletes nothing.
        Press_Delete(main.contactListBox)
        Assert.Equal(3, main.my_contacts.Count)

        main.contactListBox.SelectedIndex = 1
        Press_Delete(main.contactListBox)
        Assert.Equal({"Bob Ray", "Cy Young"}, Contact_Names())
        main.UndoToolStripMenuItem.PerformClick()
        Assert.Equal({"Bob Ray", "Ann Lee", "Cy Young"}, Contact_Names())
        ' The second undo has nothing left to undo and changes nothing.
        main.UndoToolStripMenuItem.PerformClick()
        Assert.Equal(3, main.my_contacts.Count)
        main.RedoToolStripMenuItem.PerformClick()
        Assert.Equal({"Bob Ray", "Cy Young"}, Contact_Names())

        ' A delete or an edit after an undo leaves nothing to redo.
        main.UndoToolStripMenuItem.PerformClick()
        main.contactListBox.SelectedIndex = 0
        ' With Bob, Ann and Cy listed again, deleting index 0 leaves Ann and Cy, and the redo
        ' below finds nothing to redo.
        Press_Delete(main.contactListBox)
        main.RedoToolStripMenuItem.PerformClick()
        Assert.Equal({"Ann Lee", "Cy Young"}, Contact_Names())
        main.UndoToolStripMenuItem.PerformClick()
        ' Index 2 is Cy Young, the contact Edit_First_Name's checks expect.
        Edit_First_Name(2, "Al")
        main.RedoToolStripMenuItem.PerformClick()
        Assert.Equal({"Bob Ray", "Ann Lee", "Al Young"}, Contact_Names())
    End Sub

    <Fact>
    Public Sub Delete_key_removes_a_task_and_undo_puts_it_back_in_its_place()
        Open_Book({}, {New_Task("Call", Date.Today), New_Task("Call", Date.Today.AddDays(1)), New_Task("Meet", Date.Today)})
        ' Today's list holds Call and Meet, so index 0 is today's Call, not tomorrow's task of the
        ' same name.
        main.taskListBox.SelectedIndex = 0
        Press_Delete(main.taskListBox)
        Assert.Equal({"Meet"}, Task_Names())
        main.UndoToolStripMenuItem.PerformClick()
        ' The dates show the removed task came back at index 0, ahead of tomorrow's Call.
        Assert.Equal({Date.Today, Date.Today.AddDays(1), Date.Today}, main.my_tasks.Cast(Of Task).Select(Function(t) t.time))
        main.RedoToolStripMenuItem.PerformClick()
        Assert.Equal({"Meet"}, Task_Names())
    End Sub

    <Fact>
    Public Sub New_profile_empties_both_lists()
        Open_Book({New_Contact("Bob", "Ray"), New_Contact("Ann", "Lee")}, {New_Task("Call", Date.Today)})
        main.contactListBox.SelectedIndex = 1
        Press_Delete(main.contactListBox)
        ' BookToolStripMenuItem starts a new, empty book.
        main.BookToolStripMenuItem.PerformClick()
        Assert.Empty(Contact_Names())
        Assert.Empty(Task_Names())
        Assert.Empty(main.my_tasks)
        ' A delete made before the book was emptied is not undone into it.
        main.UndoToolStripMenuItem.PerformClick()
        ' Undo finds nothing, so emptying the book also drops the delete made before it.
        Assert.Empty(main.my_contacts)
    End Sub

    <Fact>
    Public Sub Changing_the_date_lists_only_that_dates_tasks()
        Open_Book({}, {New_Task("Call", Date.Today), New_Task("Pay", Date.Today.AddDays(1)), New_Task("Meet", Date.Today.AddDays(1))})
        main.TaskDatePicker.Value = Date.Today.AddDays(1)
        ' Both of tomorrow's tasks are listed, in list order.
        Assert.Equal({"Pay", "Meet"}, Task_Names())
        main.TaskDatePicker.Value = Date.Today.AddDays(2)
        Assert.Empty(Task_Names())
    End Sub

    <Fact>
    Public Sub Exit_closes_the_main_window()
        main.ExitToolStripMenuItem.PerformClick()
        ' Dispose later disposes Main again, which is allowed.
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub Add_contact_lists_the_new_contact()
        Open_Book({New_Contact("Bob", "Ray")}, {})
        ' The handler is set up before the click, since the dialog is modal and the click returns
        ' only once it closes.
        When_Shown(Of Add_Contact)(Sub(f)
                                       f.first_nameTextBox.Text = "Ann"
                                       f.last_nameTextBox.Text = "Lee"
                                       f.wzipTextBox.Text = "12207"
                                       f.ok.PerformClick()
                                   End Sub)
        main.add_button.PerformClick()
        ' Main must be usable again once the dialog has closed.
        Assert.True(main.Enabled)
        Assert.Equal({"Bob Ray", "Ann Lee"}, Contact_Names())
        ' The new contact is appended at index 1, with the field typed into the dialog.
        Assert.Equal("12207", main.my_contacts(1).work_zip)
    End Sub

    <Fact>
    Public Sub Add_contact_cancelled_or_closed_adds_nothing_and_leaves_main_usable()
        When_Shown(Of Add_Contact)(Sub(f)
                                       f.first_nameTextBox.Text = "Ann"
                                       f.cancel.PerformClick()
                                   End Sub)
        main.ContactToolStripMenuItem.PerformClick()
        Assert.True(main.Enabled)
        ' Closing the dialog itself stands for the window's close button.
        When_Shown(Of Add_Contact)(Sub(f) f.Close())
        main.add_button.PerformClick()
        Assert.True(main.Enabled)
        Assert.Empty(main.my_contacts)
    End Sub

    ''' <summary>Edits the selected contact's first name through Edit > Contact, then OK.</summary>
    Private Sub Edit_First_Name(ByVal index As Integer, ByVal first As String)
        ' The checks below expect a contact made by New_Contact with last name Young at this
        ' index.
        main.contactListBox.SelectedIndex = index
        When_Shown(Of Edit_Contact)(Sub(f)
                                        Assert.Equal("Young", f.last_nameTextBox.Text)
                                        Assert.Equal("12180", f.hzipTextBox.Text)
                                        f.first_nameTextBox.Text = first
                                        f.ok.PerformClick()
                                    End Sub)
        main.ContactToolStripMenuItem1.PerformClick()
    End Sub

    <Fact>
    Public Sub Edit_contact_shows_its_fields_and_lists_the_new_name()
        Open_Book({New_Contact("Bob", "Ray"), New_Contact("Cy", "Young")}, {})
        Edit_First_Name(1, "Al")
        Assert.True(main.Enabled)
        Assert.Equal({"Bob Ray", "Al Young"}, Contact_Names())
        Assert.Equal("Albany", main.my_contacts(1).work_city)
    End Sub

    <Fact>
    Public Sub Edit_contact_cancelled_closed_or_without_a_selection_changes_nothing()
        Open_Book({New_Contact("Bob", "Ray")}, {})
        Dim opened = False
        ' No contact is selected, so no dialog should open; if one does, this timer flags it and
        ' closes it so the test fails instead of hanging.
        Dim guard = When_Shown(Of Edit_Contact)(Sub(f)
                                                    opened = True
                                                    f.Close()
                                                End Sub)
        main.ContactToolStripMenuItem1.PerformClick()
        Assert.False(opened)
        ' The guard is disposed so it cannot catch the dialogs opened further on.
        guard.Dispose()

        main.contactListBox.SelectedIndex = 0
        When_Shown(Of Edit_Contact)(Sub(f)
                                        f.first_nameTextBox.Text = "Rob"
                                        f.cancel.PerformClick()
                                    End Sub)
        main.ContactToolStripMenuItem1.PerformClick()
        When_Shown(Of Edit_Contact)(Sub(f)
                                        f.first_nameTextBox.Text = "Rob"
                                        f.Close()
                                    End Sub)
        main.ContactToolStripMenuItem1.PerformClick()
        Assert.True(main.Enabled)
        Assert.Equal({"Bob Ray"}, Contact_Names())
    End Sub

    <Fact>
    Public Sub Undo_after_an_edit_lists_the_old_contact_again()
        Open_Book({New_Contact("Bob", "Ray"), New_Contact("Cy", "Young")}, {})
        Edit_First_Name(1, "Al")
        Assert.Equal({"Bob Ray", "Al Young"}, Contact_Names())
        main.UndoToolStripMenuItem.PerformClick()
        Assert.Equal({"Bob Ray", "Cy Young"}, Contact_Names())
    End Sub

    <Fact>
    Public Sub Add_task_lists_it_under_the_picked_date_only()
        Dim picked = Date.Today.AddDays(3)
        ' The picker is set to 15:00 on the picked day, but the task is stored at midnight of that
        ' day, as the assertion on its time shows.
        main.TaskDatePicker.Value = picked.AddHours(15)
        When_Shown(Of Add_Task)(Sub(f)
                                    f.nameTextBox.Text = "Dentist"
                                    f.descriptionTextBox.Text = "Checkup"
                                    f.priorityTextBox.Text = "Low"
                                    f.ok.PerformClick()
                                End Sub)
        main.add_task_button.PerformClick()
        Assert.True(main.Enabled)
        Assert.Equal({"Dentist"}, Task_Names())
        Assert.Equal(picked, main.my_tasks(0).time)
        main.TaskDatePicker.Value = Date.Today
        ' Today has no tasks, so the list is empty.
        Assert.Empty(Task_Names())

        When_Shown(Of Add_Task)(Sub(f) f.cancel.PerformClick())
        main.TaskToolStripMenuItem.PerformClick()
        Assert.True(main.Enabled)
        ' Cancel left the count at the one task added before.
        Assert.Equal(1, main.my_tasks.Count)
    End Sub

    <Fact>
    Public Sub Edit_task_shows_its_fields_and_keeps_its_date()
        Open_Book({}, {New_Task("Call", Date.Today), New_Task("Pay", Date.Today), New_Task("Pay", Date.Today.AddDays(1))})
        ' Today's list holds Call and Pay, so index 1 is today's Pay, at index 1 in Main.my_tasks
        ' too; tomorrow's Pay stays untouched.
        main.taskListBox.SelectedIndex = 1
        When_Shown(Of Edit_Task)(Sub(f)
                                     Assert.Equal({"Pay", "Pay notes", "High"}, {f.nameTextBox.Text, f.descriptionTextBox.Text, f.priorityTextBox.Text})
                                     f.nameTextBox.Text = "Pay rent"
                                     f.priorityTextBox.Text = "Urgent"
                                     f.ok.PerformClick()
                                 End Sub)
        main.TaskToolStripMenuItem1.PerformClick()
        Assert.True(main.Enabled)
        Assert.Equal({"Call", "Pay rent"}, Task_Names())
        Dim edited As Task = main.my_tasks(1)
        Assert.Equal({"Pay notes", "Urgent"}, {edited.description, edited.priority})
        ' The edited task keeps the date it had.
        Assert.Equal(Date.Today, edited.time)
    End Sub

    ''' <summary>Prints the book through the print dialog's document to a preview, and counts the pages.</summary>
    Private Function Print_Pages() As Integer
        ' The default Print instance is used without being shown; its document still runs its
        ' BeginPrint and PrintPage handlers.
        Dim dialog = Blue_Wave_Contact_Manager.My.MyProject.Forms.Print
        ' A preview controller draws each page to an image instead of sending it to a printer, one
        ' image per page.
        Dim preview As New Drawing.Printing.PreviewPrintController
        dialog.book.PrintController = preview
        dialog.book.Print()
        ' Disposing it makes the next call build a new Print and a new book.
        dialog.Dispose()
        Return preview.GetPreviewPageInfo().Length
    End Function

    <Fact>
    Public Sub Print_puts_the_book_on_as_many_pages_as_it_needs()
        Open_Book({New_Contact("Bob", "Ray")}, {New_Task("Call", Date.Today)})
        ' One contact and one task give four plus two lines, one page.
        Assert.Equal(1, Print_Pages())
        ' Forty-one contacts and one task give 166 lines, which fill three pages at the dialog's
        ' font and the document's margins.
        For i = 1 To 40
            main.my_contacts.Add(New_Contact("Bob", "Ray"))
        Next
        Assert.Equal(3, Print_Pages())

        ' Cancel closes the print dialog without printing, and Main must stay usable.
        When_Shown(Of Print)(Sub(f) f.cancel.PerformClick())
        main.PrintToolStripMenuItem.PerformClick()
        Assert.True(main.Enabled)
    End Sub

    <Fact>
    Public Sub About_shows_the_name_and_version_and_opens_again_after_ok()
        main.AboutToolStripMenuItem.PerformClick()
        Dim about = Blue_Wave_Contact_Manager.My.MyProject.Forms.About
        ' PerformClick returned while About is visible, so About is shown without blocking Main.
        Assert.True(about.Visible)
        Assert.Equal("Blue Wave Contact Manager", about.nameLabel.Text)
        Assert.Equal("Version " + GetType(Main).Assembly.GetName().Version.ToString(), about.versionLabel.Text)
        about.ok.PerformClick()
        ' OK closes the form, and closing a form shown this way disposes it.
        Assert.True(about.IsDisposed)
        main.AboutToolStripMenuItem.PerformClick()
        ' The default instance is made anew once disposed, so About opens again.
        Assert.True(Blue_Wave_Contact_Manager.My.MyProject.Forms.About.Visible)
        ' Closed here so that it does not outlive the test.
        Blue_Wave_Contact_Manager.My.MyProject.Forms.About.Close()
    End Sub
End Class
