' Stand-in for the vendor's servers: the licence server (which always refuses a log-in), the
' keyword-database catalogue and downloads, the credits (billing) server, the account sign-up
' service, and the version and chat lists; and the article directory the program reads its
' articles from. The program keeps its own addresses; http_proxy points them here. Its answers
' come from the request, the files under files\ and what it was told before.
Imports System.Collections.Generic
Imports System.IO
Imports System.Net
Imports System.Security.Cryptography
Imports System.Text

Module Server

    Private ReadOnly Files As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "files")
    ' Registered accounts by encrypted e-mail, and the e-mail registered from each machine.
    Private ReadOnly Accounts As New Dictionary(Of String, Integer)
    Private ReadOnly Machines As New Dictionary(Of String, String)
    ' The credits server answers unpaid until a test's own request to /paid?yes switches it.
    Private Paid As Boolean = False

    ''' <summary>
    ''' Serves on the port given as the first argument, 8642 by default, until it is stopped.
    ''' </summary>
    Sub Main(ByVal args() As String)
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://*:" & If(args.Length > 0, args(0), "8642") & "/")
        listener.Start()
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim answer As String = Nothing
            Try
                answer = Reply(context.Request.Url)
            Catch ex As IOException
            End Try
            If answer Is Nothing Then
                context.Response.StatusCode = 404
            Else
                Dim bytes() As Byte = Encoding.UTF8.GetBytes(answer)
                context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            End If
            context.Response.Close()
        Loop
    End Sub

    ''' <summary>
    ''' The answer for one address, or Nothing where there is none.
    ''' </summary>
    Private Function Reply(ByVal url As Uri) As String
        Dim query As Dictionary(Of String, String) = Parameters(url.Query)
        Select Case url.Host & url.AbsolutePath
            Case "www.license-server.example/verify.php"
                Return "Not Registered"
            Case "license-server.example/traverse.php"
                Dim catalogue As New StringBuilder()
                For Each file As String In Directory.GetFiles(Path.Combine(Files, "database"))
                    catalogue.Append(Path.GetFileName(file) & "#" & IO.File.ReadAllLines(file).Length & "#" & New FileInfo(file).Length & "#")
                Next
                Return catalogue.ToString()
            Case "credits-server.example/update_credits.php"
                Return If(Paid, "Updated", "Not paid")
            Case "www.keywordtools.example/register.php"
                Return Register(query("para1"), query("para8") & "|" & query("para9"))
            Case "www.keywordtools.example/sendmail.php", "www.keywordtools.example/senderror.php"
                Return "Sent"
            Case "www.vendor.example/version.txt", "www.vendor.example/chatlist.txt"
                Return File.ReadAllText(Path.Combine(Files, url.AbsolutePath.Substring(1)))
        End Select
        If url.Host = "license-server.example" AndAlso url.AbsolutePath.StartsWith("/database/") Then
            Return File.ReadAllText(Path.Combine(Files, url.AbsolutePath.Substring(1)))
        ElseIf url.Host = "www.upublish.info" AndAlso url.AbsolutePath.StartsWith("/Category/") Then
            Return Category(Uri.UnescapeDataString(url.AbsolutePath.Substring(10)))
        ElseIf url.Host = "www.upublish.info" AndAlso url.AbsolutePath.StartsWith("/Article/") Then
            Dim name As String = url.AbsolutePath.Substring(9)
            Return ArticlesPage({New KeyValuePair(Of String, String())(name, File.ReadAllLines(Path.Combine(Files, "articles", name & ".txt")))})
        ElseIf url.AbsolutePath = "/paid" Then
            Paid = (url.Query = "?yes")
            Return Paid.ToString()
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' The articles of a category, asked for as "<name>/<id>" as the program's category list
    ''' gives it, or else those whose text holds the term, two to a page; a "/<page>" after it picks
    ''' the page. Each file in files\articles holds the category, title, author and summary on its
    ''' first four lines and the body below them.
    ''' </summary>
    Private Function Category(ByVal request As String) As String
        Dim articles = Directory.GetFiles(Path.Combine(Files, "articles")).OrderBy(Function(f) f).ToDictionary(Function(f) Path.GetFileNameWithoutExtension(f), Function(f) File.ReadAllLines(f))
        Dim topic As String = articles.Values.Select(Function(a) a(0)).FirstOrDefault(Function(c) (request & "/").StartsWith(c & "/"))
        Dim term As String = If(topic, If(request.Contains("/"), request.Substring(0, request.LastIndexOf("/"c)), request))
        Dim page As Integer = If(request.Length > term.Length, CInt(Val(request.Substring(term.Length + 1))), 1)
        Dim found = articles.Where(Function(a) If(topic Is Nothing, String.Join(" ", a.Value.Skip(1)).IndexOf(term, StringComparison.OrdinalIgnoreCase) >= 0, a.Value(0) = topic))
        Return ArticlesPage(found.Skip((page - 1) * 2).Take(2))
    End Function

    ''' <summary>
    ''' A page with each article, by name, in the markup that the program's upublish.txt reads.
    ''' </summary>
    Private Function ArticlesPage(ByVal articles As IEnumerable(Of KeyValuePair(Of String, String()))) As String
        Dim page As New StringBuilder("<html><body>" & vbLf)
        For Each article As KeyValuePair(Of String, String()) In articles
            page.Append("<div class=article><h1><a href=""http://www.upublish.info/Article/" & article.Key & """>" & article.Value(1) & "</a></h1>" & vbLf &
                        "<p class=summary>" & article.Value(3) & "</p>" & vbLf &
                        "<div class=body>" & String.Join(vbLf, article.Value.Skip(4)) & "</div>" & vbLf &
                        "<span class=author>" & article.Value(2) & "</span></div><!-- article -->" & vbLf)
        Next
        Return page.Append("</body></html>").ToString()
    End Function

    ''' <summary>
    ''' The query's parameters as they were sent: base64 "+" and "/" arrive unencoded, so the text
    ''' is not URL-decoded.
    ''' </summary>
    Private Function Parameters(ByVal query As String) As Dictionary(Of String, String)
        Dim values As New Dictionary(Of String, String)
        For Each pair As String In query.TrimStart("?"c).Split("&"c)
            Dim at As Integer = pair.IndexOf("="c)
            If at > 0 Then values(pair.Substring(0, at)) = pair.Substring(at + 1)
        Next
        Return values
    End Function

    Private Function Register(ByVal encryptedMail As String, ByVal machine As String) As String
        If Accounts.ContainsKey(encryptedMail) Then Return "Exist"
        If Machines.ContainsKey(machine) Then Return "SameUser#" & Machines(machine)
        Accounts(encryptedMail) = Accounts.Count + 1
        Machines(machine) = Decrypt(encryptedMail)
        Return Accounts(encryptedMail).ToString()
    End Function

    ''' <summary>
    ''' The e-mail as the program encrypts it: TripleDES, ECB, PKCS7, with its 24-character key.
    ''' </summary>
    Private Function Decrypt(ByVal text As String) As String
        Dim tdes As New TripleDESCryptoServiceProvider()
        tdes.Key = Encoding.UTF8.GetBytes("YOUR-24-CHAR-KEY-HERE-00")
        tdes.Mode = CipherMode.ECB
        tdes.Padding = PaddingMode.PKCS7
        Dim data() As Byte = Convert.FromBase64String(text)
        Return Encoding.UTF8.GetString(tdes.CreateDecryptor().TransformFinalBlock(data, 0, data.Length))
    End Function

End Module
