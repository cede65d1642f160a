''' <summary>
''' Tests how the form chooses and retrieves articles. A chosen category fills the search term, and
''' Add lists one Category address per page in the Start to End range. Blank terms and empty ranges
''' are refused without leaving the Retrieve button busy. A markup file with no fields stops the
''' scrape. A retrieval against the server module reads its Category pages, which hold two articles
''' each from files\articles.
''' </summary>
Public Class ArticleTests

    <Fact>
    Public Sub CategoryFillsTheSearchTermAndAddListsOnePagePerUrl()
        Using form As web_booster = Open()
            ' Load picks the first category in the "name/id" form that the server's Category
            ' matches against each article's first line.
            Assert.Equal("Arts-and-humanities/301", form.txtSearch.Text)
            form.cb_Search.SelectedIndex = 4
            Assert.Equal("Computer/305", form.txtSearch.Text)
            ' Pages 2 to 4 are inclusive, so they give three addresses, each with "/page" appended
            ' to the term.
            form.nStart.Value = 2
            form.nEnd.Value = 4
            Handle(form, "btnAdd_Click")
            Assert.Equal({"http://www.upublish.info/Category/Computer/305/2", "http://www.upublish.info/Category/Computer/305/3", "http://www.upublish.info/Category/Computer/305/4"},
                         form.ListBox1.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub EmptySearchTermOrNoListedPageIsRefusedAndRetrieveStaysReady()
        Using form As web_booster = Open()
            LogIn(form, 100)
            ' A single space counts as no term. Add and Retrieve each refuse it with their own
            ' wording, and the Tag stays "start".
            form.txtSearch.Text = " "
            Handle(form, "btnAdd_Click")
            Handle(form, "btnStartScrap_Click")
            Assert.Equal({"Please enter search term", "Please enter a trem to search"}, Messages)
            Assert.Equal("start", form.btnStartScrap.Tag)

            ' A start page past the end page lists no page to visit.
            form.txtSearch.Text = "yoga"
            form.nStart.Value = 5
            form.nEnd.Value = 3
            Handle(form, "btnStartScrap_Click")
            Assert.Equal("Web Pages not Listed.", Messages.Last())
            Assert.Equal("start", form.btnStartScrap.Tag)
            Assert.True(form.btnStartScrap.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub MarkupWithoutFieldsStopsTheScrapeAfterOneMessage()
        ' Only the first and last lines of the markup are kept, which drops its field definitions.
        ' The Finally block writes the whole file back.
        Dim markup() As String = File.ReadAllLines("upublish.txt")
        File.WriteAllLines("upublish.txt", {markup.First(), markup.Last()})
        Try
            Using form As web_booster = Open()
                LogIn(form, 100)
                form.txtSearch.Text = "yoga"
                Handle(form, "btnStartScrap_Click")
                ' A timeout of 0 lets the tick go on without a page engine.
                form.nTimeout.Value = 0
                Handle(form, "Timer3_Tick")
                Assert.Equal({"No field defined, or Block Start or Block End not defined"}, Messages)
                ' One tick is enough to stop Timer3 and to give the single message.
                Assert.False(form.Timer3.Enabled)
                Assert.Equal("start", form.btnStartScrap.Tag)
                Assert.True(form.btnStartScrap.Enabled)
            End Using
        Finally
            File.WriteAllLines("upublish.txt", markup)
        End Try
    End Sub

    <Fact>
    Public Sub RetrieveArticlesFetchesTheSearchPagesAndStartsTheScrape()
        Using form As web_booster = Open()
            form.txtSearch.Text = "yoga"
            form.nStart.Value = 3
            form.nEnd.Value = 5
            Handle(form, "btnStartScrap_Click")
            ' The real timer is stopped so that no tick runs on its own. The ticks below are
            ' driven by hand.
            Dim scraping As Boolean = form.Timer3.Enabled
            form.Timer3.Enabled = False
            Assert.Equal({"http://www.upublish.info/Category/yoga/3", "http://www.upublish.info/Category/yoga/4", "http://www.upublish.info/Category/yoga/5"},
                         form.ListBox1.Items.Cast(Of String)())
            ' The grid columns come from the fields in upublish.txt.
            Assert.Equal({"Title", "Summary", "Article", "Author"}, form.DataGridView5.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.HeaderText))
            Assert.Equal("Initializing...", form.btnStartScrap.Text)
            Assert.True(scraping)

            ' A listed article that is gone is reported in the status line. With no page engine, a
            ' tick goes on once the ticks pass twice the timeout in seconds.
            form.ListBox1.Items.Insert(1, "http://www.upublish.info/Article/gone")
            ' The server's Article branch fails to read the missing gone.txt and answers 404.
            ' After three ticks, the scrape is expected to have reached that address.
            form.nTimeout.Value = 1
            For tick As Integer = 1 To 3
                Handle(form, "Timer3_Tick")
            Next
            Assert.Contains("404", form.status.Text)
        End Using
    End Sub

End Class
