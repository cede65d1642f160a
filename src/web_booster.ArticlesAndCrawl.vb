' Scrapes articles from search result pages and crawls keywords from a search form, all on this
' form. btnAdd_Click builds page URLs from searchURL, the search term and the nStart–nEnd range
' into ListBox1. Navigate fetches each URL and puts the text into wb3. On each Timer3 tick, field
' values are cut out by the start and end markers in _lst into DataGridView5 rows, more links are
' harvested, and k_article moves through ListBox1. Run state lives in button Tag strings ("start",
' "init", "stop", "resume"), which both the click handlers and the timer read. Separate paths
' start Timer2 crawling through Init_Parse and run Generate_Keywords in three stages.
Imports System.Data.OleDb
Imports System.Security.Permissions
Imports System.Collections.Generic
Imports System.Net
Imports System.IO

Partial Public Class web_booster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The button text is the toggle state. "Select all Keywords" ticks column 1 of every
    ''' DataGridView4 row and switches the text; "Clear all selection" unticks them and switches it
    ''' back. Any other text does nothing.
    ''' </summary>
    Private Sub btn_select_all_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select_all.Click
        Dim i As Integer
        If btn_select_all.Text = "Select all Keywords" Then
            btn_select_all.Text = "Clear all selection"
            btn_select_all.ForeColor = Color.Red
            For i = 0 To DataGridView4.Rows.Count - 1
                DataGridView4.Rows(i).Cells(1).Value = True
            Next
        ElseIf btn_select_all.Text = "Clear all selection" Then
            btn_select_all.Text = "Select all Keywords"
            btn_select_all.ForeColor = Color.Black
            For i = 0 To DataGridView4.Rows.Count - 1
                DataGridView4.Rows(i).Cells(1).Value = False
            Next
        End If
    End Sub
    ''' <summary>
    ''' Collects links from wb3's current page into ListBox1. No event is wired to this handler
    ''' here; Timer3_Tick calls it with _appendList set, which keeps the existing list once and then
    ''' clears the flag. Any exception, including reading past the end of the HTML, silently ends
    ''' the scan.
    ''' </summary>
    Private Sub btn_addToList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If (_appendList) Then
                _appendList = False
            Else
                ListBox1.Items.Clear()

            End If

            ' Links are read from the outer HTML of the html element, so entities stay encoded
            ' (for example "&amp;").
            Dim curhtml As String = wb3.Document.GetElementsByTagName("html")(0).OuterHtml
            Dim urlIndexStart As Integer = curhtml.IndexOf("href=", 0)
            Dim httpIndex As Integer = curhtml.IndexOf("http://", 0)
            If urlIndexStart = -1 And httpIndex = -1 Then Exit Sub
            Dim CurPosition As Integer
            If httpIndex = -1 Then
                CurPosition = urlIndexStart + 5
            ElseIf urlIndexStart = -1 Then
                CurPosition = httpIndex
            ElseIf urlIndexStart < httpIndex Then
                CurPosition = urlIndexStart + 5
            Else
                CurPosition = httpIndex
            End If
            ' An opening quote is skipped so it is not taken as part of the URL.
            If curhtml(CurPosition) = """" Then
                CurPosition = CurPosition + 1
            End If

            Do
                Dim i As Integer
                ' Up to 1001 characters are read; the first character outside the URL set
                ' (letters, digits, + : / _ - ? . = & ; ( ) ,) ends the URL. If no such character
                ' is found, the For loop finishes with i at 1001, nothing is added, and the search
                ' continues past that text.
                For i = 0 To 1000
                    If Char.IsLetter(curhtml(CurPosition + i)) Or curhtml(CurPosition + i) = "+" Or Char.IsNumber(curhtml(CurPosition + i)) _
                        Or curhtml(CurPosition + i) = ":" Or curhtml(CurPosition + i) = "/" Or curhtml(CurPosition + i) = "_" _
                        Or curhtml(CurPosition + i) = "-" Or curhtml(CurPosition + i) = "?" Or curhtml(CurPosition + i) = "." Or curhtml(CurPosition + i) = "=" _
                            Or curhtml(CurPosition + i) = "&" Or curhtml(CurPosition + i) = ";" Or curhtml(CurPosition + i) = "(" _
                            Or curhtml(CurPosition + i) = ")" Or curhtml(CurPosition + i) = "," Then
                    Else
                        Dim url As String = curhtml.Substring(CurPosition, i)
                        ' Empty matches are dropped, as are links to stylesheets, scripts, images,
                        ' PDFs, mail, ftp and w3.org.
                        If url.Length > 0 And Not url.Contains("w3.org") And Not url.Contains(".css") _
                        And Not url.Contains("mailto:") And Not url.Contains(".js") And Not url.Contains("ftp:") _
                        And Not url.Contains(".gif") And Not url.Contains(".jpg") And Not url.Contains(".png") And Not url.Contains(".pdf") Then

                            ' A link without "http:" is resolved against the fixed base Uri, so a
                            ' path such as "/Article/5" becomes absolute.
                            If Not url.Contains("http:") Then
                                Dim baseUrl As Uri = New Uri("http://www.upublish.info")
                                Dim absoluteUri As Uri = New Uri(baseUrl, url)
                                url = absoluteUri.AbsoluteUri
                            End If

                            If url.Contains("http://www.upublish.info/Article/") Then
                                ' The duplicate check uses the decoded form, so links with "&amp;"
                                ' and links with "&" count as the same entry.
                                If Not ListBox1.Items.Contains(url.Replace("&amp;", "&")) Then
                                    If url.Contains("&amp;") Then
                                        url = url.Replace("&amp;", "&")
                                    End If
                                    ListBox1.Items.Add(url.Trim())
                                End If
                            ElseIf url.Contains("http://www.upublish.info/searchresult/") Then
                                Dim curPage As Integer
                                Try
                                    ' The page number is the text after the last "/". Only pages
                                    ' up to nStart.Value are added. A non-numeric tail makes CInt
                                    ' throw, and that link is skipped.
                                    curPage = CInt(url.Substring(url.LastIndexOf("/") + 1))
                                    If curPage <= nStart.Value Then

                                        If url.Contains("&amp;") Then
                                            url = url.Replace("&amp;", "&")
                                        End If

                                        ListBox1.Items.Add(url.Trim())
                                    End If
                                Catch ex As Exception
                                End Try
                            End If
                        End If

                        Exit For
                    End If
                Next
                ' The next search starts at CurPosition + i, the character that ended the URL just
                ' read. When neither pattern remains, Exit Sub ends the scan.
                urlIndexStart = curhtml.IndexOf("href=", CurPosition + i)
                httpIndex = curhtml.IndexOf("http://", CurPosition + i)
                If urlIndexStart = -1 And httpIndex = -1 Then Exit Sub

                If httpIndex = -1 Then
                    CurPosition = urlIndexStart + 5
                ElseIf urlIndexStart = -1 Then
                    CurPosition = httpIndex
                ElseIf urlIndexStart < httpIndex Then
                    CurPosition = urlIndexStart + 5
                Else
                    CurPosition = httpIndex
                End If
                If curhtml(CurPosition) = """" Then
                    CurPosition = CurPosition + 1
                End If
            Loop Until CurPosition = -1


        Catch ex As Exception

        End Try
    End Sub

    Private Sub Btn_search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_search.Click
        ' Only spaces are encoded (as %20) before the term is appended to searchURL.
        Me.Navigate(searchURL & Me.txtSearch.Text.Replace(" ", "%20"))
    End Sub

    ''' <summary>
    ''' Each tick either waits or processes the page in wb3 and then loads the next URL. Because And
    ''' binds tighter than Or, Complete alone is enough. The tick-count timeout applies only when
    ''' isJavaScript is false: with nTimeout at 10, it fires on the 21st tick.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' Static, so the search page number survives between ticks. It is reset to 1 whenever
        ' DataGridView5 is empty, which is the case at the start of a run.
        Static cur_page As Integer = 1

        If DataGridView5.Rows.Count = 0 Then
            cur_page = 1
        End If
        int_article = int_article + 1

        If wb3.ReadyState = WebBrowserReadyState.Complete Or int_article > (nTimeout.Value * 2) And isJavaScript = False Then
            isJavaScript = False
            int_article = 0

            Dim indexStart As Integer
            Dim indexEnd As Integer
            Try

                If (_funcType = FunctionType.Scrap) Then
                    ' Carriage returns, line feeds, quotes and tabs are stripped from the page.
                    ' Every marker gets the same stripping before it is searched for, so markers
                    ' containing these characters still match.
                    Dim html As String = wb3.DocumentText().Replace(vbCr, "").Replace(vbLf, "").Replace("""", "").Replace(vbTab, "")
                    Dim scrapStart As Integer = 0
                    ' _lst item 0 holds the block start, the last item holds the block end, and
                    ' the items in between are fields. With fewer than three items there is no
                    ' field, so the run is stopped.
                    If (_lst.Count <= 2) Then
                        Timer3.Enabled = False
                        btnStartScrap.Text = "Retrieve Articles"
                        btnStartScrap.Tag = "start"
                        btnStartScrap.Enabled = True
                        MessageBox.Show("No field defined, or Block Start or Block End not defined")
                        Exit Sub
                    End If


                    ' Each pass finds one block and fills one row. The loop ends when a marker is
                    ' missing or a field check fails.
                    While True
                        Dim row As New DataGridViewRow
                        indexStart = html.IndexOf(_lst.Item(0).StartValue.Replace(vbCr, "").Replace(vbLf, "").Replace("""", "").Replace(vbTab, ""), scrapStart)
                        ' The block end is searched for from just after the block start, so a
                        ' block end placed before it is ignored.
                        indexEnd = html.IndexOf(_lst.Item(_lst.Count - 1).EndValue.Replace(vbCr, "").Replace(vbLf, "").Replace("""", "").Replace(vbTab, ""), indexStart + 1)

                        If indexStart = -1 Or indexEnd = -1 Then Exit While

                        For j As Integer = 1 To _lst.Count - 2
                            Dim sfield As Fields
                            sfield = _lst.Item(j)
                            Dim indexStartValue As Integer = -1
                            Dim indexEndValue As Integer = -1

                            ' In-block fields are searched from the block start. Other fields are
                            ' searched from the top of the page, so every row gets the same value
                            ' for them.
                            If sfield.InBlock = True Then
                                ' Adding the marker length makes indexStartValue point just past
                                ' the start marker.
                                indexStartValue = html.IndexOf(sfield.StartValue.Replace(vbCr, "").Replace(vbLf, "").Replace("""", "").Replace(vbTab, ""), indexStart) + sfield.StartValue.Replace(vbCr, "").Replace(vbLf, "").Replace("""", "").Replace(vbTab, "").Length
                            Else
                                indexStartValue = html.IndexOf(sfield.StartValue.Replace(vbCr, "").Replace(vbLf, "").Replace("""", "").Replace(vbTab, "")) + sfield.StartValue.Replace(vbCr, "").Replace(vbLf, "").Replace("""", "").Replace(vbTab, "").Length
                            End If
                            indexEndValue = html.IndexOf(sfield.EndValue.Replace(vbCr, "").Replace(vbLf, "").Replace("""", "").Replace(vbTab, ""), indexStartValue)
                            Dim cell As New DataGridViewTextBoxCell()
                            If (indexStartValue > indexEndValue) Then Exit While

                            ' When the start marker is not found, IndexOf returns -1, which leaves
                            ' indexStartValue at the stripped marker's length minus one (a
                            ' 6-character marker gives 5). That case, or a missing end marker, ends
                            ' the scrape of this page.
                            If (indexStartValue = sfield.StartValue.Replace(vbCr, "").Replace(vbLf, "").Replace("""", "").Replace(vbTab, "").Length - 1 Or indexEndValue = -1) Then Exit While
                            ' An in-block field found outside the block bounds ends the scrape of
                            ' this page rather than taking text from another block.
                            If (indexStart > indexStartValue Or indexEndValue > indexEnd) And sfield.InBlock Then Exit While

                            Dim cellValue As String = html.Substring(indexStartValue, indexEndValue - indexStartValue).Trim()

                            Dim tagIndex As Integer

                            ' Each tag from "<" to the next ">" is replaced by one space. For
                            ' example, "a<b>c</b>" becomes "a c " and is then trimmed to "a c". A
                            ' "<" with no later ">" gives a negative count; Remove throws, and the
                            ' message goes to status.
                            Do Until cellValue.IndexOf("<") = -1
                                tagIndex = cellValue.IndexOf("<")
                                cellValue = cellValue.Remove(tagIndex, cellValue.IndexOf(">", tagIndex) - tagIndex + 1)
                                cellValue = cellValue.Insert(tagIndex, " ")
                            Loop
                            cell.Value = cellValue.Trim()
                            ' Moving scrapStart to the end of this value makes the next block
                            ' search start beyond it.
                            If (sfield.InBlock) Then scrapStart = indexEndValue
                            row.Cells.Add(cell)
                            ' The first extracted cell moves the button from "init" to "stop",
                            ' re-enabling it so the run can be paused.
                            If btnStartScrap.Tag = "init" Then
                                btnStartScrap.Enabled = True
                                btnStartScrap.Tag = "stop"
                                btnStartScrap.Text = "Stop Retrieving."
                                btnStartScrap.ForeColor = Color.Red
                            End If

                        Next
                        ' With no field inside the block, the next block search begins after
                        ' this block.
                        If scrapStart <= indexStart Then scrapStart = indexEnd
                        ' A row is added while the grid holds no more than articles_num rows. Once
                        ' it holds more, the run ends and the button returns to "start".
                        If (DataGridView5.Rows.Count <= articles_num) Then
                            DataGridView5.Rows.Add(row)

                            ' DoEvents lets the grid and progress bar repaint during this loop on
                            ' the UI thread.
                            System.Windows.Forms.Application.DoEvents()

                            Me.ProgressBar4.PerformStep()
                        Else
                            lb_articles_msg.Text = "All articles were retrieved"
                            Timer3.Enabled = False
                            btnStartScrap.Text = "Retrieve Articles"
                            btnStartScrap.Tag = "start"
                            btnStartScrap.ForeColor = Color.Black
                            Exit Sub
                        End If
                    End While

                    ' Links on this page are appended to ListBox1, so article links found on
                    ' search pages join the queue.
                    _appendList = True
                    Me.btn_addToList_Click(Nothing, Nothing)
                End If
            Catch ex As Exception
                Me.status.Text = ex.Message
            End Try
            Try
                ' When k_article reaches the last list entry, cur_page advances. nStart and nEnd
                ' are both set to it, btnAdd_Click rebuilds ListBox1 with that single page URL,
                ' and the run restarts at item 0.
                If (k_article >= ListBox1.Items.Count - 1) Then
                    k_article = 0
                    cur_page += 1
                    nStart.Value = cur_page
                    nEnd.Value = cur_page
                    Me.Btn_search_Click(sender, e)
                    Me.btnAdd_Click(sender, e)
                    Me.Navigate(ListBox1.Items.Item(0))
                Else
                    k_article += 1
                    ' Selecting the item shows in the list which URL is being loaded.
                    ListBox1.SelectedIndex = k_article
                    Me.Navigate(ListBox1.Items.Item(k_article))
                End If
            Catch ex As Exception
                Me.status.Text = ex.Message
            End Try

        End If
    End Sub

    Private Sub txtSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyUp
        ' If a scrape is running, Enter stops Timer3 and resets both counters, so the next start
        ' begins fresh.
        If e.KeyCode = Keys.Enter Then
            Try
                Me.Navigate(searchURL & Me.txtSearch.Text.Replace(" ", "%20"))
                If (Me.Timer3.Enabled) Then
                    Timer3.Enabled = False
                    int_article = 0
                    k_article = 0
                End If
            Catch ex As Exception
                Me.status.Text = ex.Message
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Fetches the URL synchronously on the calling thread, using a fixed user-agent and a timeout
    ''' of nTimeout seconds. For example, 10 gives 10000 ms. The body is written into
    ''' wb3.DocumentText. GetResponse throws WebException on network errors and error statuses;
    ''' Timer3_Tick and txtSearch_KeyUp catch it. URLs starting with "javascript" go to wb3.Navigate
    ''' and set isJavaScript, so Timer3 waits for Complete instead of timing out.
    ''' </summary>
    Public Sub Navigate(str As String)
        If (Not str.StartsWith("javascript")) Then
            Dim agent As String
            agent = "Mozilla/5.0 (Windows; U; Windows NT 6.1; en-US; rv:1.9.2.3) Gecko/20100401 Firefox/3.6.3"
            Dim request As HttpWebRequest
            request = DirectCast(WebRequest.Create(str), HttpWebRequest)
            With request
                .Timeout = Convert.ToInt32(nTimeout.Value * 1000)
                .UserAgent = agent
            End With

            Dim response As HttpWebResponse
            response = DirectCast(request.GetResponse(), HttpWebResponse)
            Dim reader As StreamReader
            If (response.StatusCode = HttpStatusCode.OK) Then
                reader = New StreamReader(response.GetResponseStream())
            End If
            wb3.DocumentText = reader.ReadToEnd()
            response.Close()
        Else
            isJavaScript = True
            wb3.Navigate(str)
        End If

    End Sub

    ''' <summary>
    ''' The button Tag drives the run. "start" sets up and launches it, "init" keeps the button
    ''' disabled until the first cell is extracted, "stop" pauses, and "resume" continues.
    ''' </summary>
    Private Sub btnStartScrap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartScrap.Click

        ' The text is converted implicitly, so non-numeric text throws here before any check.
        articles_num = txt_articles_num.Text
        Me.ProgressBar4.Maximum = articles_num

        If Me.txtSearch.Text.Trim = "" Then
            MsgBox("Please enter a trem to search")
        ElseIf btnStartScrap.Tag = "start" Then
            btnStartScrap.Text = "Initializing..."
            btnStartScrap.Tag = "init"
            btnStartScrap.Enabled = False

            ' The search page and the btnAdd_Click list must be built before the checks below,
            ' which read ListBox1.
            Me.Btn_search_Click(sender, e)
            Me.btnAdd_Click(sender, e)
            If _lst.Count = 0 Then
                MessageBox.Show("Scrap Fields is Empty")
                btnStartScrap.Text = "Retrieve Articles"
                btnStartScrap.Tag = "start"
                btnStartScrap.Enabled = True
                Return
            ElseIf Me.ListBox1.Items.Count = 0 Then
                MessageBox.Show("Web Pages not Listed.")
                btnStartScrap.Text = "Retrieve Articles"
                btnStartScrap.Tag = "start"
                btnStartScrap.Enabled = True
                Return
            End If

            Me.DataGridView5.Rows.Clear()
            Me.DataGridView5.Columns.Clear()
            ' There is one column per ScrapReader.NumFields. The first four get titles; any
            ' further columns keep headers such as "C4".
            For i As Integer = 0 To Me.ScrapReader.NumFields - 1
                Me.DataGridView5.Columns.Add("C" + i.ToString, "C" + i.ToString())
                Me.DataGridView5.Columns(i).Width = 130
                If i = 0 Then
                    Me.DataGridView5.Columns(i).HeaderText = "Title"
                ElseIf i = 1 Then
                    Me.DataGridView5.Columns(i).HeaderText = "Summary"
                ElseIf i = 2 Then
                    Me.DataGridView5.Columns(i).HeaderText = "Article"
                ElseIf i = 3 Then
                    Me.DataGridView5.Columns(i).HeaderText = "Author"
                End If
            Next

            k_article = 0
            Me.Navigate(ListBox1.Items.Item(0))

            ' _funcType must be Scrap before Timer3 starts; otherwise ticks skip extraction and
            ' only step through the list.
            _funcType = FunctionType.Scrap

            Me.Timer3.Enabled = True
        ElseIf btnStartScrap.Tag = "stop" Then
            btnStartScrap.Tag = "resume"
            btnStartScrap.Text = "Resume Retrieving...."
            btnStartScrap.ForeColor = Color.Green
            Me.Timer3.Enabled = False
        ElseIf btnStartScrap.Tag = "resume" Then
            btnStartScrap.Tag = "stop"
            btnStartScrap.Text = "Stop Retrieving."
            btnStartScrap.ForeColor = Color.Red
            Me.Timer3.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Adds one URL per page from nStart to nEnd inclusive. For example, term "red car" with pages
    ''' 2 to 3 gives searchURL &amp; "red%20car/2" and "red%20car/3". If nStart is greater than
    ''' nEnd, the list stays empty.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If txtSearch.Text.Trim() = "" Then
            MessageBox.Show("Please enter search term", "Error")
            Exit Sub
        End If
        ListBox1.Items.Clear()
        Dim i As Integer
        For i = Convert.ToInt32(nStart.Value) To Convert.ToInt32(nEnd.Value)
            Dim url As String
            url = searchURL + txtSearch.Text.Replace(" ", "%20") + "/" & i
            If Not ListBox1.Items.Contains(url) Then ListBox1.Items.Add(url)
        Next
    End Sub

    Private Sub Wb3_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles wb3.DocumentCompleted
        ' Removing target="_blank" from the form posting to indexser.php keeps its result in wb3.
        ' Setting DocumentText raises this event again, but the text no longer contains the
        ' pattern, so the replacement happens once.
        If wb3.DocumentText.Contains("action=""http://www.upublish.info/indexser.php"" target=""_blank""") Then
            wb3.DocumentText = wb3.DocumentText.Replace("action=""http://www.upublish.info/indexser.php"" target=""_blank""", "action=""http://www.upublish.info/indexser.php""")
        End If

    End Sub

    ''' <summary>
    ''' The publisher id must be 16 characters after trimming, and a folder path is required. The
    ''' Tag only changes the text and colour here; generation runs whatever the Tag is. Credits are
    ''' checked after Connect, and the three Generate_Keywords stages run in order only while
    ''' stop_app is false.
    ''' </summary>
    Private Sub Automateit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Automateit.Click
        publisher_id = tb_publisherid.Text
        If (tb_publisherid.Text.Trim.Length <> 16) Then
            MsgBox("Your Google publisher id seems inavalid")
            Exit Sub
        ElseIf Me.tb_folderpath.Text.Trim = "" Then
            MsgBox("Please enter path to your generated pages")
            Exit Sub
        ElseIf Automateit.Tag = "start" Then
            Automateit.Text = "Stop"
            Automateit.ForeColor = Color.Red
        ElseIf Automateit.Tag = "Stop" Then
            Automateit.Text = "Generate Pages"
            Automateit.ForeColor = Color.Black
        End If


        Connect()
        If CREDITS < keywords_num Then
            MsgBox("Your available credits " + CREDITS.ToString + vbCrLf + "is less than pages to be generated")
            Reset_Generating_Pages()
            stop_app = False
            Exit Sub
        End If

        If stop_app = False Then
            Generate_Keywords("DivideKeywords")
            Generate_Keywords("Prepare_index_pages")
            Generate_Keywords("Generate_pages")
        End If

        Reset_Generating_Pages()
        stop_app = False
    End Sub

    ''' <summary>
    ''' Same text-as-state toggle as btn_select_all_Click, applied to column 4 of every
    ''' DataGridView1 row.
    ''' </summary>
    Private Sub btn_select_all_database_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select_all_database.Click
        Dim i As Integer
        If btn_select_all_database.Text = "Select all Databases" Then
            btn_select_all_database.Text = "Clear all selection"
            btn_select_all_database.ForeColor = Color.Red
            For i = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Cells(4).Value = True
            Next
        ElseIf btn_select_all_database.Text = "Clear all selection" Then
            btn_select_all_database.Text = "Select all Databases"
            btn_select_all_database.ForeColor = Color.Black
            For i = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Cells(4).Value = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' Fills the keyword form on wb's document with the first DataGridView6 keyword. It sets the
    ''' country and language selectors, each followed by fireEvent "onchange" so the page script
    ''' reacts, then submits and polls for the paging controls. Timer2 is enabled only at the end of
    ''' the successful path, and btn_crawl_Click relies on that.
    ''' </summary>
    Private Sub Init_Parse()
        Dim start As String = ""
        ' An empty cell gives Nothing. VB compares Nothing as equal to "", so m_currentKeyword is
        ' then left unchanged.
        start = DataGridView6.Rows(0).Cells(0).Value

        m_allKeywords = New Hashtable
        If wb.Document Is Nothing Then
            MsgBox("You are not browsing", MsgBoxStyle.Critical)
            Exit Sub
        End If
        cur_document = wb.Document

