''' <summary>
''' Checks what the web_booster form shows as soon as it opens, how the theme choice becomes the
''' skin file, and that Exit closes the form.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartListsThemesDatabasesScrapeFieldsAndCategories()
        ClearDatabases()
        ' Three lines on disk give a row count of 3, stored here as an integer.
        File.WriteAllLines("database/start.kdf", {"one", "two", "three"})
        Using form As web_booster = Open()
            Dim skins() As String = Directory.GetFiles("Skins").Select(Function(f) Path.GetFileName(f)).ToArray()
            ' The themes must match the files in Skins one for one.
            Assert.Equal(skins.Length, form.cb_theme.Items.Count)
            Assert.Subset(skins.ToHashSet(), form.cb_theme.Items.Cast(Of String)().ToHashSet())

            Dim row As DataGridViewRow = form.DataGridView1.Rows(0)
            Assert.Equal("start.kdf", row.Cells(0).Value)
            Assert.Equal(3, row.Cells(1).Value)

            Assert.Equal(4, ScrapReader.NumFields)
            Assert.Equal(22, form.cb_Search.Items.Count)
            Assert.Equal(0, form.cb_Search.SelectedIndex)
            ' Before login, only these three tabs are enabled, and opening shows no messages.
            Assert.Equal({"tb_login", "tb_help", "tb_buy"}, EnabledTabs(form))
            Assert.Empty(Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ChosenThemeBecomesTheSkinFile()
        Using form As web_booster = Open()
            form.cb_theme.SelectedIndex = 0
            Dim skin As String = form.SkinEngine1.SkinFile
            ' The skin path ends with "Skins\" followed by the chosen theme name.
            Assert.EndsWith("Skins\" & form.cb_theme.Items(0), skin)
            Assert.True(File.Exists(skin))
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesTheProgram()
        ' No Using block here, because Exit disposes the form and removes it from
        ' Application.OpenForms.
        Dim form As web_booster = Open()
        Handle(form, "btn_exit_Click")
        Assert.True(form.IsDisposed)
        Assert.DoesNotContain(form, Application.OpenForms.Cast(Of Form)())
    End Sub

End Class
