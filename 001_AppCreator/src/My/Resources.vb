Namespace My.Resources
    ''' <summary>
    ''' The pictures of My/Resources.resx, each read once.
    ''' </summary>
    <HideModuleName()>
    Friend Module Resources
        ''' <summary>
        ''' Declared before the pictures so that it exists when their initializers run. Module
        ''' initializers run in order, on first use of any member.
        ''' </summary>
        Friend ReadOnly Property ResourceManager As New Global.System.Resources.ResourceManager("AppCreator.Resources", GetType(Resources).Assembly)

        ''' <summary>
        ''' A name that is not in the resources gives Nothing.
        ''' </summary>
        Private Function Picture(name As String) As Bitmap
            Return CType(ResourceManager.GetObject(name), Bitmap)
        End Function

        Friend ReadOnly Property applauncher As Bitmap = Picture("applauncher")
        Friend ReadOnly Property MelvaTra_Technologies_logo_BLACK As Bitmap = Picture("MelvaTra_Technologies_logo_BLACK")
        Friend ReadOnly Property MelvaTra As Bitmap = Picture("MelvaTra")
    End Module
End Namespace
