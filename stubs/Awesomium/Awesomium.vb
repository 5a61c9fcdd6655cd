' A plain stand-in for the Awesomium renderer behind CodeLab's "chrome" previews, which is a
' host program that is not to be had here. It holds only the members CodeLab calls: its
' WebControl renders nothing and shows the address it was given, and WebCore never shuts down.
Imports System.ComponentModel

Namespace Awesomium.Core
    Public Enum NavigationInfo
        None
        Normal
        Verbose
    End Enum

    Public Enum WebViewType
        Offscreen
        Window
    End Enum

    Public Class CoreShutdownEventArgs
        Inherits CancelEventArgs
    End Class

    Public Delegate Sub CoreShutdownEventHandler(sender As Object, e As CoreShutdownEventArgs)

    Public NotInheritable Class WebCore
        ''' <summary>Raised when the renderer process goes down; setting Cancel restarts it.</summary>
        Public Shared Event ShuttingDown As CoreShutdownEventHandler
    End Class

    Public Class WebPreferences
        Public Sub New(defaultPreferences As Boolean)
        End Sub
        Public Property AppCache As Boolean
        Public Property CanScriptsAccessClipboard As Boolean
        Public Property Databases As Boolean
        Public Property EnableGPUAcceleration As Boolean
        Public Property FileAccessFromFileURL As Boolean
        Public Property SmoothScrolling As Boolean
        Public Property UniversalAccessFromFileURL As Boolean
        Public Property WebGL As Boolean
    End Class

    Public Class WebSession
        Public Sub ClearCache()
        End Sub
    End Class
End Namespace

Namespace Awesomium.Windows.Forms
    Public Class WebControl
        Inherits Control

        Private _source As New Uri("about:blank")

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property WebSession As New Core.WebSession
        Public Property IsTransparent As Boolean
        Public Property NavigationInfo As Core.NavigationInfo
        Public Property ViewType As Core.WebViewType

        Public Property Source As Uri
            Get
                Return _source
            End Get
            Set(value As Uri)
                _source = value
                Invalidate()
            End Set
        End Property

        Public Sub Reload(ignoreCache As Boolean)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            TextRenderer.DrawText(e.Graphics, Source.ToString, Font, ClientRectangle, Color.DimGray, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
        End Sub
    End Class

    Public Class WebSessionProvider
        Inherits Component

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property DataPath As String
        Public Property Preferences As Core.WebPreferences
        Public ReadOnly Property Views As New List(Of WebControl)
    End Class
End Namespace
