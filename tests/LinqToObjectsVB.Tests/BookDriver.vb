''' <summary>
''' Drives a frmContactBook as a user would: fills its fields, clicks its menu and toolbar items,
''' and answers each dialog a click opens from a timer, so no dialog stays open.
''' </summary>
Public Class BookDriver
    Implements IDisposable

#Region "Fields"
    Public ReadOnly Book As New frmContactBook()
    ' captions of the dialogs that were open, in order
    Public ReadOnly Dialogs As New List(Of String)
    Private ReadOnly answers As New Queue(Of String)
    Private ReadOnly answered As New HashSet(Of Form)
    Private WithEvents timer As New Timer() With {.Interval = 50}
#End Region

#Region "Screen"
    Public Sub New()
        Book.Show()
    End Sub

    Public Function Find(ByVal name As String) As Control
        Return Book.Controls.Find(name, True)(0)
    End Function

    Public Function Text(ByVal name As String) As String
        Return Find(name).Text
    End Function

    ' types "First Last" or "First Middle Last" into the name fields
    Public Sub Type(ByVal fullName As String)
        Dim parts = fullName.Split(" "c)
        Find("txtFirstName").Text = parts(0)
        Find("txtMiddleName").Text = If(parts.Length = 3, parts(1), String.Empty)
        Find("txtLastName").Text = parts(parts.Length - 1)
    End Sub

    ' enters each name as a user does, with Add between them; the last stays typed, not yet kept
    Public Sub Enter(ByVal ParamArray fullNames As String())
        Type(fullNames(0))
        For Each fullName In fullNames.Skip(1)
            Tool("tsbAddRecord")
            Type(fullName)
        Next
    End Sub

    Public ReadOnly Property Status As String
        Get
            Return CType(Find("statusStrip1"), StatusStrip).Items("tslViewWho").Text
        End Get
    End Property

    Public ReadOnly Property SearchBox As ToolStripItem
        Get
            Return CType(Find("toolStrip1"), ToolStrip).Items("tspSearchTerm")
        End Get
    End Property

    ' last names in the List All window, row by row
    Public Function ListAll() As List(Of String)
        Menu("contactsToolStripMenuItem", "listAllContactsToolStripMenuItem")
        Dim list = Application.OpenForms.OfType(Of frmFullList)().Single()
        Dim grid = CType(list.Controls.Find("dgvContacts", True)(0), DataGridView)
        Dim names = grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("LastName").Value)).ToList()
        list.Close()
        Return names
    End Function

    ' a .con path in the temp folder that no file holds yet
    Public Shared Function NewFilePath() As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".con")
    End Function
#End Region

#Region "Clicks and dialogs"
    ' answers: the button to press in a message box, or the path to give a file dialog
    Public Sub Menu(ByVal top As String, ByVal item As String, ByVal ParamArray answers As String())
        Dim strip = CType(Find("menuStrip1"), MenuStrip)
        Click(CType(strip.Items(top), ToolStripMenuItem).DropDownItems(item), answers)
    End Sub

    Public Sub Tool(ByVal item As String, ByVal ParamArray answers As String())
        Click(CType(Find("toolStrip1"), ToolStrip).Items(item), answers)
    End Sub

    ' picks the name at that index in the lower list
    Public Sub Pick(ByVal index As Integer, ByVal ParamArray answers As String())
        Dim names = CType(Find("lstNames"), ListBox)
        Answering(Sub() names.SelectedIndex = index, answers)
    End Sub

    Private Sub Click(ByVal item As ToolStripItem, ByVal answers As String())
        Answering(AddressOf item.PerformClick, answers)
    End Sub

    Private Sub Answering(ByVal action As Action, ByVal answers As String())
        For Each answer In answers
            Me.answers.Enqueue(answer)
        Next
        timer.Start()
        action()
        timer.Stop()
    End Sub

    Private Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        For Each dialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso Not answered.Contains(f)).ToList()
            answered.Add(dialog)
            Dialogs.Add(dialog.Text)
            ' a dialog nobody expected is closed, and its caption fails the test that reads Dialogs
            If answers.Count = 0 Then
                dialog.Close()
                Continue For
            End If
            Dim answer = answers.Dequeue()
            Dim controls = All(dialog)
            Dim fileName = controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.Text = String.Empty)
            If fileName IsNot Nothing AndAlso answer.Contains(IO.Path.DirectorySeparatorChar) Then
                fileName.Text = answer
                answer = If(dialog.Text.StartsWith("Open"), "Open", "Save")
            End If
            ' an answer the dialog has no button for closes it too, and the test fails on Dialogs
            Dim button = controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = answer)
            If button Is Nothing Then
                dialog.Close()
            Else
                button.PerformClick()
            End If
        Next
    End Sub

    Private Shared Function All(ByVal parent As Control) As List(Of Control)
        Dim found As New List(Of Control)
        For Each child As Control In parent.Controls
            found.Add(child)
            found.AddRange(All(child))
        Next
        Return found
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
        Book.Close()
    End Sub
#End Region

End Class
