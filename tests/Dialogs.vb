Imports System.Reflection

''' <summary>
''' Answers the modal windows that a test's click opens, as a user would: message boxes,
''' InputBox, file and folder dialogs and the program's own dialogs. Each window takes the first
''' answer that fits it; a message box that no answer fits gets "OK". Every message
''' box text is kept in Messages, and a window left unanswered is closed after a while and named
''' there too.
''' </summary>
Public NotInheritable Class Dialogs
    Implements IDisposable

    Private Class Reply
        Public Fits As Func(Of Form, Boolean)
        Public Act As Action(Of Form)
    End Class

    Private ReadOnly answers As New List(Of Reply)
    Private ReadOnly seen As New Dictionary(Of Form, Date)
    ''' <summary>The windows answered so far, message boxes among them.</summary>
    Public ReadOnly Answered As New HashSet(Of Form)
    Private WithEvents timer As New Timer With {.Interval = 30}
    Public ReadOnly Messages As New List(Of String)

    Public Sub New()
        timer.Start()
    End Sub

    ''' <summary>Clicks the button with this text on the next window that has one.</summary>
    Public Function Click(text As String) As Dialogs
        Return Answer(Sub(f) FindButton(f, text).PerformClick(), Function(f) All(Of Button)(f).Any(Function(b) b.Text.Replace("&", "") = text))
    End Function

    ''' <summary>Types into the next InputBox and presses OK ("" cancels it).</summary>
    Public Function Type(text As String) As Dialogs
        Return Answer(Sub(f)
                          If text = "" Then FindButton(f, "Cancel").PerformClick() : Return
                          All(Of TextBox)(f).First().Text = text
                          FindButton(f, "OK").PerformClick()
                      End Sub, Function(f) MessageText(f) Is Nothing AndAlso All(Of TextBox)(f).Any() AndAlso All(Of Button)(f).Any(Function(b) b.Text = "OK"))
    End Function

    ''' <summary>Chooses this file in the next open or save file dialog.</summary>
    Public Function ChooseFile(path As String) As Dialogs
        Return Answer(Sub(f)
                          All(Of ComboBox)(f).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                          All(Of Button)(f).First(Function(b) b.Text.Replace("&", "") = "Open" OrElse b.Text.Replace("&", "") = "Save").PerformClick()
                      End Sub)
    End Function

    ''' <summary>Chooses this folder in the next folder dialog.</summary>
    Public Function ChooseFolder(path As String) As Dialogs
        Return Answer(Sub(f)
                          Dim tree As TreeView = All(Of TreeView)(f).First()
                          tree.GetType().GetProperty("SelectedPath").SetValue(tree, path)
                          FindButton(f, "OK").PerformClick()
                      End Sub)
    End Function

    ''' <summary>
    ''' Does anything with the next modal window that fits, by default the next one that is no
    ''' message box.
    ''' </summary>
    Public Function Answer(action As Action(Of Form), Optional fits As Func(Of Form, Boolean) = Nothing) As Dialogs
        answers.Add(New Reply With {.Act = action, .Fits = If(fits, Function(f) MessageText(f) Is Nothing)})
        Return Me
    End Function

    Public ReadOnly Property Pending As Integer
        Get
            Return answers.Count
        End Get
    End Property

    Private Shared Function MessageText(f As Form) As String
        Dim field As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(field Is Nothing, Nothing, CStr(field.GetValue(f)))
    End Function

    Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse().ToList()
            If Not f.Modal OrElse Not f.Visible Then Continue For
            ' A window is answered after it has stood for a moment, so that it has set itself up.
            If Not seen.ContainsKey(f) Then seen(f) = Date.Now
            Dim age As TimeSpan = Date.Now - seen(f)
            If age < TimeSpan.FromMilliseconds(150) Then Return
            If Answered.Contains(f) Then Continue For
            Dim reply As Reply = answers.FirstOrDefault(Function(r) r.Fits(f))
            If reply IsNot Nothing Then
                If MessageText(f) IsNot Nothing Then Messages.Add(MessageText(f))
                ' The answer runs after this tick, so that a window it opens is answered in turn.
                answers.Remove(reply)
                Answered.Add(f)
                f.BeginInvoke(Sub()
                                  Try
                                      reply.Act(f)
                                  Catch ex As Exception
                                      Messages.Add("failed: " & ex.ToString())
                                      f.Close()
                                  End Try
                              End Sub)
            ElseIf MessageText(f) IsNot Nothing Then
                Messages.Add(MessageText(f))
                FindButton(f, "OK").PerformClick()
            ElseIf age > TimeSpan.FromSeconds(5) Then
                Messages.Add("unanswered: " & f.Text)
                f.Close()
            End If
            Return
        Next
    End Sub

    ''' <summary>Clicks a control that is no button, such as a picture.</summary>
    Public Shared Sub ClickOn(c As Control)
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Raises one of a control's events, such as OnDoubleClick, as the user's action does.</summary>
    Public Shared Sub Raise(c As Control, handler As String, e As EventArgs)
        GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>Types one key into a box; true when the box took it.</summary>
    Public Shared Function Press(box As Control, key As Char) As Boolean
        Dim e As New KeyPressEventArgs(key)
        Raise(box, "OnKeyPress", e)
        Return Not e.Handled
    End Function

    Public Shared Function FindButton(f As Control, text As String) As Button
        Return All(Of Button)(f).First(Function(b) b.Text.Replace("&", "") = text)
    End Function

    ''' <summary>Every control of this type on the window, however deep.</summary>
    Public Shared Function All(Of T As Control)(parent As Control) As IEnumerable(Of T)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) If(TypeOf c Is T, {c}, {}).Concat(All(Of T)(c))).Cast(Of T)()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
