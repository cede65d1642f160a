' Drives the form's sign-in to the Google AdWords web UI through the embedded browser wb, and
' handles page templates, logos, the output folder, placeholder text boxes and several shell
' links. The AdWords link's Tag switches it between "login" and "logout". A successful login sets
' user_connect, which TabControl1_SelectedIndexChanged reads to enable the navigation buttons, and
' it also enables btn_crawl and btn_add. The template and logo radio buttons and the folder dialog
' write the shared fields template_path, logo_file and Generated_Pages_Path, and Lk_opendir reads
' Generated_Pages_Path back. tb_login_Enter does a version check and shows a connecting overlay
' the first time it runs outside TestMode, and Timer4 polls a remote list for the customer id.
Imports System.IO
Imports System.Threading
Imports System.Security.Permissions

Partial Public Class web_booster
    Inherits System.Windows.Forms.Form

    Private Enum FunctionType
        SavePages
        GetEmails
        Scrap
    End Enum

    ''' <summary>
    ''' The link's Tag acts as a two-state switch: "login" validates input and fills the sign-in
    ''' page in wb, and "logout" navigates to the logout page and resets the UI. The link is
    ''' disabled on entry to block a second click while the handler waits, and every early return
    ''' re-enables it. The handler reads neither sender nor e, so txt_pass_KeyUp can call it with
    ''' Nothing for both.
    ''' </summary>
    Private Sub lk_adwords_login_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lk_adwords_login.LinkClicked
        Dim loginflag As Boolean
        Dim useremail, password As HtmlElement
        Dim signinButton As HtmlElement
        loginflag = False
        lk_adwords_login.Enabled = False
        Dim i As Integer = 0
        If lk_adwords_login.Tag = "login" Then
            If txt_email.Text.Trim = "" Then
                MsgBox("Please enter your Adwords e-mail")
                lk_adwords_login.Enabled = True
                Return
            End If

            ' The checks run in a fixed order: blank e-mail, then e-mail format through
            ' IsValidEmail, then blank password, then connect_status. Only the first failing check
            ' is reported.
            If IsValidEmail(txt_email.Text.Trim) = False Then
                MsgBox("Please enter valid E-mail")
                lk_adwords_login.Enabled = True
                Return
            End If

            If txt_pass.Text.Trim = "" Then
                MsgBox("Please enter your Adwords password")
                lk_adwords_login.Enabled = True
                Return
            End If
            If connect_status = False Then

                MsgBox("We can not connect to Goolge Adwords")
                lk_adwords_login.Enabled = True
                Return
            ElseIf connect_status = True Then
                If wb.Document IsNot Nothing Then
                    ' The fields are filled only when the browser is on the service login path. On
                    ' any other path loginflag stays False, so control falls through to the
                    ' failure message below.
                    If wb.Document.Url.AbsolutePath = "/accounts/ServiceLogin" Then

                        useremail = wb.Document.GetElementById("Email")
                        useremail.SetAttribute("value", txt_email.Text.Trim)

                        password = wb.Document.GetElementById("Passwd")
                        password.SetAttribute("value", txt_pass.Text.Trim)

                        signinButton = wb.Document.GetElementById("signIn")
                        signinButton.InvokeMember("click")
                        ' Polling example: i starts at 1 and rises by 1 after each someWait(5)
                        ' that does not find the targeting page. The loop ends once i passes 12,
                        ' so there are at most 12 waits before login is treated as failed.
                        i = 1
                        Do
                            someWait(5)
                            If wb.Document.Url.AbsolutePath = "/o/Targeting/Explorer" Then
                                loginflag = True
                                Exit Do

                            End If
                            i = i + 1
                        Loop Until (i > 12)
                    End If
                    If loginflag = False Then
                        MsgBox("We can not connect to your Google Adwords account")

                        lk_adwords_login.Enabled = True
                        Return
                    End If
                    ' The bars are raised above other controls before animating, and logout later
                    ' sends them back behind.
                    ProgressBar14.BringToFront()
                    ProgressBar15.BringToFront()

                    ' The animation runs 100 steps, each adding 1 to both bars with a 10 ms sleep,
                    ' so each bar climbs from 0 to 100. This relies on the bars starting at 0,
                    ' which the logout branch restores by counting them back to 0. DoEvents keeps
                    ' the form repainting during the loop.
                    i = 1
                    Do
                        ProgressBar14.Value += 1
                        ProgressBar15.Value += 1

                        Application.DoEvents()
                        System.Threading.Thread.Sleep(10)
                        i = i + 1

                    Loop Until (i > 100)
                    lk_adwords_login.Enabled = True

                    lk_adwords_login.Text = "Logout Google Adwords"
                    lk_adwords_login.Tag = "logout"
                    ' The credential boxes are cleared and locked while signed in, and only the
                    ' logout branch re-enables them.
                    txt_email.Text = ""
                    txt_pass.Text = ""
                    txt_email.Enabled = False
                    txt_pass.Enabled = False
                    btn_crawl.Enabled = True
                    btn_add.Enabled = True
                    ' TabControl1_SelectedIndexChanged reads this flag to decide whether the
                    ' prev/next buttons are enabled.
                    user_connect = True
                    MsgBox("Log in succeeded")



                Else
                    ' This branch is reached when wb has no document loaded yet.
                    MsgBox("Unexpected User Login Error.")
                    lk_adwords_login.Enabled = True

                End If
            Else

            End If
        ElseIf lk_adwords_login.Tag = "logout" Then
            lk_adwords_login.Enabled = False
            lk_adwords_login.Tag = "login"
            lk_adwords_login.Text = "Login to my Adwords account"
            wb.Navigate("https://adwords.google.com/select/gaialogout")
            txt_email.Enabled = True
            txt_pass.Enabled = True
            user_connect = False
            ' The values count down 100, 99, …, 0, which is 101 assignments. The loop ends when i
            ' drops to -1, leaving both bars at 0 for the next login animation. Unlike the login
            ' loop, no DoEvents call is made here.
            i = 100
            Do
                ProgressBar14.Value = i
                ProgressBar15.Value = i
                System.Threading.Thread.Sleep(10)
                i = i - 1
            Loop Until (i < 0)
            txt_email.Text = ""
            txt_pass.Text = ""


            ProgressBar14.SendToBack()
            ProgressBar15.SendToBack()
            MsgBox("Logout succeeded")
            lk_adwords_login.Enabled = True

            lk_adwords_login.Text = "Login to my Adwords account"
            btn_add.Enabled = False
            btn_crawl.Enabled = False

        Else

        End If
    End Sub

    ''' <summary>
    ''' Reads whichever element currently has focus in wb.Document and shows its inner text and href
    ''' attribute in a message box. This assumes a document is loaded and an element is active.
    ''' </summary>
    Private Sub LinkClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim link As HtmlElement, theURL As String

        link = wb.Document.ActiveElement

        theURL = link.GetAttribute("href")

        MsgBox("Link Clicked: " & link.InnerText & vbCrLf & "Destination: " & theURL)

    End Sub

    ''' <summary>
    ''' Starts the chat client only if its executable exists at this fixed install path. Otherwise
    ''' the user is told to start it by hand. LinkLabel2 and LinkLabel4 follow the same pattern with
    ''' other paths.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim path As String
        path = "C:\Program Files\Yahoo!\Messenger\YahooMessenger.exe"
        If (File.Exists(path)) Then
            System.Diagnostics.Process.Start("C:\Program Files\Yahoo!\Messenger\YahooMessenger.exe")

        Else
            MsgBox("You should launch Yahoo Messenger manually")
        End If
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim path As String
        path = "C:\Program Files\Google\Google Talk\googletalk.exe"
        If (File.Exists(path)) Then
            System.Diagnostics.Process.Start("C:\Program Files\Google\Google Talk\googletalk.exe")

        Else
            MsgBox("You should launch Google Talk manually")
        End If

    End Sub
    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Dim path As String
        path = "C:\Program Files\Messenger\msmsgs.exe"
        If (File.Exists(path)) Then
            System.Diagnostics.Process.Start("C:\Program Files\Messenger\msmsgs.exe")

        Else
            MsgBox("You should launch Hotmail Messenger manually")
        End If

    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        ' Starting a "mailto:" target through the shell opens the default mail client addressed to
        ' that recipient. LinkLabel6 to LinkLabel9 do the same with other addresses.
        System.Diagnostics.Process.Start("mailto:" & "sales@vendor.example")
    End Sub

    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        System.Diagnostics.Process.Start("mailto:" & "support@vendor.example")
    End Sub

    Private Sub LinkLabel7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        System.Diagnostics.Process.Start("mailto:" & "billing@vendor.example")
    End Sub

    Private Sub LinkLabel8_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        System.Diagnostics.Process.Start("mailto:" & "info@vendor.example")
    End Sub


    Private Sub LinkLabel9_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel9.LinkClicked
        System.Diagnostics.Process.Start("mailto:" & "complain@vendor.example")
    End Sub

    Private Sub nStart_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nStart.ValueChanged

    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        ' Passing a web address to Process.Start opens it in the default browser.
        System.Diagnostics.Process.Start("http://vendor.example/Subscription.html")
    End Sub


    Private Sub tb_logo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_logo.Click


    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both check and uncheck, so the Checked guard lets only the newly
    ''' selected button write template_path. Each template path ends in "/" so that file names can
    ''' be appended directly.
    ''' </summary>
    Private Sub rb_temp1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_temp1.CheckedChanged
        If rb_temp1.Checked Then
            template_path = Application.StartupPath & "/templates/images_red/"


        End If
    End Sub

    Private Sub rb_temp3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_temp3.CheckedChanged
        If rb_temp3.Checked Then
            template_path = Application.StartupPath & "/templates/images_blue/"

        End If
    End Sub

    Private Sub rb_temp4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_temp4.CheckedChanged
        If rb_temp4.Checked Then
            template_path = Application.StartupPath & "/templates/images_brown/"

        End If
    End Sub

    Private Sub rb_temp2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_temp2.CheckedChanged
        If rb_temp2.Checked Then
            template_path = Application.StartupPath & "/templates/images_grey/"

        End If
    End Sub

    Private Sub rb_temp6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_temp6.CheckedChanged
        If rb_temp6.Checked Then
            template_path = Application.StartupPath & "/templates/images_plain/"

        End If
    End Sub

    Private Sub rb_temp5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_temp5.CheckedChanged
        If rb_temp5.Checked Then
            template_path = Application.StartupPath & "/templates/images_yellow/"

        End If
    End Sub

    Private Sub rb_temp7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_temp7.CheckedChanged
        If rb_temp7.Checked Then
            template_path = Application.StartupPath & "/templates/images_green/"

        End If
    End Sub

    Private Sub btn_savefolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_savefolder.Click
        Dim fbd As FolderBrowserDialog = New FolderBrowserDialog()
        ' On OK the chosen folder is stored with a trailing "\" so that file names can be
        ' appended. Cancel leaves both the text box and Generated_Pages_Path unchanged.
        fbd.SelectedPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\"
        If fbd.ShowDialog() = DialogResult.OK Then
            tb_folderpath.Text = fbd.SelectedPath
            Generated_Pages_Path = tb_folderpath.Text & "\"

        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a logo image, limited by the filter to GIF, JPG or PNG, and previews it
    ''' in pb_logo0.
    ''' </summary>
    Private Sub btn_selecticon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_selecticon.Click
        Dim dialog As OpenFileDialog = New OpenFileDialog()
        dialog.Title = "Logos Open File Dialog"

        dialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyPictures & "\"
        dialog.Filter = "GIF Images(*.gif)|*.gif|JPG Images(*.jpg)|*.jpg|PNG Images(*.png)|*.png"
        dialog.FilterIndex = 1
        dialog.RestoreDirectory = True

        If dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            tb_logopath.Text = dialog.FileName
            pb_logo0.Load(dialog.FileName)
            ' Checking rb_logo0 can fire rb_logo0_CheckedChanged, which sets logo_file to
            ' "logo0.jpg". The assignment below runs afterwards and overwrites it with the chosen
            ' full path, so this order must be kept.
            rb_logo0.Checked = True
            logo_file = dialog.FileName
        End If
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Generated_Pages_Path is the value set by btn_savefolder_Click, and explorer.exe opens that
    ''' folder.
    ''' </summary>
    Private Sub Lk_opendir_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Lk_opendir.LinkClicked

        ' The folder dialog's path ends in "\", which would escape the closing quote, so it is trimmed.
        System.Diagnostics.Process.Start("explorer.exe", """" & Generated_Pages_Path.TrimEnd("\"c) & """")
    End Sub

    ''' <summary>
    ''' Each logo radio button, when checked, stores its built-in file name in logo_file. The custom
    ''' pick in btn_selecticon_Click replaces that name with a full path.
    ''' </summary>
    Private Sub rb_logo0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_logo0.CheckedChanged
        If rb_logo0.Checked Then
            logo_file = "logo0.jpg"

        End If
    End Sub

    Private Sub rb_logo1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_logo1.CheckedChanged
        If rb_logo1.Checked Then
            logo_file = "logo1.jpg"

        End If
    End Sub

    Private Sub rb_logo2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_logo2.CheckedChanged
        If rb_logo2.Checked Then
            logo_file = "logo2.gif"

        End If
    End Sub

    Private Sub rb_logo3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_logo3.CheckedChanged
        If rb_logo3.Checked Then
            logo_file = "logo3.gif"

        End If
    End Sub

    Private Sub rb_logo4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_logo4.CheckedChanged
        If rb_logo4.Checked Then
            logo_file = "logo4.jpg"

        End If
    End Sub

    Private Sub rb_logo5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_logo5.CheckedChanged
        If rb_logo5.Checked Then
            logo_file = "logo5.jpg"

        End If
    End Sub


    Private Sub rb_logo6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_logo6.CheckedChanged
        If rb_logo6.Checked Then
            logo_file = "logo6.jpg"

        End If
    End Sub

    Private Sub rb_logo7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_logo7.CheckedChanged
        If rb_logo7.Checked Then
            logo_file = "logo7.jpg"

        End If
    End Sub

    Private Sub tb_generate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_generate.Click


    End Sub


    ''' <summary>
    ''' The Enter/Leave pairs give a gray placeholder. Leave writes the placeholder only when the
    ''' box is empty, and Enter clears the box only when its text exactly equals the placeholder, so
    ''' any other text is kept.
    ''' </summary>
    Private Sub txt_sitetiltle_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_sitetiltle.Enter
        If txt_sitetiltle.Text = "Sample Site" Then
            txt_sitetiltle.Text = ""
            txt_sitetiltle.ForeColor = Color.Black
        End If
    End Sub

    Private Sub txt_sitetiltle_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_sitetiltle.Leave
        If txt_sitetiltle.Text = "" Then
            txt_sitetiltle.Text = "Sample Site"
            txt_sitetiltle.ForeColor = Color.Gray
        End If
    End Sub

    Private Sub txt_siteurl_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_siteurl.Leave
        If txt_siteurl.Text = "" Then
            txt_siteurl.Text = "http://www.vendor.example"
            txt_siteurl.ForeColor = Color.Gray
        End If
    End Sub

    Private Sub txt_siteurl_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_siteurl.Enter
        If txt_siteurl.Text = "http://www.vendor.example" Then
            txt_siteurl.Text = ""
            txt_siteurl.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' The placeholder here is the startup folder's "webpages" subfolder. A path picked in
    ''' btn_savefolder_Click replaces the text but keeps whatever ForeColor the box already had.
    ''' </summary>
    Private Sub tb_folderpath_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_folderpath.Enter
        If tb_folderpath.Text = Application.StartupPath & "\webpages" Then
            tb_folderpath.Text = ""
            tb_folderpath.ForeColor = Color.Black
        End If
    End Sub

    Private Sub tb_folderpath_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_folderpath.Leave
        If tb_folderpath.Text = "" Then
            tb_folderpath.Text = Application.StartupPath & "\webpages"
            tb_folderpath.ForeColor = Color.Gray
        End If
    End Sub

    ''' <summary>
    ''' Same placeholder pattern as the other boxes, using a gray fixed digit string as the
    ''' empty-field text.
    ''' </summary>
    Private Sub tb_publisherid_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_publisherid.Leave
        If tb_publisherid.Text = "" Then
            tb_publisherid.Text = "0000000000000000"
            tb_publisherid.ForeColor = Color.Gray
        End If
    End Sub

    Private Sub tb_publisherid_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_publisherid.Enter
        If tb_publisherid.Text = "0000000000000000" Then
            tb_publisherid.Text = ""
            tb_publisherid.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Tabs are matched by name first, so tb_login wins even if it sits at an index from 1 to 8.
    ''' Index 1 to 8 gets both buttons, and tb_buy gets only prev. When the user is not connected,
    ''' every matched case disables both buttons. A tab at index 0 or 9 and above with another name
    ''' leaves the buttons unchanged.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedTab.Name = "tb_login" Then
            If user_connect = True Then
                btn_prev.Enabled = False
                btn_next.Enabled = True
            Else
                btn_prev.Enabled = False
                btn_next.Enabled = False
            End If

        ElseIf TabControl1.SelectedIndex > 0 And TabControl1.SelectedIndex < 9 Then
            If user_connect = True Then
                btn_prev.Enabled = True
                btn_next.Enabled = True
            Else
                btn_prev.Enabled = False
                btn_next.Enabled = False
            End If

        ElseIf TabControl1.SelectedTab.Name = "tb_buy" Then
            If user_connect = True Then
                btn_prev.Enabled = True
                btn_next.Enabled = False
            Else
                btn_prev.Enabled = False
                btn_next.Enabled = False
            End If

        End If

    End Sub

    Private Sub cb_theme_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_theme.SelectedIndexChanged

        ' The skin file name comes from the selected item and is looked up in the "Skins" folder
        ' beside the application.
        SkinEngine1.SkinFile = My.Application.Info.DirectoryPath & "\Skins\" & cb_theme.SelectedItem
    End Sub


    ''' <summary>
    ''' Shuffles the array in place by swapping each position i with a random index j from i to the
    ''' last index. For a length of 4, last is 3, and i runs 0, 1, 2 with j drawn from [0,3], [1,3]
    ''' and [2,3]. Empty and one-element arrays make the loop run zero times.
    ''' </summary>
    Private Sub RandomizeArray(ByVal items() As String)
        ' Get the maximum random number index.
        Dim last As Integer = items.Length - 1

        ' Create the randomizer.
        Dim rand As New Random

        ' Randomize.
        Dim i As Integer
        For i = 0 To last - 1
            ' Pick an item for position i.
            Dim j As Integer = rand.Next(i, last + 1)

            ' Swap them.
            Dim temp As String = items(i)
            items(i) = items(j)
            items(j) = temp
        Next i
    End Sub

    ''' <summary>
    ''' Each tick fetches a remote text list with GetPageHTML and opens a new chat_form whenever the
    ''' list contains the trimmed customer id. Because .NET's Contains returns True for an empty
    ''' string, a blank lb_custid opens a form on every tick.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        Dim chaturl As String
        Dim chat_list As String
        chaturl = "http://www.vendor.example/chatlist.txt"
        chat_list = GetPageHTML(chaturl)
        If chat_list.Contains(lb_custid.Text.Trim) Then
            Dim f As chat_form = New chat_form()
            f.Show()

        End If
    End Sub

    Private Sub tb_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_help.Click

    End Sub

    Private Sub Txt_password_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_password.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' Enter in this box calls the lk_login handler with no sender or event args.
            lk_login_LinkClicked(Nothing, Nothing)

        End If
    End Sub

    Private Sub txt_pass_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_pass.KeyUp
        If e.KeyCode = Keys.Enter Then
            lk_adwords_login_LinkClicked(Nothing, Nothing)

        End If
    End Sub


    Private Sub tb_login_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_login.Enter
        ' The Static flag keeps its value between calls on this form, so the version check and
        ' overlay run only the first time the tab is entered outside TestMode.
        Static IsFirst As Boolean = True
        If TestMode = False Then
            If IsFirst Then
                Dim msgForm As MSG_Form
                msgForm = New MSG_Form
                Dim data() As String
                ' FullName splits on "," into name, " Version=…", culture and key token. Removing
                ' "Version=" from item 1 and trimming it leaves the bare version string.
                data = Reflection.Assembly.GetExecutingAssembly.FullName.Split(",")

                Dim this_version As String = Trim(data(1).Replace("Version=", ""))
                Dim version_url As String = "http://www.vendor.example/version.txt"

                Dim latest_version As String
                latest_version = GetPageHTML(version_url)
                ' The fetched text is compared as an exact string, so any difference at all shows
                ' the update notice.
                If Not this_version = latest_version Then
                    msgForm.Text = "Update Notification"
                    msgForm.lb_message.Text = "New version with new features and fixed bugs is available to download"
                    msgForm.Nav_URL = "www.vendor.example/download/web_booster.exe"
                    msgForm.Show()
                End If

                IsFirst = False


                Me.PB_Connecting.BringToFront()
                Me.PB_Connecting.Width = 700
                Me.PB_Connecting.Height = 400
                Me.PB_Connecting.Visible = True
                Me.PB_Loading.Width = 100
                Me.PB_Loading.Height = 100

                ' The tab control is disabled while the overlay shows during someWait(10), then
                ' everything is restored and focus moves to txt_login. msgForm is closed here
                ' whether or not it was shown.
                Me.TabControl1.Enabled = False
                someWait(10)
                Me.TabControl1.Enabled = True
                Me.PB_Connecting.Visible = False
                Me.PB_Loading.Visible = False
                Me.txt_login.Focus()
                msgForm.Close()


            End If
        End If
    End Sub

    Private Sub cb_Search_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Search.SelectedIndexChanged
        ' The search text is the combo text, then "/", then 301 plus the selected index. For
        ' example, index 0 gives ".../301" and index 2 gives ".../303".
        txtSearch.Text = cb_Search.Text.Trim & "/" & (301 + cb_Search.SelectedIndex).ToString
    End Sub

    Private Sub LinkLabel10_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel10.LinkClicked
        System.Diagnostics.Process.Start("http://vendor.example/tutorial/web-booster.html")

    End Sub

    Private Sub LinkLabel11_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel11.LinkClicked
        System.Diagnostics.Process.Start("http://vendor.example/tutorial/web-booster.html")
    End Sub
End Class
