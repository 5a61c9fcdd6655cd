Public Module Functions
    ''' <summary>
    ''' Loads a picture into memory and lets the file go at once, so the same path can be written
    ''' over while the picture is shown.
    ''' </summary>
    Public Function ImageFromFile(path As String) As Image
        Using stream As New IO.MemoryStream(IO.File.ReadAllBytes(path)), img As Image = Image.FromStream(stream)
            Return New Bitmap(img)
        End Using
    End Function
End Module
