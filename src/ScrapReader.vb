' Reads pipe-delimited field definitions from a text file into a caller's list of Fields. The
' constructor with arguments must run first, since it stores the file name and list in shared
' state. ReadFields then appends one Fields per line, and NumFields counts entries. Every instance
' sees the latest list and file.
Imports System.IO

Public Class ScrapReader

    Private Shared Property FileName() As String
        Get
            Return _file
        End Get
        Set(ByVal value As String)
            _file = value
        End Set
    End Property

    Private Shared _lst As IList(Of Fields)
    Private Shared _file As String

    Public Shared ReadOnly Property NumFields() As Integer
        Get
            Dim i As Integer = 0
            For Each f As Fields In _lst

                ' Only plain fields count; block start and block end markers are skipped.
                If Not f.BlockEnd And Not f.BlockStart Then
                    i += 1
                End If
            Next
            Return i
        End Get
    End Property

    Public Sub New()

    End Sub

    ''' <summary>
    ''' The passed list is cleared here, so anything it held is gone before ReadFields fills it.
    ''' </summary>
    Public Sub New(ByRef ilst As IList(Of Fields), ByVal file As String)

        FileName = file

        _lst = ilst
        _lst.Clear()

    End Sub


    Public Shared Sub ReadFields()
        Dim sr As StreamReader = Nothing

        Try

            If IO.File.Exists(FileName) Then

                sr = New StreamReader(FileName)

                While Not sr.EndOfStream

                    ' Parts are start value, end value, block-start flag, block-end flag and an
                    ' optional in-block flag, e.g. "a|b|True|False" gives a block start.
                    Dim data() As String = sr.ReadLine.Split("|"c)

                    If data.Length > 0 Then

                        Dim field As New Fields


                        field.StartValue = data(0)
                        field.EndValue = data(1)

                        ' Block end is read only when block start is not "True", so a field is
                        ' never both.
                        If data(2) = "True" Then
                            field.BlockStart = True

                        ElseIf data(3) = "True" Then
                            field.BlockEnd = True

                        End If

                        ' InBlock changes only when a fifth part reads "False"; otherwise the
                        ' Fields default stands.
                        If data.Length > 4 Then
                            If data(4) = "False" Then
                                field.InBlock = False

                            End If

                        End If

                        _lst.Add(field)

                    End If

                End While

                sr.Close()
            Else
                MessageBox.Show("File not found : " & FileName, "Error")
            End If

        Catch ex As Exception
            MessageBox.Show("Error reading file")
            If sr IsNot Nothing Then
                sr.Close()
            End If
        End Try

    End Sub

End Class
