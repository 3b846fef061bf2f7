Imports System.IO

''' <summary>
''' Main window of the address book. It holds all contacts in one in-memory list, shows one at a
''' time, and reads and writes .con files through Serializer.
''' </summary>
Public Class frmContactBook

#Region "Class level variable declaration"
    ' IList<> is an aggregator of things
    Private contacts As New List(Of Contact)
    Private currentContact As Contact
    Private currentPosition As Integer
    Private currentFilePath As String
    Private dirtyForm As Boolean
#End Region

#Region "Constructors, No construction needed for this class"
    ''' <summary>
    ''' The book starts with one blank contact so currentContact has a value and index 0 is valid
    ''' before any file is opened.
    ''' </summary>
    Public Sub New()
        ' call to build the form
        Me.InitializeComponent()
        ' Mono lays a toolbar text box out at the width of its text; keep the search box its designed 100 wide
        tspSearchTerm.TextBox.MinimumSize = New System.Drawing.Size(100, 0)

        ' load data for our contact members with data from disk
        contacts = New List(Of Contact)()

        'add the first item to the list
        currentContact = New Contact()
        contacts.Add(currentContact)

        ' set current position to zero the index of the first item
        currentPosition = 0
        ' form is not dirty, meaning any unsaved changes, form not dirty, do not need to save
        dirtyForm = False
    End Sub
#End Region

#Region "Toolstrip icon handlers (save, load, etc)"
    ' button click handlers used to link buttons on the toolbar to the menu items
    Private Sub tsbAddRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAddRecord.Click
        addToolStripMenuItem_Click(Me, New EventArgs())
    End Sub

    Private Sub tsbRemoveRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRemoveRecord.Click
        removeToolStripMenuItem_Click(Me, New EventArgs())
    End Sub

    Private Sub tsbFindContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFindContact.Click
        ' test for text in the search input
        If String.IsNullOrEmpty(tspSearchTerm.Text) Then
            MessageBox.Show("Enter a last name in the space proved.", _
                            "Missing Search Term")
            Return
        End If
        ' search by last name and load that record
        ' If you want a list of search since based on first and last name to show in the listbox use the features on the 
        ' left side of the screen.
        Try
            ' This is an exact, case-sensitive match on last name. When several contacts share it,
            ' the first in list order is shown.
            Dim c As Contact = (From contact In contacts _
                                Where contact.LastName = tspSearchTerm.Text _
                                Select contact).FirstOrDefault()

            If c Is Nothing Then
                MessageBox.Show("No matches were found", _
                                "Search Complete")
                Return
            End If

            currentContact = c
            ' The position is taken from the match so back and forward continue from the found
            ' contact.
            currentPosition = contacts.IndexOf(currentContact)
            LoadCurrentContact()
            tspSearchTerm.Text = String.Empty
        Catch
            MessageBox.Show("No matches were found", _
                            "Search Complete")
        End Try

    End Sub

    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        saveStripMenuItem_Click(Me, New EventArgs())
    End Sub

    Private Sub tsbNavBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNavBack.Click
        ' Saving first matters because it may re-sort the list and change currentPosition, and the
        ' step back must start from that new index.
        SaveCurrentContact()
        If currentPosition <> 0 Then
            currentPosition -= 1
            currentContact = contacts(currentPosition)
            LoadCurrentContact()
        End If
    End Sub

    Private Sub tsbNavForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNavForward.Click
        ' Same order as going back: save and re-sort first, then step from the updated index.
        SaveCurrentContact()
        ' make sure that current position is not the last one
        If currentPosition < contacts.Count - 1 Then
            currentPosition += 1
            currentContact = contacts(currentPosition)
            LoadCurrentContact()
        End If

    End Sub

    Private Sub tsbExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExit.Click
        exitToolStripMenuItem_Click(Me, New EventArgs())
    End Sub
#End Region

