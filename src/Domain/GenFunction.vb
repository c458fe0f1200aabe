Namespace Cylaza.Mediware.CAS.Domain
    Public Class GenFunction
        ''' <summary>Sends the browser to the sign-in page when the session has no signed-in user.</summary>
        Public Sub CheckSession()
            If HttpContext.Current.Session("UserCode") & "" = "" Then
                HttpContext.Current.Response.Redirect("~/Login.aspx")
            End If
        End Sub

        ''' <summary>Reads strDate in strFormat into dtDate; throws when the text does not fit the format.</summary>
        Public Sub ConvertToDate(ByVal strDate As String, ByRef dtDate As DateTime, ByVal strFormat As String)
            dtDate = DateTime.ParseExact(strDate, strFormat, CultureInfo.InvariantCulture)
        End Sub
    End Class
End Namespace
