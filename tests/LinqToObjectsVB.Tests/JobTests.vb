''' <summary>
''' One short test for each job the contact book offers, run through its menus and toolbar.
''' </summary>
Public Class JobTests

    <Fact>
    Public Sub KeepWhatWasTypedSortsByName()
        ' Each test builds its own driver inside Using, so Dispose stops the answering timer and
        ' closes the book even when an assertion throws.
        Using d As New BookDriver()
            ' Enter keeps Clark with Add and leaves Adams only typed, so the street typed next
            ' belongs to that unkept screen.
            d.Enter("Cal Clark", "Amy Adams")
            d.Find("txtStreet").Text = "1 Elm St"
            ' Back is the click expected to write the typed screen into the book before it moves.
            d.Tool("tsbNavBack")
            ' Adams was kept and sorted before Clark, so there is nothing further back
            Assert.Equal("Now Viewing Amy Adams", d.Status)
            ' Forward then Back brings Adams back from the book, so the street checked next is
            ' what was kept, not text left in the box.
            d.Tool("tsbNavForward")
            d.Tool("tsbNavBack")
            Assert.Equal("1 Elm St", d.Text("txtStreet"))
        End Using
    End Sub

    <Fact>
    Public Sub AddKeepsTheScreenAndAppendsABlankContact()
        Using d As New BookDriver()
            d.Type("Amy Adams")
            d.Tool("tsbAddRecord")
            ' Add empties the screen for the new blank contact.
            Assert.Equal(String.Empty, d.Text("txtLastName"))
            ' ListAll reads LastName from each grid row, so the blank contact shows as an empty
            ' string and lists ahead of Adams.
            Assert.Equal({"", "Adams"}, d.ListAll())
            ' the book is unsaved, so New asks first
            d.Menu("fileToolStripMenuItem", "newToolStripMenuItem", "No")
            ' Dialogs holds the caption of each modal window the timer met; "No" was queued, so
            ' the timer pressed No on this one.
            Assert.Equal({"Save Current Data"}, d.Dialogs)
        End Using
    End Sub

    <Fact>
    Public Sub BackAndForwardStepInNameOrderAndStopAtTheEnds()
        Using d As New BookDriver()
            ' Clark and Adams are kept by Add, and Brown stays typed until the first Back keeps
            ' it.
            d.Enter("Cal Clark", "Amy Adams", "Bob Brown")
            Dim seen As New List(Of String)
            ' Traced: Back reaches Adams, a second Back stays there, then Forward goes to Brown,
            ' Clark, and stays on Clark.
            For Each button In {"tsbNavBack", "tsbNavBack", "tsbNavForward", "tsbNavForward", "tsbNavForward"}
                d.Tool(button)
                seen.Add(d.Text("txtLastName"))
            Next
            Assert.Equal({"Adams", "Adams", "Brown", "Clark", "Clark"}, seen)
        End Using
    End Sub

    <Fact>
    Public Sub FindShowsTheContactWithThatLastName()
        Using d As New BookDriver()
            d.Enter("Amy Adams", "Bob Brown", "Cal Clark")
            ' Clark was still only typed, so this Back puts all three contacts in the book before
            ' the search.
            d.Tool("tsbNavBack")
            ' the box is laid out wide enough to type in
            Assert.Equal(100, d.SearchBox.Width)
            ' Setting the ToolStrip item's text stands for typing into the search box.
            d.SearchBox.Text = "Adams"
            d.Tool("tsbFindContact")
            Assert.Equal("Amy", d.Text("txtFirstName"))
            Assert.Equal(String.Empty, d.SearchBox.Text)
            ' back and forward go on from the contact found
            d.Tool("tsbNavForward")
            Assert.Equal("Brown", d.Text("txtLastName"))
        End Using
    End Sub

    <Fact>
    Public Sub LetterListsTheContactsWhoseLastNameStartsWithIt()
        Using d As New BookDriver()
            ' Type fills the middle name only for a three-part name, so only Amy has one.
            d.Enter("Amy Lee Adams", "Bob Brown", "Al Avery")
            d.Tool("tsbNavBack")
            CType(d.Find("lstAlphas"), ListBox).SelectedItem = "A"
            ' Each entry reads "Last, First Middle"; Al has no middle name, so his ends in a
            ' space, and Brown is left out because it does not start with A.
            Assert.Equal({"Adams, Amy Lee", "Avery, Al "}, CType(d.Find("lstNames"), ListBox).Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub PickingANameShowsThatContact()
        Using d As New BookDriver()
            d.Enter("Amy Lee Adams", "Al Avery", "Bob Brown")
            d.Tool("tsbNavBack")
            CType(d.Find("lstAlphas"), ListBox).SelectedItem = "A"
            ' a contact without a middle name is found
            d.Pick(1)
            Assert.Equal("Now Viewing Al Avery", d.Status)
            ' and back and forward go on from it, here after a rename that leaves the old name listed
            d.Find("txtFirstName").Text = "Alan"
            d.Tool("tsbNavForward")
            Assert.Equal("Brown", d.Text("txtLastName"))
            d.Pick(0)
            Assert.Equal("Lee", d.Text("txtMiddleName"))
            ' the old name matches nothing, and the contact on screen stays where it is
            d.Pick(1, "OK")
            Assert.Equal({"Search Complete"}, d.Dialogs)
            d.Tool("tsbNavForward")
            ' Forward from Adams is expected to reach the renamed Avery, proving the failed pick
            ' left the screen on Adams.
            Assert.Equal("Now Viewing Alan Avery", d.Status)
        End Using
    End Sub

    <Fact>
    Public Sub ListAllShowsEveryContactInNameOrder()
        Using d As New BookDriver()
            d.Enter("Cal Clark", "Amy Adams", "Bob Brown")
            d.Tool("tsbNavBack")
            ' ListAll opens the List All window through the menu, reads its grid and closes it
            ' again.
            Assert.Equal({"Adams", "Brown", "Clark"}, d.ListAll())
        End Using
    End Sub

    <Fact>
    Public Sub SaveAsksForTheFileOnceThenWritesToIt()
        ' NewFilePath joins a fresh GUID to the temp folder, so no two tests share a file.
        Dim path = BookDriver.NewFilePath()
        Using d As New BookDriver()
            d.Enter("Amy Adams", "Bob Brown")
            ' The path holds a directory separator, so the timer types it into the dialog's empty
            ' combo box and presses Save; "OK" then answers the saved box.
            d.Tool("tsbSave", path, "OK")
            d.Tool("tsbAddRecord")
            d.Type("Cal Clark")
            ' Only "OK" is queued: a second file dialog would still be recorded in Dialogs and
            ' fail the check below.
            d.Menu("fileToolStripMenuItem", "saveStripMenuItem", "OK")
            Assert.Equal({"Save CON Document", "File Saved.", "File Saved."}, d.Dialogs)
        End Using
        ' The file is read after Using, and it is expected to hold the typed Clark as well as the
        ' two saved before.
        Assert.Equal({"Adams", "Brown", "Clark"}, Serializer.Deserialize(path).Select(Function(c) c.LastName))
    End Sub

    <Fact>
    Public Sub SaveAsAlwaysAsksAndLaterSavesGoThere()
        Dim first = BookDriver.NewFilePath()
        Dim second = BookDriver.NewFilePath()
        Using d As New BookDriver()
            d.Type("Amy Adams")
            d.Menu("fileToolStripMenuItem", "saveAsMenuItem", first, "OK")
            ' Save As is expected to ask again even though a file is already set.
            d.Menu("fileToolStripMenuItem", "saveAsMenuItem", second, "OK")
            d.Tool("tsbAddRecord")
            d.Type("Bob Brown")
            ' Save gets only "OK", so it must write to the second file without asking.
            d.Tool("tsbSave", "OK")
            Assert.Equal({"Save CON Document As", "File Saved.", "Save CON Document As", "File Saved.", "File Saved."}, d.Dialogs)
        End Using
        ' The first file keeps only Amy Adams, from the first Save As.
        Assert.Single(Serializer.Deserialize(first))
        Assert.Equal(2, Serializer.Deserialize(second).Count)
    End Sub

    <Fact>
    Public Sub OpenReadsSortsAndShowsTheFirstContact()
        Dim path = BookDriver.NewFilePath()
        ' The file is written straight through Serializer with Clark first, so Open must sort it.
        Serializer.Serialize(path, New List(Of Contact) From {
            New Contact With {.FirstName = "Cal", .LastName = "Clark"},
            New Contact With {.FirstName = "Amy", .LastName = "Adams", .City = "Boston"}})
        Using d As New BookDriver()
            ' The timer types the path and presses Open, chosen because the dialog caption starts
            ' with "Open".
            d.Menu("fileToolStripMenuItem", "openToolStripMenuItem", path)
            Assert.Equal("Now Viewing Amy Adams", d.Status)
            Assert.Equal("Boston", d.Text("txtCity"))
            Assert.Equal({"Adams", "Clark"}, d.ListAll())
        End Using
    End Sub

    <Fact>
    Public Sub NewEmptiesTheBookOnceItIsSaved()
        Dim path = BookDriver.NewFilePath()
        Dim other = BookDriver.NewFilePath()
        Using d As New BookDriver()
            d.Enter("Amy Adams", "Bob Brown")
            ' unsaved: New only offers to save
            d.Menu("fileToolStripMenuItem", "newToolStripMenuItem", "Yes", path, "OK")
            ' The book stays filled after this New, because the unsaved prompt takes the whole
            ' click.
            Assert.Equal("Brown", d.Text("txtLastName"))
            ' Nothing is queued: a saved book is expected to be emptied without any dialog.
            d.Menu("fileToolStripMenuItem", "newToolStripMenuItem")
            Assert.Equal(String.Empty, d.Text("txtLastName"))
            Assert.Empty(d.ListAll())
            ' the new book has no file yet: its first save asks for one and keeps what was typed
            d.Type("Cal Clark")
            d.Tool("tsbSave", other, "OK")
            ' "Save CON Document As" then "Save CON Document" shows that Save asks for a file only
            ' because the new book has none.
            Assert.Equal({"Save Current Data", "Save CON Document As", "File Saved.", "Save CON Document", "File Saved."}, d.Dialogs)
        End Using
        Assert.Equal(2, Serializer.Deserialize(path).Count)
        Assert.Equal("Clark", Serializer.Deserialize(other).Single().LastName)
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgramOnceTheBookIsSaved()
        Dim path = BookDriver.NewFilePath()
        Using d As New BookDriver()
            d.Enter("Amy Adams", "Bob Brown")
            ' unsaved: Exit only offers to save, and the book stays open
            d.Tool("tsbExit", "Yes", path, "OK")
            Assert.Equal({"Save Current Data", "Save CON Document", "File Saved."}, d.Dialogs)
            Assert.True(d.Book.Visible)
            ' saved: Exit ends the message loop the program runs in; a guard ends it otherwise
            Dim stuck As Boolean = False
            ' If Exit fails to end the loop, the guard closes the book after five seconds and
            ' marks the test stuck.
            Dim guard As New Timer() With {.Interval = 5000, .Enabled = True}
            AddHandler guard.Tick, Sub()
                                       stuck = True
                                       d.Book.Close()
                                   End Sub
            ' BeginInvoke posts the Exit click, so it runs only once Application.Run has started
            ' the book's message loop.
            d.Book.BeginInvoke(New MethodInvoker(Sub() d.Tool("tsbExit")))
            ' Application.Run returns when the book closes, either through Exit or through the
            ' guard.
            Application.Run(d.Book)
            guard.Dispose()
            Assert.False(stuck)
        End Using
    End Sub

End Class
