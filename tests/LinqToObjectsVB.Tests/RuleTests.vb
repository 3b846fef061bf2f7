''' <summary>
''' The rules the jobs rest on: what is written back, what find and the letter list do when
''' nothing fits, and what a .con file keeps.
''' </summary>
Public Class RuleTests

    <Fact>
    Public Sub AScreenWithoutALastNameIsNotWrittenBack()
        Using d As New BookDriver()
            d.Enter("Amy Adams")
            d.Tool("tsbNavBack")
            ' Zed is typed over Amy's screen and the last name is then cleared.
            d.Type("Zed Adams")
            d.Find("txtLastName").Text = String.Empty
            ' The screen has no last name, so Add is expected to drop it; Amy stays Amy, and a
            ' blank contact is appended.
            d.Tool("tsbAddRecord")
            Assert.Equal({"", "Adams"}, d.ListAll())
            d.Tool("tsbNavBack")
            Assert.Equal("Amy", d.Text("txtFirstName"))
        End Using
    End Sub

    <Fact>
    Public Sub FindWithAnEmptyBoxOrNoMatchOnlyTellsSo()
        Using d As New BookDriver()
            d.Enter("Amy Adams")
            d.Tool("tsbNavBack")
            ' "OK" answers the box that an empty search box opens.
            d.Tool("tsbFindContact", "OK")
            ' The lowercase term differs from the kept "Adams", and the test expects no match.
            d.SearchBox.Text = "adams"
            d.Tool("tsbFindContact", "OK")
            Assert.Equal({"Missing Search Term", "Search Complete"}, d.Dialogs)
            ' After a miss the box keeps the term, unlike after a find.
            Assert.Equal("adams", d.SearchBox.Text)
            Assert.Equal("Now Viewing Amy Adams", d.Status)
        End Using
    End Sub

    <Fact>
    Public Sub ALetterWithoutMatchesShowsAPlaceholderThatDoesNothing()
        Using d As New BookDriver()
            d.Enter("Amy Adams")
            d.Tool("tsbNavBack")
            CType(d.Find("lstAlphas"), ListBox).SelectedItem = "Z"
            Dim names = CType(d.Find("lstNames"), ListBox)
            Assert.Equal({"No matches were found"}, names.Items.Cast(Of String)())
            ' The placeholder is selected directly, not through Pick, so the timer is not running.
            names.SelectedIndex = 0
            Assert.Equal("Now Viewing Amy Adams", d.Status)
            Assert.Empty(d.Dialogs)
        End Using
    End Sub

    <Fact>
    Public Sub SerializerKeepsAllTwelveFieldsAndReplacesTheFile()
        Dim path = BookDriver.NewFilePath()
        Dim full As New Contact()
        For Each field In GetType(Contact).GetProperties()
            ' Each property gets its own name plus " value", e.g. "City value", so swapped fields
            ' would not pass.
            field.SetValue(full, field.Name & " value")
        Next
        Serializer.Serialize(path, New List(Of Contact) From {New Contact(), New Contact(), New Contact()})
        ' Serialize opens the file with FileMode.Create, so the three earlier contacts must be
        ' gone for Single to pass.
        Serializer.Serialize(path, New List(Of Contact) From {full})

        Dim back = Serializer.Deserialize(path).Single()
        ' Twelve properties confirms the loop compared every field.
        Assert.Equal(12, GetType(Contact).GetProperties().Length)
        For Each field In GetType(Contact).GetProperties()
            Assert.Equal(field.GetValue(full), field.GetValue(back))
        Next
    End Sub

End Class
