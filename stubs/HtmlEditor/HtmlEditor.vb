Imports System.Text.RegularExpressions

Namespace Global.Sonic.HtmlEditor
''' <summary>
''' Stand-in for the Sonic HTML editor control: a text box holding the body's markup. HTML gives
''' it inside a plain page; setting HTML keeps what lies between the body tags.
''' </summary>
Public Class HtmlEditor
    Inherits UserControl

    Private ReadOnly 文本框 As New TextBox With {.Multiline = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Both}

    Public Sub New()
        Controls.Add(文本框)
    End Sub

    Public Property HTML As String
        Get
            Return "<html><head></head><body>" & 文本框.Text & "</body></html>"
        End Get
        Set(ByVal value As String)
            Dim m As Match = Regex.Match(If(value, ""), "<body[^>]*>(.*)</body>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            文本框.Text = If(m.Success, m.Groups(1).Value, If(value, ""))
        End Set
    End Property

    ''' <summary>The body's text without its tags.</summary>
    Public Property BodyInnerText As String
        Get
            Return Regex.Replace(文本框.Text, "<[^>]*>", "")
        End Get
        Set(ByVal value As String)
            文本框.Text = If(value, "")
        End Set
    End Property

    Public Property ShowToolBar As Boolean

End Class
End Namespace
