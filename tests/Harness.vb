' Helpers that drive the program's main form in the tests as its user and its own code would.

Friend Module Harness

    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>
    ''' The text of every message box shown since the form was opened, in order.
    ''' </summary>
    Friend ReadOnly Messages As New List(Of String)

    ''' <summary>
    ''' How the message boxes are answered, and what else a test does while the program waits.
    ''' </summary>
    Friend Answer As DialogResult
    Friend Watch As Action

    Private WithEvents Closer As Timer

    ''' <summary>
    ''' Makes the main form as Main does and shows it, which runs its Load. The form's own TestMode
    ''' keeps the update check from running whenever the Log in tab is entered.
    ''' </summary>
    Friend Function Open() As web_booster
        Messages.Clear()
        Answer = DialogResult.OK
        Watch = Nothing
        If Closer IsNot Nothing Then Closer.Dispose()
        Closer = New Timer With {.Interval = 50, .Enabled = True}
        Dim form As New web_booster()
        SetField(form, "TestMode", True)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Private Sub Closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Closer.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
            Messages.Add(CStr(box.GetType().GetField("msgbox_text", Members).GetValue(box)))
            box.DialogResult = Answer
        Next
        If Watch IsNot Nothing Then Watch()
    End Sub

    ''' <summary>
    ''' Runs one of the form's event handlers by name, as its control would.
    ''' </summary>
    Friend Sub Handle(ByVal form As Form, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        Try
            form.GetType().GetMethod(handler, Members).Invoke(form, {Nothing, e})
        Catch ex As TargetInvocationException
            ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
        End Try
    End Sub

    Friend Function Field(ByVal form As web_booster, ByVal name As String) As Object
        Return GetType(web_booster).GetField(name, Members).GetValue(form)
    End Function

    Friend Sub SetField(ByVal form As web_booster, ByVal name As String, ByVal value As Object)
        GetType(web_booster).GetField(name, Members).SetValue(form, value)
    End Sub

    ''' <summary>
    ''' Leaves the form as a successful log-in does. The licence server always refuses here, so
    ''' the tests of what lies behind the log-in start from this state.
    ''' </summary>
    Friend Sub LogIn(ByVal form As web_booster, ByVal credits As Integer)
        SetField(form, "CREDITS", credits)
        SetField(form, "user_connect", True)
        For Each page As TabPage In form.TabControl1.TabPages
            page.Enabled = True
        Next
        form.lk_login.Text = "Log out"
    End Sub

    ''' <summary>
    ''' The tab pages that can be used, by name.
    ''' </summary>
    Friend Function EnabledTabs(ByVal form As web_booster) As String()
        Return form.TabControl1.TabPages.Cast(Of TabPage)().Where(Function(p) p.Enabled).Select(Function(p) p.Name).ToArray()
    End Function

    ''' <summary>
    ''' Empties the keyword-database folder beside the program.
    ''' </summary>
    Friend Sub ClearDatabases()
        IO.Directory.CreateDirectory("database")
        For Each file As String In IO.Directory.GetFiles("database")
            IO.File.Delete(file)
        Next
    End Sub

End Module
