''' <summary>
''' Reads and writes a .con file: the whole contact list as XML.
''' </summary>
Public Class Serializer

#Region "Reading and writing .con files"
    Private Shared ReadOnly xml As New XmlSerializer(GetType(List(Of Contact)))

    ' write the whole list to the file, replacing what it held
    Public Shared Sub Serialize(ByVal path As String, ByVal contacts As List(Of Contact))
        Using stream As New IO.FileStream(path, IO.FileMode.Create)
            xml.Serialize(stream, contacts)
        End Using
    End Sub

    ' read a list written by Serialize back, with every field
    Public Shared Function Deserialize(ByVal path As String) As List(Of Contact)
        Using stream As New IO.FileStream(path, IO.FileMode.Open)
            Return CType(xml.Deserialize(stream), List(Of Contact))
        End Using
    End Function
#End Region

End Class
