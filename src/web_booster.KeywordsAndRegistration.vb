Imports Sunisoft.IrisSkin
Imports Microsoft.Win32
Imports System.Management
Imports System.Runtime.InteropServices
Imports System.Data.Odbc
Imports System.Runtime.InteropServices.Marshal
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Security.Cryptography
Imports System.Threading

Partial Public Class web_booster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads encrypted keyword lists from local database files into a grid, registers a user with a
    ''' remote service, and drives an embedded browser through a keyword search site page by page.
    ''' Keyword retrieval is a three-state button (start, stop, resume). Its static counters let a
    ''' stopped run continue at the same file and line, and each line is decrypted with the
    ''' TripleDES Decrypt helper. Registration builds query strings from Encrypt output, an MD5 hash
    ''' and WMI hardware readings, then calls the register page and then the sendmail page. Crawling
    ''' cycles through processKeyword, parse, parseNext and Timer2: a search is submitted, result
    ''' rows go into DataGridView4, and the next page is clicked while the paging text shows more
    ''' rows. Timer2 calls parse again once the loading image's style says it is hidden.
    ''' </summary>
    Private Sub btn_retrieve2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_retrieve2.Click
        Dim encrypted_line As String

        Dim i, k As Integer

        Dim keywordsfile As Integer = 0
        i = 0
        k = 0

        Dim u As Integer

        ' These Static locals keep their values between clicks, which is what lets Resume continue
        ' where Stop left off. keyword_counter is the index of the current file, keyword_counter4
        ' is how many lines to read to reach the next unread keyword, keyword_counter3 counts
        ' keywords taken from the current file, and eob marks that the previous file was read to
        ' its end.
        Static stop_retrieve As Boolean = False
        Static keyword_counter As Integer = 0
        Static eob As Boolean = False
        Static keyword_counter4 As Integer = 1
        Static keyword_counter3 As Integer = 0

        u = 0

        ' The button's Tag holds the state. "start" builds the file list and resets progress,
        ' "stop" only flips the flag and returns, and "resume" clears the flag and falls through
        ' into the read loop.
        If (btn_retrieve2.Tag = "start") Then
            ProgressBar7.Maximum = 0

            ' Cells(4) is the row's check box and Cells(1) its keyword count, so the overall bar's
            ' maximum is the sum over checked databases; for example, two checked rows of 300 and
            ' 500 give 800.
            For i = 0 To DataGridView1.Rows.Count - 1
                If (DataGridView1.Rows(i).Cells(4).Value = True) Then
                    ProgressBar7.Maximum += DataGridView1.Rows(i).Cells(1).Value
                End If

            Next


            If (ProgressBar7.Maximum = 0) Then
                MsgBox("No keywords database was selected")
                TabControl1.SelectedTab = tb_keywords

                Exit Sub
            End If

            ' This second pass counts the checked rows so that database can be sized before the
            ' third pass fills it with the file names from Cells(0).
            For i = 0 To DataGridView1.Rows.Count - 1
                If (DataGridView1.Rows(i).Cells(4).Value = True) Then
                    k = k + 1
                End If

            Next

            ' Holds the file names of the checked rows in grid order; the read loop below walks it
            ' by index.
            ReDim database(k - 1)
            k = 0
            For i = 0 To DataGridView1.Rows.Count - 1
                If (DataGridView1.Rows(i).Cells(4).Value = True) Then
                    database(k) = (DataGridView1.Rows(i).Cells(0).Value)
                    k = k + 1
                End If

            Next
            btn_retrieve2.Text = "Stop Retrieving"
            btn_retrieve2.Tag = "stop"
            btn_retrieve2.ForeColor = Color.Red

            stop_retrieve = False

            keyword_counter = 0

            eob = False

            DataGridView3.Rows.Clear()


        ElseIf (btn_retrieve2.Tag = "stop") Then

            btn_retrieve2.Text = "Resume Retrieving ...."
            btn_retrieve2.Tag = "resume"
            btn_retrieve2.ForeColor = Color.Green

            ' Setting the flag is enough to stop a run. The loop started by an earlier click is
            ' still running and pumping messages with DoEvents, so it sees stop_retrieve change
            ' and leaves its While loop.
            stop_retrieve = True

            Application.DoEvents()

            Exit Sub
        ElseIf (btn_retrieve2.Tag = "resume") Then
            btn_retrieve2.Text = "Stop Retreiving"
            btn_retrieve2.Tag = "stop"
            btn_retrieve2.ForeColor = Color.Red

            stop_retrieve = False

            Application.DoEvents()

        End If

        btn_select.Enabled = True

        ' Starts at keyword_counter so that a resumed run skips files that were already finished.
        For keywordsfile = keyword_counter To database.Length - 1

            Application.DoEvents()
            ' If the previous file left eob True, it was read to its end, so the index advances
            ' and the old reader is closed before a new one is opened.
            If (eob = True) Then

                eob = False

                keyword_counter = keyword_counter + 1

                read_file_keyword.Close()

            End If

            read_file_keyword = New StreamReader(Application.StartupPath & "\database\" & database(keywordsfile))

            If (stop_retrieve = False) Then
                Dim total_lines As Integer
                total_lines = 0

                ' The first pass counts lines for ProgressBar5, and then the file is reopened so
                ' reading starts again from the first line.
                While (read_file_keyword.ReadLine Is Nothing = False)
                    total_lines += 1
                End While

                ProgressBar5.Value = keyword_counter3
                ProgressBar5.Maximum = total_lines

                read_file_keyword.Close()
                read_file_keyword = New StreamReader(Application.StartupPath & "\database\" & database(keywordsfile))

                For u = 1 To keyword_counter4
                    encrypted_line = read_file_keyword.ReadLine()
                Next
            End If

            ' VB treats Nothing as an empty string when comparing strings, so an empty line also
            ' ends this loop. Once stopped, the remaining files in the For loop are opened and
            ' closed without being read.
            While (encrypted_line <> Nothing And stop_retrieve = False)

                Application.DoEvents()


                ProgressBar5.PerformStep()
                ProgressBar7.PerformStep()
                If (encrypted_line <> Nothing) Then
                    Dim row_index As Integer
                    row_index = DataGridView3.Rows.Add


                    ' Each line must be Base64 text produced by Encrypt with this key and no
                    ' hashing. A line that fails to decode or decrypt makes Decrypt throw, and
                    ' nothing here catches it.
                    Dim keyword As String = Decrypt(encrypted_line, "YOUR-24-CHAR-KEY-HERE-00", False)

                    DataGridView3.Rows(row_index).Cells(0).Value = keyword
                    DataGridView3.Rows(row_index).Cells(1).Value = False
                    lb_msg.Text = keyword_counter3.ToString & " Keywords were retrieved from database " & database(keywordsfile)
                    keyword_counter3 = keyword_counter3 + 1
                    keyword_counter4 = keyword_counter4 + 1
                End If
                encrypted_line = read_file_keyword.ReadLine()


                If (encrypted_line Is Nothing And stop_retrieve = False) Then

                    eob = True

                    keyword_counter3 = 0
                    keyword_counter4 = 1

                End If
            End While
            read_file_keyword.Close()

        Next

        ' Subtracts one from the row count, which leaves out the grid's blank new-row entry when
        ' the grid shows one.
        lb_msg.Text = "You have " & (DataGridView3.Rows.Count - 1).ToString & " keywords"

        ' After a stop, the button keeps its Resume state; only a run that completes returns it to
        ' start.
        If (stop_retrieve = False) Then
            btn_retrieve2.Text = "Retrieve Keywords List"

            btn_retrieve2.Tag = "start"

            btn_retrieve2.ForeColor = Color.Black

        End If

    End Sub

    ''' <summary>
    ''' The button's text doubles as its state, and each click sets every row's Cells(1) check box
    ''' in DataGridView3 all on or all off.
    ''' </summary>
    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        Dim i As Integer

        If (btn_select.Text = "Select all Keywords") Then
            btn_select.Text = "Clear all selection"
            btn_select.ForeColor = Color.Red
            For i = 0 To DataGridView3.Rows.Count - 1

                DataGridView3.Rows(i).Cells(1).Value = True

            Next

        ElseIf (btn_select.Text = "Clear all selection") Then

            btn_select.Text = "Select all Keywords"
            btn_select.ForeColor = Color.Black
            For i = 0 To DataGridView3.Rows.Count - 1

                DataGridView3.Rows(i).Cells(1).Value = False

            Next

        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Static retrieve_counter As Int64 = 0

        retrieve_counter = retrieve_counter + 1

        If ((retrieve_counter Mod 2) = 0) Then
        End If


    End Sub

    Private Sub lk_register_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lk_register.LinkClicked

        ' The first click, with Tag "enable", unlocks the registration fields and turns the link
        ' into a Submit link. Later clicks, with Tag "creat", run the same path as the submit
        ' button.
        If (lk_register.Tag = "enable") Then

            lk_register.Tag = "creat"
            lk_register.Text = "Submit"
            txt_regname.Enabled = True
            txt_regname.Focus()
            txt_regemail.Enabled = True

            txt_regpass.Enabled = True
            txt_regpass2.Enabled = True
            btn_submit.Enabled = True
            lb_pass_strength.Visible = True
            Label14.Visible = True
            ProgressBar11.Visible = True

            GB_pass.Visible = True
        ElseIf (lk_register.Tag = "creat") Then

            btn_submit_Click(sender, e)
        End If

    End Sub

    Private Sub btn_submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_submit.Click
        ' The link stays disabled while the requests run and is re-enabled on every early exit
        ' below and at the end.
        lk_register.Enabled = False
        Dim hash_password As String
        Dim mail_reply As String
        Dim url_http_register As String = "http://www.keywordtools.example/register.php"
        Dim url_http_sendmail As String = "http://www.keywordtools.example/sendmail.php"
        Dim url_http_senderror As String = "http://www.keywordtools.example/senderror.php"

        Dim reply As String
        Dim encemail As String = Encrypt(txt_regemail.Text.Trim.ToLower, "YOUR-24-CHAR-KEY-HERE-00", False)
        hash_password = getMd5Hash(txt_regpass.Text.Trim)
        Dim encpassword As String = Encrypt(txt_regpass.Text.Trim(), "YOUR-24-CHAR-KEY-HERE-00", False)
        Dim encname As String = Encrypt(txt_regname.Text.Trim(), "YOUR-24-CHAR-KEY-HERE-00", False)
        ' The register URL carries the e-mail, name and password, each as Encrypt output with its
        ' trimmed length alongside, plus the MD5 hash of the password.
        url_http_register = url_http_register & ("?para1=" & encemail)
        url_http_register = url_http_register & ("&para2=" & txt_regemail.Text.Trim().Length.ToString())
        url_http_register = url_http_register & ("&para3=" & hash_password)
        url_http_register = url_http_register & ("&para4=" & txt_regname.Text.Trim().Length.ToString())
        url_http_register = url_http_register & ("&para5=" & encname)
        url_http_register = url_http_register & ("&para6=" & encpassword)
        url_http_register = url_http_register & ("&para7=" & txt_regpass.Text.Trim().Length.ToString())

        ' The CPU id is read before any form field is checked. If it is "Fail" or empty, an error
        ' report goes to senderror and registration stops with a message about WMI.
        Dim cpu_id As String = GetCPUId()
        If cpu_id = "Fail" Or cpu_id = "" Then
            url_http_senderror = url_http_senderror & ("?para1=" & encemail)
            url_http_senderror = url_http_senderror & ("&para2=" & txt_regemail.Text.Trim().Length.ToString())
            url_http_senderror = url_http_senderror & ("&para3=" & "WMI ERROR - Can not read CPUID")

            reply = GetPageHTML(url_http_senderror)
            lk_register.Enabled = True
            Dim frm_msg As New MSG_Form
            frm_msg.Text = "Security Issue"
            frm_msg.lb_message.Text = "Microsoft Windows Management Interface (WMI) is a must to run this program"
            frm_msg.Nav_URL = "www.keywordtools.example/download/wmicore.exe"
            frm_msg.Show()
            Exit Sub
        End If

        url_http_register = url_http_register & ("&para8=" & cpu_id)

        ' The disk serial is appended exactly as returned, which includes "Fail" when WMI could
        ' not read it.
        Dim hd_serial As String = GetHDSerial()

        url_http_register = url_http_register & ("&para9=" & hd_serial)

        If txt_regname.Text.Trim = "" Then
            MsgBox("Please enter your name")
            lk_register.Enabled = True
            Exit Sub
        End If
        If txt_regemail.Text.Trim = "" Then
            MsgBox("Please enter your E-mail")
            lk_register.Enabled = True
            Exit Sub
        End If

        If IsValidEmail(txt_regemail.Text.Trim) = False Then
            MsgBox("Please enter valid E-mail")
            lk_register.Enabled = True
            Exit Sub
        End If
        If txt_regpass.Text.Trim = "" Then
            MsgBox("Please enter your password")
            lk_register.Enabled = True
            Exit Sub
        End If

        If txt_regpass.Text.Trim.Length < 4 Then
            MsgBox("Password must be at least 4 characters")
            lk_register.Enabled = True
            Exit Sub
        End If

        If txt_regpass.Text.Trim <> txt_regpass2.Text.Trim Then
            MsgBox("Password does not match")
            lk_register.Enabled = True
            Exit Sub
        End If


        ' The server reply decides the outcome. "Exist" means the e-mail is taken. A reply
        ' containing "SameUser" is split on "#", and its second part is shown as the e-mail
        ' already on file. Any other reply is forwarded as para3 to the sendmail page.
        reply = GetPageHTML(url_http_register).Trim

        If reply.Trim = "Exist" Then
            MsgBox("Registered E-mail. Please try another one")
            lk_register.Enabled = True
            Exit Sub
        ElseIf reply.Contains("SameUser") Then
            Dim reply_parts() As String = reply.Split("#")
            MsgBox("Our database shows that you have registered with us using e-mail " & reply_parts(1))
            lk_register.Enabled = True
            Exit Sub
        End If


        url_http_sendmail = url_http_sendmail & ("?para1=" & encemail)
        url_http_sendmail = url_http_sendmail & ("&para2=" & txt_regemail.Text.Trim().Length.ToString())
        url_http_sendmail = url_http_sendmail & ("&para3=" & reply)


        mail_reply = GetPageHTML(url_http_sendmail)

        MsgBox("Please check your E-mail to activate your account")
        lk_register.Enabled = True
        lb_pass_strength.Visible = False
        Label14.Visible = False
        ProgressBar11.Visible = False

        txt_regname.Enabled = False
        txt_regname.Text = ""
        ' The e-mail is copied into the login box before the registration fields are cleared, so
        ' these lines must stay in this order.
        txt_login.Text = txt_regemail.Text
        Txt_password.Focus()

        txt_regemail.Enabled = False
        txt_regemail.Text = ""
        txt_regpass.Enabled = False
        txt_regpass.Text = ""
        txt_regpass2.Enabled = False
        txt_regpass2.Text = ""
        btn_submit.Enabled = False

    End Sub
    ''' <summary>
    ''' TripleDES in ECB mode with PKCS7 padding. With useHashing, the MD5 of the key gives a
    ''' 16-byte key; otherwise the key's UTF-8 bytes are used directly and must come to 16 or 24
    ''' bytes, or the Key setter throws. The output is Base64 and is read back only by Decrypt with
    ''' the same key and flag.
    ''' </summary>
    Public Overloads Function Encrypt(ByVal toEncrypt As String, ByVal key As String, ByVal useHashing As Boolean) As String
        Dim keyArray As Byte()
        Dim toEncryptArray As [Byte]() = UTF8Encoding.UTF8.GetBytes(toEncrypt)

        If useHashing Then
            Dim hashmd5 As New MD5CryptoServiceProvider()
            keyArray = hashmd5.ComputeHash(UTF8Encoding.UTF8.GetBytes(key))
        Else
            keyArray = UTF8Encoding.UTF8.GetBytes(key)
        End If

        Dim tdes As New TripleDESCryptoServiceProvider()
        tdes.Key = keyArray
        tdes.Mode = CipherMode.ECB
        tdes.Padding = PaddingMode.PKCS7
        Dim cTransform As ICryptoTransform = tdes.CreateEncryptor()
        Dim resultArray As [Byte]() = cTransform.TransformFinalBlock(toEncryptArray, 0, toEncryptArray.Length)
        Return Convert.ToBase64String(resultArray, 0, resultArray.Length)
    End Function

    ''' <summary>
    ''' Mirrors Encrypt: it Base64-decodes the input, decrypts with the same key derivation, mode
    ''' and padding, and reads the result as UTF-8. Bad Base64 raises FormatException, and a wrong
    ''' key usually surfaces as a padding CryptographicException.
    ''' </summary>
    Public Overloads Function Decrypt(ByVal toDecrypt As String, ByVal key As String, ByVal useHashing As Boolean) As String
        Dim keyArray As Byte()
        Dim toEncryptArray As Byte() = Convert.FromBase64String(toDecrypt)

        If useHashing Then
            Dim hashmd5 As New MD5CryptoServiceProvider()
            keyArray = hashmd5.ComputeHash(UTF8Encoding.UTF8.GetBytes(key))
        Else
            keyArray = UTF8Encoding.UTF8.GetBytes(key)
        End If

        Dim tdes As New TripleDESCryptoServiceProvider()
        tdes.Key = keyArray
        tdes.Mode = CipherMode.ECB
        tdes.Padding = PaddingMode.PKCS7
        Dim cTransform As ICryptoTransform = tdes.CreateDecryptor()
        Dim resultArray As Byte() = cTransform.TransformFinalBlock(toEncryptArray, 0, toEncryptArray.Length)
        Return UTF8Encoding.UTF8.GetString(resultArray)
    End Function
    Private Sub txt_regpass_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_regpass.TextChanged

        ' At 16 characters or more, only a message box appears and the strength meter is not
        ' updated; the text itself is left as typed.
        If txt_regpass.Text.Length >= 16 Then
            MsgBox("Password cannot exceeds 16 Characters")
        Else

            UpdateProgressBar()
        End If

    End Sub

    Private Sub txt_regpass_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_regpass.Leave

    End Sub
    Public Function IsValidEmail(email As String) As Boolean
        Dim filterEmail As String
        filterEmail = _
                        "^[-a-zA-Z0-9][-.a-zA-Z0-9]*@[-.a-zA-Z0-9]+(\.[-.a-zA-Z0-9]+)*\." _
                        + "(com|edu|info|gov|int|mil|net|org|biz|name|museum|coop|aero|pro|tv|[a-zA-Z]{2})$"
        Dim re As New Regex(filterEmail, RegexOptions.IgnorePatternWhitespace)
        IsValidEmail = False
        If String.IsNullOrEmpty(email) Then
            IsValidEmail = False
        Else
            IsValidEmail = re.IsMatch(email)
        End If
    End Function
    ''' <summary>
    ''' Reads the volume serial of drive C: through WMI. Any error, including a missing property
    ''' value, jumps to WMIerror and returns "Fail".
    ''' </summary>
    Public Function GetHDSerial() As String

        On Error GoTo WMIerror

        Dim diskClass As New ManagementObject("Win32_LogicalDisk.DeviceID=""C:""")
        Dim property_ As PropertyData
        property_ = diskClass.Properties("VolumeSerialNumber")
        Return property_.Value.ToString

