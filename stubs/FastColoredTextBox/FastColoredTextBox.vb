' A small working stand-in for the FastColoredTextBoxNS code editor, which the package registry
' here does not serve. It is a plain multi-line WinForms text box (no colouring) with the members
' CodeLab calls: TextChanged with its own event arguments, cut/copy/paste, an undo and redo
' history, indenting of the selected lines, and find and replace dialogs.
Imports System.ComponentModel

Namespace FastColoredTextBoxNS
    ''' <summary>
    ''' Only two values here, while the library's enum also has languages such as CSharp, VB, XML,
    ''' SQL, PHP and JS.
    ''' </summary>
    Public Enum Language
        Custom
        HTML
    End Enum

    ''' <summary>
    ''' Carries no data in this stub, whereas the library's TextChangedEventArgs also reports the
    ''' changed range (ChangedRange).
    ''' </summary>
    Public Class TextChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class FastColoredTextBox
        Inherits TextBox
        Implements ISupportInitialize

        Private ReadOnly history As New List(Of String)
        Private historyIndex As Integer = -1
        Private restoring As Boolean

        Public Shadows Event TextChanged As EventHandler(Of TextChangedEventArgs)

        Public Sub New()
            Multiline = True
            AcceptsTab = True
            ScrollBars = ScrollBars.Both
            Font = New Font(FontFamily.GenericMonospace, 10)
        End Sub

        ''' <summary>
        ''' These settings are only stored here: Language, Zoom, CharHeight, CharWidth, the brackets
        ''' and the colours change nothing on screen. In the library they drive highlighting, zoom
        ''' and bracket matching.
        ''' </summary>
        Public Property TabLength As Integer = 4
        Public Property AutoScrollMinSize As Size
        Public Property BackBrush As Brush
        Public Property CharHeight As Integer
        Public Property CharWidth As Integer
        Public Property CommentPrefix As String
        Public Property DisabledColor As Color
        Public Property IsReplaceMode As Boolean
        Public Property Language As Language
        Public Property LeftBracket As Char
        Public Property LeftBracket2 As Char
        Public Property RightBracket As Char
        Public Property RightBracket2 As Char
        Public Property Paddings As Padding
        Public Property SelectionColor As Color
        Public Property Zoom As Integer = 100

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            If Not restoring Then
                history.RemoveRange(historyIndex + 1, history.Count - historyIndex - 1)
                history.Add(Text)
                historyIndex = history.Count - 1
            End If
            MyBase.OnTextChanged(e)
            RaiseEvent TextChanged(Me, New TextChangedEventArgs)
        End Sub

        Public Shadows Sub Undo()
            If historyIndex > 0 Then ShowHistory(historyIndex - 1)
        End Sub

        Public Sub Redo()
            If historyIndex < history.Count - 1 Then ShowHistory(historyIndex + 1)
        End Sub

        Private Sub ShowHistory(index As Integer)
            historyIndex = index
            restoring = True
            Try
                Text = history(index)
            Finally
                restoring = False
            End Try
        End Sub

        Public Sub IncreaseIndent()
            IndentSelectedLines(True)
        End Sub

        Public Sub DecreaseIndent()
            IndentSelectedLines(False)
        End Sub

        ''' <summary>
        ''' Adds TabLength spaces in front of every line the selection touches, or takes up to as
        ''' many leading spaces away, and selects the lines changed.
        ''' </summary>
        Private Sub IndentSelectedLines(indent As Boolean)
            Dim all As String = Text
            Dim first As Integer = If(SelectionStart = 0, 0, all.LastIndexOf(vbLf, SelectionStart - 1) + 1)
            ' SelectedText.Length, not SelectionLength, which Mono's text box counts differently
            ' across line breaks.
            Dim last As Integer = all.IndexOf(vbLf, SelectionStart + SelectedText.Length)
            If last < 0 Then last = all.Length
            Dim lines() As String = all.Substring(first, last - first).Split(CChar(vbLf))
            For i As Integer = 0 To lines.Length - 1
                If indent Then
                    lines(i) = Space(TabLength) & lines(i)
                Else
                    lines(i) = lines(i).Substring(Math.Min(TabLength, lines(i).Length - lines(i).TrimStart(" "c).Length))
                End If
            Next
            Dim block As String = String.Join(vbLf, lines)
            Text = all.Substring(0, first) & block & all.Substring(last)
            [Select](first, block.Length)
        End Sub

        Public Sub ShowFindDialog()
            Call New FindReplaceForm(Me, False).Show(FindForm())
        End Sub

        Public Sub ShowReplaceDialog()
            Call New FindReplaceForm(Me, True).Show(FindForm())
        End Sub

        ''' <summary>
        ''' Selects the next match after the selection, starting again from the top when none is
        ''' left; says so when there is none at all.
        ''' </summary>
        Friend Function FindNext(pattern As String) As Boolean
            If pattern = "" Then Return False
            Dim index As Integer = Text.IndexOf(pattern, SelectionStart + SelectedText.Length, StringComparison.Ordinal)
            If index < 0 Then index = Text.IndexOf(pattern, StringComparison.Ordinal)
            If index < 0 Then
                MessageBox.Show("Not found: " & pattern, "Find")
                Return False
            End If
            [Select](index, pattern.Length)
            ScrollToCaret()
            Return True
        End Function

        Friend Sub ReplaceNext(pattern As String, replacement As String)
            If pattern <> "" AndAlso SelectedText = pattern Then
                Dim start As Integer = SelectionStart
                Text = Text.Substring(0, start) & replacement & Text.Substring(start + pattern.Length)
                [Select](start + replacement.Length, 0)
            End If
            FindNext(pattern)
        End Sub

        Friend Sub ReplaceAll(pattern As String, replacement As String)
            ' Replacing is always ordinal, case-sensitive plain text here. The library's find and
            ' replace dialogs also offer match case, whole word and regex options.
            If pattern <> "" Then Text = Text.Replace(pattern, replacement)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' The find dialog ("Find next"), and with replace also "Replace" and "Replace all".
    ''' </summary>
    Public Class FindReplaceForm
        Inherits Form

        Public ReadOnly tbFind As New TextBox With {.Name = "tbFind", .Location = New Point(90, 12), .Width = 200}
        Public ReadOnly tbReplace As New TextBox With {.Name = "tbReplace", .Location = New Point(90, 42), .Width = 200}
        Public ReadOnly btFindNext As New Button With {.Name = "btFindNext", .Text = "Find next", .Location = New Point(300, 10)}
        Public ReadOnly btReplace As New Button With {.Name = "btReplace", .Text = "Replace", .Location = New Point(300, 40)}
        Public ReadOnly btReplaceAll As New Button With {.Name = "btReplaceAll", .Text = "Replace all", .Location = New Point(300, 70)}

        Public Sub New(editor As FastColoredTextBox, replace As Boolean)
            Text = If(replace, "Find and replace", "Find")
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            ClientSize = New Size(390, If(replace, 104, 44))
            Controls.Add(New Label With {.Text = "Find:", .Location = New Point(10, 15), .AutoSize = True})
            Controls.Add(tbFind)
            Controls.Add(btFindNext)
            AddHandler btFindNext.Click, Sub() editor.FindNext(tbFind.Text)
            If replace Then
                Controls.Add(New Label With {.Text = "Replace with:", .Location = New Point(10, 45), .AutoSize = True})
                Controls.AddRange({tbReplace, btReplace, btReplaceAll})
                AddHandler btReplace.Click, Sub() editor.ReplaceNext(tbFind.Text, tbReplace.Text)
                AddHandler btReplaceAll.Click, Sub() editor.ReplaceAll(tbFind.Text, tbReplace.Text)
            End If
        End Sub
    End Class
End Namespace
