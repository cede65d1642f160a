''' <summary>
''' Checks tab navigation and text-box hints on the web_booster form. Handlers are called by name,
''' and some checks set SelectedTab directly. The Prev and Next buttons depend both on the selected
''' tab's position and on whether LogIn has run.
''' </summary>
Public Class NavigationTests

    <Fact>
    Public Sub NextAndPrevWalkTheTabsInOrder()
        Using form As web_booster = Open()
            LogIn(form, 100)
            ' This is the expected tab order. Walking starts on tb_login, and each Next click
            ' moves one step along the list.
            Dim order() As String = {"tb_login", "tb_keywords", "tb_list", "tb_google", "tb_Articles", "tb_template", "tb_logo", "tb_generate", "tb_help", "tb_buy"}
            For i As Integer = 1 To order.Length - 1
                Handle(form, "btn_next_Click")
                Assert.Equal(order(i), form.TabControl1.SelectedTab.Name)
            Next
            ' On the last tab Next is disabled. Walking back down to the first tab disables Prev
            ' and enables Next again.
            Assert.False(form.btn_next.Enabled)
            For i As Integer = order.Length - 2 To 0 Step -1
                Handle(form, "btn_prev_Click")
                Assert.Equal(order(i), form.TabControl1.SelectedTab.Name)
            Next
            Assert.False(form.btn_prev.Enabled)
            Assert.True(form.btn_next.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SelectedTabEnablesTheButtonsByTabAndLogIn()
        Using form As web_booster = Open()
            ' Before login, neither button is enabled, even on a middle tab.
            form.TabControl1.SelectedTab = form.tb_google
            Assert.False(form.btn_prev.Enabled Or form.btn_next.Enabled)
            LogIn(form, 100)
            form.TabControl1.SelectedTab = form.tb_buy
            Assert.True(form.btn_prev.Enabled)
            Assert.False(form.btn_next.Enabled)
            form.TabControl1.SelectedTab = form.tb_google
            Assert.True(form.btn_prev.Enabled And form.btn_next.Enabled)
            form.TabControl1.SelectedTab = form.tb_login
            Assert.False(form.btn_prev.Enabled)
            Assert.True(form.btn_next.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub FieldHintsShowWhenLeftEmptyAndGoOnEntry()
        Using form As web_booster = Open()
            ' Each pair is a box and its hint.
            Dim hints = {({form.txt_sitetiltle, "Sample Site"}), ({form.txt_siteurl, "http://www.vendor.example"}),
                         ({form.tb_folderpath, Application.StartupPath & "\webpages"}), ({form.tb_publisherid, "0000000000000000"})}
            For Each hint In hints
                Dim box As TextBox = hint(0)
                box.Text = ""
                ' Leaving the box empty fills in the hint in gray. Entering it again clears the
                ' text and turns it black.
                Handle(form, box.Name & "_Leave")
                Assert.Equal(hint(1), box.Text)
                Assert.Equal(Color.Gray, box.ForeColor)
                Handle(form, box.Name & "_Enter")
                Assert.Equal("", box.Text)
                Assert.Equal(Color.Black, box.ForeColor)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub MessengerThatIsNotInstalledIsLeftToTheUser()
        Using form As web_booster = Open()
            Handle(form, "LinkLabel1_LinkClicked")
            ' With no messenger installed, the link produces this single message.
            Assert.Equal({"You should launch Yahoo Messenger manually"}, Messages)
        End Using
    End Sub

End Class
