''' <summary>
''' Job 1: the start makes the contact book the main window, on one blank contact.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartOpensTheBookOnOneBlankContact()
        ' MyApplication is not public, so reflection creates it and calls OnCreateMainForm, which
        ' fills MainForm without running the program.
        Dim appType = GetType(frmContactBook).Assembly.GetType("LinqToObjectsVB.My.MyApplication")
        Dim hidden = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim app = Activator.CreateInstance(appType, True)
        appType.GetMethod("OnCreateMainForm", hidden).Invoke(app, Nothing)
        Dim book = CType(appType.GetProperty("MainForm", hidden).GetValue(app), frmContactBook)

        Assert.Equal("Contact Book", book.Text)
        For Each field In {"txtFirstName", "txtMiddleName", "txtLastName", "txtStreet", "txtCity", "txtState", "txtZipCode", "txtHousePhone", "txtWorkPhone", "txtCellPhone", "txtFax", "txtEmailAddress"}
            Assert.Equal(String.Empty, book.Controls.Find(field, True)(0).Text)
        Next
        ' lstAlphas is expected to list 26 letters.
        Assert.Equal(26, CType(book.Controls.Find("lstAlphas", True)(0), ListBox).Items.Count)
        ' The book was never shown, so it is disposed directly.
        book.Dispose()
    End Sub

End Class
