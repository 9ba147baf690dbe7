''' <summary>
''' Shows one published post: the caller puts its address in TextBox1 and navigates WebBrowser1.
''' </summary>
Public Class 浏览器
End Class
