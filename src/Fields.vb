''' <summary>
''' Holds a start and end text value plus flags saying whether the pair opens or closes a block.
''' Both values have carriage returns and line feeds stripped when set and again when read. The two
''' block flags are kept as opposites once either is assigned, while InBlock is set separately and
''' starts as True. ToString joins the flags and raw values into a one-line label.
''' </summary>
Public Class Fields

    Private st As String
    Private ed As String
    Private isBlockStart As Boolean = False
    Private isBlockEnd As Boolean = False
    Private _inBlock As Boolean = True

    Public Property StartValue() As String
        Get
            Return st.Replace(vbCr, "").Replace(vbLf, "")
        End Get
        Set(ByVal Value As String)
            st = Value.Replace(vbCr, "").Replace(vbLf, "")
        End Set
    End Property

    Public Property EndValue() As String
        Get
            Return ed.Replace(vbCr, "").Replace(vbLf, "")
        End Get
        Set(ByVal Value As String)
            ed = Value.Replace(vbCr, "").Replace(vbLf, "")
        End Set
    End Property

    Public Property BlockStart() As Boolean
        Get
            Return isBlockStart
        End Get
        Set(ByVal Value As Boolean)
            ' Assigning either block flag sets the other to its opposite, so after any assignment
            ' exactly one is True; only the initial state has both False.
            isBlockStart = Value
            isBlockEnd = Not Value
        End Set
    End Property

    Public Property BlockEnd() As Boolean
        Get
            Return isBlockEnd
        End Get
        Set(ByVal Value As Boolean)
            isBlockEnd = Value
            isBlockStart = Not Value
        End Set
    End Property

    Public Property InBlock() As Boolean
        Get
            Return _inBlock
        End Get
        Set(ByVal Value As Boolean)
            _inBlock = Value
        End Set
    End Property

    Public Overrides Function ToString() As String
        ' Example: with BlockStart True, start "a" and end "b", this gives "Start: a - b"; with
        ' neither flag set it gives "a - b".
        Return IIf(isBlockStart, "Start: ", IIf(isBlockEnd, "End: ", "")) & st & " - " & ed
    End Function
End Class
