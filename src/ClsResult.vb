''' <summary>
''' Outcome of an operation that reports its error instead of raising it, such as SendEmail.
''' </summary>
Public Class ClsResult
    Public IsError As Boolean
    Public ErrMessage As String
End Class
