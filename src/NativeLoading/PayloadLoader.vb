Namespace Global.NativeLoading
''' <summary>
''' The program hides some of its own strings behind these ids (the settings SQL and column names,
''' the word file and texts of 管理伪原创). Those strings are not part of this project: nothing is
''' decoded here, and every id fails for its caller to handle.
''' </summary>
Module PayloadLoader

    Public Function DecryptPayloadString(ByVal id As Integer) As String
        Throw New NotSupportedException("hidden string " & id & " is not part of this project")
    End Function

End Module
End Namespace
