''' <summary>
''' The line encoding of the .vta application files: each line of data is written as the Base64
''' form of its UTF-8 bytes, so a line never holds a line break. Nothing (the end of the file)
''' stays Nothing.
''' </summary>
Public Class clsEncription

    Public Function EncriptString(ByVal sText As String) As String
        Return Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(sText))
    End Function

    Public Function DecriptString(ByVal sText As String) As String
        If sText Is Nothing Then Return Nothing
        Return System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(sText))
    End Function
End Class
