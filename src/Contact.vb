''' <summary>
''' One entry of the contact book: a person's name, address, phone numbers and email. Every field
''' starts as an empty string.
''' </summary>
Public Class Contact

#Region "Properties"
    Public Property FirstName As String = String.Empty
    Public Property MiddleName As String = String.Empty
    Public Property LastName As String = String.Empty
    Public Property Street As String = String.Empty
    Public Property City As String = String.Empty
    Public Property State As String = String.Empty
    Public Property ZipCode As String = String.Empty
    Public Property HousePhone As String = String.Empty
    Public Property WorkPhone As String = String.Empty
    Public Property CellPhone As String = String.Empty
    Public Property Fax As String = String.Empty
    Public Property Email As String = String.Empty
#End Region

End Class