WMIerror:
        Return "Fail"
    End Function

    ''' <summary>
    ''' Returns the ProcessorId of the first processor instance that WMI lists, because the empty
    ''' check skips later ones. It returns an empty string if no instance is listed and "Fail" on
    ''' any error.
    ''' </summary>
    Public Function GetCPUId() As String

        On Error GoTo WMIerror
        Dim cpuInfo As String = String.Empty
        Dim managClass As New ManagementClass("Win32_Processor")
        Dim managCollec As ManagementObjectCollection = managClass.GetInstances()

        For Each managObj As ManagementObject In managCollec
            If cpuInfo = String.Empty Then
                cpuInfo = managObj.Properties("ProcessorId").Value.ToString()
            End If
        Next
        Return cpuInfo
WMIerror:
        Return "Fail"
    End Function

    ''' <summary>
    ''' Shows the RatePassword score as text such as "4/10" and colours the bar by bands: up to 2
    ''' red, up to 4 dark red, up to 6 light green, up to 8 green, and above that dark green.
    ''' </summary>
    Private Sub UpdateProgressBar()
        Application.DoEvents()


        Dim pt As Integer = 0
        pt = RatePassword(txt_regpass.Text)

        lb_pass_strength.Text = String.Format("{0:F0}/{1}", pt, 10)
        ProgressBar11.Value = pt
        If (ProgressBar11.Value <= 2) Then

            ProgressBar11.ForeColor = Color.Red

        ElseIf (ProgressBar11.Value <= 4) Then
            ProgressBar11.ForeColor = Color.DarkRed

        ElseIf (ProgressBar11.Value <= 6) Then
            ProgressBar11.ForeColor = Color.LightGreen

        ElseIf (ProgressBar11.Value <= 8) Then
            ProgressBar11.ForeColor = Color.Green

        Else
            ProgressBar11.ForeColor = Color.DarkGreen
        End If


    End Sub

    ''''''''''''' Check password security '''''''''
    Private Function RatePassword(ByVal password As String) As Integer
        ' Scores a password from its length and character mix; an empty password scores 0.
        If String.IsNullOrEmpty(password) Then
            Return 0
        End If

        ' Length counts up to 16 points. Then one character class adds points: letters add 1,
        ' otherwise digits add 1, otherwise a listed symbol adds 2. The ElseIf chain means only
        ' the first matching class counts.
        Dim rate As Integer = Math.Min(password.Length, 16)

        If Regex.Match(password, "[a-zA-Z]").Success Then
            rate += 1
        ElseIf Regex.Match(password, "[0-9]").Success Then
            rate += 1
        ElseIf Regex.Match(password, "[!,@,#,$,%,^,&,*,?,_,~,-,£,(,)]").Success Then
            rate += 2
        End If

        ' Adds two more points when the text contains any lower-case or upper-case letter,
        ' detected by ToUpper or ToLower changing it.
        If password.ToUpper() <> password Then
            rate += 2
        ElseIf password.ToLower() <> password Then
            rate += 2
        End If

        ' The Integer return converts rate / 2 with banker's rounding. For example, "abc1" scores
        ' 4 + 1 + 2 = 7, and 3.5 rounds to 4; an 18-character mixed-case password scores 16 + 1 +
        ' 2 = 19, and 9.5 rounds to 10.
        Return rate / 2

    End Function

    Private Sub btn_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add.Click

        ' Keys are stored trimmed and lowercased, so "Shoes" and "shoes " count as one entry,
        ' while the grid shows the trimmed original text. processKeyword reads only the keys, and
        ' btn_crawl is enabled even when nothing was added.
        If txt_search.Text.Trim <> "" Then
            If Not m_keywords.ContainsKey(txt_search.Text.Trim.ToLower) Then
                m_keywords.Add(txt_search.Text.Trim.ToLower, 0)

                Dim datarow As Integer
                datarow = DataGridView6.Rows.Add()
                DataGridView6.Rows(datarow).Cells(0).Value = txt_search.Text.Trim
                DataGridView6.Rows(datarow).Cells(1).Value = False
                txt_search.Text = ""
            End If
        End If
        btn_crawl.Enabled = True
    End Sub

    Private Sub parse()
        ' Finds row 1 of the results table by its id; the rows after it are reached through
        ' NextSibling.
        Dim element As HtmlElement = wb.Document.GetElementById("ideas-table.row.1")

        If element Is Nothing Then
            MsgBox("Something Wrong!!")
            Exit Sub
        End If

        Dim keyword As String
        Dim pos As Int32
        Dim totalKeywords As Int32
        Dim nextPos As Int32

        pos = 0
        totalKeywords = 0

        Dim pagingText As String = m_keywordscount.InnerText
        Dim lastRow As Int32 = 0
        Dim currentRow As Int32 = 0

        lStatus.Text = m_keywordscount.InnerText

        ' The paging text is expected as "first - last of total" in plain digits. For example, "1
        ' - 50 of 800" gives currentRow 1 and lastRow 50, so 50 sibling rows are read. Non-digit
        ' text here makes Convert.ToInt32 throw outside the Try.
        pos = pagingText.IndexOf(" - ")

        If pos > -1 Then
            currentRow = Convert.ToInt32(pagingText.Substring(0, pos))
            pos += 3
            nextPos = pagingText.IndexOf(" of ", pos)
            If nextPos > -1 Then
                lastRow = Convert.ToInt32(pagingText.Substring(pos, nextPos - pos))
            End If
        End If

        Try
            If currentRow > 0 Then

                While currentRow <= lastRow

                    keyword = element.Children(1).InnerText

                    ' m_allKeywords drops keywords already collected from any earlier search or
                    ' page, so only new ones reach DataGridView4 and the progress bars.
                    If Not m_allKeywords.ContainsKey(keyword) Then
                        Application.DoEvents()
                        m_allKeywords.Add(keyword, Nothing)

                        Dim datarow As Integer
                        datarow = DataGridView4.Rows.Add()
                        DataGridView4.Rows(datarow).Cells(0).Value = keyword
                        DataGridView4.Rows(datarow).Cells(1).Value = False
                        ProgressBar13.PerformStep()

                        ProgressBar12.PerformStep()
                    End If

                    element = element.NextSibling
                    totalKeywords += 1
                    currentRow += 1

                End While
            End If
        Catch ex As Exception
            ' Any failure while walking rows, such as running past the last sibling, shows the
            ' element's type name and the count read so far, then closes the form.
            MsgBox(TypeName(element) & vbCrLf & totalKeywords)
            Close()
            Return
        End Try

        ' Hands off to parseNext, which either requests the next page or moves on to the next
        ' keyword.
        parseNext()
    End Sub


    Public Sub parseNext()
        Dim nextPos As Int32

        Dim pagingText As String
        Dim lastRow As String
        Dim totalRows As String
        Dim pos As Int32

        pagingText = m_keywordscount.InnerText

        ' m_counter persists across calls and is the DataGridView6 row to mark as done when a
        ' keyword's last page is reached.
        Static m_counter As Integer = 0

        pos = pagingText.IndexOf(" - ")

        If pos > -1 Then
            pos += 3
            nextPos = pagingText.IndexOf(" of ", pos)
            If nextPos > -1 Then
                lastRow = pagingText.Substring(pos, nextPos - pos)
                nextPos += 4
                totalRows = pagingText.Substring(nextPos)

                ' With "51 - 100 of 800", 100 is less than 800, so the loading image is shown by
                ' removing its "DISPLAY: none;" style, the next-page control is clicked, and
                ' Timer2 watches for the end of loading. With "751 - 800 of 800", the keyword is
                ' finished.
                If Convert.ToInt32(lastRow) < Convert.ToInt32(totalRows) Then
                    Timer2.Enabled = True

                    m_imgLoading.Style = m_imgLoading.Style.Replace("DISPLAY: none;", "")
                    m_divNext.InvokeMember("click")
                Else
                    Application.DoEvents()
                    DataGridView6.Rows(m_counter).Cells(1).Value = True
                    DataGridView6.Select()
                    ProgressBar12.PerformStep()
                    m_counter += 1

                    processKeyword()
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Waits about count seconds, pumping messages once per second so the browser can load and the
    ''' form keeps responding.
    ''' </summary>
    Private Sub someWait(ByVal count As Integer)
        Dim j As Integer

        While j < count
            Thread.Sleep(1000)
            Application.DoEvents()
            j += 1
        End While

    End Sub

    ''' <summary>
    ''' Removes the keyword just finished and stops with a message when none are left. Otherwise it
    ''' takes the first remaining key, types it into the search field, clicks search, waits 20
    ''' seconds and parses the result.
    ''' </summary>
    Public Sub processKeyword()
        If m_currentKeyword <> "" Then
            m_keywords.Remove(m_currentKeyword)
        End If


        If m_keywords.Count = 0 Then

            MsgBox("Process completed!", MsgBoxStyle.Information)
            Exit Sub
        End If

        For Each keyword As String In m_keywords.Keys
            m_currentKeyword = keyword
            Exit For
        Next

        ProgressBar13.Value = 0

        m_keywordsField.SetAttribute("value", m_currentKeyword)
        m_searchButton.InvokeMember("click")

        someWait(20)
        parse()
    End Sub

    Private Sub wb_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles wb.DocumentCompleted

        ' Keeps cur_document pointing at the latest loaded document, so its Click handler is
        ' attached to each new page.
        cur_document = wb.Document
    End Sub

    Private Sub cur_document_Click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.HtmlElementEventArgs) Handles cur_document.Click

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' While parse_stop is False, this polls during a page load. parseNext removed the DISPLAY
        ' style from the loading image, so finding "DISPLAY:" in it again is taken as loading
        ' finished; the timer then turns itself off and parses the new page.
        If (parse_stop = False) Then

            If m_imgLoading.Style.IndexOf("DISPLAY:") > -1 Then
                Timer2.Enabled = False

                parse()
            End If

            Application.DoEvents()
        End If
    End Sub

End Class
