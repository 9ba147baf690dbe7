Namespace My.Resources
''' <summary>
''' The program's own pictures. The art is missing: each is a blank placeholder.
''' </summary>
Friend Module Resources

    Friend ReadOnly Property 常规 As Bitmap
        Get
            Return Global.ImageResources.ImageResources.空白()
        End Get
    End Property

    Friend ReadOnly Property 窗体背景 As Bitmap
        Get
            Return Global.ImageResources.ImageResources.空白()
        End Get
    End Property

    Friend ReadOnly Property LOGIN配置窗口 As Bitmap
        Get
            Return Global.ImageResources.ImageResources.空白()
        End Get
    End Property

    Friend ReadOnly Property 批量发布视频发布器_40 As Bitmap
        Get
            Return Global.ImageResources.ImageResources.空白()
        End Get
    End Property

End Module
End Namespace
