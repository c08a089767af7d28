' Each job of the counter tab, driven through its own controls and events as a user drives them.
Public Class TabCounterTests

    ' The stand-in kernel, noting the counter's code as it stood at each undo push.
    Private Class RecordingKernel
        Inherits CLMKernel
        ''' <summary>
        ''' Must be set before any undo push, because the override below reads its code; Open sets
        ''' it.
        ''' </summary>
        Public Counter As OBJCoun
        Public CodesAtPush As New List(Of String)
        Public Refuse As Boolean

        Public Sub New(ByVal language As String)
            MyBase.New(language)
        End Sub

        Public Overrides Sub PushUndoModifyObject(ByVal obj As CLMObject, ByVal b As Boolean)
            ' When refusing, the override throws before recording or calling the base, so no undo
            ' step is kept.
            If Refuse Then Throw New InvalidOperationException()
            ' The code is noted before the base call, so each entry is the counter's value when
            ' the push came; "old" here means the push came before the save.
            CodesAtPush.Add(Counter.m_code)
            MyBase.PushUndoModifyObject(obj, b)
        End Sub
    End Class

    Private m_kernel As RecordingKernel
    Private m_obj As CLMObject
    ''' <summary>
    ''' xUnit makes a new instance for each test, so every test starts with a counter holding "old".
    ''' </summary>
    Private m_counter As New OBJCoun With {.m_code = "old"}

    ' Opens the tab on the counter as the host does.
    Private Function Open(ByVal language As String) As TabCounter
        m_kernel = New RecordingKernel(language) With {.Counter = m_counter}
        m_obj = New CLMObject(m_kernel)
        Dim tab As New TabCounter(m_counter, m_obj)
        tab.Init()
        Return tab
    End Function

    Private Function Find(ByVal tab As TabCounter, ByVal name As String) As Control
        ' Searches nested controls too; indexing the first match throws if no control has that
        ' name.
        Return tab.Controls.Find(name, True)(0)
    End Function

    ' Raises a control's event as WinForms does, through its On... method.
    Private Sub Raise(ByVal control As Control, ByVal name As String, ByVal e As EventArgs)
        ' Finds the protected On... method by name, such as "OnLostFocus", and calls it so that
        ' the handlers attached to that event run.
        GetType(Control).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, New Object() {e})
    End Sub

    <Fact>
    Public Sub Open_SplitsTheLanguage()
        Dim tab = Open("fr-FR")
        ' "fr-FR" splits at the dash into "fr" and "FR"; "en" has no dash, so the second part is
        ' empty.
        Assert.Equal({"fr", "FR"}, {tab.lang, tab.slang})
        tab = Open("en")
        Assert.Equal({"en", ""}, {tab.lang, tab.slang})
    End Sub

    <Fact>
    Public Sub Init_FillsTheBoxOnce()
        Dim tab = Open("fr-FR")
        Dim box = Find(tab, "TextCode")
        Assert.Equal("old", box.Text)
        box.Text = "edited"
        ' A second Init keeps the user's edit, so the box is filled from the counter only once.
        tab.Init()
        Assert.Equal("edited", box.Text)
    End Sub

    <Fact>
    Public Sub LeavingTheBox_SavesAnEditWithOneUndoStepBeforeIt()
        Dim box = Find(Open("fr-FR"), "TextCode")
        ' Leaving the box with the text unchanged pushes no undo step.
        Raise(box, "OnLostFocus", EventArgs.Empty)
        Assert.Empty(m_kernel.CodesAtPush)

        box.Text = "new"
        Raise(box, "OnLostFocus", EventArgs.Empty)
        Assert.Equal("new", m_counter.m_code)
        Assert.Equal({"old"}, m_kernel.CodesAtPush)
        Assert.Same(m_obj, m_kernel.UndoSteps.Single())

        ' An undo step the host refuses leaves the counter as it was.
        m_kernel.Refuse = True
        box.Text = "newer"
        Raise(box, "OnLostFocus", EventArgs.Empty)
        Assert.Equal("new", m_counter.m_code)
    End Sub

    <Fact>
    Public Sub Enter_SavesAtOnce()
        Dim box = Find(Open("fr-FR"), "TextCode")
        box.Text = "new"
        Raise(box, "OnPreviewKeyDown", New PreviewKeyDownEventArgs(Keys.Enter))
        Assert.Equal("new", m_counter.m_code)
        Assert.Equal({"old"}, m_kernel.CodesAtPush)
    End Sub

    <Fact>
    Public Sub CtrlA_SelectsAll()
        Dim box = CType(Find(Open("fr-FR"), "TextCode"), TextBox)
        box.Text = "one two"
        box.Select(0, 0)
        ' Control and A are combined into one key value, as WinForms reports Ctrl+A.
        Raise(box, "OnPreviewKeyDown", New PreviewKeyDownEventArgs(Keys.Control Or Keys.A))
        Assert.Equal("one two", box.SelectedText)
    End Sub

    <Fact>
    Public Sub Clear_EmptiesTheBoxAndTheCounter()
        Dim tab = Open("fr-FR")
        ' Clearing counts as an edit: one undo step holding "old", then the empty code.
        Raise(Find(tab, "ButClear"), "OnClick", EventArgs.Empty)
        Assert.Equal("", Find(tab, "TextCode").Text)
        Assert.Equal("", m_counter.m_code)
        Assert.Equal({"old"}, m_kernel.CodesAtPush)
    End Sub

    <Fact>
    Public Sub Reset_ShowsTheOtherCounter()
        Dim tab = Open("fr-FR")
        ' Unlike a second Init, Reset refills the box from the new counter.
        tab.Reset(New OBJCoun With {.m_code = "other"}, m_obj)
        Assert.Equal("other", Find(tab, "TextCode").Text)
    End Sub

End Class
