Imports System.IO
Imports System.Management


Partial Public Class web_booster
    Inherits System.Windows.Forms.Form

    Private WithEvents cur_document As System.Windows.Forms.HtmlDocument

    Private Sub btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_exit.Click
        Me.Close()

    End Sub

    'This function returns the HTML code of the URL entered as parameter
    Private Function GetPageHTML(ByVal URL As String) As String
        'If the WebClient throws an error it has no connection or the URL does not exist

        Me.connect_status = True  '300709 
        ' connect_status is set True before the download, so it stays True only when the download
        ' succeeds. Any error jumps to ErrHandler.
        On Error GoTo ErrHandler
        Dim client As New System.Net.WebClient
        Dim utf8 As New System.Text.UTF8Encoding()
        ' The bytes are always decoded as UTF-8, whatever charset the page declares.
        Return utf8.GetString(client.DownloadData(URL))
ErrHandler:
        Me.connect_status = False  '300709 
        ' On failure the Integer -1 becomes the String "-1", so callers should check
        ' connect_status rather than the text.
        Return -1
    End Function

    ''' <summary>
    ''' Encoding.Default is the machine's ANSI code page, so non-ASCII input can hash differently on
    ''' other machines. The result is always 32 lowercase hex characters.
    ''' </summary>
    Public Function getMd5Hash(ByVal input As String) As String

        ' Create a new instance of the MD5CryptoServiceProvider object.
        Dim md5Hasher As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()

        ' Convert the input string to a byte array and compute the hash.
        Dim data As Byte() = md5Hasher.ComputeHash(System.Text.Encoding.Default.GetBytes(input))

        ' Create a new Stringbuilder to collect the bytes
        ' and create a string.
        Dim sBuilder As New System.Text.StringBuilder()

        ' Loop through each byte of the hashed data 
        ' and format each one as a hexadecimal string.
        Dim i As Integer
        For i = 0 To data.Length - 1
            sBuilder.Append(data(i).ToString("x2"))
        Next i

        ' Return the hexadecimal string.
        Return sBuilder.ToString()

    End Function 'GetMd5Hash
    Private Sub Create_Index_Content(ByVal MyFileName As String, ByVal page_contents As String)
        Dim file_number As Integer
        file_number = FreeFile()
        ' Binary mode keeps an existing file's length, so an older page is removed first.
        File.Delete(MyFileName)
        FileOpen(file_number, MyFileName, OpenMode.Binary)

        Dim read_template As New IO.StreamReader("templates\sub_index.tpl")



        Dim readline, index_template As String



        readline = ""
        index_template = ""

        ' The template is read once and kept in index_file_Template for later calls.
        If index_file_Template = "" Then

            readline = read_template.ReadLine
            Do While Not readline Is Nothing
                ' Each line is prefixed with vbCrLf, so the built template starts with a blank
                ' line.
                index_file_Template = index_file_Template & vbCrLf & readline
                readline = read_template.ReadLine
            Loop

        End If
        read_template.Close()
        index_template = index_file_Template
        ' page_contents is inserted first, so any $$main_keyword$$ or $$publisher_id$$ text inside
        ' it is replaced too.
        index_template = index_template.Replace("$$page_contents$$", page_contents)
        index_template = index_template.Replace("$$main_keyword$$", main_keyword)

        index_template = index_template.Replace("$$publisher_id$$", publisher_id)
        index_template = index_template.Replace("$$site_name$$", "Sample Site")
        index_template = index_template.Replace("$$web_site$$", "www.samplesite.example")
        ' Writes the text starting at byte position 1 of the file.
        FilePut(file_number, index_template, 1L, False) '''Write a line of text.
        FileClose(file_number)
    End Sub
    Private Sub Populate_Array(ByRef StrArray() As String, ByVal fl As String)

        Dim objReader As System.IO.StreamReader
        Dim strOneLine As String

        objReader = System.IO.File.OpenText(fl)
        strOneLine = objReader.ReadToEnd
        objReader.Close()

        ' Only CRLF breaks lines; LF-only files stay one element. A trailing CRLF leaves an empty
        ' last element, and an empty file gives one empty element.
        StrArray = Split(strOneLine, vbCrLf)

        ' Empty elements sort first.
        Array.Sort(StrArray)

    End Sub

    ''' <summary>
    ''' Only the space character becomes "_". For example, "big red car" becomes "big_red_car". A
    ''' Nothing argument throws on .Length.
    ''' </summary>
    Public Function PutDash(ByVal OldStr As String) As String
        Dim NewStr As String

        NewStr = ""
        For i As Integer = 1 To OldStr.Length
            If Mid(OldStr, i, 1) = " " Then
                NewStr = NewStr & "_"
            Else
                NewStr = NewStr & Mid(OldStr, i, 1)
            End If

        Next
        Return NewStr

    End Function

End Class
