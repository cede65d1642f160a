Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Management
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading

Imports System.Drawing
Imports System.ComponentModel
Imports DynamicComponents
Imports System.Windows.Forms
Imports System.Drawing.Imaging


Public Partial Class web_booster
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs both log in and log out, chosen by the link's current text. Log in checks the inputs,
    ''' sends MD5 hashes of the e-mail and password to the verify page and reads the '#'-separated
    ''' reply. It then compares the subscription end with the server's date and unlocks every tab.
    ''' Log out locks the tabs again and clears the inputs.
    ''' </summary>
    Private Sub lk_login_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lk_login.LinkClicked
        ' The link is disabled so a second click cannot start another round while the server is
        ' contacted. It is re-enabled before returning on the validation, server-error and success
        ' paths.
        lk_login.Enabled = False
        Dim html As String = ""
        Dim url As String = "http://www.license-server.example/verify.php"
        Dim url2 As String = "http://www.license-server.example/today.php"
        Dim pass As String
        Dim cur_date As Date
        Dim user_name_hash As String
        user_name_hash = getMd5Hash(txt_login.Text.Trim.ToLower())
        pass = getMd5Hash(Txt_password.Text.Trim())
        Dim tabs_count = TabControl1.TabCount
        ' Today and Now are Dates turned into Strings before hashing, so their text, and so the
        ' hash, follows the current culture's date format. The query is built on every click,
        ' including log out, where it is not used.
        url = url & "?para1=" & getMd5Hash(Today)
        url = url & "&para2=" & user_name_hash
        url = url & "&para3=" & getMd5Hash(Now)
        url = url & "&para4=" & pass

        ' The link text is the login state. It is switched to "Log out" on success and back to
        ' "Log in" on log out.
        If lk_login.Text = "Log in" Then
            If txt_login.Text.Trim = "" Then
                MsgBox("Please enter your E-mail")
                lk_login.Enabled = True
                Exit Sub

            End If
            If Txt_password.Text.Trim = "" Then
                MsgBox("Please enter your password")
                lk_login.Enabled = True
                Exit Sub
            End If

            If Not IsValidEmail(txt_login.Text.Trim()) Then
                MsgBox("Please enter valid E-mail")
                lk_login.Enabled = True
                Exit Sub
            End If
            ' GetPageHTML sets connect_status itself, so it must be read right after this call and
            ' before any other download.
            html = GetPageHTML(url)
            If connect_status = False Then
                MsgBox("We can not connect to our server to verify your subscription")
                lk_login.Enabled = True
                Exit Sub


            ElseIf connect_status = True Then
                ' The reply's status is found by substring, tested in order: "Not Registered",
                ' then "inactive", then "Succeeded". A reply holding two of these takes the first
                ' branch that matches.
                Dim str() As String = html.Split("#")
                If html.Contains("Not Registered") Then
                    MsgBox("Inavalid User or/and Password")
                    lk_login.Enabled = True
                    Exit Sub
                ElseIf html.Contains("inactive") Then
                    MsgBox("You did not activate your email yet.")
                    lk_login.Enabled = True
                    Exit Sub
                ElseIf html.Contains("Succeeded") Then
                    ' A "Succeeded" reply must carry at least nine fields, str(0) to str(8): name,
                    ' credits, remaining credits, start date, end date, end time, subscription
                    ' type, customer id and subscription id.
                    lb_welcome.Text = str(0).Trim
                    lb_credits.Text = str(1)

                    lb_remain_credits.Text = str(2).Trim
                    lb_startdate.Text = str(3).Trim
                    lb_enddate.Text = str(4).Trim
                    lb_endtime.Text = str(5).Trim
                    lb_subscription_type.Text = str(6).Trim
                    lb_custid.Text = str(7).Trim
                    lb_subscription_id.Text = str(8).Trim
                    CREDITS = lb_remain_credits.Text
                    lk_login.Enabled = True
                    Dim clock As Date = Now
                    Dim time As TimeSpan = clock.TimeOfDay
                    ' TimeSpan text is "hh:mm:ss" followed by any fraction, so the first 8
                    ' characters keep the time to the second. For example 14:05:09.1234567 gives
                    ' "14:05:09".
                    Dim strTime As String = time.ToString.Substring(0, 8)
                    ' The server's today.php reply is converted to a Date, so the end date is
                    ' judged against the server's day rather than the local clock.
                    cur_date = GetPageHTML(url2)
                    ' The first branch is empty, so an end date later than the server date falls
                    ' through to g1. On the end day itself the end time is compared with the local
                    ' time as strings. This orders correctly when both are zero-padded "hh:mm:ss",
                    ' e.g. "18:00:00" > "14:05:09" goes on to g1.
                    If CDate(lb_enddate.Text) > cur_date Then
                    ElseIf CDate(lb_enddate.Text) = cur_date Then
                        If lb_endtime.Text > strTime Then
                            GoTo g1
                        End If
                        MsgBox("Subscription has ended")

                        Exit Sub
                    ElseIf CDate(lb_enddate.Text) < cur_date Then
                        MsgBox("Subscription has ended")

                        Exit Sub

                    End If
