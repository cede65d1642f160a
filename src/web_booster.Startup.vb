' Launches and tears down the web_booster form: Main runs the form's default instance on an STA
' thread, the constructor builds its controls, and Dispose releases them. The fields below hold
' form-level settings and state with fixed defaults.
Imports System.ComponentModel
Imports System.Management

Partial Public Class web_booster
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            ' This sits in Finally so the base form is disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#End Region

    ''' <summary>
    ''' Windows Forms controls and the message loop need a single-threaded apartment.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' Application.Run returns only after this form closes, which ends the program.
        Application.Run(My.Forms.web_booster)
    End Sub


    Dim TestMode As Boolean = False
    Dim oDirectory As Hashtable = New Hashtable
    Dim main_keyword As String = "Web Booster"

    ''' <summary>
    ''' An upper bound of 11 gives each of these arrays twelve slots, indexes 0 through 11.
    ''' </summary>
    Dim aKeywords(11) As String
    Dim aKeywords_letter(11) As String
    Dim aKeywords_key(11) As String
    Dim keywords_limit As Integer = 1000
    Dim connect_status As Boolean = True
    Dim user_connect As Boolean = False
    Dim stop_app As Boolean = False
    Dim Is_Demo As Boolean = True

    Public m_currentKeyword As String = ""
    Public m_keywords As Hashtable = New Hashtable
    Dim isJavaScript As Boolean = False

    Private _lst As New List(Of Fields)
    Private _appendList As Boolean = False

    Dim searchURL As String = "http://www.upublish.info/Category/"
    Dim k_article As Integer = 0
    Dim int_article As Long = 0

    Dim index_file_Template As String = ""
    Dim page_file_Template As String = ""
    Dim template_path As String = "templates\images_red\"
    Dim logo_file As String = "logo6.jpg"

    Public parse_stop As Boolean = False
End Class
