''' <summary>
''' Answers the modal windows that the program opens (message boxes, input boxes, file, font and
''' folder dialogs, its own dialog forms), in turn: a timer on the window thread waits for each
''' next one and hands it to a step, which fills it in and presses one of its buttons, as a user
''' would. Call Answer on the window thread before the click that opens the first window.
''' </summary>
Public Module Dialogs

    ' The steps still waiting from the last call; a new call drops them.
    Private poll As Timer
    ' Closed dialogs leave the open forms, and the program disposes few of them (message boxes
    ' never): Done does it (on Mono the finalizer of an undisposed form fails).
    Private ReadOnly answered As New List(Of Form)

    Public Sub Answer(ByVal ParamArray steps() As Action(Of Form))
        Dim known As List(Of Form) = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible).ToList()
        Dim nextStep As Integer = 0
        Dim last As Form = Nothing
        Dim closed As EventHandler = Sub(dlg, e) If dlg Is last AndAlso Not last.Visible Then last = Nothing
        Dim deadline As Date = Date.Now.AddSeconds(30)
        If poll IsNot Nothing Then poll.Dispose()
        poll = New Timer With {.Interval = 50}
        AddHandler poll.Tick, Sub()
            If nextStep >= steps.Length OrElse Date.Now > deadline Then poll.Dispose() : Return
            ' The newest modal window, other than the one answered last while it stays open.
            Dim dlg As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not known.Contains(f))
            If dlg Is Nothing OrElse dlg Is last Then Return
            last = dlg
            answered.Add(dlg)
            RemoveHandler dlg.VisibleChanged, closed
            AddHandler dlg.VisibleChanged, closed
            Dim answerIt As Action(Of Form) = steps(nextStep)
            nextStep += 1
            dlg.BeginInvoke(answerIt, dlg)
        End Sub
        poll.Start()
    End Sub

    ' Stops waiting and disposes the answered windows that have closed; the end of each test.
    Public Sub Done()
        If poll IsNot Nothing Then poll.Dispose()
        For Each dlg As Form In answered.Where(Function(f) Not Application.OpenForms.Cast(Of Form)().Contains(f)).ToList()
            dlg.Dispose()
            answered.Remove(dlg)
        Next
    End Sub

    ' Presses the button with this text (or this name).
    Public Function Press(ByVal button As String) As Action(Of Form)
        Return Sub(dlg) Find(Of Button)(dlg, button).PerformClick()
    End Function

    ' Types the path into a file dialog's name box and presses Open or Save. The dialog starts in the
    ' file's folder: Mono's dialogs start in the folder their config keeps, and one that is gone (or
    ' the desktop, when there is none) first shows a message that waits for an answer.
    Public Function PickFile(ByVal path As String) As Action(Of Form)
        GetType(Form).Assembly.GetType("System.Windows.Forms.MWFConfig").GetMethod("SetValue", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public) _
            .Invoke(Nothing, New Object() {"FileDialog", "LastFolder", IO.Path.GetDirectoryName(path)})
        Return Sub(dlg)
            dlg.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
            dlg.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
        End Sub
    End Function

    ' Adds the text that a message box shows (Mono keeps it in a field) to the list, then presses OK.
    Public Function Note(ByVal shown As List(Of String)) As Action(Of Form)
        Return Sub(dlg)
            shown.Add(dlg.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic) _
                .Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) CStr(f.GetValue(dlg))).First(Function(t) t IsNot Nothing AndAlso t <> dlg.Text))
            Find(Of Button)(dlg, "OK").PerformClick()
        End Sub
    End Function

    ' Types the text into an input box and presses OK.
    Public Function TypeIn(ByVal text As String) As Action(Of Form)
        Return Sub(dlg)
            dlg.Controls.OfType(Of TextBox)().First().Text = text
            Find(Of Button)(dlg, "OK").PerformClick()
        End Sub
    End Function

    ' Raises an event of a control that has no PerformClick for it, as a user's click does.
    Public Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, New Object() {e})
    End Sub

    ' The control of this type whose name or text is the given one, anywhere in the window.
    Public Function Find(Of T As Control)(ByVal parent As Control, ByVal nameOrText As String) As T
        For Each c As Control In parent.Controls
            If TypeOf c Is T AndAlso (c.Name = nameOrText OrElse c.Text = nameOrText) Then Return DirectCast(c, T)
            Dim inner As T = Find(Of T)(c, nameOrText)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

End Module
