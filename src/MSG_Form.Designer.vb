<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSG_Form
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
        Me.lb_message = New System.Windows.Forms.Label
        Me.OK_Btn = New System.Windows.Forms.Button
        Me.Cancel_Btn = New System.Windows.Forms.Button
        Me.wb = New System.Windows.Forms.WebBrowser
        Me.SuspendLayout()
        '
        'lb_message
        '
        Me.lb_message.AutoSize = True
        Me.lb_message.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_message.ForeColor = System.Drawing.Color.Maroon
        Me.lb_message.Location = New System.Drawing.Point(12, 24)
        Me.lb_message.Name = "lb_message"
        Me.lb_message.Size = New System.Drawing.Size(72, 16)
        Me.lb_message.TabIndex = 0
        Me.lb_message.Text = "................"
        '
        'OK_Btn
        '
        Me.OK_Btn.Location = New System.Drawing.Point(53, 85)
        Me.OK_Btn.Name = "OK_Btn"
        Me.OK_Btn.Size = New System.Drawing.Size(92, 42)
        Me.OK_Btn.TabIndex = 1
        Me.OK_Btn.Text = "Download Now"
        Me.OK_Btn.UseVisualStyleBackColor = True
        '
        'Cancel_Btn
        '
        Me.Cancel_Btn.Location = New System.Drawing.Point(278, 85)
        Me.Cancel_Btn.Name = "Cancel_Btn"
        Me.Cancel_Btn.Size = New System.Drawing.Size(92, 42)
        Me.Cancel_Btn.TabIndex = 2
        Me.Cancel_Btn.Text = "Not Now"
        Me.Cancel_Btn.UseVisualStyleBackColor = True
        '
        'wb
        '
        Me.wb.Location = New System.Drawing.Point(179, 85)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.Size = New System.Drawing.Size(64, 42)
        Me.wb.TabIndex = 3
        Me.wb.Visible = False
        '
        'MSG_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(431, 159)
        Me.Controls.Add(Me.wb)
        Me.Controls.Add(Me.Cancel_Btn)
        Me.Controls.Add(Me.OK_Btn)
        Me.Controls.Add(Me.lb_message)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "MSG_Form"
        Me.Text = "......."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lb_message As System.Windows.Forms.Label
    Friend WithEvents OK_Btn As System.Windows.Forms.Button
    Friend WithEvents Cancel_Btn As System.Windows.Forms.Button
    Friend WithEvents wb As System.Windows.Forms.WebBrowser
End Class
