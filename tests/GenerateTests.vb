''' <summary>
''' Tests the page generator: the template and logo choices, the output folder and opening it, a
''' full generation paid for in credits, the retries when credits go unpaid, and the refusals and
''' demo limit that stop it first. Ready sets up the logged-in form with keywords and articles, and
''' it deletes the webpages output folder so that each test sees only its own output. SetPaid
''' switches the server's credits answer. That answer is shared by every test, so the test that
''' turns it on turns it off again in Finally.
''' </summary>
Public Class GenerateTests

    Private Const Pages As String = "webpages"

    <Fact>
    Public Sub TemplateChoiceSetsTheColoursImageFolder()
        Using form As web_booster = Open()
            form.rb_temp3.Checked = True
            ' The third template points at the blue image folder, and its img06.gif must exist
            ' there.
            Dim folder As String = CStr(Field(form, "template_path"))
            Assert.EndsWith("/templates/images_blue/", folder)
            Assert.True(File.Exists(folder & "img06.gif"))
        End Using
    End Sub

    <Fact>
    Public Sub LogoChoiceSetsTheLogoAndAPickedPicturePreviews()
        Dim picture As String = PickedLogo()
        Using form As web_booster = Open()
            form.rb_logo2.Checked = True
            ' The second stock logo is named by its file alone. A picked file replaces it with its
            ' full path.
            Assert.Equal("logo2.gif", Field(form, "logo_file"))
            Pick(form, picture)
            Assert.Equal(picture, Field(form, "logo_file"))
            Assert.Equal(picture, form.tb_logopath.Text)
            ' The preview is expected to show the picked image at its own 7 by 5 size.
            Assert.Equal(New Size(7, 5), form.pb_logo0.Image.Size)
        End Using
    End Sub

    ''' <summary>
    ''' A picture of the user's own, as the logo dialog would find it.
    ''' </summary>
    Private Shared Function PickedLogo() As String
        ' A 7 by 5 GIF is written to the temp folder. Its odd size lets the preview and the copied
        ' logo be recognised.
        Dim picture As String = Path.Combine(Path.GetTempPath(), "own-logo.gif")
        Using image As New Bitmap(7, 5)
            image.Save(picture, Imaging.ImageFormat.Gif)
        End Using
        Return picture
    End Function

    ''' <summary>
    ''' Picks the file in the logo dialog, as a user types its name and clicks Open.
    ''' </summary>
    Private Shared Sub Pick(ByVal form As web_booster, ByVal picture As String)
        InDialog(form, "btn_selecticon_Click", "Logos Open File Dialog",
                 Sub(dialog)
                     ' The first empty ComboBox is taken as the file-name box. The path is typed
                     ' there before Open is clicked.
                     dialog.Controls.Cast(Of Control)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.Text = "").Text = picture
                     DirectCast(dialog.Controls.Cast(Of Control)().First(Function(c) c.Text = "Open"), Button).PerformClick()
                 End Sub)
    End Sub

    ''' <summary>
    ''' Runs the handler, and answers the dialog of that title with the action once it is open.
    ''' </summary>
    Private Shared Sub InDialog(ByVal form As web_booster, ByVal handler As String, ByVal title As String, ByVal answer As Action(Of Form))
        ' The handler blocks while the dialog is modal. This action runs on the Harness timer's
        ' ticks and answers the dialog once a form with that title is open.
        Watch = Sub()
                    Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Text = title)
                    If dialog IsNot Nothing Then answer(dialog)
                End Sub
        Handle(form, handler)
        ' Watch is cleared so that later ticks do not act on another dialog.
        Watch = Nothing
    End Sub

    <Fact>
    Public Sub ChosenFolderBecomesTheOutputFolder()
        Using form As web_booster = Open()
            ChooseFolder(form)
            Dim documents As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            ' OK without choosing keeps the Documents folder. The stored path gains a trailing
            ' backslash.
            Assert.Equal(documents, form.tb_folderpath.Text)
            Assert.Equal(documents & "\", Field(form, "Generated_Pages_Path"))
        End Using
    End Sub

    ''' <summary>
    ''' Clicks OK in the folder dialog, which opens on the documents folder, after choosing the
    ''' folder of that name in it where one is named.
    ''' </summary>
    Private Shared Sub ChooseFolder(ByVal form As web_booster, Optional ByVal name As String = Nothing)
        InDialog(form, "btn_savefolder_Click", "Browse For Folder",
                 Sub(dialog)
                     If name IsNot Nothing Then
                         Dim tree As TreeView = dialog.Controls.OfType(Of TreeView)().First()
                         ' Expanding loads the children so that the named folder can be found.
                         ' First throws if no child has that text.
                         tree.SelectedNode.Expand()
                         tree.SelectedNode = tree.SelectedNode.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = name)
                     End If
                     DirectCast(dialog.Controls.Cast(Of Control)().First(Function(c) c.Text = "OK"), Button).PerformClick()
                 End Sub)
    End Sub

    <Fact>
    Public Sub BrowseHandsTheDefaultAndTheChosenFolderToTheExplorer()
        Dim log As String = Path.GetFullPath("explorer.log")
        ' The log is deleted first so that Listed sees only what this test causes. EXPLORER_LOG
        ' names where the log is written.
        File.Delete(log)
        Environment.SetEnvironmentVariable("EXPLORER_LOG", log)
        Dim chosen As String = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "my site")
        ' A file is written in each folder, and its name shows which folder the explorer was
        ' handed.
        Directory.CreateDirectory(chosen)
        File.WriteAllText(Path.Combine(chosen, "chosen.htm"), "")
        Directory.CreateDirectory(Pages)
        File.WriteAllText(Path.Combine(Pages, "browse-me.htm"), "")
        Try
            Using form As web_booster = Open()
                Handle(form, "Lk_opendir_LinkClicked")
                Listed(log, "browse-me.htm")
                ChooseFolder(form, "my site")
                Handle(form, "Lk_opendir_LinkClicked")
                Listed(log, "chosen.htm")
            End Using
        Finally
            ' Only the folder made in Documents is removed. webpages is left to Ready to clear.
            Directory.Delete(chosen, True)
        End Try
    End Sub

    ''' <summary>
    ''' Waits for the explorer stand-in to list the file.
    ''' </summary>
    Private Shared Sub Listed(ByVal log As String, ByVal file As String)
        ' The log is polled up to 50 times, 100 ms apart, which gives about 5 seconds. The log may
        ' be written after the click has returned.
        For wait As Integer = 1 To 50
            If IO.File.Exists(log) AndAlso IO.File.ReadAllText(log).Contains(file) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Contains(file, IO.File.ReadAllText(log))
    End Sub

    ''' <summary>
    ''' Leaves the form logged in with the keywords ticked, three articles retrieved and a valid
    ''' Adsense id, ready to generate, with the search term that Load chose; the output folder is gone.
    ''' </summary>
    Private Shared Function Ready(ByVal credits As Integer, ByVal keywords As IEnumerable(Of String)) As web_booster
        ' The output folder is deleted so that the asserts cannot see files from an earlier run.
        If Directory.Exists(Pages) Then Directory.Delete(Pages, True)
        Dim form As web_booster = Open()
        LogIn(form, credits)
        For Each keyword As String In keywords
            ' Each row holds a keyword and its tick. The extra unticked row must not be counted or
            ' generated.
            form.DataGridView3.Rows.Add(keyword, True)
        Next
        form.DataGridView3.Rows.Add("unticked", False)
        ' The columns get the same headers that a retrieval makes. The three rows are expected to
        ' set descrip_num to 3.
        For Each header As String In {"Title", "Summary", "Article", "Author"}
            form.DataGridView5.Columns.Add(header, header)
        Next
        For i As Integer = 0 To 2
            form.DataGridView5.Rows.Add("Title" & i, "Summary" & i, "Body" & i, "Author" & i)
        Next
        ' An id of "pub" followed by 13 digits is accepted, while "pub123" is refused.
        form.tb_publisherid.Text = "pub1234567890123"
        Return form
    End Function

    Private Shared Sub SetPaid(ByVal paid As Boolean)
        Using client As New WebClient()
            ' The server answers "/paid" on any host. Only the exact query "?yes" sets it paid,
            ' and anything else clears it.
            client.DownloadString("http://stand-in.example/paid?" & If(paid, "yes", "no"))
        End Using
    End Sub

    <Fact>
    Public Sub GeneratePagesWritesTheSiteWhenTheCreditsAreRecorded()
        SetPaid(True)
        Dim picture As String = PickedLogo()
        Try
            Using form As web_booster = Ready(100, {"red car", "blue boat", "7 wonders", "last"})
                form.rb_temp3.Checked = True
                Pick(form, picture)
                Handle(form, "Automateit_Click")
                Assert.Equal("Go and browse your generated webpages at " & CStr(Field(form, "Generated_Pages_Path")), Messages.Last())
                ' Four keywords are ticked at one credit each, so 100 - 4 = 96. The unticked row
                ' costs nothing.
                Assert.Equal(96, Field(form, "CREDITS"))
                Assert.Equal(3, Field(form, "descrip_num"))
            End Using
        Finally
            SetPaid(False)
        End Try
        ' The chosen template's images and the picked logo, renamed logo.gif, are copied into
        ' webpages\images.
        Assert.Equal(File.ReadAllBytes("templates/images_blue/img03.gif"), File.ReadAllBytes(Path.Combine(Pages, "images", "img03.gif")))
        Assert.Equal(File.ReadAllBytes(picture), File.ReadAllBytes(Path.Combine(Pages, "images", "logo.gif")))
        For Each copied As String In {"link.css", "index.tpl", "sub_index.tpl", "pages.tpl"}
            Assert.True(File.Exists(Path.Combine(Pages, copied)), copied)
        Next
        ' A keyword's spaces become underscores, and its page goes in a folder named by its first
        ' letter.
        Assert.Contains("<a href=""r/red_car.htm"">red car</a>", File.ReadAllText(Path.Combine(Pages, "100.htm")))
        Assert.Contains("100.htm", File.ReadAllText(Path.Combine(Pages, "index.htm")))

        Dim pagesByFolder As String() = Directory.GetFiles(Pages, "*.htm", SearchOption.AllDirectories).Select(Function(f) Path.GetFileName(Path.GetDirectoryName(f)) & "/" & Path.GetFileName(f)).OrderBy(Function(f) f).ToArray()
        ' The digit-led keyword lands in "_". The last keyword appears under the category name
        ' instead of its own.
        Assert.Equal({"_/7_wonders.htm", "a/Arts-and-humanities.htm", "b/blue_boat.htm", "r/red_car.htm", "webpages/100.htm", "webpages/index.htm"}, pagesByFolder)
        Dim page As String = File.ReadAllText(Path.Combine(Pages, "r", "red_car.htm"))
        Assert.DoesNotContain("$$", page)
        ' Every "$$" placeholder must be filled in. The publisher id is written with a "pub-"
        ' prefix, so it reads "pub-pub1234567890123".
        For Each part As String In {"<title>red car - My Website</title>", "http://www.vendor.example", "pub-pub1234567890123", "../images/logo.gif", "<li><a href=""../r/red_car.htm"">red car</a></li>"}
            Assert.Contains(part, page)
        Next
        ' Any of the three article rows may be used.
        Assert.Matches("<h2> Title[012]</h2>[\s\S]*Summary[012][\s\S]*Body[012][\s\S]*Author[012]", page)
        ' The last keyword is the search term the form chose at Load, as its category's name.
        Dim category As String = File.ReadAllText(Path.Combine(Pages, "a", "Arts-and-humanities.htm"))
        Assert.DoesNotContain("$$", category)
        Assert.Contains("<title>Arts-and-humanities - My Website</title>", category)
    End Sub

    <Fact>
    Public Sub UnpaidCreditsStopGenerationAfterTheRetries()
        Using form As web_booster = Ready(100, {"red car", "last"})
            Handle(form, "Automateit_Click")
            ' The server answers "Not paid" by default. That gives four connection messages and
            ' then the final one, and the credits stay at 100.
            Assert.Equal(Enumerable.Repeat("We can not connect to our server to update your credits", 4).Concat({"Please try again" & vbCrLf & "Something wrong with your connection"}), Messages.Skip(Messages.Count - 5))
            Assert.Equal(100, Field(form, "CREDITS"))
        End Using
        ' index.htm is written even though no keyword page is generated.
        Assert.True(File.Exists(Path.Combine(Pages, "index.htm")))
        Assert.False(Directory.Exists(Path.Combine(Pages, "r")) AndAlso Directory.GetFiles(Path.Combine(Pages, "r")).Any())
    End Sub

    <Fact>
    Public Sub GenerateRefusesAWrongAdsenseIdNoKeywordsNoArticlesAndTooFewCredits()
        Using form As web_booster = Ready(100, {})
            form.tb_publisherid.Text = "pub123"
            ' The first click refuses the short id. The second passes the id and then finds only
            ' the unticked row, which sends the user to the keyword tab.
            Handle(form, "Automateit_Click")
            form.tb_publisherid.Text = "pub1234567890123"
            Handle(form, "Automateit_Click")
            Assert.Equal({"Your Google publisher id seems inavalid", "No kewords were retrieved\selected"}, Messages)
            Assert.Same(form.tb_list, form.TabControl1.SelectedTab)
        End Using
        Using form As web_booster = Ready(100, {"red car"})
            ' Clearing the columns leaves no articles, so generation stops on the Articles tab.
            form.DataGridView5.Columns.Clear()
            Handle(form, "Automateit_Click")
            Assert.Equal("No articles were retrieved", Messages.Last())
            Assert.Same(form.tb_Articles, form.TabControl1.SelectedTab)
        End Using
        Using form As web_booster = Ready(1, {"red car", "blue boat"})
            Handle(form, "Automateit_Click")
            ' Two ticked keywords need 2 credits against the 1 held, so both messages appear and
            ' nothing is generated. Skip(1) leaves the first message out of the comparison.
            Assert.Equal({"This list of keywords needs 2 credits" & vbCrLf & "while you have only 1 available", "Your available credits 1" & vbCrLf & "is less than pages to be generated"}, Messages.Skip(1))
            Assert.False(Directory.Exists(Path.Combine(Pages, "r")))
        End Using
    End Sub

    <Fact>
    Public Sub DemoKeepsAtMost75KeywordsAndShorterListsWhole()
        For Each ticked As Integer In {80, 10}
            ' With 0 credits the demo rules apply. 80 ticked keywords are cut to 75 and 10 are
            ' kept whole, yet both runs expect the limit message first.
            Using form As web_booster = Ready(0, Enumerable.Range(1, ticked).Select(Function(i) "keyword " & i))
                Handle(form, "Automateit_Click")
                Assert.Equal("Selected keywords were limited to only 75 keywords in demo version", Messages(0))
                Assert.StartsWith("This list of keywords needs " & Math.Min(ticked, 75) & " credits", Messages(1))
            End Using
        Next
    End Sub

End Class
