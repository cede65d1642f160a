''' <summary>
''' Opens a chat client page in the embedded browser and clicks its send-message link.
''' DocumentCompleted keeps chat_document on the latest loaded page. The timer waits for a first
''' page, then navigates once, disables itself and polls for the link, using someWait to pump UI
''' messages between checks.
''' </summary>
Public Class chat_form

    Private WithEvents chat_document As HtmlDocument

    ''' <summary>
    ''' Blocks for about count times 100 ms while still handling UI messages, so someWait(5) waits
    ''' about half a second.
    ''' </summary>
    Private Sub someWait(ByVal count As Integer)
        For n = 0 To count - 1
            Threading.Thread.Sleep(100)
            Application.DoEvents()
        Next
    End Sub


    Private Sub chat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub Wb4_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles Wb4.DocumentCompleted
        chat_document = Wb4.Document
    End Sub

    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        ' Until a first page has loaded, the timer keeps ticking and does nothing.
        If chat_document Is Nothing Then Return

        Wb4.Navigate("http://www.chat-host.example/chat/client.php?locale=en")
        ' Disabled here, so ticks handled through DoEvents during the wait below do not run this
        ' handler again.
        Timer4.Enabled = False
        Dim myelement As HtmlElement = chat_document.GetElementById("sndmessagelnk")
        ' Polls about every 500 ms, for up to 30 s, until the message link exists. DoEvents lets
        ' DocumentCompleted replace chat_document during the wait.
        Dim polls As Integer = 0
        Do While myelement Is Nothing And polls < 60
            someWait(5)
            myelement = chat_document.GetElementById("sndmessagelnk")
            polls += 1
        Loop
        ' After 60 polls without the link, the handler gives up and the timer stays off, so
        ' nothing retries.
        If myelement Is Nothing Then Return
        myelement.InvokeMember("click")

    End Sub

    Private Sub chat_document_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.HtmlElementEventArgs) Handles chat_document.Click

    End Sub
End Class
