''' <summary>
''' Remove takes the contact on screen out of the book, and New and Open leave a position that
''' Back, Forward and Remove can start from.
''' </summary>
Public Class RemoveTests

    <Fact>
    Public Sub RemoveTakesTheContactOnScreenAndShowsTheOneBefore()
        Using d As New BookDriver()
            d.Enter("Amy Adams", "Bob Brown", "Cal Clark")
            ' Back keeps Clark and moves to Brown, so Brown is on screen when the book is saved.
            d.Tool("tsbNavBack")
            d.Tool("tsbSave", BookDriver.NewFilePath(), "OK")
            ' Removing Brown is expected to show Adams, the contact before it.
            d.Menu("contactsToolStripMenuItem", "removeToolStripMenuItem")
            Assert.Equal("Now Viewing Amy Adams", d.Status)
            Assert.Equal({"Adams", "Clark"}, d.ListAll())
            ' the book is unsaved again
            d.Menu("fileToolStripMenuItem", "newToolStripMenuItem", "No")
            ' Save Current Data appears, showing that Remove made the saved book unsaved again.
            Assert.Equal({"Save CON Document", "File Saved.", "Save Current Data"}, d.Dialogs)
        End Using
    End Sub

    <Fact>
    Public Sub RemovingTheFirstShowsTheNewFirstAndTheLastClearsTheScreen()
        Using d As New BookDriver()
            d.Enter("Amy Adams", "Bob Brown")
            d.Tool("tsbNavBack")
            ' The second Back reaches Adams, the first contact.
            d.Tool("tsbNavBack")
            d.Tool("tsbRemoveRecord")
            Assert.Equal("Now Viewing Bob Brown", d.Status)
            ' Bob is the last contact, so removing him leaves the book empty.
            d.Tool("tsbRemoveRecord")
            Assert.Equal(String.Empty, d.Text("txtFirstName"))
            Assert.Empty(d.ListAll())
            ' an empty book takes Remove, Back and Forward without harm
            d.Tool("tsbRemoveRecord")
            d.Tool("tsbNavBack")
            d.Tool("tsbNavForward")
            ' No dialog opened: the driver would have recorded any error box.
            Assert.Empty(d.Dialogs)
        End Using
    End Sub

    <Fact>
    Public Sub NewStartsOverAtTheFirstPosition()
        Using d As New BookDriver()
            d.Enter("Amy Adams", "Bob Brown", "Cal Clark")
            d.Tool("tsbNavBack")
            d.Tool("tsbSave", BookDriver.NewFilePath(), "OK")
            ' The book is saved, so New is expected to empty it without asking.
            d.Menu("fileToolStripMenuItem", "newToolStripMenuItem")
            d.Tool("tsbNavBack")
            d.Tool("tsbNavForward")
            ' Back and Forward on the empty book leave the screen blank.
            Assert.Equal(String.Empty, d.Text("txtLastName"))
        End Using
    End Sub

    <Fact>
    Public Sub OpenStartsAtTheContactItShows()
        Dim path = BookDriver.NewFilePath()
        Using d As New BookDriver()
            d.Enter("Amy Adams", "Bob Brown", "Cal Clark")
            d.Tool("tsbNavBack")
            d.Tool("tsbNavForward")
            d.Tool("tsbSave", path, "OK")
            ' Open reloads the three saved contacts and shows Adams first.
            d.Menu("fileToolStripMenuItem", "openToolStripMenuItem", path)
            d.Tool("tsbRemoveRecord")
            ' Removing from the contact Open showed is expected to leave Bob Brown on screen.
            Assert.Equal("Now Viewing Bob Brown", d.Status)
        End Using
    End Sub

End Class
