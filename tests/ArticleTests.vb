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

End Class
