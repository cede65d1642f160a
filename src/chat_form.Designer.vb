<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class chat_form
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Wb4 = New System.Windows.Forms.WebBrowser()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Wb4
        '
        Me.Wb4.Location = New System.Drawing.Point(1, -1)
        Me.Wb4.MinimumSize = New System.Drawing.Size(20, 20)
        Me.Wb4.Name = "Wb4"
        Me.Wb4.ScriptErrorsSuppressed = True
        Me.Wb4.Size = New System.Drawing.Size(725, 404)
        Me.Wb4.TabIndex = 133
        Me.Wb4.TabStop = False
        Me.Wb4.Tag = ""
        Me.Wb4.Url = New System.Uri("http://www.chat-host.example/chat.htm", System.UriKind.Absolute)
        '
        'Timer4
        '
        Me.Timer4.Enabled = True
        Me.Timer4.Interval = 10
        '
        'chat_form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(729, 406)
        Me.Controls.Add(Me.Wb4)
        Me.Name = "chat_form"
        Me.Text = "Chat Window"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Wb4 As System.Windows.Forms.WebBrowser
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
End Class
