' Declares part of a Windows Forms window: the control fields wired to events, plus the state the
' class keeps between calls. Because the class is Partial, every other declaration of web_booster
' in the project merges with this one into a single type. The fields in the two regions have no
' initializers. Until another member assigns them, arrays and Strings are Nothing and Integers are
' zero. The Public HtmlElement fields and the Hashtable can be read and written from outside the
' class.
Imports System.Diagnostics.FileVersionInfo
Imports System.Management
Imports System.Resources
Imports Microsoft.Win32
Imports System.ComponentModel
Imports System.Threading
Imports System.Data.OleDb
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class web_booster
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from anywhere in the assembly. WithEvents means a
    ''' handler declared with Handles on one of these names moves to the new control whenever the
    ''' field is reassigned.
    ''' </summary>
    Friend WithEvents tb_help As System.Windows.Forms.TabPage
    Friend WithEvents Database_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents keywords_Number As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A field named Size shadows the Size property that the Form inherits. Inside web_booster, a
    ''' bare Size therefore means this grid column, not the window's dimensions.
    ''' </summary>
    Friend WithEvents Size As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Demo_Keywords As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Availability is a check-box column, so its cells hold check states rather than the text held
    ''' by the four columns above it.
    ''' </summary>
    Friend WithEvents Availability As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents btn_select_all_database As System.Windows.Forms.Button
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents txt_email As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar14 As System.Windows.Forms.ProgressBar
    Friend WithEvents txt_pass As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lk_adwords_login As System.Windows.Forms.LinkLabel
    Friend WithEvents ProgressBar15 As System.Windows.Forms.ProgressBar
    Friend WithEvents txt_captcha As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txt_articles_num As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GB_pass As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel9 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel8 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel7 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel6 As System.Windows.Forms.LinkLabel
    Friend WithEvents ProgressBar7 As System.Windows.Forms.ProgressBar
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_sitetiltle As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txt_siteurl As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents lb_startdate As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lb_credits As System.Windows.Forms.Label
    Friend WithEvents lb_welcome As System.Windows.Forms.Label
    Friend WithEvents lb_subscription_id As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents lb_enddate As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lb_remain_credits As System.Windows.Forms.Label
    Friend WithEvents lb_subscription_type As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lb_custid As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents lb_endtime As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cb_theme As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn4 As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' Timer4 is a Windows Forms timer. Its Tick event is raised on the UI thread, so a handler can
    ''' touch Wb4 and the other controls without marshalling calls across threads.
    ''' </summary>
    Friend WithEvents Wb4 As System.Windows.Forms.WebBrowser
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents PB_Connecting As System.Windows.Forms.PictureBox
    Friend WithEvents PB_Loading As System.Windows.Forms.PictureBox
    Friend WithEvents cb_Search As System.Windows.Forms.ComboBox
    Friend WithEvents LinkLabel10 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel11 As System.Windows.Forms.LinkLabel


#Region "Variables"
    ''' <summary>
    ''' These arrays are declared without a size and stay Nothing until they are assigned or
    ''' ReDim'd. Indexing one or reading its Length before then throws a NullReferenceException.
    ''' </summary>
    Dim oKeywords() As String
    Dim oDescription() As String
    Dim oSummary() As String
    Dim oAuthors() As String
    Dim oTitles() As String
    Dim oLetters() As String
    Dim pre_folder As String
    Dim my_site_name As String
    Dim pre_index As String
    Dim main_trademark As String
    ''' <summary>
    ''' The counters start at zero. Any loop bounded by them runs no times until they are set.
    ''' </summary>
    Dim keywords_num As Integer
    Dim descrip_num As Integer
    Dim _Desc As String
    Dim Generated_Pages_Path As String
    Dim publisher_id As String
    Dim articles_num As Integer
    Dim CREDITS As Integer

    ''' <summary>
    ''' An HtmlElement belongs to the document it was taken from. Once the browser control loads
    ''' another page, these references no longer point into the displayed page and have to be
    ''' fetched again.
    ''' </summary>
    Public m_divNext As HtmlElement
    Public m_imgLoading As HtmlElement
    Public m_keywordsField As HtmlElement
    Public m_searchButton As HtmlElement
    ''' <summary>
    ''' Hashtable is untyped: keys and values are Object, so reads need a cast. Calling Add with a
    ''' key that already exists throws ArgumentException, while assigning through the indexer
    ''' overwrites the old value.
    ''' </summary>
    Public m_allKeywords As Hashtable
    Public m_keywordscount As HtmlElement

    ''' <summary>
    ''' With no initializer, this field starts at the default value of FunctionType.
    ''' </summary>
    Dim _funcType As FunctionType

    ''' <summary>
    ''' There are three parallel groups of width, hight, both and type settings, suffixed 1 to 3.
    ''' They are Strings, so a width or height has to be converted before any arithmetic.
    ''' </summary>
    Dim google_width1 As String
    Dim google_hight1 As String
    Dim google_both1 As String
    Dim google_type1 As String
    Dim google_width2 As String
    Dim google_hight2 As String
    Dim google_both2 As String
    Dim google_type2 As String
    Dim google_width3 As String
    Dim google_hight3 As String
    Dim google_both3 As String
    Dim google_type3 As String

#End Region

#Region "Declarations"
    ''' <summary>
    ''' Like the arrays above, database is Nothing until it is assigned.
    ''' </summary>
    Dim database() As String
    ''' <summary>
    ''' The reader is a field, so it can stay open between calls. A StreamReader holds its file
    ''' handle until Close or Dispose is called on it.
    ''' </summary>
    Dim read_file_keyword As IO.StreamReader
    Dim ScrapReader As ScrapReader

#End Region

End Class
