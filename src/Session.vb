'The session values that the host menu program sets before it opens a form.
Public Module Session
    Public sUserId As String = ""
    Public sCompName As String = ""
    Public sMenudesc As String = ""
    Public sFormpara As String = ""
    Public sAccess As String = ""
    Public sComponentPath As String = ""
End Module
