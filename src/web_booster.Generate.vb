Imports System.IO

Partial Public Class web_booster
    Inherits System.Windows.Forms.Form

    'demo version

    Public Sub Generate_Keywords(ByVal which_method As String)
        ' The value of which_method picks a stage. "Prepare_index_pages" builds folders, assets
        ' and index pages. "Generate_pages" charges credits and writes one page per keyword. Any
        ' other value builds oLetters and oDirectory from oKeywords. The first two stages read
        ' oLetters and oDirectory, which only the last stage fills.
        Dim i As Integer
        If which_method = "Prepare_index_pages" Then
            If stop_app = True Then
                Exit Sub
            End If
            Dim file_content As String
            Dim j As Long
            'prepare folder and files
            'generate index file and pages
            Dim html_index As String = ""
            Dim first_letter As String = ""
            '*******************************Creating Folders********
            j = 0
            ProgressBar1.Value = 0
            lb_message.Text = "Creating Folders ......"
            Application.DoEvents()
            Threading.Thread.Sleep(1000)
            ' oDirectory holds one key per distinct first-letter folder name, as recorded by the
            ' letter-building stage.
            For Each folder As String In oDirectory.Keys
                MkDir(Generated_Pages_Path & "\" & folder)
            Next
            '*******************************Copy Images to create Folder********also logo                       
            If stop_app = True Then
                Exit Sub
            End If
            If Not System.IO.Directory.Exists(Generated_Pages_Path & "\images") Then MkDir(Generated_Pages_Path & "\images")
            ' The logo is always copied as "logo" plus its original extension, because each page's
            ' $$logo$$ placeholder is filled with that same name.
            FileCopy(Path.Combine("icons", logo_file), Generated_Pages_Path & "\images\" & "logo" & Path.GetExtension(logo_file))
            FileCopy(template_path & "\img01.gif", Generated_Pages_Path & "\images\" & "img01.gif")
            FileCopy(template_path & "\img02.gif", Generated_Pages_Path & "\images\" & "img02.gif")
            FileCopy(template_path & "\img03.gif", Generated_Pages_Path & "\images\" & "img03.gif")
            FileCopy(template_path & "\img04.gif", Generated_Pages_Path & "\images\" & "img04.gif")
            FileCopy(template_path & "\img05.gif", Generated_Pages_Path & "\images\" & "img05.gif")
            FileCopy(template_path & "\img06.gif", Generated_Pages_Path & "\images\" & "img06.gif")
            FileCopy("templates\index.tpl", Generated_Pages_Path & "\index.tpl")
            FileCopy("templates\sub_index.tpl", Generated_Pages_Path & "\sub_index.tpl")
            FileCopy("templates\pages.tpl", Generated_Pages_Path & "\pages.tpl")
            FileCopy("css\link.css", Generated_Pages_Path & "\link.css")
            lb_message.Text = "Generating Index Pages ......"
            Threading.Thread.Sleep(1000)
            '*******************************Generating Index Pages********                        
            For j = 0 To oKeywords.Length - 1
                file_content = oKeywords(j)
                first_letter = oLetters(j)
                html_index &= "<p><a href=""" & pre_folder & first_letter & "/" & PutDash(file_content) & ".htm"">" & file_content & "</a></p>" & vbCrLf
                '**********************************edits to affecte the progress
                ProgressBar1.PerformStep()
                Application.DoEvents()
                '**********************************
                If j <> 0 And j Mod 100 = 0 Then
                    Create_Index_Content(Generated_Pages_Path & "\" & j.ToString & ".htm", html_index) ' function Create_Index_Content(new_file, page_content)
                    html_index = ""
                    If stop_app = True Then
                        Exit Sub
                    End If
                End If
            Next
            ' After the loop, j equals the keyword count, and the leftover links go to a file
            ' named for the next multiple of 100. With 250 keywords, 250 Mod 100 = 50, so the file
            ' is 100 - 50 + 250 = 300.htm and holds entries 201 through 249. A remainder of 1
            ' means the j = 100k flush already took the last entry, for example with 101 keywords.
            ' With no keywords, j stays 0 and an empty 100.htm is written.
            If j Mod 100 <> 1 Then
                Create_Index_Content(Generated_Pages_Path & "\" & (100 - (j Mod 100) + j).ToString & ".htm", html_index) ' function Create_Index_Content(new_file, page_content)
                html_index = ""
                If stop_app = True Then
                    Exit Sub
                End If
            End If
            '*******************************building page index********     
            file_content = ""
            ' This collects every .htm under the output folder, including subfolders, but each
            ' link uses only the bare file name.
            Dim files As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles( _
                    Generated_Pages_Path, _
                    FileIO.SearchOption.SearchAllSubDirectories, "*.htm")
            For i = 0 To files.Count - 1
                file_content &= ("<p><a href='" & Path.GetFileName(files(i)) & "'>" & Path.GetFileName(files(i)) & "</a></p>")
            Next i
            Create_Index_Content(Generated_Pages_Path & "\" & "index.htm", file_content)
            ' This is only a notice; the index itself was built from all of oKeywords.
            If keywords_num > keywords_limit Then
                lb_message.Text = "Indexed pages were limited to " & keywords_limit.ToString & " pages in demo version"

                Threading.Thread.Sleep(1000)
            End If
            index_file_Template = ""
            Exit Sub
        ElseIf which_method = "Generate_pages" Then
            Dim j As Long

            Dim keyword As String = ""
            Dim keyword_file As Integer
            Dim keyword_folder As String
            Dim html_footer As String
            Dim Credit_update_req As String = "http://credits-server.example/update_credits.php"
            Dim rv As String = ""
            Dim hash_password As String = ""
            Dim hash_EMail As String = ""

            ' The login e-mail is trimmed and lowercased before hashing, but the password is only
            ' trimmed.
            hash_EMail = getMd5Hash(txt_login.Text.Trim.ToLower)
            hash_password = getMd5Hash(Txt_password.Text.Trim)
            ' The server is sent the balance that will remain after this run, encrypted, plus the
            ' digit count of that balance in plain form. For example, 500 credits and 75 keywords
            ' give "425" and a length of 3.
            Dim ECredits As String = Encrypt((CREDITS - keywords_num).ToString, "YOUR-24-CHAR-KEY-HERE-00", False)
            Dim crypt_num As String = (CREDITS - keywords_num).ToString.Length
            Credit_update_req &= ("?para1=" & hash_EMail)
            Credit_update_req &= ("&para2=" & hash_password)
            Credit_update_req &= ("&para3=" & ECredits)
            Credit_update_req &= ("&para4=" & crypt_num)
            '*******************************Generate_pages********     
            If stop_app = True Then
                Exit Sub
            End If
            Dim myStreamReader As New System.IO.StreamReader("templates\pages.tpl")
            Dim file_contents As String = ""
            Dim file_contents_template As String = ""
            j = 0

            lb_message.Text = "Generating Pages ...."
            ' Credits are charged on the server before any page file is written; Cancel restores
            ' the button to its start state and stops the run.
            Select Case _
  MessageBox.Show( _
    "This generation requires " & keywords_num.ToString & " credits" & vbCrLf & "your available credits will be " & (CREDITS - keywords_num).ToString, "Warning", _
    MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, _
    MessageBoxDefaultButton.Button1)
                Case DialogResult.OK
                    Automateit.Enabled = False
                    i = 0
                    ' Each failed request shows a message and blocks the UI thread for 15 seconds.
                    ' The loop gives up once a failure happens with i above 3, which means four
                    ' attempts in all. CREDITS is lowered only when the server replies exactly
                    ' "Updated".
                    Do While True
                        i += 1
                        rv = GetPageHTML(Credit_update_req)
                        If rv = "Updated" Then
                            CREDITS = CREDITS - keywords_num
                            Exit Do
                        Else
                            MsgBox("We can not connect to our server to update your credits")
                            Threading.Thread.Sleep(15000)
                            If i > 3 Then
                                stop_app = True
                                Automateit.Text = "Generate Pages"
                                Automateit.ForeColor = Color.Black
                                Automateit.Tag = "start"
                                Automateit.Enabled = True
                                MsgBox("Please try again" & vbCrLf & "Something wrong with your connection")
                                Exit Sub
                            End If
                        End If
                    Loop
                Case Else
                    stop_app = True
                    Automateit.Text = "Generate Pages"
                    Automateit.ForeColor = Color.Black
                    Automateit.Tag = "start"
                    Automateit.Enabled = True
                    Exit Sub
            End Select
            ProgressBar1.Value = 0


            ' Slot 1 of aKeywords holds the page's own keyword, and slots 2 to 5 hold random
            ' keywords that appear as navigation links.
            For j = 0 To (oKeywords.Length - 1)
                If stop_app = True Then
                    Exit Sub
                End If
                ProgressBar1.PerformStep()
                Application.DoEvents()
                keyword = oKeywords(j)
                aKeywords(1) = keyword
                aKeywords_letter(1) = oLetters(j)
                ' Before each pick the generator is reseeded from six digits of the current OLE
                ' date times one million. The index ranges over 0 to keywords_num - 1, and nothing
                ' prevents repeats or a pick equal to the page's own keyword.
                For i = 2 To 5
                    Dim dd As Date = Now()
                    Dim tt As Double = (dd.ToOADate * 1000000)
                    Randomize(CType(Mid(tt.ToString, 5, 6), Integer))
                    keyword_file = (Int(Rnd() * keywords_num))
                    aKeywords(i) = oKeywords(keyword_file)
                    aKeywords_letter(i) = oLetters(keyword_file)
                Next
                ' tmp joins the five keywords with commas and a closing period but is not used
                ' later in this loop.
                Dim tmp As String = ""
                For i = 1 To 5
                    tmp &= (aKeywords(i))
                    If i < 5 Then tmp &= ","
                Next
                tmp &= "."
                Dim d As Date = Now()
                Dim t As Double = (d.ToOADate * 1000000)
                Randomize(CType(Mid(t.ToString, 5, 6), Integer))
                ' One random article row R supplies the title, summary, body and author together,
                ' so these four fields always come from the same row of the article arrays filled
                ' in Connect.
                Dim R As Integer = Int(Rnd() * descrip_num)
                Dim Title As String = (" " & oTitles(R))
                Dim Summary As String = (" " & oSummary(R))
                Dim Description As String = (" " & oDescription(R))

                Dim Author As String = (" " & oAuthors(R))

                keyword_folder = oLetters(j)
                keyword_file = FreeFile()
                ' The old file is deleted first because FilePut in binary mode writes from byte 1
                ' without truncating, so a shorter new page would otherwise keep the tail of an
                ' older one.
                File.Delete(Generated_Pages_Path & "\" & keyword_folder & "\" & PutDash(keyword) & ".htm")
                FileOpen(keyword_file, Generated_Pages_Path & "\" & keyword_folder & "\" & PutDash(keyword) & ".htm", OpenMode.Binary)
                '*******************************Generate_footer        
                html_footer = ""
                For i = 1 To 5
                    keyword_folder = aKeywords_letter(i)
                    ' Pages live one level down inside their letter folder, so links go up with
                    ' "../" before the letter folder.
                    html_footer &= ("<li><a href=""../" & pre_folder & keyword_folder & "/" & PutDash(aKeywords(i)) & ".htm"">" & aKeywords(i) & "</a></li>" & vbCrLf)
                Next
                '********************************************Read the page template file
                If page_file_Template = "" Then
                    file_contents_template = myStreamReader.ReadLine()
                    Do Until file_contents_template Is Nothing
                        page_file_Template &= vbCrLf & file_contents_template
                        file_contents_template = myStreamReader.ReadLine
                    Loop
                End If

                ' Every page starts from the cached template and replaces each $$...$$ placeholder
                ' with this keyword's values and the site fields from the form.
                file_contents = page_file_Template
                file_contents = file_contents.Replace("$$page_navigation$$", html_footer)
                file_contents = file_contents.Replace("$$keyword$$", keyword)
                file_contents = file_contents.Replace("$$publisher_id$$", publisher_id)
                file_contents = file_contents.Replace("$$web_site$$", txt_siteurl.Text)
                file_contents = file_contents.Replace("$$site_name$$", txt_sitetiltle.Text)
                file_contents = file_contents.Replace("$$article_title$$", Title)
                file_contents = file_contents.Replace("$$article_summary$$", Summary)
                file_contents = file_contents.Replace("$$article_body$$", Description)
                file_contents = file_contents.Replace("$$article_author$$", Author)
                file_contents = file_contents.Replace("$$logo$$", "logo" & Path.GetExtension(logo_file))
                FilePut(keyword_file, file_contents, 1)
                FileClose(keyword_file)

            Next
            If keywords_num > keywords_limit Then
                lb_message.Text = "Generated pages were limited to " & keywords_limit.ToString & " pages in demo version"
                Application.DoEvents()
                Threading.Thread.Sleep(2000)
            End If
            lb_message.Text = "Done !!"
            Application.DoEvents()
            Threading.Thread.Sleep(1000)
            Automateit.Enabled = True
            MsgBox("Go and browse your generated webpages at " & Generated_Pages_Path)
            Exit Sub
        Else
            ' This branch runs for any which_method other than the two named stages.
            Dim j As Long
            Dim old_index As String = ""
            Dim file_content As String
            Dim first_letter As String
            If stop_app = True Then
                Exit Sub
            End If
            'organize the keywords and order them by letter - prepare letters array and direcories
            old_index = ""
            ' oLetters is resized to exactly one folder name per keyword, index-aligned with
            ' oKeywords.
            ReDim Preserve oLetters(keywords_num - 1)
            lb_message.Text = "Preparing Keywords List ....."
            Application.DoEvents()
            Threading.Thread.Sleep(1000)
            ProgressBar1.Maximum = keywords_num
            ProgressBar1.Value = 0
            For i = 0 To keywords_num - 1
                If stop_app = True Then
                    Exit Sub
                End If
                file_content = oKeywords(i).Trim
                first_letter = Mid(file_content, 1, 1)
                ' A keyword starting with a letter goes to its lowercase letter folder, and any
                ' other first character goes to "_".
                If Char.IsLetter(first_letter) = True Then
                    first_letter = LCase(first_letter)
                Else
                    first_letter = "_"
                End If

                oDirectory.Item(first_letter) = first_letter
                ' j counts consecutive keywords that share a first letter and resets when the
                ' letter changes. The list is not sorted here, so only adjacent runs are counted.
                If first_letter <> old_index Then j = 0
                oLetters(i) = first_letter
                ' Once a run reaches a million entries, a suffix splits it into folders. For
                ' example, j = 1,000,000 gives "a_1" and j = 2,500,000 gives "a_2". oDirectory
                ' still records only the bare letter.
                Dim millions As Double = Math.Floor(j / 1000000)
                If millions <> 0 Then
                    oLetters(i) &= ("_" & millions.ToString)
                End If
                old_index = first_letter
                ProgressBar1.PerformStep()
                Application.DoEvents()
                j += 1
            Next
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' This returns the start button to its idle state and sets stop_app, which the stage loops
    ''' check between steps.
    ''' </summary>
    Private Sub Reset_Generating_Pages()
        Automateit.Tag = "start"
        Automateit.Text = "Generate Pages"
        Automateit.ForeColor = Color.Black
        lb_message.Text = ""
        stop_app = True
        ProgressBar1.Value = 0

    End Sub

    ''' <summary>
    ''' This gathers checked keywords and the article rows into the shared arrays, and it sets
    ''' keywords_num and descrip_num, which the Generate_Keywords stages depend on.
    ''' </summary>
    Private Sub Connect()
        Dim keywords As New ArrayList
        Dim i As Integer
        If Directory.Exists(Generated_Pages_Path) Then

            Select Case _
  MessageBox.Show( _
    "Directory " & Generated_Pages_Path & " is exist" & vbCrLf & "and all its contents will be removed", "Warning", _
    MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, _
    MessageBoxDefaultButton.Button1)
                Case DialogResult.OK
                    ' The whole existing output tree is removed and recreated empty, so the folder
                    ' and page creation that follows starts from nothing.
                    Directory.Delete(Generated_Pages_Path, True)
                    MkDir(Generated_Pages_Path)
                Case Else
                    stop_app = True
                    Automateit.Text = "Generate Pages"
                    Automateit.ForeColor = Color.Black
                    Automateit.Tag = "start"
                    Exit Sub
            End Select
        End If
        lb_message.Text = "Keyywords Population"
        Application.DoEvents()
        Threading.Thread.Sleep(1000)

        If stop_app = True Then Exit Sub

        ' Only rows whose checkbox column, cell 1, is ticked contribute their cell 0 text.
        For i = 0 To DataGridView3.Rows.Count - 1
            If DataGridView3.Rows(i).Cells(1).Value = True And Not DataGridView3.Rows(i).Cells(1).Value Is Nothing Then
                keywords.Add(DataGridView3.Rows(i).Cells(0).Value)
            End If
        Next
        For i = 0 To DataGridView4.Rows.Count - 1
            If DataGridView4.Rows(i).Cells(1).Value = True And Not DataGridView4.Rows(i).Cells(1).Value Is Nothing Then
                keywords.Add(DataGridView4.Rows(i).Cells(0).Value)
            End If
        Next
        If keywords.Count = 0 Then
            MsgBox("No kewords were retrieved\selected")
            Reset_Generating_Pages()
            TabControl1.SelectedTab = tb_list
            Exit Sub
        End If
        ' The last collected keyword is overwritten with the part of txtSearch.Text before the
        ' first "/".
        keywords(keywords.Count - 1) = txtSearch.Text.Trim.Split("/"c)(0)
        oKeywords = keywords.ToArray(GetType(String))
        If Is_Demo = True Then
            ' In demo mode the list is shuffled and then cut to at most 75. Math.Min keeps shorter
            ' lists whole, so 40 keywords stay 40.
            RandomizeArray(oKeywords)
            ReDim Preserve oKeywords(Math.Min(oKeywords.Length, 75) - 1)
            MsgBox("Selected keywords were limited to only 75 keywords in demo version")
        End If
        keywords_num = oKeywords.Length

        lb_message.Text = (keywords_num.ToString & " Keyywords loaded")
        Application.DoEvents()
        Threading.Thread.Sleep(1000)
        ' Each keyword costs one credit, so a list larger than the balance stops the run before
        ' anything is written.
        If keywords_num > CREDITS Then
            MsgBox("This list of keywords needs " & keywords_num.ToString & " credits" & vbCrLf & "while you have only " & CREDITS.ToString & " available")
            stop_app = True
            Exit Sub
        End If


        lb_message.Text = "Description Population"
        Application.DoEvents()
        Threading.Thread.Sleep(1000)

        ' Each array gets Rows.Count - 1 elements, leaving out the grid's last row. Four rows give
        ' an upper bound of 2, which means three articles. Zero or one row gives an upper bound of
        ' -1, an empty array, and the message below.
        ReDim oTitles(Math.Max(DataGridView5.Rows.Count, 1) - 2)
        ReDim oSummary(Math.Max(DataGridView5.Rows.Count, 1) - 2)
        ReDim oDescription(Math.Max(DataGridView5.Rows.Count, 1) - 2)
        ReDim oAuthors(Math.Max(DataGridView5.Rows.Count, 1) - 2)
        If oTitles.Length = 0 Then
            MsgBox("No articles were retrieved")
            Reset_Generating_Pages()
            TabControl1.SelectedTab = tb_Articles
            Exit Sub
        End If
        For i = 0 To DataGridView5.Rows.Count - 2
            oTitles(i) = DataGridView5.Rows(i).Cells(0).Value
            oSummary(i) = DataGridView5.Rows(i).Cells(1).Value
            oDescription(i) = DataGridView5.Rows(i).Cells(2).Value
            oAuthors(i) = DataGridView5.Rows(i).Cells(3).Value

        Next

        If stop_app = True Then
            Exit Sub
        End If
        ' descrip_num bounds the random article index chosen for each generated page.
        descrip_num = oDescription.Length
        lb_message.Text = (oDescription.Length.ToString & " Description loaded")
        Application.DoEvents()
        Threading.Thread.Sleep(1000)
    End Sub

End Class
