Namespace LCGSMSUI

    ''' <summary>
    ''' The product texts the About box shows. The addresses are placeholders, no real site.
    ''' </summary>
    Friend NotInheritable Class cInfo

        Public Const cProduct As String = "LannoRel"
        Public Const cPublisher As String = "Drarotro Technologies"
        Public Const cWebsite As String = "http://www.lannorel.example/"
        Public Const cSupport As String = "http://support.lannorel.example/"
        Public Const cCopyright As String = "Copyright © Drarotro Technologies"

        Private Sub New()
        End Sub

    End Class

End Namespace
