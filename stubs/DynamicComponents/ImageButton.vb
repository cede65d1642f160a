' Small replacement for the DynamicComponents image button library: it gives a form's buttons
' pictures from a folder, one for the mouse outside, one for the mouse over and one while pressed.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms

Namespace DynamicComponents

    Public Class ImageButton

        Private _folder As String
        Private _stretch As Boolean
        Private ReadOnly _pictures As New List(Of Image)

        ''' <summary>
        ''' The pictures are released when the form that shows them goes.
        ''' </summary>
        Public Sub InitForm(ByVal form As Form)
            AddHandler form.Disposed, Sub() _pictures.ForEach(Sub(picture) picture.Dispose())
        End Sub

        ''' <summary>
        ''' The folder holds the pictures that AddImageButton names. With stretch the pictures fill
        ''' the button, else they are centred on it.
        ''' </summary>
        Public Sub PrepareImageButtons(ByVal folder As String, ByVal stretch As Boolean)
            ' Image.FromFile does not map backslashes under Mono, so the folder is kept with "/".
            _folder = folder.Replace("\", "/")
            _stretch = stretch
        End Sub

        Public Sub AddImageButton(ByVal button As Button, ByVal outImage As String, ByVal overImage As String, ByVal pressedImage As String)
            Dim outPicture As Image = Image.FromFile(Path.Combine(_folder, outImage))
            Dim overPicture As Image = Image.FromFile(Path.Combine(_folder, overImage))
            Dim pressedPicture As Image = Image.FromFile(Path.Combine(_folder, pressedImage))
            _pictures.AddRange({outPicture, overPicture, pressedPicture})

            button.BackgroundImageLayout = If(_stretch, ImageLayout.Stretch, ImageLayout.Center)
            button.BackgroundImage = outPicture
            AddHandler button.MouseEnter, Sub() button.BackgroundImage = overPicture
            AddHandler button.MouseLeave, Sub() button.BackgroundImage = outPicture
            AddHandler button.MouseDown, Sub() button.BackgroundImage = pressedPicture
            AddHandler button.MouseUp, Sub() If Not button.IsDisposed Then button.BackgroundImage = If(button.ClientRectangle.Contains(button.PointToClient(Control.MousePosition)), overPicture, outPicture)
        End Sub

    End Class

End Namespace
