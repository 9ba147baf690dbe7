Namespace Global.ImageResources
''' <summary>
''' The pictures the forms name. The art is missing: each is a blank placeholder.
''' </summary>
Module ImageResources

    ''' <summary>
    ''' Builds a new 1×1 bitmap on every call, so each property and function below returns a fresh
    ''' object of its own to its caller, never a shared cached image.
    ''' </summary>
    Public Function 空白() As Bitmap
        Return New Bitmap(1, 1)
    End Function

    Public ReadOnly Property loading As Bitmap
        Get
            Return 空白()
        End Get
    End Property

    Public ReadOnly Property help As Bitmap
        Get
            Return 空白()
        End Get
    End Property

    Public ReadOnly Property body_bg As Bitmap
        Get
            Return 空白()
        End Get
    End Property

    Public ReadOnly Property bg239 As Bitmap
        Get
            Return 空白()
        End Get
    End Property

    Public ReadOnly Property _2 As Bitmap
        Get
            Return 空白()
        End Get
    End Property

    ''' <summary>
    ''' Unlike the properties above, mfc70u and mo8 are functions that callers invoke, but they
    ''' return the same kind of 1×1 bitmap from 空白.
    ''' </summary>
    Public Function mfc70u() As Bitmap
        Return 空白()
    End Function

    Public Function mo8() As Bitmap
        Return 空白()
    End Function

End Module
End Namespace
