' Stand-in for the program's hidden string store (ResourceStrings.GetResourceString), which can't be
' had. It decodes nothing: it returns the number itself as text, so the same number always gives the
' same text.
Public Class ResourceStrings

    Public Shared Function GetResourceString(ByVal id As Integer) As String
        Return id.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

End Class
