''' <summary>
''' Tests the account side of the main form. Each test opens a fresh form, fills its fields or
''' private state, runs an event handler by name, and then reads Messages. Messages holds the
''' message boxes that the Harness timer has collected, in the order they appeared. The server
''' module records each sign-up by encrypted e-mail and by machine, and it refuses every log-in.
''' Anything a test changes that outlives the form, such as the proxy or an open chat form, is put
''' back before the test ends.
''' </summary>
Public Class AccountTests

    <Fact>
    Public Sub DifferingVersionShowsTheUpdateNotice()
        Using form As web_booster = Open()
            ' Open switches TestMode on to keep the update check quiet. Turning it off lets
            ' entering the Log in tab run that check against the version list the server reads
            ' from files\.
            SetField(form, "TestMode", False)
            Dim notice As MSG_Form = Nothing
            ' Watch runs on each 50 ms tick of the Harness timer while the handler waits. It
            ' captures the first MSG_Form it sees only once, clicks OK and then Cancel, and leaves
            ' the form for the asserts below.
            Watch = Sub()
                        If notice Is Nothing Then
                            notice = Application.OpenForms.OfType(Of MSG_Form)().FirstOrDefault()
                            If notice IsNot Nothing Then
                                notice.OK_Btn.PerformClick()
                                notice.Cancel_Btn.PerformClick()
                            End If
                        End If
                    End Sub
            Handle(form, "tb_login_Enter")
            Assert.Equal("Update Notification", notice.Text)
            Assert.Equal("www.vendor.example/download/web_booster.exe", notice.Nav_URL)
            ' The notice is expected to be disposed once its buttons have been clicked.
            Assert.True(notice.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub PasswordMeterRatesThePassword()
        Using form As web_booster = Open()
            ' For example, "ab" rates 2/10, "12345678" rates 4/10 and "!@#$" rates 3/10. The
            ' progress bar must hold the number before the slash.
            For Each rating In {({"ab", "2/10"}), ({"12345678", "4/10"}), ({"!@#$", "3/10"}), ({"Ab#1Cd#2Ef", "6/10"})}
                form.txt_regpass.Text = rating(0)
                Assert.Equal(rating(1), form.lb_pass_strength.Text)
                Assert.Equal(CInt(rating(1).Split("/"c)(0)), form.ProgressBar11.Value)
            Next
            Assert.Empty(Messages)
            ' This text is exactly 16 characters long, and it is expected to raise the limit
            ' message already.
            form.txt_regpass.Text = "sixteen-letters!"
            Assert.Equal({"Password cannot exceeds 16 Characters"}, Messages)
        End Using
    End Sub

    <Fact>
    Public Sub CreateAccountChecksTheFieldsThenSignsUpOncePerMailAndMachine()
        Using form As web_booster = Open()
            Handle(form, "lk_register_LinkClicked")
            Assert.True(form.txt_regname.Enabled And form.txt_regemail.Enabled And form.txt_regpass.Enabled And form.txt_regpass2.Enabled And form.btn_submit.Enabled)

            ' Each sign-up breaks one rule, in this order: no name, no mail, a mail without a
            ' domain dot, no password, a password under 4 characters, and a mismatched repeat.
            ' Each one is expected to give exactly one message.
            SignUp(form, "", "ann@example.com", "secret", "secret")
            SignUp(form, "Ann", "", "secret", "secret")
            SignUp(form, "Ann", "ann@example", "secret", "secret")
            SignUp(form, "Ann", "ann@example.com", "", "")
            SignUp(form, "Ann", "ann@example.com", "abc", "abc")
            SignUp(form, "Ann", "ann@example.com", "secret", "secrets")
            Assert.Equal({"Please enter your name", "Please enter your E-mail", "Please enter valid E-mail", "Please enter your password",
                          "Password must be at least 4 characters", "Password does not match"}, Messages)

            Messages.Clear()
            ' The server stores this first account and ties the machine to its decrypted mail. The
            ' form then moves the address to the log-in field and locks the mail field.
            SignUp(form, "Ann", "ann@example.com", "secret", "secret")
            Assert.Equal({"Please check your E-mail to activate your account"}, Messages)
            Assert.Equal("", form.txt_regemail.Text)
            Assert.False(form.txt_regemail.Enabled)
            Assert.Equal("ann@example.com", form.txt_login.Text)

            Messages.Clear()
            ' The upper-case address must count as the one already registered. Bob signs up from
            ' the same machine, so the server answers "SameUser#" with Ann's address, and that
            ' address appears in the message.
            SignUp(form, "Ann", "ANN@example.com", "secret", "secret")
            SignUp(form, "Bob", "bob@example.com", "secret", "secret")
            Assert.Equal({"Registered E-mail. Please try another one", "Our database shows that you have registered with us using e-mail ann@example.com"}, Messages)
        End Using
    End Sub

    Private Sub SignUp(ByVal form As web_booster, ByVal name As String, ByVal mail As String, ByVal password As String, ByVal again As String)
        form.txt_regname.Text = name
        form.txt_regemail.Text = mail
        form.txt_regpass.Text = password
        form.txt_regpass2.Text = again
        Handle(form, "btn_submit_Click")
    End Sub

    <Fact>
    Public Sub LogInChecksTheFieldsAndTheLicenceServerRefuses()
        Using form As web_booster = Open()
            LogInWith(form, "", "secret")
            LogInWith(form, "ann@example.com", "")
            LogInWith(form, "ann@example", "secret")
            form.txt_login.Text = "ann@example.com"
            form.Txt_password.Text = "secret"
            ' Enter in the password box is expected to log in as the link does. The licence
            ' server's answer of "Not Registered" gives the fourth message.
            Handle(form, "Txt_password_KeyUp", New KeyEventArgs(Keys.Enter))
            Assert.Equal({"Please enter your E-mail", "Please enter your password", "Please enter valid E-mail", "Inavalid User or/and Password"}, Messages)
            Assert.Equal("Log in", form.lk_login.Text)
            ' After a refusal, Help stays usable alongside Log in and Buy.
            Assert.Equal({"tb_login", "tb_help", "tb_buy"}, EnabledTabs(form))
            Assert.True(form.lk_login.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub LogInWithoutTheServerSaysItCannotConnect()
        Dim proxy As IWebProxy = WebRequest.DefaultWebProxy
        ' Requests now go to a local port through this proxy, so the verify call cannot connect.
        ' The Finally block restores the proxy for the tests that follow.
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:9")
        Try
            Using form As web_booster = Open()
                LogInWith(form, "ann@example.com", "secret")
                Assert.Equal({"We can not connect to our server to verify your subscription"}, Messages)
            End Using
        Finally
            WebRequest.DefaultWebProxy = proxy
        End Try
    End Sub

    Private Sub LogInWith(ByVal form As web_booster, ByVal mail As String, ByVal password As String)
        form.txt_login.Text = mail
        form.Txt_password.Text = password
        Handle(form, "lk_login_LinkClicked")
    End Sub

    <Fact>
    Public Sub LogOutLocksTheTabsAndClearsTheAccount()
        Using form As web_booster = Open()
            LogIn(form, 500)
            form.lb_welcome.Text = "Ann"
            form.lb_credits.Text = "500"
            form.txt_login.Text = "ann@example.com"
            form.Txt_password.Text = "secret"
            ' The link reads "Log out" here, so clicking it logs out instead of logging in.
            Handle(form, "lk_login_LinkClicked")
            Assert.Equal({"Log out succeeded"}, Messages)
            Assert.Equal("Log in", form.lk_login.Text)
            ' Unlike after a refused log-in, the Help tab is locked too.
            Assert.Equal({"tb_login", "tb_buy"}, EnabledTabs(form))
            Assert.Equal("Guest", form.lb_welcome.Text)
            Assert.Equal("0", form.lb_credits.Text)
            Assert.Equal("", form.txt_login.Text & form.Txt_password.Text)
            Assert.False(CBool(Field(form, "user_connect")))
        End Using
    End Sub

    <Fact>
    Public Sub LiveChatOpensForListedCustomersOnly()
        Using form As web_booster = Open()
            form.lb_custid.Text = "9999"
            ' Timer4's tick checks the customer id against the chat list. The id 9999 opens no
            ' chat form, and 4711 opens exactly one.
            Handle(form, "Timer4_Tick")
            Assert.Empty(Application.OpenForms.OfType(Of chat_form)())
            form.lb_custid.Text = "4711"
            Handle(form, "Timer4_Tick")
            Dim chat As chat_form = Application.OpenForms.OfType(Of chat_form)().Single()
            ' The chat form is closed so that it does not stay in OpenForms for later tests.
            chat.Close()
        End Using
    End Sub

End Class