g1:                 ProgressBar2.BringToFront()
                    ProgressBar6.BringToFront()
                    btn_next.Enabled = True
                    ' The bars rise by 1 each 10 ms, so they fill in about a second while DoEvents
                    ' keeps the form painting. Value cannot pass Maximum, so the bars must start
                    ' at 0 with a Maximum of at least 100. Log out counts them back to 0.
                    For I As Integer = 1 To 100
                        ProgressBar2.Value += 1
                        ProgressBar6.Value += 1
                        System.Windows.Forms.Application.DoEvents()
                        Threading.Thread.Sleep(10)
                    Next


                    ' Every tab is enabled here, including those that the load and log out
                    ' handlers disable.
                    For I As Integer = 0 To tabs_count - 1
                        Dim tabPage As TabPage
                        tabPage = TabControl1.TabPages(I)
                        tabPage.Enabled = True
                    Next
                    lk_login.Text = "Log out"
                    txt_login.Enabled = False
                    Txt_password.Enabled = False

                    user_connect = True
                    ' Is_Demo is only ever cleared here, for a subscription id longer than 50
                    ' characters. Otherwise it keeps the value it already had.
                    If lb_subscription_id.Text.Trim.Length > 50 Then Is_Demo = False
                    ' If the browser already shows the Targeting Explorer page, the AdWords
                    ' controls are set to their logged-in state without a separate AdWords login.
                    If Not wb.Document Is Nothing Then
                        If wb.Document.Url.AbsolutePath = "/o/Targeting/Explorer" Then
                            lk_adwords_login.Text = "Logout Google Adwords"
                            lk_adwords_login.Tag = "logout"
                            ProgressBar14.BringToFront()
                            ProgressBar14.Value = 100
                            ProgressBar15.BringToFront()
                            ProgressBar15.Value = 100
                        End If
                    End If
                    MsgBox("Log in Succeeded")
                    lk_login.Enabled = True

                Else
                    MsgBox("Unexpected user login error.")
                    lk_login.Enabled = True
                End If
            End If


        ElseIf lk_login.Text = "Log out" Then
            lk_login.Text = "Log in"
            txt_login.Enabled = True
            Txt_password.Enabled = True
            user_connect = False
            For I As Integer = 100 To 0 Step -1
                ProgressBar2.Value = I
                ProgressBar6.Value = I
                Threading.Thread.Sleep(10)
            Next

            lb_welcome.Text = "Guest"
            lb_credits.Text = "0"

            ' After log out only the login and buy tabs stay enabled. The load handler also leaves
            ' the help tab enabled.
            For I As Integer = 0 To tabs_count - 1
                Dim tabPage As TabPage
                tabPage = TabControl1.TabPages(I)
                tabPage.Enabled = False
                If tabPage.Name = "tb_login" Or tabPage.Name = "tb_buy" Then tabPage.Enabled = True
            Next
            txt_login.Text = ""
            Txt_password.Text = ""

            ProgressBar2.SendToBack()
            ProgressBar6.SendToBack()
            MsgBox("Log out succeeded")
            lk_login.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Builds the starting state in a fixed order. It sets the title and the theme list, then the
    ''' image buttons and the output and template paths. It then opens only the login, buy and help
    ''' tabs, lists the local *.kdf databases in the grid, reads the scrap fields and fills the
    ''' category list.
    ''' </summary>
    Private Sub web_booster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myversion As System.Version = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version

        Me.Text = "Web Booster Version " + myversion.Major.ToString + "." + myversion.Minor.ToString + "   Build " + myversion.Build.ToString + "     Powered by GarvoLin Software, Inc."
        ' Only file names go into cb_theme, not full paths. GetFiles throws if the Skins folder is
        ' missing.
        Dim files As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(My.Application.Info.DirectoryPath + "\Skins", FileIO.SearchOption.SearchTopLevelOnly, "*.*")
        For I As Integer = 0 To files.Count - 1
            cb_theme.Items.Add(Path.GetFileName(files(I)))
        Next

        Dim ImageButtonComponent As New ImageButton
        ImageButtonComponent.InitForm(Me)

        ' The folder is given with backslashes. ImageButton turns them into "/" before loading the
        ' pictures, which must exist under these names.
        ImageButtonComponent.PrepareImageButtons(Application.StartupPath + "\buttons\", False)
        ImageButtonComponent.AddImageButton(btn_next, "out1.png", "over1.png", "pressed1.png")
        ImageButtonComponent.AddImageButton(btn_prev, "out2.png", "over2.png", "pressed2.png")
        ImageButtonComponent.AddImageButton(btn_exit, "out3.png", "over3.png", "pressed3.png")
        tb_folderpath.Text = Application.StartupPath + "\webpages"
        Generated_Pages_Path = Application.StartupPath + "\webpages"
        ' The template path is built with forward slashes and a trailing "/", unlike the other
        ' paths here.
        template_path = Application.StartupPath + "/templates/images_red/"
        logo_file = "logo1.jpg"
        Dim tabs_count As Integer = TabControl1.TabCount
        For I As Integer = 0 To tabs_count - 1
            Dim tabPage As TabPage
            tabPage = TabControl1.TabPages(I)
            tabPage.Enabled = False
            If tabPage.Name = "tb_login" Or tabPage.Name = "tb_buy" Or tabPage.Name = "tb_help" Then tabPage.Enabled = True
            If tabPage.Name = "tb_keywords" Then tabPage.Visible = False
        Next

        ' Below Code is to read downloaded files from local drive
        Dim directoryInfo As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(Application.StartupPath + "\database\")

        Dim searchPattern As String = "*.kdf"
        'Get the File with an Array

        Dim FIL As FileInfo() = directoryInfo.GetFiles(searchPattern)

        ' Each database file gets one grid row: its name, its line count as the keyword count, its
        ' size in KB, "100" and an unchecked box. This is the same column order that
        ' btn_retrieve_Click uses.
        For Each F As FileInfo In FIL


            Dim sr As System.IO.StreamReader = System.IO.File.OpenText(F.FullName)

            Dim keyword_count As Integer = 0
            ' Every line counts, empty ones included, so a file with a trailing blank line reports
            ' one keyword more.
            While Not sr.ReadLine() Is Nothing
                keyword_count += 1
            End While
            sr.Close()

            Dim rowIndex As Integer = DataGridView1.Rows.Add()
            DataGridView1.Rows(rowIndex).Cells(0).Value = F.Name  'Database Name
            DataGridView1.Rows(rowIndex).Cells(1).Value = keyword_count 'Number of keywords
            ' CInt rounds halves to even, so 1536 bytes (1.5) shows "2 k" and 2560 bytes (2.5)
            ' also shows "2 k".
            DataGridView1.Rows(rowIndex).Cells(2).Value = (CInt((F.Length) / 1024)).ToString + " k"
            DataGridView1.Rows(rowIndex).Cells(3).Value = "100"
            DataGridView1.Rows(rowIndex).Cells(4).Value = False

        Next

        Me.ScrapReader = New ScrapReader(_lst, "upublish.txt")
        ScrapReader.ReadFields()

        cb_Search.Items.Add("Arts-and-humanities")
        cb_Search.Items.Add("Automotive")
        cb_Search.Items.Add("Beauty-and-fashion")
        cb_Search.Items.Add("Business-and-management")
        cb_Search.Items.Add("Computer")
        cb_Search.Items.Add("Family-and-home")
        cb_Search.Items.Add("Finance-and-investments")
        cb_Search.Items.Add("Fitness-and-nutrition")
        cb_Search.Items.Add("Food-and-Drink")
        cb_Search.Items.Add("Health-and-wellness")
        cb_Search.Items.Add("Internet-and-marketing")
        cb_Search.Items.Add("Legal")
        cb_Search.Items.Add("Politics-and-commentary")
        cb_Search.Items.Add("Reference-and-Education")
        cb_Search.Items.Add("Relationships-and-marriage")
        cb_Search.Items.Add("Self-improvement")
        cb_Search.Items.Add("Shopping-and-products")
        cb_Search.Items.Add("Society-and-culture")
        cb_Search.Items.Add("Sports-and-games")
        cb_Search.Items.Add("Technology-and-electronics")
        cb_Search.Items.Add("Travel-and-Leisure")
        cb_Search.Items.Add("Writing")
        ' Selecting index 0 means cb_Search never starts with no category chosen.
        cb_Search.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The key string is reversed, then hashed with MD5 into 16 bytes, which TripleDES takes as a
    ''' two-part key. The text is ASCII-encoded, so non-ASCII characters become '?' and cannot come
    ''' back on decryption. The default padding fills the last block, and the result is returned as
    ''' Base64.
    ''' </summary>
    Public Shared Function EncryptTripleDES(ByVal sIn As String, ByVal sKey As String) As String
        Dim DES As New TripleDESCryptoServiceProvider()
        Dim hashMD5 As New MD5CryptoServiceProvider()

        ' DecryptTripleDES scrambles the key the same way, so the same key string on both sides
        ' gives the same DES key.
        sKey = ScrambleKey(sKey)

        DES.Key = hashMD5.ComputeHash(ASCIIEncoding.ASCII.GetBytes(sKey))
        ' ECB uses no IV, so the same text and key always give the same Base64 string, and
        ' decryption needs only the key.
        DES.Mode = CipherMode.ECB
        Dim DESEncrypter As ICryptoTransform = DES.CreateEncryptor()

        Dim Buffer As Byte() = ASCIIEncoding.ASCII.GetBytes(sIn)

        ' The following calls to DESEncrypter returns a byte array of sufficient length
        ' to hold the encrypted and appended padding.
        Return Convert.ToBase64String(DESEncrypter.TransformFinalBlock(Buffer, 0, Buffer.Length))
    End Function

    ''' <summary>
    ''' Reverses EncryptTripleDES step by step: same key derivation and mode, Base64 decoded first,
    ''' and the plain bytes read back as ASCII.
    ''' </summary>
    Public Shared Function DecryptTripleDES(ByVal sOut As String, ByVal sKey As String) As String
        Dim DES As New TripleDESCryptoServiceProvider()
        Dim hashMD5 As New MD5CryptoServiceProvider()

        sKey = ScrambleKey(sKey)
        DES.Key = hashMD5.ComputeHash(ASCIIEncoding.ASCII.GetBytes(sKey))
        DES.Mode = CipherMode.ECB
        Dim DESDecrypter As ICryptoTransform = DES.CreateDecryptor()
        Dim Buffer As Byte() = Convert.FromBase64String(sOut)
        Return ASCIIEncoding.ASCII.GetString(DESDecrypter.TransformFinalBlock(Buffer, 0, Buffer.Length))
    End Function

    ''' <summary>
    ''' ScrambleKey reverses the sKey string
    ''' </summary>
    Private Shared Function ScrambleKey(ByVal v_strKey As String) As String
        Dim strTempB As New StringBuilder()
        ' The loop walks positions from the end. For "abc", intIndexA 1, 2, 3 gives intCurPos 3,
        ' 2, 1 and the result "cba". An empty key yields an empty string.
        For intIndexA As Integer = 1 To v_strKey.Length
            Dim intCurPos As Integer = v_strKey.Length - intIndexA + 1
            strTempB.Append(Mid(v_strKey, intCurPos, 1))
        Next
        Return strTempB.ToString
    End Function
    ''' <summary>
    ''' Builds a five-column table from the sorted database list file. Each row fills only the first
    ''' two columns, in order, and the rest stay empty.
    ''' </summary>
    Public Function GetTable() As DataTable

        Dim table As DataTable = New DataTable()

        table.Columns.Add("Database Name", GetType(String))
        table.Columns.Add("Number of keywords", GetType(Integer))
        table.Columns.Add("Size", GetType(String))
        table.Columns.Add("Availability", GetType(Boolean))
        table.Columns.Add("Keywords in Demo", GetType(Integer))

        Dim STR() As String


        ' Populate_Array splits on CRLF and sorts, so rows come out alphabetical, with any empty
        ' line first.
        Populate_Array(STR, Application.StartupPath & "\keywords_database_list.txt")
        For i As Integer = 0 To STR.Length - 1

            table.Rows.Add(STR(i), False)

        Next

        Return table

    End Function

    ''' <summary>
    ''' Fills the grid from the list file with fixed values for every row, not from the files
    ''' themselves. Its cells 3 and 4 hold False and "100", the reverse of the order used at load
    ''' and after a download.
    ''' </summary>
    Private Sub Populate_DataGrid()
        Dim STR() As String


        Populate_Array(STR, Application.StartupPath & "\keywords_database_list.txt")
        For i As Integer = 0 To STR.Length - 1
            Dim rowIndex As Integer = DataGridView1.Rows.Add()
            DataGridView1.Rows(rowIndex).Cells(0).Value = STR(i)
            DataGridView1.Rows(rowIndex).Cells(1).Value = 10000
            DataGridView1.Rows(rowIndex).Cells(2).Value = "100 K"
            DataGridView1.Rows(rowIndex).Cells(3).Value = False
            DataGridView1.Rows(rowIndex).Cells(4).Value = "100"

        Next
    End Sub

    ''' <summary>
    ''' Walks the tabs in a fixed order by tab Name: login, keywords, list, google, Articles,
    ''' template, logo, generate, help, buy. Next is disabled on reaching buy, and a click on any
    ''' other tab name does nothing.
    ''' </summary>
    Private Sub btn_next_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_next.Click
        If TabControl1.SelectedTab.Name = "tb_login" Then
            btn_prev.Enabled = True
            btn_next.Enabled = True
            TabControl1.SelectedTab = tb_keywords
        ElseIf TabControl1.SelectedTab.Name = "tb_keywords" Then
            TabControl1.SelectedTab = tb_list
        ElseIf TabControl1.SelectedTab.Name = "tb_list" Then
            TabControl1.SelectedTab = tb_google

        ElseIf TabControl1.SelectedTab.Name = "tb_google" Then
            TabControl1.SelectedTab = tb_Articles
        ElseIf TabControl1.SelectedTab.Name = "tb_Articles" Then
            TabControl1.SelectedTab = tb_template
        ElseIf TabControl1.SelectedTab.Name = "tb_template" Then
            TabControl1.SelectedTab = tb_logo

        ElseIf TabControl1.SelectedTab.Name = "tb_logo" Then
            TabControl1.SelectedTab = tb_generate

        ElseIf TabControl1.SelectedTab.Name = "tb_generate" Then
            TabControl1.SelectedTab = tb_help

        ElseIf TabControl1.SelectedTab.Name = "tb_help" Then
            TabControl1.SelectedTab = tb_buy
            btn_next.Enabled = False
            btn_prev.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Walks the same order backwards. Prev is disabled on reaching login, and Next is re-enabled
    ''' when leaving buy.
    ''' </summary>
    Private Sub btn_prev_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_prev.Click
        If TabControl1.SelectedTab.Name = "tb_buy" Then
            TabControl1.SelectedTab = tb_help
            btn_next.Enabled = True
            btn_prev.Enabled = True
        ElseIf TabControl1.SelectedTab.Name = "tb_help" Then
            TabControl1.SelectedTab = tb_generate
        ElseIf TabControl1.SelectedTab.Name = "tb_generate" Then
            TabControl1.SelectedTab = tb_logo
        ElseIf TabControl1.SelectedTab.Name = "tb_logo" Then
            TabControl1.SelectedTab = tb_template

        ElseIf TabControl1.SelectedTab.Name = "tb_template" Then
            TabControl1.SelectedTab = tb_Articles
        ElseIf TabControl1.SelectedTab.Name = "tb_Articles" Then
            TabControl1.SelectedTab = tb_google
        ElseIf TabControl1.SelectedTab.Name = "tb_google" Then
            TabControl1.SelectedTab = tb_list

        ElseIf TabControl1.SelectedTab.Name = "tb_list" Then
            TabControl1.SelectedTab = tb_keywords
        ElseIf TabControl1.SelectedTab.Name = "tb_keywords" Then
            TabControl1.SelectedTab = tb_login
            btn_prev.Enabled = False
            btn_next.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' The server list is read as triples of file name, keyword count and byte size, e.g.
    ''' "a.kdf#10#2048#b.kdf#5#1024". The button text acts as a three-state switch. The list is
    ''' fetched on every click, Stop clicks included.
    ''' </summary>
    Private Sub btn_retrieve_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_retrieve.Click
        Dim SW As StreamWriter
        Dim index As Integer
        Dim html As String = GetPageHTML("http://license-server.example/traverse.php")
        Dim str() As String = html.Split("#")

        ' These Static values outlive each call. download_index keeps the next triple so a resume
        ' skips what was done, and mystop lets a later click stop the loop of an earlier one.
        Static download_index As Integer = 0
        Static mystop As Boolean = False
        If btn_retrieve.Text = "Download Keywords Database" Then
            btn_retrieve.Text = "Stop Dwnloading"
            btn_retrieve.ForeColor = Color.Red
            mystop = False
        ElseIf btn_retrieve.Text = "Stop Dwnloading" Then
            'Stop Downloading
            btn_retrieve.Text = "Resume Downloading ...."
            btn_retrieve.ForeColor = Color.Green
            mystop = True
            ' The earlier click is still inside its loop, pumping messages with DoEvents. This
            ' Stop click runs nested within it, and the flag it sets ends that loop's work.
            Exit Sub
        ElseIf btn_retrieve.Text = "Resume Downloading ...." Then
            btn_retrieve.Text = "Stop Dwnloading"
            btn_retrieve.ForeColor = Color.Red
            mystop = False
        End If
        Application.DoEvents()
        ' Maximum is the number of triples. For the six-item example above it is 2, and a trailing
        ' "#" gives 7 items, 7 / 3 = 2.33, still 2.
        ProgressBar3.Maximum = str.Length / 3

        ' Looping from where it stoped
        index = download_index

        For I As Integer = index To str.Length - 2 Step 3
            Application.DoEvents()
            If Not mystop Then
                ' The index moves on before the download, so after a stop the resume starts at the
                ' next triple.
                download_index += 3
                ' Only the name's last part is used, so the file stays in the database folder.
                Dim file_name As String = Path.GetFileName(str(I).Replace("\", "/"))
                ' Files already on disk get no new row, but the progress bar still steps for them.
                If Not File.Exists(Application.StartupPath + "\database\" & file_name) Then
                    Dim rowIndex As Integer = DataGridView1.Rows.Add()
                    lb_progress.Text = "Downloading " & str(I) + " Keywords Database File"
                    html = GetPageHTML("http://license-server.example/database/" & str(I))
                    Application.DoEvents()
                    SW = New StreamWriter(Application.StartupPath + "\database\" & file_name)
                    SW.Write(html)
                    SW.Close()
                    DataGridView1.Rows(rowIndex).Cells(0).Value = file_name
                    DataGridView1.Rows(rowIndex).Cells(1).Value = str(I + 1)
                    ' The size field is in bytes, so "2048" shows "2 k".
                    DataGridView1.Rows(rowIndex).Cells(2).Value = (CInt(CInt(str(I + 2)) / 1024)).ToString + " k"
                    DataGridView1.Rows(rowIndex).Cells(3).Value = "100"
                    DataGridView1.Rows(rowIndex).Cells(4).Value = False
                End If
                ProgressBar3.PerformStep()
            End If
        Next
        If Not mystop Then
            lb_progress.Text = "Keywords Database is up to data"
            btn_retrieve.Text = "Download Keywords Database"
            btn_retrieve.ForeColor = Color.Black
        End If
        If mystop Then
            lb_progress.Text = "Download was Stopped!!"

        End If
    End Sub

    ''' <summary>
    ''' For each *.kdf file, each non-empty line goes through Encrypt with a fixed key, and the
    ''' result is written to a file of the same name in the db folder. File.Create replaces any file
    ''' already there, and the db folder must exist.
    ''' </summary>
    Private Sub Encrypt_Files()
        Dim directoryInfo As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(Application.StartupPath + "\database\")

        Dim searchPattern As String = "*.kdf"
        'Get the File with an Array

        Dim FIL As FileInfo() = directoryInfo.GetFiles(searchPattern)
        For Each F As FileInfo In FIL
            Dim sr As StreamReader = New StreamReader(F.FullName)

            Dim myFilestream = System.IO.File.Create(Application.StartupPath + "\db\" & F.Name)

            Dim sw As New System.IO.StreamWriter(myFilestream)
            Dim Str, k As String
            Str = sr.ReadLine
            While Not Str Is Nothing

                ' In VB, a String compared with Nothing is compared with "", so empty lines are
                ' skipped and not written.
                If Not Str = Nothing Then
                    k = Encrypt(Str, "ENCRYPTION_KEY_PLACEHOLDER", False)
                    sw.WriteLine(k)

                End If
                Str = sr.ReadLine
            End While
            sr.Close()
            sw.Flush()
            sw.Close()

        Next
    End Sub
End Class
