Namespace My.Resources
    ''' <summary>
    ''' The pictures of My/Resources.resx, each read once.
    ''' </summary>
    <HideModuleName()>
    Friend Module Resources
        ''' <summary>
        ''' Must stay above the pictures, because module initializers run in textual order on first
        ''' use of any member.
        ''' </summary>
        Friend ReadOnly Property ResourceManager As New Global.System.Resources.ResourceManager("CodeLab.Resources", GetType(Resources).Assembly)

        ''' <summary>
        ''' An unknown name gives Nothing, and a resource that is not a Bitmap makes the cast throw.
        ''' </summary>
        Private Function Picture(name As String) As Bitmap
            Return CType(ResourceManager.GetObject(name), Bitmap)
        End Function

        ''' <summary>
        ''' All these pictures load together the first time the module is used. Each property then
        ''' returns the same Bitmap instance every time, so disposing or drawing on one affects
        ''' every other place that shows it.
        ''' </summary>
        Friend ReadOnly Property AirBrowse As Bitmap = Picture("AirBrowse")
        Friend ReadOnly Property FTP As Bitmap = Picture("FTP")
        Friend ReadOnly Property MelvaTra As Bitmap = Picture("MelvaTra")
        Friend ReadOnly Property MelvaTra_Extensionicon As Bitmap = Picture("MelvaTra_Extensionicon")
        Friend ReadOnly Property arrow_up2 As Bitmap = Picture("arrow_up2")
        Friend ReadOnly Property checkmark_circle As Bitmap = Picture("checkmark_circle")
        Friend ReadOnly Property chrome As Bitmap = Picture("chrome")
        Friend ReadOnly Property close_white As Bitmap = Picture("close_white")
        Friend ReadOnly Property codelab As Bitmap = Picture("codelab")
        Friend ReadOnly Property codelab_black1 As Bitmap = Picture("codelab_black1")
        Friend ReadOnly Property codelab_icon As Bitmap = Picture("codelab_icon")
        Friend ReadOnly Property codelab_open As Bitmap = Picture("codelab_open")
        Friend ReadOnly Property copy As Bitmap = Picture("copy")
        Friend ReadOnly Property file3 As Bitmap = Picture("file3")
        Friend ReadOnly Property firefox As Bitmap = Picture("firefox")
        Friend ReadOnly Property folder As Bitmap = Picture("folder")
        Friend ReadOnly Property home As Bitmap = Picture("home")
        Friend ReadOnly Property ie As Bitmap = Picture("ie")
        Friend ReadOnly Property nuclear As Bitmap = Picture("nuclear")
        Friend ReadOnly Property puzzle As Bitmap = Picture("puzzle")
        Friend ReadOnly Property refresh_blue As Bitmap = Picture("refresh_blue")
    End Module
End Namespace
