''' <summary>
''' OK calls Navigate on wb with Nav_URL, which callers set beforehand; Cancel closes the form
''' without navigating.
''' </summary>
Public Class MSG_Form

    Public Nav_URL As String
    Private Sub OK_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Btn.Click
        wb.Navigate(Nav_URL)
    End Sub

    Private Sub Cancel_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Btn.Click
        Me.Close()
    End Sub

End Class
