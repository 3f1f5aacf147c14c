' Stand-in for the program's hidden-string resolver, which is not in the files. It decodes nothing:
' it hands back the id's own digits, so one id always gives one text. Where a job needs the real
' text (SQL, a filter, a format, a key), it stops there.
Imports System.Globalization

Friend NotInheritable Class StringResolver

    Private Sub New()
    End Sub

    Public Shared Function ResolveString(ByVal id As Integer) As String
        Return id.ToString(CultureInfo.InvariantCulture)
    End Function

End Class
