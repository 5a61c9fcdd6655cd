Imports System.Drawing.Drawing2D

Public Module Functions
    ''' <summary>
    ''' AppCreator's ImageFromFile: the picture, with the file let go at once.
    ''' </summary>
    Public Function ImageFromFile(path As String) As Image
        Return AppCreator.Functions.ImageFromFile(path)
    End Function

    ''' <summary>
    ''' A copy of the image drawn at the given size. With keepAspect the picture is scaled to fit
    ''' inside that size and centred, so it is not stretched.
    ''' </summary>
    Public Function ResizeImage(image As Image, size As Size, Optional keepAspect As Boolean = True) As Image
        Dim target As New Rectangle(Point.Empty, size)
        If keepAspect Then
            Dim scale As Double = Math.Min(size.Width / image.Width, size.Height / image.Height)
            Dim w As Integer = CInt(image.Width * scale), h As Integer = CInt(image.Height * scale)
            target = New Rectangle((size.Width - w) \ 2, (size.Height - h) \ 2, w, h)
        End If
        Dim result As New Bitmap(size.Width, size.Height)
        Using g As Graphics = Graphics.FromImage(result)
            g.InterpolationMode = InterpolationMode.HighQualityBicubic
            g.DrawImage(image, target)
        End Using
        Return result
    End Function

    ''' <summary>
    ''' Black on a light colour and white on a dark one, by the colour's perceived brightness.
    ''' </summary>
    Public Function ContrastColor(color As Color) As Color
        Dim brightness As Double = (0.299 * color.R + 0.587 * color.G + 0.114 * color.B) / 255
        Return If(brightness > 0.5, Color.Black, Color.White)
    End Function

    ''' <summary>
    ''' The program's own version as "x.y.z".
    ''' </summary>
    Public ReadOnly Property AppVersion As String
        Get
            Return My.Application.Info.Version.ToString(3)
        End Get
    End Property
End Module
