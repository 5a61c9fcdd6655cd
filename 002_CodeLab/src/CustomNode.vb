''' <summary>
''' A file or folder of a website in WebsiteEditor's tree, with its full path and its editor.
''' </summary>
Public Class CustomNode
    Inherits TreeNode

    Public Enum NodeType
        File
        Folder
    End Enum

    Public mytype As NodeType
    Public myeditor As WebsiteEditor
    Public myfullpath As String

    Public Sub New(type As NodeType, editor As WebsiteEditor, fullpath As String)
        mytype = type
        myeditor = editor
        myfullpath = fullpath
    End Sub
End Class