#Region "Menu handler functions"

    ' menu command to create a new contact book
    Private Sub newToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles newToolStripMenuItem.Click
        ' if the dirty form flag is set then save
        If dirtyForm Then
            If MessageBox.Show(Me, _
                            "You have not saved the current contact data; would you like to save before starting a new contact database?", _
                            "Save Current Data", _
                            MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                saveAsMenuItem_Click(Me, New EventArgs())
            End If
        Else
            ' clears the current list for a new contacts
            contacts = New List(Of Contact)()
            currentPosition = 0
            ' a new book has no file yet, so its first save asks for one
            currentFilePath = String.Empty
            ClearScreen()
        End If

    End Sub

    ' menu command to open an existing contact book
    Private Sub openToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openToolStripMenuItem.Click
        ' if form has not been saved warm the user before we blow away the current contents of the screen
        If dirtyForm Then
            If MessageBox.Show(Me, _
                            "You have not saved the current contact data; would you like to save before opening a different contact database?", _
                            "Save Current Data", _
                            MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                saveAsMenuItem_Click(Me, New EventArgs())
            End If
        Else
            Me.Open()
        End If

    End Sub

    ' menu command to save the current contact book
    Private Sub saveStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveStripMenuItem.Click
        SaveCurrentContact()
        ' The dialog is shown only when no file is set yet. After an open or a first save, Save
        ' writes straight to currentFilePath.
        If String.IsNullOrEmpty(currentFilePath) Then
            Dim sfd As New SaveFileDialog()

            Try
                sfd.Title = "Save CON Document"
                sfd.Filter = "CON Documents (*.con)|*.con"
                ' Cancelling leaves currentFilePath empty and dirtyForm unchanged.
                If sfd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                    Return
                End If
            Catch
                Return
            End Try

            currentFilePath = sfd.FileName
        End If

        ' No write is attempted without a file name.
        If String.IsNullOrEmpty(currentFilePath) Then
            Return
        End If

        Serializer.Serialize(currentFilePath, contacts)
        MessageBox.Show("File " + currentFilePath + " saved.", "File Saved.")

        ' file has ben saved, turn off dirty form
        dirtyForm = False
    End Sub

    ' manu command to save the curren contact book as
    Private Sub saveAsMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveAsMenuItem.Click
        SaveCurrentContact()
        Dim sfd As New SaveFileDialog()

        Try
            sfd.Title = "Save CON Document As"
            sfd.Filter = "CON Documents (*.con)|*.con"
            If sfd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Return
            End If
        Catch
            Return
        End Try

        ' Save As always asks and replaces currentFilePath, so later plain saves go to the new
        ' file.
        currentFilePath = sfd.FileName

        If String.IsNullOrEmpty(currentFilePath) Then
            Return
        End If

        Serializer.Serialize(currentFilePath, contacts)
        MessageBox.Show("File " + currentFilePath + " saved.", "File Saved.")

        ' file has ben saved, turn off dirty form
        dirtyForm = False
    End Sub

    ' menu command to exit the program
    Private Sub exitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitToolStripMenuItem.Click
        If dirtyForm Then
            If MessageBox.Show(Me, _
                            "You have not saved the current contact data; would you like to save before exiting?", _
                            "Save Current Data", _
                            MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                tsbSave_Click(Me, New EventArgs())
            End If
        Else
            Application.Exit()
        End If

    End Sub

    ' menu command to add a new contact memeber to the list
    Private Sub addToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addToolStripMenuItem.Click
        SaveCurrentContact()

        ' A new contact is appended at the end and reaches its sorted place only when it is next
        ' saved with both names filled in.
        currentContact = New Contact()
        contacts.Add(currentContact)
        currentPosition = contacts.Count - 1
        ClearScreen()
        ' Only add and remove set dirtyForm; typing into the fields does not.
        dirtyForm = True
    End Sub

    ' menu command to remove the contact on screen from the book
    Private Sub removeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles removeToolStripMenuItem.Click
        contacts.Remove(currentContact)
        dirtyForm = True
        'test if the contact list is now empty
        If contacts.Count = 0 Then
            ' nothing left to show, clear the fields as New does
            ClearScreen()
        Else
            ' move back to the contact before the removed one; the first stays at index zero
            If currentPosition > 0 Then
                currentPosition -= 1
            End If
            currentContact = contacts(currentPosition)
            LoadCurrentContact()
        End If
    End Sub

    ' Menu command to show all the contacts in the collection in the listbox on the form
    Private Sub listAllContactsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listAllContactsToolStripMenuItem.Click
        ' Example of Lambda Expressions
        Dim c = From contact In contacts _
                Order By contact.LastName, contact.FirstName, contact.MiddleName _
                Select contact

        ' ToList gives the window its own sorted list, so later sorts or additions here do not
        ' change it; the Contact objects themselves are shared.
        Dim listAll As New frmFullList(c.ToList())
        listAll.Show()
    End Sub

    Private Sub ClearScreen()
        txtFirstName.Text = String.Empty
        txtMiddleName.Text = String.Empty
        txtLastName.Text = String.Empty
        txtStreet.Text = String.Empty
        txtCity.Text = String.Empty
        txtState.Text = String.Empty
        txtZipCode.Text = String.Empty
        txtHousePhone.Text = String.Empty
        txtWorkPhone.Text = String.Empty
        txtCellPhone.Text = String.Empty
        txtFax.Text = String.Empty
        txtEmailAddress.Text = String.Empty
        tslViewWho.Text = String.Empty
    End Sub

    Private Sub LoadCurrentContact()
        txtFirstName.Text = currentContact.FirstName
        txtMiddleName.Text = currentContact.MiddleName
        txtLastName.Text = currentContact.LastName
        txtStreet.Text = currentContact.Street
        txtCity.Text = currentContact.City
        txtState.Text = currentContact.State
        txtZipCode.Text = currentContact.ZipCode
        txtHousePhone.Text = currentContact.HousePhone
        txtWorkPhone.Text = currentContact.WorkPhone
        txtCellPhone.Text = currentContact.CellPhone
        txtFax.Text = currentContact.Fax
        txtEmailAddress.Text = currentContact.Email
        ' The status label is built from the text boxes just filled, so it shows the on-screen
        ' first and last name.
        tslViewWho.Text = "Now Viewing " & txtFirstName.Text & " " & txtLastName.Text
    End Sub

    ' Utility function to save the current data in the screen back to the contacts list
    Private Sub SaveCurrentContact()
        ' Screen edits are written back only when both first and last name are filled in.
        ' Otherwise they are dropped and the list is not re-sorted.
        If Not String.IsNullOrEmpty(txtFirstName.Text) And Not String.IsNullOrEmpty(txtLastName.Text) Then

            ' Example of a lambda expression
            Try
                currentContact.FirstName = txtFirstName.Text
                currentContact.MiddleName = txtMiddleName.Text
                currentContact.LastName = txtLastName.Text
                currentContact.Street = txtStreet.Text
                currentContact.City = txtCity.Text
                currentContact.State = txtState.Text
                currentContact.ZipCode = txtZipCode.Text
                currentContact.HousePhone = txtHousePhone.Text
                currentContact.WorkPhone = txtWorkPhone.Text
                currentContact.CellPhone = txtCellPhone.Text
                currentContact.Fax = txtFax.Text
                currentContact.Email = txtEmailAddress.Text
                ' a contact typed after New or after removing the last one is not in the list yet
                If Not contacts.Contains(currentContact) Then
                    contacts.Add(currentContact)
                End If
                ' Every accepted save re-sorts by last, first and middle name into a new list.
                ' This keeps back and forward walking in name order.
                contacts = (From contact In contacts _
                            Order By contact.LastName, contact.FirstName, contact.MiddleName _
                            Select contact).ToList()

                ' The sort above can move the edited contact, so its index is looked up again.
                ' Renaming "Adams" to "Young" in a list of three moves it from index 0 to 2, and
                ' back and forward then continue from 2.
                currentPosition = contacts.IndexOf(currentContact)
                LoadCurrentContact()

            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error")
            End Try
        End If

    End Sub

#End Region

#Region "Method to open file from disk"
    Public Sub Open()
        Dim ofd As New OpenFileDialog()

        ofd.Title = "Open con Document"
        ofd.Filter = "CON Documents (*.con)|*.con"

        If ofd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Return
        End If

        ' currentFilePath is set before the file is checked, so a later Save targets the chosen
        ' path even if nothing was loaded.
        currentFilePath = ofd.FileName
        If String.IsNullOrEmpty(currentFilePath) Then
            Return
        End If

        If File.Exists(currentFilePath) Then
            'stuffing each contact item in the contact list
            contacts = Serializer.Deserialize(currentFilePath)

            ' sort the contacts by last, first and middle name
            Dim c = From contact In contacts _
                    Order By contact.LastName, contact.FirstName, contact.MiddleName _
                    Select contact
            ' Loaded contacts are sorted the same way as in SaveCurrentContact so navigation order
            ' matches.
            contacts = c.ToList()
            currentPosition = 0

            ' An empty file leaves the screen and currentContact unchanged.
            If contacts.Count > 0 Then
                currentContact = contacts.ElementAt(0)

                ' set the values on the screen to sync with the values in the variables
                LoadCurrentContact()

                ' file has been loaded, turn off dirty form
                dirtyForm = False
            End If
        End If

    End Sub
#End Region

#Region "Methods of controls"
    Private Sub lstAlphas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstAlphas.SelectedIndexChanged
        ' lstAlphas holds only the upper-case letters A to Z, so last names are upper-cased before
        ' the prefix test.
        Dim selectedLetter As String = lstAlphas.SelectedItem.ToString()

        ' Lambda expression that queries on last name and lists the contact names starting with a letter
        Dim c = From contact In contacts _
                Where contact.LastName.ToUpper().StartsWith(selectedLetter) _
                Select contact

        ' With no contacts, the names list is left as it was.
        If contacts.Count > 0 Then

            Try
                lstNames.Items.Clear()

                For Each contact In c
                    lstNames.Items.Add(contact.LastName + ", " + contact.FirstName + " " + contact.MiddleName)
                Next

                ' c is a deferred query and runs again here to count. Zero matches replaces the
                ' list with a single placeholder line.
                If c.Count < 1 Then
                    lstNames.Items.Clear()
                    lstNames.Items.Add("No matches were found")
                End If

            Catch
                lstNames.Items.Clear()
                lstNames.Items.Add("No matches were found")
            End Try
        End If

    End Sub

    Private Sub lstNames_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstNames.SelectedIndexChanged
        Dim firstNameMatch As String
        Dim lastNameMatch As String
        Dim middleNameMatch As String

        Dim fullName As String
        Dim names As String()

        Dim firstLastName As String
        Dim firstLastNames As String()

        If lstNames.SelectedItem Is Nothing Then
            Return
        End If

        ' This text must stay identical to the placeholder added by
        ' lstAlphas_SelectedIndexChanged, or choosing the placeholder would be parsed as a name.
        If lstNames.SelectedItem.ToString().Trim() = "No matches were found" Then
            Return
        End If

        firstNameMatch = String.Empty
        middleNameMatch = String.Empty
        lastNameMatch = String.Empty

        fullName = lstNames.SelectedItem.ToString().Trim()
        ' Items are built as "Last, First Middle" in lstAlphas_SelectedIndexChanged, so "Smith,
        ' John Paul" splits into last "Smith", first "John" and middle "Paul".
        names = fullName.Split(",")

        lastNameMatch = names(0).Trim()
        firstLastName = names(1).Trim()
        firstLastNames = firstLastName.Split(" ")
        firstNameMatch = firstLastNames(0).Trim()

        ' With no middle name, the item ends in a space that Trim removes, so there is no second
        ' part. The error is swallowed and middleNameMatch stays empty, which matches a contact
        ' saved with an empty middle name.
        Try
            middleNameMatch = firstLastNames(1).Trim()
        Catch
            ' nothing
        End Try

        ' A name left in the list from an earlier book or spelling may match nothing; the contact
        ' on screen then stays.
        Try
            ' this is a lambda expression to find the last name in the data base
            Dim c As Contact = (From contact In contacts _
                                Where contact.FirstName.Equals(firstNameMatch) _
                                And contact.LastName.Equals(lastNameMatch) _
                                And contact.MiddleName.Equals(middleNameMatch) _
                                Select contact).FirstOrDefault()
            If c Is Nothing Then
                MessageBox.Show("No matches were found", "Search Complete")
                Return
            End If

            ' save current contact
            currentContact = c
            currentPosition = contacts.IndexOf(currentContact)
            LoadCurrentContact()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error Encountered")
        End Try

    End Sub
#End Region

End Class