#Region "Google Search Form"
        Dim captchaTextBox As HtmlElement = wb.Document.GetElementById("gwt-debug-captcha-answer")
        If Not captchaTextBox Is Nothing Then
        End If

        m_keywordsField = wb.Document.GetElementById("gwt-debug-searchInput-wordTextbox")
        m_searchButton = wb.Document.GetElementById("gwt-debug-searchPanel-searchButton")

        For i As Integer = 0 To wb.Document.Links.Count - 1
            If Not wb.Document.Links(i).InnerHtml Is Nothing Then
                ' Every link whose inner HTML starts with "Advanced options" is clicked before the
                ' country and language selectors are looked up.
                If wb.Document.Links(i).InnerHtml.StartsWith("Advanced options") Then
                    wb.Document.Links(i).InvokeMember("Click")
                End If
            End If
        Next
        Dim countrySelector As HtmlElement = wb.Document.GetElementById("gwt-debug-commonAdvancedOptions-countrySelector")
        countrySelector.SetAttribute("value", "US")
        wb.Document.GetElementById("gwt-debug-commonAdvancedOptions-countrySelector").InvokeMember("fireEvent", New Object() {"onchange"})

        Dim languageSelector As HtmlElement = wb.Document.GetElementById("gwt-debug-commonAdvancedOptions-languageSelector")
        languageSelector.SetAttribute("value", "en")
        wb.Document.GetElementById("gwt-debug-commonAdvancedOptions-languageSelector").InvokeMember("fireEvent", New Object() {"onchange"})

        If (start <> "") Then
            m_currentKeyword = start
        End If
        m_keywordsField.SetAttribute("value", start)
        m_searchButton.InvokeMember("click")

        ' Up to 12 checks are made, each after someWait(5). Setting iCounter to 13 ends the For
        ' loop as soon as the next-page element appears.
        For iCounter As Integer = 1 To 12
            Me.someWait(5)
            m_divNext = wb.Document.GetElementById("gwt-debug-aw-paging-next")
            If Not m_divNext Is Nothing Then
                iCounter = 13
            End If
        Next

        If m_divNext Is Nothing Then
            MsgBox("We can not connect to Google Adwords.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim images As HtmlElementCollection = wb.Document.GetElementsByTagName("img")
        For Each item As HtmlElement In images
            If item.GetAttribute("className") = "aw-pagination-loading" Then
                Me.m_imgLoading = item
            End If
        Next

        m_keywordscount = wb.Document.GetElementById("gwt-debug-aw-paging-count")
        ' The total is the text after " of " in the paging text. For example, "1 - 50 of 800"
        ' gives 800.
        Me.ProgressBar13.Maximum = CInt(m_keywordscount.InnerText.Substring(m_keywordscount.InnerText.IndexOf(" of ") + 4))
        ' 800 per keyword; for example, 3 keywords give a maximum of 2400.
        Me.ProgressBar12.Maximum = m_keywords.Count * 800
        wb.Document.GetElementById("gwt-debug-aw-paging-list-box").SetAttribute("selectedIndex", "0")

        ' Setting selectedIndex alone does not notify the page, so onchange is fired explicitly.
        wb.Document.GetElementById("gwt-debug-aw-paging-list-box").InvokeMember("fireEvent", New Object() {"onchange"})
        Me.Timer2.Enabled = True
        ' Removing "DISPLAY: none;" from the style makes the loading image visible.
        Me.m_imgLoading.Style = Me.m_imgLoading.Style.Replace("DISPLAY: none;", "")
#End Region
    End Sub

    Private Sub btn_crawl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_crawl.Click
        If btn_crawl.Tag = "start" Then
            ' Row 0 supplies the first keyword, and more than one row is required before crawling
            ' starts.
            If DataGridView6.Rows.Count > 1 Then
                btn_crawl.Tag = "stop"
                btn_crawl.ForeColor = Color.Red
                btn_crawl.Text = "Initializing ..."
                btn_crawl.Enabled = False
                Me.Init_Parse()
                ' Init_Parse starts Timer2 only when the crawl begins; else the button is ready
                ' to start again.
                If Not Timer2.Enabled Then
                    btn_crawl.Tag = "start"
                    btn_crawl.Text = "Start Crawling"
                    btn_crawl.ForeColor = Color.Black
                    btn_crawl.Enabled = True
                    Exit Sub
                End If
                btn_crawl.Text = "Stop Crawling"
                btn_crawl.Enabled = True
                btn_select_all.Enabled = True
                parse_stop = False
            Else
                MsgBox("Please add one or more keywords to crawl")
            End If
        ElseIf btn_crawl.Tag = "stop" Then
            ' Stop and resume only set parse_stop; Timer2 stays enabled.
            btn_crawl.Tag = "resume"
            btn_crawl.Text = "Resume Crawling"
            btn_crawl.ForeColor = Color.Green
            parse_stop = True

        ElseIf btn_crawl.Tag = "resume" Then
            btn_crawl.Tag = "stop"
            btn_crawl.Text = "Stop Crawling"
            btn_crawl.ForeColor = Color.Red
            parse_stop = False

        End If

    End Sub

End Class
