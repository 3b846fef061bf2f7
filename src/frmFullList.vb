''' <summary>
''' Window that lists every contact it is given, one row each with all its fields.
''' </summary>
Public Class frmFullList

#Region "Constructors"
    Public Sub New(ByVal list As List(Of Contact))
        ' call to build the form
        Me.InitializeComponent()

        ' one row per contact, one column per field
        dgvContacts.DataSource = list
    End Sub
#End Region

End Class
