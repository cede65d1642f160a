''' <summary>
''' Drives the keyword features of the web_booster form by calling its event handlers by name
''' through Handle, then checks the grids, captions, files and recorded Messages that result. Tests
''' that read or write the database folder call ClearDatabases first, so each one starts from only
''' the files it writes itself. Most tests call LogIn before using keyword handlers. The tests for
''' ticking all rows need no login. Download, stop and resume are checked against the files on disk.
''' Retrieval is checked against keywords written through the form's own Encrypt.
''' </summary>
Public Class KeywordTests

    Private Shared Function Cells(ByVal grid As DataGridView, ByVal column As Integer) As Object()
        ' Skips the grid's new-row placeholder so lengths count only real rows, and returns one
        ' column's values in row order.
        Return grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(column).Value).ToArray()
    End Function

    <Fact>
    Public Sub DownloadSavesAndListsOnlyTheMissingDatabases()
        ClearDatabases()
        File.WriteAllText("database/seo.kdf", "kept")
        Using form As web_booster = Open()
            LogIn(form, 100)
            Handle(form, "btn_retrieve_Click")
            Assert.Equal("kept", File.ReadAllText("database/seo.kdf"))
            ' Sorting the names makes the check independent of download order. The folder must end
            ' up with exactly these three files.
            Assert.Equal({"health.kdf", "seo.kdf", "travel.kdf"}, Directory.GetFiles("database").Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f))
            Dim travel As DataGridViewRow = form.DataGridView1.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(0).Value) = "travel.kdf")
            ' The line-count cell here holds a string. It has to match the number of lines in the
            ' downloaded file.
            Assert.Equal(File.ReadAllLines("database/travel.kdf").Length.ToString(), travel.Cells(1).Value)
            Assert.Equal("0 k", travel.Cells(2).Value)
            ' There are three rows in all, one for each file now in the folder.
            Assert.Equal(3, Cells(form.DataGridView1, 0).Length)
            Assert.Equal("Keywords Database is up to data", form.lb_progress.Text)
            Assert.Equal("Download Keywords Database", form.btn_retrieve.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DownloadStopsAndResumes()
        ClearDatabases()
        Using form As web_booster = Open()
            LogIn(form, 100)
            ' Stop is clicked as the first file's row appears; that file is still saved.
            Dim stopFirst As DataGridViewRowsAddedEventHandler = Sub() If form.btn_retrieve.Text = "Stop Dwnloading" Then Handle(form, "btn_retrieve_Click")
            ' The handler clicks again only while the caption reads "Stop Dwnloading". That second
            ' click runs inside the first download's row-added event.
            AddHandler form.DataGridView1.RowsAdded, stopFirst
            Handle(form, "btn_retrieve_Click")
            ' Removing the handler lets the resume click further down run to the end without being
            ' stopped.
            RemoveHandler form.DataGridView1.RowsAdded, stopFirst
            Assert.Equal("Resume Downloading ....", form.btn_retrieve.Text)
            Assert.Equal("Download was Stopped!!", form.lb_progress.Text)
            ' Only the file whose row triggered the stop is on disk.
            Assert.Single(Directory.GetFiles("database"))
            Handle(form, "btn_retrieve_Click")
            ' Resuming fetches the remaining two files.
            Assert.Equal(3, Directory.GetFiles("database").Length)
            Assert.Equal("Keywords Database is up to data", form.lb_progress.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SelectAllDatabasesTicksAndClearsThem()
        ClearDatabases()
        File.WriteAllText("database/a.kdf", "x")
        File.WriteAllText("database/b.kdf", "x")
        Using form As web_booster = Open()
            Handle(form, "btn_select_all_database_Click")
            ' Column 4 is the tick column. Each click flips every row and the button caption
            ' together.
            Assert.Equal({True, True}, Cells(form.DataGridView1, 4))
            Assert.Equal("Clear all selection", form.btn_select_all_database.Text)
            Handle(form, "btn_select_all_database_Click")
            Assert.Equal({False, False}, Cells(form.DataGridView1, 4))
            Assert.Equal("Select all Databases", form.btn_select_all_database.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RetrieveDecryptsTheTickedDatabases()
        ClearDatabases()
        Using maker As web_booster = Open()
            ' The files are built by a separate form that is disposed before the tested form
            ' opens, so the tested form sees them only through the folder.
            File.WriteAllLines("database/first.kdf", {"red car", "blue car"}.Select(Function(k) maker.Encrypt(k, "YOUR-24-CHAR-KEY-HERE-00", False)))
            File.WriteAllLines("database/second.kdf", {"green tea"}.Select(Function(k) maker.Encrypt(k, "YOUR-24-CHAR-KEY-HERE-00", False)))
            File.WriteAllLines("database/unticked.kdf", {"not wanted"}.Select(Function(k) maker.Encrypt(k, "YOUR-24-CHAR-KEY-HERE-00", False)))
        End Using
        Using form As web_booster = Open()
            LogIn(form, 100)
            Handle(form, "btn_retrieve2_Click")
            ' With nothing ticked, there is one message and the keywords tab is selected.
            Assert.Equal({"No keywords database was selected"}, Messages)
            Assert.Same(form.tb_keywords, form.TabControl1.SelectedTab)

            For Each row As DataGridViewRow In form.DataGridView1.Rows
                ' Ticks every row except unticked.kdf.
                row.Cells(4).Value = CStr(row.Cells(0).Value) <> "unticked.kdf"
            Next
            Handle(form, "btn_retrieve2_Click")
            ' The output is sorted because row order is not checked. There are three keywords from
            ' two files, and the unticked file's keyword is absent.
            Assert.Equal({"blue car", "green tea", "red car"}, Cells(form.DataGridView3, 0).Cast(Of String)().OrderBy(Function(k) k))
            Assert.Equal("You have 3 keywords", form.lb_msg.Text)
            Assert.Equal("Retrieve Keywords List", form.btn_retrieve2.Text)

            Handle(form, "btn_select_Click")
            ' btn_select flips tick column 1 of the keyword list on each click.
            Assert.Equal({True, True, True}, Cells(form.DataGridView3, 1))
            Handle(form, "btn_select_Click")
            Assert.Equal({False, False, False}, Cells(form.DataGridView3, 1))

            ' Retrieving again lists the keywords afresh.
            Handle(form, "btn_retrieve2_Click")
            ' Still three rows, so a second retrieval does not append duplicates.
            Assert.Equal({"blue car", "green tea", "red car"}, Cells(form.DataGridView3, 0).Cast(Of String)().OrderBy(Function(k) k))
            Assert.Equal("You have 3 keywords", form.lb_msg.Text)
        End Using
    End Sub

    <Fact>
    Public Sub GoogleKeywordsAreAddedOnceAndCrawlingNeedsThemAndTheBrowser()
        Using form As web_booster = Open()
            LogIn(form, 100)
            ' No keyword has been added yet, which produces the first expected message.
            Handle(form, "btn_crawl_Click")
            form.txt_search.Text = "Seo Tools"
            Handle(form, "btn_add_Click")
            ' This differs from the first entry only in case and a trailing space, so it is not
            ' added a second time.
            form.txt_search.Text = "seo tools "
            Handle(form, "btn_add_Click")
            Assert.Equal({"Seo Tools"}, Cells(form.DataGridView6, 0))
            ' Adding a keyword leaves the crawl button enabled.
            Assert.True(form.btn_crawl.Enabled)

            ' Now a keyword exists, so the check moves on to the browser and gives the second
            ' message.
            Handle(form, "btn_crawl_Click")
            Assert.Equal({"Please add one or more keywords to crawl", "You are not browsing"}, Messages)
            Assert.Equal("Start Crawling", form.btn_crawl.Text)
            ' The caption and the tag both show the crawl has stayed in its start state.
            Assert.Equal("start", form.btn_crawl.Tag)
            Assert.True(form.btn_crawl.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub AdwordsLogInChecksTheFieldsBeforeTheBrowser()
        Using form As web_booster = Open()
            LogIn(form, 100)
            ' Each account produces one message, in order: empty e-mail, an address with no dot
            ' after the @, empty password, then an account that passes every field check and ends
            ' in the general login error.
            For Each account In {({"", "pw"}), ({"ann@example", "pw"}), ({"ann@example.com", ""}), ({"ann@example.com", "pw"})}
                form.txt_email.Text = account(0)
                form.txt_pass.Text = account(1)
                Handle(form, "lk_adwords_login_LinkClicked")
            Next
            Assert.Equal({"Please enter your Adwords e-mail", "Please enter valid E-mail", "Please enter your Adwords password", "Unexpected User Login Error."}, Messages)
            Assert.True(form.lk_adwords_login.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SelectAllCrawledKeywordsTicksAndClearsThem()
        Using form As web_booster = Open()
            ' Rows are added directly, so no login is needed.
            form.DataGridView4.Rows.Add("one", False)
            form.DataGridView4.Rows.Add("two", False)
            Handle(form, "btn_select_all_Click")
            Assert.Equal({True, True}, Cells(form.DataGridView4, 1))
            Handle(form, "btn_select_all_Click")
            Assert.Equal({False, False}, Cells(form.DataGridView4, 1))
        End Using
    End Sub

End Class
