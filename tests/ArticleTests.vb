Public Class ArticleTests

    <Fact>
    Public Sub CategoryFillsTheSearchTermAndAddListsOnePagePerUrl()
        Using form As web_booster = Open()
            Assert.Equal("Arts-and-humanities/301", form.txtSearch.Text)
            form.cb_Search.SelectedIndex = 4
            Assert.Equal("Computer/305", form.txtSearch.Text)
            form.nStart.Value = 2
            form.nEnd.Value = 4
            Handle(form, "btnAdd_Click")
            Assert.Equal({"http://www.upublish.info/Category/Computer/305/2", "http://www.upublish.info/Category/Computer/305/3", "http://www.upublish.info/Category/Computer/305/4"},
                         form.ListBox1.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub EmptySearchTermIsRefused()
        Using form As web_booster = Open()
            form.txtSearch.Text = " "
            Handle(form, "btnAdd_Click")
            Handle(form, "btnStartScrap_Click")
            Assert.Equal({"Please enter search term", "Please enter a trem to search"}, Messages)
            Assert.Equal("start", form.btnStartScrap.Tag)
        End Using
    End Sub

    <Fact>
    Public Sub RetrieveArticlesFetchesTheSearchPagesAndStartsTheScrape()
        Using form As web_booster = Open()
            form.txtSearch.Text = "yoga"
            form.nStart.Value = 3
            form.nEnd.Value = 5
            Handle(form, "btnStartScrap_Click")
            Dim scraping As Boolean = form.Timer3.Enabled
            form.Timer3.Enabled = False
            Assert.Equal({"http://www.upublish.info/Category/yoga/3", "http://www.upublish.info/Category/yoga/4", "http://www.upublish.info/Category/yoga/5"},
                         form.ListBox1.Items.Cast(Of String)())
            Assert.Equal({"Title", "Summary", "Article", "Author"}, form.DataGridView5.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.HeaderText))
            Assert.Equal("Initializing...", form.btnStartScrap.Text)
            Assert.True(scraping)
        End Using
    End Sub

End Class
