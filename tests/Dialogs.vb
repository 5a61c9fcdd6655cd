Imports System.Reflection

''' <summary>
''' Answers the modal windows that a test's click opens, as a user would: message boxes,
''' InputBox, file and folder dialogs and the program's own dialogs. Answers are taken in order;
''' a message box with no answer waiting gets "OK". Every message box text is kept in Messages.
''' </summary>
Public NotInheritable Class Dialogs
    Implements IDisposable

    Private ReadOnly answers As New Queue(Of Action(Of Form))
    Private ReadOnly seen As New Dictionary(Of Form, Date)
    Private WithEvents timer As New Timer With {.Interval = 30}
    Public ReadOnly Messages As New List(Of String)

    Public Sub New()
        timer.Start()
    End Sub

    ''' <summary>Clicks the button with this text on the next modal window.</summary>
    Public Function Click(text As String) As Dialogs
        Return Answer(Sub(f) FindButton(f, text).PerformClick())
    End Function

    ''' <summary>Types into the next InputBox and presses OK ("" cancels it).</summary>
    Public Function Type(text As String) As Dialogs
        Return Answer(Sub(f)
                          If text = "" Then FindButton(f, "Cancel").PerformClick() : Return
                          All(Of TextBox)(f).First().Text = text
                          FindButton(f, "OK").PerformClick()
                      End Sub)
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

    ''' <summary>Does anything with the next modal window, such as filling it and clicking.</summary>
    Public Function Answer(action As Action(Of Form)) As Dialogs
        answers.Enqueue(action)
        Return Me
    End Function

    Public ReadOnly Property Pending As Integer
        Get
            Return answers.Count
        End Get
    End Property

    Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal OrElse Not f.Visible Then Continue For
            ' A window is answered once, after it has stood for a moment, so that it has set itself up.
            If Not seen.ContainsKey(f) Then seen(f) = Date.Now
            If seen(f) = Date.MinValue OrElse Date.Now - seen(f) < TimeSpan.FromMilliseconds(150) Then Continue For
            seen(f) = Date.MinValue
            Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text IsNot Nothing Then Messages.Add(CStr(text.GetValue(f)))
            If answers.Count > 0 Then
                answers.Dequeue()(f)
            ElseIf text IsNot Nothing Then
                FindButton(f, "OK").PerformClick()
            End If
            Return
        Next
    End Sub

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
