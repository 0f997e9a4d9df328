Imports System.Collections.Concurrent
Imports System.Collections.Generic
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program as a user does: its forms run on one UI thread, buttons are clicked, and
''' each dialog the program shows is answered by the handler a test gave for it.
''' </summary>
Public Module Driver
    Private ReadOnly Work As New BlockingCollection(Of Action)()
    Private ReadOnly Answers As New List(Of KeyValuePair(Of String, Action(Of Form)))()
    Private ReadOnly Answered As New HashSet(Of Form)()
    Private ReadOnly Unexpected As New List(Of String)()
    Private UiThread As Thread

    Private Sub EnsureUiThread()
        If UiThread IsNot Nothing Then Return
        UiThread = New Thread(
            Sub()
                Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
                AddHandler timer.Tick, Sub(s, e) AnswerDialogs()
                timer.Start()
                For Each action As Action In Work.GetConsumingEnumerable()
                    action()
                Next
            End Sub)
        UiThread.IsBackground = True
        UiThread.SetApartmentState(ApartmentState.STA)
        UiThread.Start()
    End Sub

    ''' <summary>
    ''' Runs f on the UI thread and fails with any dialog that nothing answered.
    ''' </summary>
    Public Function Run(Of T)(f As Func(Of T)) As T
        EnsureUiThread()
        Dim result As T = Nothing
        Dim err As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         result = f()
                     Catch e As Exception
                         err = e
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        Assert.True(done.Wait(TimeSpan.FromMinutes(2)), "the program did not return")
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
        SyncLock Answers
            Dim others As String = String.Join(", ", Unexpected)
            Unexpected.Clear()
            Answers.Clear()
            Assert.True(others.Length = 0, "unanswered dialog: " & others)
        End SyncLock
        Return result
    End Function

    Public Sub Run(action As Action)
        Run(Of Object)(Function()
                           action()
                           Return Nothing
                       End Function)
    End Sub

    ''' <summary>
    ''' Answers the next dialog whose form type has this name.
    ''' </summary>
    Public Sub Answer(formType As String, handler As Action(Of Form))
        SyncLock Answers
            Answers.Add(New KeyValuePair(Of String, Action(Of Form))(formType, handler))
        End SyncLock
    End Sub

    Private Sub AnswerDialogs()
        For Each form As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible).ToList()
            If Answered.Contains(form) Then Continue For
            Answered.Add(form)
            Dim handler As Action(Of Form) = Nothing
            SyncLock Answers
                Dim i As Integer = Answers.FindIndex(Function(a) a.Key = form.GetType().Name)
                If i >= 0 Then
                    handler = Answers(i).Value
                    Answers.RemoveAt(i)
                Else
                    Unexpected.Add(form.GetType().Name & " " & form.Text)
                End If
            End SyncLock
            If handler IsNot Nothing Then handler(form) Else form.Close()
        Next
    End Sub

    ''' <summary>
    ''' The licence dialog's answer: OK with a key, or Cancel when key is Nothing.
    ''' </summary>
    Public Sub AnswerLicence(key As String)
        Answer("frmLic", Sub(f)
                             If key Is Nothing Then
                                 Button(f, "btnCancel").PerformClick()
                             Else
                                 Find(Of TextBox)(f, "edtLicKey").Text = key
                                 Button(f, "btnOK").PerformClick()
                             End If
                         End Sub)
    End Sub

    ''' <summary>
    ''' Starts the program's main window, answering its licence dialog with Cancel.
    ''' </summary>
    Public Function Start(Optional key As String = Nothing) As Form
        Return Run(Function()
                       AnswerLicence(key)
                       Dim form As New Document_Management_Sample.frmMain()
                       form.Show()
                       Application.DoEvents()
                       Return CType(form, Form)
                   End Function)
    End Function

    ''' <summary>
    ''' Starts the program, clicks its buttons in turn with Output.pdf removed, and closes it.
    ''' </summary>
    Public Sub Job(ParamArray buttons As String())
        System.IO.File.Delete("Output.pdf")
        Dim form As Form = Start()
        Run(Sub()
                For Each button As String In buttons
                    Click(form, button)
                Next
                form.Close()
                form.Dispose()
            End Sub)
    End Sub

    ''' <summary>
    ''' Clicks a button of the form, on the tab page that holds it.
    ''' </summary>
    Public Sub Click(form As Form, name As String)
        Dim target As Button = Button(form, name)
        Dim c As Control = target.Parent
        While c IsNot Nothing
            If TypeOf c Is TabPage Then CType(c.Parent, TabControl).SelectedTab = CType(c, TabPage)
            c = c.Parent
        End While
        Application.DoEvents()
        target.PerformClick()
    End Sub

    Public Function Find(Of T As Control)(parent As Control, name As String) As T
        Return CType(parent.Controls.Find(name, True).Single(), T)
    End Function

    Public Function Button(parent As Control, name As String) As Button
        Return Find(Of Button)(parent, name)
    End Function

    ''' <summary>
    ''' The text of a message box, which Mono draws itself.
    ''' </summary>
    Public Function MessageText(box As Form) As String
        Return CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(box))
    End Function
End Module
